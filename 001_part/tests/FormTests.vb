Imports System.IO
Imports System.Reflection
Imports Xunit

' Runs the part's own Form1, shown on the display as the program shows it. Both parts' test
' projects compile this file; each imports its own part's namespace, so Form1 is that part's form.
Public Class FormTests

    ''' <summary>
    ''' Shows a new form and lets DoEvents drain queued messages, so handlers posted by Show have
    ''' run before checks; callers dispose it.
    ''' </summary>
    Private Shared Function ShowForm() As Form1
        Dim form As New Form1()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ' Raises a form event through the control's own protected On... method, as Windows Forms does.
    Private Shared Sub Raise(form As Form1, method As String, e As EventArgs)
        ' Finds the method on Control by name; the call dispatches to Form1's override, so its
        ' handlers run. A misspelled name leaves GetMethod returning Nothing.
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, New Object() {e})
    End Sub

    ''' <summary>
    ''' Expects the label, text box and button all visible and the browser hidden when shown is
    ''' True, and the reverse otherwise.
    ''' </summary>
    Private Shared Sub AssertAddressBoxShown(form As Form1, shown As Boolean)
        Assert.Equal(shown, form.lblURL.Visible)
        Assert.Equal(shown, form.txtURL.Visible)
        Assert.Equal(shown, form.btnURL.Visible)
        Assert.Equal(Not shown, form.WebBrowser1.Visible)
    End Sub

    <Fact>
    Public Sub StartShowsTheAddressFromUrlTxtWithoutABorder()
        ' The expected address is the first line of url.txt beside the built assembly, with
        ' surrounding spaces trimmed.
        Dim urlTxt = Path.Combine(Path.GetDirectoryName(GetType(Form1).Assembly.Location), "url.txt")
        Using form = ShowForm()
            Assert.Equal(FormBorderStyle.None, form.FormBorderStyle)
            Assert.Equal(File.ReadLines(urlTxt).First().Trim(), form.txtURL.Text)
            AssertAddressBoxShown(form, False)
        End Using
        ' Without url.txt the form still starts, keeps the designer's address and is see-through.
        File.Move(urlTxt, urlTxt & ".moved")
        ' Finally moves the file back even when an assertion fails, so other tests still find it.
        Try
            Using form = ShowForm()
                ' A second, unshown Form1 supplies the designer's address for comparison.
                Assert.Equal(New Form1().txtURL.Text, form.txtURL.Text)
                Assert.False(form.TransparencyKey.IsEmpty)
            End Using
        Finally
            File.Move(urlTxt & ".moved", urlTxt)
        End Try
    End Sub

    <Fact>
    Public Sub DraggingWithTheLeftButtonMovesTheWindow()
        Using form = ShowForm()
            Dim start = form.Location
            ' Pressing at (10,10) and moving to (15,12) with the left button shifts the window by
            ' the offset (5,2).
            Raise(form, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
            Raise(form, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 15, 12, 0))
            Assert.Equal(New Point(start.X + 5, start.Y + 2), form.Location)
            ' A move with no button held must leave the window where it was.
            Raise(form, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 40, 40, 0))
            Assert.Equal(New Point(start.X + 5, start.Y + 2), form.Location)
        End Using
    End Sub

    <Fact>
    Public Sub INetShowsTheAddressBoxAndItsButtonShowsThePageAgain()
        Using form = ShowForm()
            form.btnNet.PerformClick()
            AssertAddressBoxShown(form, True)
            form.txtURL.Text = "http://localhost/other.html"
            ' Confirming keeps the typed text and swaps the address controls back for the browser.
            form.btnURL.PerformClick()
            Assert.Equal("http://localhost/other.html", form.txtURL.Text)
            AssertAddressBoxShown(form, False)
        End Using
    End Sub

    <Fact>
    Public Sub TheCheckBoxTurnsTheScrollBarsOnAndOff()
        Using form = ShowForm()
            ' ScrollBarsEnabled follows the check box both ways.
            form.CheckBox1.Checked = True
            Assert.True(form.WebBrowser1.ScrollBarsEnabled)
            form.CheckBox1.Checked = False
            Assert.False(form.WebBrowser1.ScrollBarsEnabled)
        End Using
    End Sub

    <Fact>
    Public Sub ArrowAndTabKeysAreInputKeysAndTheButtonsAreEnabledAgain()
        Using form = ShowForm()
            ' Each of these keys must be flagged as an input key so the form receives it; an
            ' ordinary letter stays unflagged.
            For Each key In {Keys.Left, Keys.Right, Keys.Tab}
                Dim e As New PreviewKeyDownEventArgs(key)
                Raise(form, "OnPreviewKeyDown", e)
                Assert.True(e.IsInputKey)
            Next
            Dim letter As New PreviewKeyDownEventArgs(Keys.A)
            Raise(form, "OnPreviewKeyDown", letter)
            Assert.False(letter.IsInputKey)
            ' After key handling the three buttons and the check box must all be enabled.
            Assert.True(form.btnPower.Enabled AndAlso form.btnNet.Enabled AndAlso form.btnMail.Enabled AndAlso form.CheckBox1.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub MailSetsTheMailModeAndINetTheWebMode()
        ' myMode is private, so reflection reads it; each click overwrites it, so the last button
        ' decides.
        Dim myMode = GetType(Form1).GetField("myMode", BindingFlags.NonPublic Or BindingFlags.Instance)
        Using form = ShowForm()
            form.btnMail.PerformClick()
            Assert.Equal("M", myMode.GetValue(form))
            form.btnNet.PerformClick()
            Assert.Equal("W", myMode.GetValue(form))
        End Using
    End Sub

    <Fact>
    Public Sub PowerClosesTheWindow()
        Using form = ShowForm()
            form.btnPower.PerformClick()
            ' The click closes the shown form, which disposes it.
            Assert.True(form.IsDisposed)
        End Using
    End Sub
End Class
