''' <summary>
''' Collects an audio URL, description, tags and a private flag, and submits them as an audio post
''' for the account given to the constructor. Create runs postAudio on a background thread through
''' the delegate's BeginInvoke and disables both buttons until CallbackMethod, marshaled back to the
''' UI thread, reads the returned Status. A code of 201 counts as success and closes the form, while
''' any other code shows Report.Msg and keeps the input for another try. Menu items wrap the
''' selected description text in HTML tags or pass clipboard actions to the description box.
''' </summary>
Public Class AudioPost
    Private acct As TumblePower.tumblr.Account
    Private TumblrData As TumblePower.tumblr

    Public Sub New(ByVal account As TumblePower.tumblr.Account)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        acct = account
        ' The handler is attached here rather than with a Handles clause, so each form instance
        ' subscribes exactly once.
        AddHandler CreateButton.Click, AddressOf CreateButton_Click
    End Sub

    Private Sub CreateButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.CreateButton.Text = "Creating..."
        ' Both buttons stay disabled until the callback runs, which blocks a second submission or
        ' a close while the request is in flight.
        Me.CancelButton.Enabled = False
        Me.CreateButton.Enabled = False
        TumblrData = New TumblePower.tumblr
        Dim async As New TumblePower.tumblr.apostAudio(AddressOf TumblrData.postAudio)
        ' The delegate itself goes in as the state object so that CallbackMethod can get it back
        ' from AsyncState and call EndInvoke on it.
        async.BeginInvoke(acct, URLTextBox.Text, DescriptionTextBox.Text, TagsTextBox.Text, PrivatePostCheckBox.Checked, AddressOf CallbackMethod, async)
    End Sub

    Private Sub CallbackMethod(ByVal ar As IAsyncResult)
        ' The callback arrives on a thread-pool thread, so it re-posts itself to the form's thread
        ' before touching any controls.
        If Me.InvokeRequired Then
            Me.BeginInvoke(New AsyncCallback(AddressOf CallbackMethod), ar)
        Else
            Dim async As TumblePower.tumblr.apostAudio = CType(ar.AsyncState, TumblePower.tumblr.apostAudio)
            Dim Report As TumblePower.Status = async.EndInvoke(ar)
            ' Only 201 is treated as success; every other code, whatever its range, shows the
            ' message.
            If Report.Code <> 201 Then
                MsgBox(Report.Msg)
            Else
                MsgBox("Post Created")
                Me.Close()
                Me.DescriptionTextBox.Clear()
                Me.TagsTextBox.Clear()
            End If

            ' The buttons are reset on both paths, so a failed post can be edited and retried.
            Me.CreateButton.Text = "Create Post"
            Me.CancelButton.Enabled = True
            Me.CreateButton.Enabled = True
        End If
    End Sub

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        If MsgBox("Cancel editing this post? All unpublished changes will be lost.", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Me.Close()
            Me.DescriptionTextBox.Clear()
            Me.TagsTextBox.Clear()
        End If
    End Sub


    ''' <summary>
    ''' The closing tag goes in first at start + selectLength so start still marks the selection.
    ''' E.g. "abc def" with "def" selected (start 4, length 3) becomes "abc &lt;b&gt;def&lt;/b&gt;".
    ''' With nothing selected an empty pair lands at the caret.
    ''' </summary>
    Private Sub BoldToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BoldToolStripMenuItem.Click
        Dim tagOpen As String = "<b>"
        Dim tagClose As String = "</b>"
        Dim start, selectLength As Integer
        start = DescriptionTextBox.SelectionStart
        selectLength = DescriptionTextBox.SelectionLength
        DescriptionTextBox.Text = DescriptionTextBox.Text.Insert(start + selectLength, tagClose)
        DescriptionTextBox.Text = DescriptionTextBox.Text.Insert(start, tagOpen)
    End Sub

    Private Sub ItalicToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ItalicToolStripMenuItem.Click
        Dim tagOpen As String = "<i>"
        Dim tagClose As String = "</i>"
        Dim start, selectLength As Integer
        start = DescriptionTextBox.SelectionStart
        selectLength = DescriptionTextBox.SelectionLength
        ' This uses the same order as bold, closing tag first, so start still points at the
        ' selection.
        DescriptionTextBox.Text = DescriptionTextBox.Text.Insert(start + selectLength, tagClose)
        DescriptionTextBox.Text = DescriptionTextBox.Text.Insert(start, tagOpen)
    End Sub

    Private Sub StrikeoutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StrikeoutToolStripMenuItem.Click
        Dim tagOpen As String = "<strike>"
        Dim tagClose As String = "</strike>"
        Dim start, selectLength As Integer
        start = DescriptionTextBox.SelectionStart
        selectLength = DescriptionTextBox.SelectionLength
        ' For "x" fully selected (start 0, length 1) the result is "<strike>x</strike>".
        DescriptionTextBox.Text = DescriptionTextBox.Text.Insert(start + selectLength, tagClose)
        DescriptionTextBox.Text = DescriptionTextBox.Text.Insert(start, tagOpen)
    End Sub

    ''' <summary>
    ''' Cut, Copy and Paste act only on the description box, never on the URL or tags fields.
    ''' </summary>
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        DescriptionTextBox.Cut()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        DescriptionTextBox.Copy()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        DescriptionTextBox.Paste()
    End Sub
End Class
