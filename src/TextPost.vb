''' <summary>
''' Collects a title, body, tags and a private flag, then publishes them for the stored account
''' through the asynchronous tumblr delegate, so the window stays responsive. A create click
''' disables both buttons, runs postText on a worker via BeginInvoke, and passes the delegate itself
''' as state. The callback returns to the UI thread, ends the call, reports the status and
''' re-enables the buttons. The bold, italic and strikeout menu items wrap the body selection in
''' HTML tags.
''' </summary>
Public Class TextPost

    Dim acct As TumblePower.tumblr.Account
    Dim TumblrData As TumblePower.tumblr

    Sub New(ByVal account As TumblePower.tumblr.Account)
        InitializeComponent()
        acct = account
        ' CreateButton has no Handles clause, so this line is what connects its click to the
        ' posting code.
        AddHandler CreateButton.Click, AddressOf CreateButton_Click
    End Sub
    Private Sub CreateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CreateButton.Text = "Creating..."
        CancelButton.Enabled = False
        CreateButton.Enabled = False
        TumblrData = New TumblePower.tumblr
        ' The delegate wraps postText on this click's tumblr instance, and passing it as the async
        ' state lets CallbackMethod get it back for EndInvoke.
        Dim msCaller As New TumblePower.tumblr.apostText(AddressOf TumblrData.postText)
        msCaller.BeginInvoke(acct, TitleTextBox.Text, PostTextBox.Text, TagsTextBox.Text, PrivatePostCheckBox.Checked, AddressOf CallbackMethod, msCaller)
    End Sub

    Private Sub CallbackMethod(ByVal ar As IAsyncResult)

        If InvokeRequired Then
            ' The callback arrives on a worker thread, so it queues itself onto the UI thread with
            ' the same result before touching any control.
            BeginInvoke(New AsyncCallback(AddressOf CallbackMethod), New Object() {ar})
        Else
            Dim msCaller As TumblePower.tumblr.apostText = CType(ar.AsyncState, TumblePower.tumblr.apostText)
            Dim PostStatus As TumblePower.Status = msCaller.EndInvoke(ar)
            ' Only code 201 counts as success, and any other code shows the status message and
            ' leaves the form open with its text kept.
            If Not PostStatus.Code = 201 Then
                MsgBox(PostStatus.Msg)
            Else
                MsgBox("Post Created")
                Me.Close()
                TitleTextBox.Clear()
                PostTextBox.Clear()
                TagsTextBox.Clear()
            End If
            ' Both outcomes restore the button caption and re-enable the buttons disabled when the
            ' post started.
            CreateButton.Text = "Create Post"
            CancelButton.Enabled = True
            CreateButton.Enabled = True
        End If
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        ' Fields are cleared only after the user confirms, and answering No leaves everything
        ' unchanged.
        If MsgBox("Cancel editing this post? All unpublished changes will be lost.", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Me.Close()
            TitleTextBox.Clear()
            PostTextBox.Clear()
            TagsTextBox.Clear()
        End If
    End Sub

    Private Sub BoldToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BoldToolStripMenuItem.Click
        Dim start As Integer = PostTextBox.SelectionStart
        Dim selectLength As Integer = PostTextBox.SelectionLength
        Dim BeginningTag As String = "<b>"
        Dim EndTag As String = "</b>"
        ' The end tag goes in first so start stays valid. For abc with b selected (start 1, length
        ' 1) this gives ab</b>c, then a<b>b</b>c. With nothing selected, an empty tag pair lands
        ' at the caret.
        PostTextBox.Text = PostTextBox.Text.Insert(start + selectLength, EndTag)
        PostTextBox.Text = PostTextBox.Text.Insert(start, BeginningTag)
    End Sub

    Private Sub ItalicToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItalicToolStripMenuItem.Click
        Dim start As Integer = PostTextBox.SelectionStart
        Dim selectLength As Integer = PostTextBox.SelectionLength
        Dim BeginningTag As String = "<i>"
        Dim EndTag As String = "</i>"
        PostTextBox.Text = PostTextBox.Text.Insert(start + selectLength, EndTag)
        PostTextBox.Text = PostTextBox.Text.Insert(start, BeginningTag)
    End Sub

    Private Sub StrikeoutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StrikeoutToolStripMenuItem.Click
        Dim start As Integer = PostTextBox.SelectionStart
        Dim selectLength As Integer = PostTextBox.SelectionLength
        Dim BeginningTag As String = "<strike>"
        Dim EndTag As String = "</strike>"
        PostTextBox.Text = PostTextBox.Text.Insert(start + selectLength, EndTag)
        PostTextBox.Text = PostTextBox.Text.Insert(start, BeginningTag)
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        PostTextBox.Cut()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        PostTextBox.Copy()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        PostTextBox.Paste()
    End Sub
End Class
