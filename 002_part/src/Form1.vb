''' <summary>
''' Shows a web page in a borderless yellow window and steers it with buttons or arrow keys. Back
''' and Forward walk the browser history. Up and Down send Shift+Tab and Tab to the page to move its
''' focus, and Enter sends Enter to activate the focused element. The start address comes from
''' url.txt beside the program. Net swaps the browser for an address box, and btnURL swaps it back
''' and navigates. Dragging the form's own surface with the left button moves the window, using the
''' press point that MouseDown stores for MouseMove.
''' </summary>
Public Class Form1

    Dim myAppPath As String
    Dim mousePoint As Point
    Dim myMode As String

    Public Sub New()
        InitializeComponent()
        ' MouseDown is wired here, not by a Handles clause. Without this, mousePoint stays (0,0),
        ' and a drag would shift the window by the pointer's whole offset from its corner.
        AddHandler MouseDown, AddressOf Form1_MouseDown
    End Sub

    Private Sub btnDisplay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnter.Click

        ' SendKeys types into whatever has focus, so the browser must take focus first or the key
        ' lands on the button.
        WebBrowser1.Focus()
        My.Computer.Keyboard.SendKeys("{ENTER}")
    End Sub

    Private Sub btnLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLeft.Click
        WebBrowser1.GoBack()
    End Sub

    Private Sub btnRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRight.Click
        WebBrowser1.GoForward()
    End Sub

    Private Sub btnDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDown.Click
        WebBrowser1.Focus()
        My.Computer.Keyboard.SendKeys("{TAB}")
    End Sub

    Private Sub btnUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUp.Click
        WebBrowser1.Focus()
        My.Computer.Keyboard.SendKeys("+{TAB}")
    End Sub

    Private Sub myBtnEnabledTrue()
        btnPower.Enabled = True
        btnNet.Enabled = True
        btnMail.Enabled = True
        CheckBox1.Enabled = True
    End Sub

    Private Sub myBtnEnabledFalse()
        btnPower.Enabled = False
        btnNet.Enabled = False
        btnMail.Enabled = False
        CheckBox1.Enabled = False
    End Sub

    ''' <summary>
    ''' Power, Net, Mail and the check box are disabled while the key is handled and re-enabled
    ''' afterwards, whichever key it was.
    ''' </summary>
    Private Sub Form1_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles Me.PreviewKeyDown, btnLeft.PreviewKeyDown, btnRight.PreviewKeyDown, btnEnter.PreviewKeyDown, btnUp.PreviewKeyDown, btnDown.PreviewKeyDown, btnMail.PreviewKeyDown
        myBtnEnabledFalse()

        Select Case e.KeyCode
            Case Keys.Left
                ' Marking the key as an input key stops the form from using it to move focus among
                ' its own controls.
                e.IsInputKey = True
                btnLeft.Focus()
                WebBrowser1.GoBack()
            Case Keys.Right
                e.IsInputKey = True
                btnRight.Focus()
                WebBrowser1.GoForward()
            Case Keys.Up
                e.IsInputKey = True
                WebBrowser1.Focus()
                My.Computer.Keyboard.SendKeys("+{TAB}")
            Case Keys.Down
                e.IsInputKey = True
                WebBrowser1.Focus()
                My.Computer.Keyboard.SendKeys("{TAB}")
            Case Keys.Tab
                ' Tab is only claimed as an input key; nothing else is done for it here.
                e.IsInputKey = True
        End Select

        myBtnEnabledTrue()

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        lblURL.Visible = False
        txtURL.Visible = False
        btnURL.Visible = False
        myMode = "W"

        Me.FormBorderStyle = FormBorderStyle.None
        Me.BackColor = Color.Yellow

        myAppPath = System.IO.Path.GetDirectoryName( _
            System.Reflection.Assembly.GetExecutingAssembly.Location)

        ' If url.txt is missing beside the program, the designer's address stays. Only its first
        ' line is read, using the system ANSI code page.
        If System.IO.File.Exists(myAppPath & "\url.txt") Then
            Dim fileReader As New _
                System.IO.StreamReader(myAppPath & "\url.txt", _
                System.Text.Encoding.Default)
            txtURL.Text = Trim(fileReader.ReadLine)
            fileReader.Close()
            fileReader.Dispose()
        End If

        ' The address is the one from url.txt if that file was found, otherwise the text set in
        ' the designer.
        WebBrowser1.Navigate(txtURL.Text)
        ' Any area painted pure blue is drawn see-through, and clicks on it fall through to what
        ' lies below.
        Me.TransparencyKey = System.Drawing.Color.Blue
        btnEnter.Focus()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            WebBrowser1.ScrollBarsEnabled = True
        Else
            WebBrowser1.ScrollBarsEnabled = False
        End If
    End Sub

    Private Sub Form1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Remembers where the left button was pressed, so Form1_MouseMove can move the window by
        ' the pointer's offset from it.
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            mousePoint = New Point(e.X, e.Y)
        End If
    End Sub

    Private Sub Form1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            ' Example: the press was at (10,5) and the pointer is now at (14,2), so Left grows by
            ' 4 and Top shrinks by 3. The window follows, bringing the pointer back to the press
            ' point.
            Me.Left += e.X - mousePoint.X
            Me.Top += e.Y - mousePoint.Y
        End If

    End Sub

    Private Sub btnPower_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPower.Click
        Me.Close()
    End Sub

    Private Sub btnNet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNet.Click
        myMode = "W"
        lblURL.Visible = True
        txtURL.Visible = True
        btnURL.Visible = True
        ' The browser stays hidden until btnURL is clicked.
        WebBrowser1.Visible = False
    End Sub

    Private Sub btnMail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMail.Click
        myMode = "M"
    End Sub

    Private Sub btnURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnURL.Click
        lblURL.Visible = False
        txtURL.Visible = False
        btnURL.Visible = False
        WebBrowser1.Visible = True
        WebBrowser1.Navigate(txtURL.Text)
    End Sub
End Class
