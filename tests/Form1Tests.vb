' Each job of Form1, driven as the program creates it (New Form1, shown) through its own
' controls and their events. The tests of one class run one at a time.
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly Form As New Form1()

    Public Sub New()
        Form.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub

    ' Raises a control's protected On<event> method, as the mouse does.
    Private Shared Sub Raise(c As Control, method As String, e As EventArgs)
        c.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {e})
    End Sub

    Private Shared Sub Click(c As Control)
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    Private Shared Sub Drag(c As Control, button As MouseButtons, from As Point, [to] As Point)
        Raise(c, "OnMouseDown", New MouseEventArgs(button, 1, from.X, from.Y, 0))
        Raise(c, "OnMouseMove", New MouseEventArgs(button, 0, [to].X, [to].Y, 0))
        Raise(c, "OnMouseUp", New MouseEventArgs(button, 1, [to].X, [to].Y, 0))
    End Sub

    <Fact>
    Sub StartShowsTheThemedWindow()
        Assert.True(Form.Visible)
        For Each c As Control In {Form.Fmt1, Form.FmTlabel1, Form.AdobeButton1, Form.AdobeButton2, Form.tweet, Form.FmTlabel4,
                                  Form.AdobeCheck1, Form.AdobeButton3, Form.AdobeButton4, Form.AdobeButton5, Form.out}
            Assert.True(c.Visible, c.Name)
        Next
        Assert.Equal("200", Form.FmTlabel4.Text)
        Using b As New Bitmap(Form.Width, Form.Height)
            Form.AdobeTheme1.DrawToBitmap(b, New Rectangle(Point.Empty, b.Size))
            Assert.Equal(Color.Fuchsia.ToArgb(), b.GetPixel(0, 0).ToArgb())
            Assert.Equal(Form.AdobeTheme1.BackColor.ToArgb(), b.GetPixel(Form.Width \ 2, Form.Height - 3).ToArgb())
        End Using
    End Sub

    <Fact>
    Sub GenerateEncodesTheTextIntoATweetLink()
        Form.tweet.Text = "a b&c"
        Click(Form.AdobeButton3)
        Assert.Equal("https://twitter.com/intent/tweet?text=a%20b%26c", Form.out.Text)
        Form.tweet.Text = "#1"
        Click(Form.AdobeButton3)
        Assert.Equal("https://twitter.com/intent/tweet?text=%231", Form.out.Text)
        ' With Shorten Link checked and no page loaded, as under Mono, Output gets the long link.
        Click(Form.AdobeCheck1)
        Form.tweet.Text = "short"
        Click(Form.AdobeButton3)
        Assert.Equal("https://twitter.com/intent/tweet?text=short", Form.out.Text)
    End Sub

    <Fact>
    Sub CounterShowsCharactersLeftInRedFromTwenty()
        Form.tweet.Text = New String("x"c, 185)
        Assert.Equal("15", Form.FmTlabel4.Text)
        Assert.Equal(Color.Red, Form.FmTlabel4.ForeColor)
        Form.tweet.Text = New String("x"c, 10)
        Assert.Equal("190", Form.FmTlabel4.Text)
        Assert.Equal(Color.Black, Form.FmTlabel4.ForeColor)
    End Sub

    <Fact>
    Sub ResetFieldsEmptiesTextAndOutput()
        Form.tweet.Text = "hello"
        Click(Form.AdobeButton3)
        Click(Form.AdobeButton4)
        Assert.Equal("", Form.tweet.Text)
        Assert.Equal("", Form.out.Text)
    End Sub

    <Fact>
    Sub CopyOutputPutsOutputOnTheClipboard()
        Form.tweet.Text = "copy me"
        Click(Form.AdobeButton3)
        Dim message As String = Nothing
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   ' Mono's message box is a form that keeps its text in msgbox_text.
                                   Dim box = Application.OpenForms.Cast(Of Form)().SingleOrDefault(Function(f) f IsNot Form)
                                   If box Is Nothing Then Return
                                   message = box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)
                                   box.Close()
                               End Sub
            t.Start()
            Click(Form.AdobeButton5)
            Assert.Equal("Output Copied To Clip Board", message)
            Assert.Equal(Form.out.Text, Clipboard.GetText())
            ' After Reset Fields the output is empty, and copying it clears the clipboard.
            Click(Form.AdobeButton4)
            Click(Form.AdobeButton5)
            Assert.Equal("", Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Sub XEndsTheProgramAndUnderscoreMinimizes()
        Click(Form.AdobeButton2)
        ' The window manager minimizes the window a moment later.
        Dim waited As Stopwatch = Stopwatch.StartNew()
        While Form.WindowState <> FormWindowState.Minimized AndAlso waited.ElapsedMilliseconds < 3000
            Application.DoEvents()
        End While
        Assert.Equal(FormWindowState.Minimized, Form.WindowState)

        ' The program's own start: its run returns once X has closed the main form; a second tick ends it otherwise.
        Dim ticks As Integer = 0
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   ticks += 1
                                   If ticks = 1 Then Click(Application.OpenForms.OfType(Of Form1)().Single(Function(f) f IsNot Form).AdobeButton1) Else Application.ExitThread()
                               End Sub
            t.Start()
            Call New My.MyApplication().Run({})
        End Using
        Assert.Equal(1, ticks)
    End Sub

    <Fact>
    Sub CheckBoxFlipsAtEachClick()
        Click(Form.AdobeCheck1)
        Assert.True(Form.AdobeCheck1.CheckedState)
        Click(Form.AdobeCheck1)
        Assert.False(Form.AdobeCheck1.CheckedState)
    End Sub

    <Fact>
    Sub DraggingTheTitleStripMovesTheWindow()
        Dim start As Point = Form.Location
        Drag(Form.Fmt1, MouseButtons.Left, New Point(300, 20), New Point(330, 40))
        Assert.Equal(start + New Size(30, 20), Form.Location)
    End Sub

    <Fact>
    Sub OnlyALeftDragInTheMoveBandMovesTheWindow()
        Dim start As Point = Form.Location
        Drag(Form.Fmt1, MouseButtons.Right, New Point(300, 20), New Point(330, 40))
        Drag(Form.AdobeTheme1, MouseButtons.Left, New Point(300, Form.AdobeTheme1.MoveHeight), New Point(330, 60))
        Assert.Equal(start, Form.Location)
        Drag(Form.AdobeTheme1, MouseButtons.Left, New Point(300, Form.AdobeTheme1.MoveHeight - 1), New Point(290, 20))
        Assert.Equal(start + New Size(-10, 20 - Form.AdobeTheme1.MoveHeight + 1), Form.Location)
    End Sub
End Class
