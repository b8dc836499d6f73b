''' <summary>
''' Builds a tweet-intent link from the tweet box and writes it to out, either as the long link or,
''' when AdobeCheck1 is checked, as the shortened value read back from a page loaded in the Web
''' browser control. The other buttons close, minimize, clear both boxes or copy out to the
''' clipboard, and the tweet box's character counter turns red near its limit.
''' </summary>
Public Class Form1

    Private Sub AdobeButton1_Click(sender As Object, e As EventArgs) Handles AdobeButton1.Click

        Me.Close()

    End Sub

    Private Sub AdobeButton2_Click(sender As Object, e As EventArgs) Handles AdobeButton2.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub AdobeButton3_Click(sender As Object, e As EventArgs) Handles AdobeButton3.Click
        If AdobeCheck1.CheckedState = False Then
            ' EscapeDataString percent-encodes the text, so "hi there" becomes "hi%20there" in the
            ' link.
            out.Text = "https://twitter.com/intent/tweet?text=" + Uri.EscapeDataString(tweet.Text)
        Else
            Dim l As String = "https://twitter.com/intent/tweet?text=" + Uri.EscapeDataString(tweet.Text)
            ' Uses the hidden browser's loaded page and its elements with ids url, shrink_button and
            ' url2; before the page has loaded, or where an id is absent, the call is skipped and out
            ' gets the long link l.
            Web.Document?.GetElementById("url")?.SetAttribute("value", "twitter.com/intent/tweet?text=" + Uri.EscapeDataString(tweet.Text))
            ' url2 is read straight after the click, so out gets whatever value the page holds at
            ' that moment.
            Web.Document?.GetElementById("shrink_button")?.InvokeMember("click")
            out.Text = If(Web.Document?.GetElementById("url2")?.GetAttribute("value"), l)
        End If
        ' Repeats the same choice, so out keeps the result of this second pass.
        If AdobeCheck1.CheckedState = False Then
            out.Text = "https://twitter.com/intent/tweet?text=" + Uri.EscapeDataString(tweet.Text)
        Else
            Dim l As String = "https://twitter.com/intent/tweet?text=" + Uri.EscapeDataString(tweet.Text)
            Web.Document?.GetElementById("url")?.SetAttribute("value", "twitter.com/intent/tweet?text=" + Uri.EscapeDataString(tweet.Text))
            Web.Document?.GetElementById("shrink_button")?.InvokeMember("click")
            out.Text = If(Web.Document?.GetElementById("url2")?.GetAttribute("value"), l)
        End If
    End Sub

    Private Sub AdobeButton4_Click(sender As Object, e As EventArgs) Handles AdobeButton4.Click
        tweet.Text = ""
        out.Text = ""
    End Sub

    Private Sub AdobeButton5_Click(sender As Object, e As EventArgs) Handles AdobeButton5.Click
        ' Clipboard.SetText rejects an empty string, so an empty output leaves the clipboard cleared.
        Clipboard.Clear()
        Dim p As String = out.Text
        If p <> "" Then Clipboard.SetText(p)
        ' The message appears even when out was empty and nothing was copied.
        MsgBox("Output Copied To Clip Board", MsgBoxStyle.Information)
    End Sub

    Private Sub AdobeTheme1_Click(sender As Object, e As EventArgs) Handles AdobeTheme1.Click

    End Sub

    Private Sub tweet_TextChanged(sender As Object, e As EventArgs) Handles tweet.TextChanged
        Dim lenny As Integer = tweet.TextLength
        ' Shows the characters left: with MaxLength 140 and 125 typed, the label reads 15.
        FmTlabel4.Text = tweet.MaxLength - lenny
        ' Compares the label's text as a number, so 15 turns it red and 21 leaves it black.
        If FmTlabel4.Text <= 20 Then
            FmTlabel4.ForeColor = Color.Red
        Else
            FmTlabel4.ForeColor = Color.Black
        End If
    End Sub
    Private Sub Web_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles Web.DocumentCompleted

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Keeps script errors on the loaded page from raising dialogs.
        Web.ScriptErrorsSuppressed = True
    End Sub
End Class
