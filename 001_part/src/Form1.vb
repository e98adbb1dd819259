''' <summary>
''' A borderless window with a transparent background hosts a WebBrowser that is driven by on-screen
''' buttons and the arrow keys. Load hides the address-entry controls, takes the start address from
''' url.txt if that file exists, navigates to it and makes yellow see-through. Left and Right call
''' GoBack and GoForward. Up, Down and Enter first focus the browser and then send Shift+Tab, Tab or
''' Enter so that the page receives the keystroke. btnNet swaps the browser for address entry,
''' btnURL swaps it back and navigates, and dragging with the left button moves the window.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Folder of the running assembly, set in Load and used only to find url.txt.
    ''' </summary>
    Private myAppPath As String               '設定ファイルのあるパス
    'マウスポインタの位置を保持するための変数
    Private mousePoint As Point
    '動作モードフラグ
    Private myMode As String

    Public Sub New()
        InitializeComponent()
        ' MouseDown is wired here rather than by Handles, and MouseMove depends on the point it
        ' records.
        AddHandler Me.MouseDown, AddressOf Form1_MouseDown
    End Sub

    Private Sub btnDisplay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnter.Click
        ' Focus must be on the browser before SendKeys, because the key goes to whichever control
        ' is focused, so Enter acts on the page element that currently has focus.
        WebBrowser1.Focus()         'アクティブウィンドどうしの処理
        My.Computer.Keyboard.SendKeys("{ENTER}")  'とにかく送る
    End Sub

    Private Sub btnLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLeft.Click
        WebBrowser1.GoBack()
    End Sub

    Private Sub btnRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRight.Click
        WebBrowser1.GoForward()
    End Sub

    Private Sub btnDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDown.Click
        WebBrowser1.Focus()         'アクティブウィンドどうしの処理
        ' Tab moves to the next focusable element on the page, and Shift+Tab in btnUp moves back.
        My.Computer.Keyboard.SendKeys("{TAB}")  'とにかく送る
    End Sub

    Private Sub btnUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUp.Click
        WebBrowser1.Focus()         'アクティブウィンドどうしの処理
        My.Computer.Keyboard.SendKeys("+{TAB}")  'とにかく送る
    End Sub

    Private Sub myBtnEnabledTrue() 'Enableの解除を一つのファンクションにまとめる
        btnPower.Enabled = True
        btnNet.Enabled = True
        btnMail.Enabled = True
        CheckBox1.Enabled = True
    End Sub
    ''' <summary>
    ''' PreviewKeyDown calls this before handling a key and calls myBtnEnabledTrue afterwards, so
    ''' these controls are disabled only while a key is processed.
    ''' </summary>
    Private Sub myBtnEnabledFalse() 'Enableの設定を一つのファンクションにまとめる
        btnPower.Enabled = False
        btnNet.Enabled = False
        btnMail.Enabled = False
        CheckBox1.Enabled = False
    End Sub

    ''' <summary>
    ''' A single handler serves the form and six buttons, so an arrow key gives the same result
    ''' whichever of them has focus. Keys that are not listed only toggle the enabled state.
    ''' </summary>
    Private Sub Form1_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles MyBase.PreviewKeyDown, btnEnter.PreviewKeyDown, btnUp.PreviewKeyDown, btnDown.PreviewKeyDown, btnLeft.PreviewKeyDown, btnRight.PreviewKeyDown, btnMail.PreviewKeyDown
        myBtnEnabledFalse()
        Select Case e.KeyCode
            Case Keys.Left
                ' Marking the key as input keeps it from being used to move focus between the
                ' form's controls.
                e.IsInputKey = True        'これにより先のHandlesがうまく働いた
                btnLeft.Focus() 'フォーカス当てがないと、Graphicタグ等に鈍い対応を見せる WebBrowsere1.GoBack()にてうまくいくようになった
                WebBrowser1.GoBack()
            Case Keys.Right
                e.IsInputKey = True        'これにより先のHandlesがうまく働いた
                btnRight.Focus() 'フォーカス当てがないと、Graphicタグ等に激しい動作を見せる WebBrowsere1.GoForward()にてうまくいくようになった
                WebBrowser1.GoForward()
            Case Keys.Up
                e.IsInputKey = True        'これで効果無し
                WebBrowser1.Focus()         'アクティブウィンドどうしの処理
                My.Computer.Keyboard.SendKeys("+{TAB}")  'とにかく送る
            Case Keys.Down
                e.IsInputKey = True        'これにより先のHandlesがうまく働いた
                WebBrowser1.Focus()         'アクティブウィンドどうしの処理
                My.Computer.Keyboard.SendKeys("{TAB}")  'とにかく送る
            Case Keys.Tab
                ' Tab is only marked as input here and triggers no other action.
                e.IsInputKey = True        'これにより先のHandlesがうまく働いた
        End Select
        myBtnEnabledTrue()
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '画面を操作するモードの変数を初期化
        lblURL.Visible = False
        txtURL.Visible = False
        btnURL.Visible = False
        myMode = "W"                                    'Webモード
        'タイトルバーを非表示
        Me.FormBorderStyle = FormBorderStyle.None
        ' Together with TransparencyKey set at the end of Load, every yellow area of the form
        ' becomes see-through.
        Me.BackColor = Color.Yellow                     '透過色
        'ＰＮＧファイルのタイトルバー色と合わせる
        myAppPath = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly.Location)
        ' Only the first line of url.txt in the program folder is read, using the system code
        ' page, and it replaces the address set in the designer; without the file, that address stays.
        If System.IO.File.Exists(myAppPath & "\url.txt") Then
            Dim sr As New System.IO.StreamReader(myAppPath & "\url.txt", System.Text.Encoding.Default)
            txtURL.Text = Trim(sr.ReadLine())               '1行目を読み込む
            sr.Close()
            sr.Dispose()
        End If
        ' Goes to the address from url.txt, or otherwise to the address set in the designer.
        WebBrowser1.Navigate(txtURL.Text)               ' ＵＲＬへ移動
        Me.TransparencyKey = Color.Yellow               'この色を透過色にする
        ' Gives focus to a button whose PreviewKeyDown is handled, so arrow keys work from the
        ' first display.
        btnEnter.Focus()                                '最初の表示にﾌｰｶｽ当て無いと・・・
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            WebBrowser1.ScrollBarsEnabled = True
        Else
            WebBrowser1.ScrollBarsEnabled = False
        End If
    End Sub


    Private Sub Form1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        '左ボタンが押された位置を覚える
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            mousePoint = New Point(e.X, e.Y)
        End If
    End Sub

    Private Sub Form1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        '左ボタンが押されている場合
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            'フォームの位置を変更する
            Me.Left += e.X - mousePoint.X
            Me.Top += e.Y - mousePoint.Y
        End If
    End Sub

    Private Sub btnPower_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPower.Click
        Me.Close()                      'フォームを閉じる
    End Sub

    Private Sub btnNet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNet.Click
        myMode = "W"                    'Webモード
        ' Shows the address entry and hides the browser, which btnURL later reverses.
        lblURL.Visible = True
        txtURL.Visible = True
        btnURL.Visible = True
        WebBrowser1.Visible = False
    End Sub

    Private Sub btnMail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMail.Click
        myMode = "M"                    'Mailモード
    End Sub

    Private Sub btnURL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnURL.Click
        '掲示ページに戻る
        lblURL.Visible = False
        txtURL.Visible = False
        btnURL.Visible = False
        WebBrowser1.Visible = True
        ' Navigates to whatever text is in the box, including an address that was edited.
        WebBrowser1.Navigate(txtURL.Text)
    End Sub
End Class
