Imports TumbleDeck

Public Class PostTests
    Implements IDisposable

    ''' <summary>
    ''' StartApi starts the server only once per test run, no matter how many instances are
    ''' constructed. Every test then posts to it, and Posts is shared, so tests read Posts.Last() or
    ''' compare counts.
    ''' </summary>
    Public Sub New()
        StartApi()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>Opens a post window from MainForm, as a user does, with the account given.</summary>
    Private Function Open(Of T As Form)(ByVal password As String) As T
        ' Going through MainForm makes LogIn build the account from the boxes. The password
        ' argument lets a test send wrong credentials.
        Dim main As New MainForm()
        main.Show()
        main.EmailTextBox.Text = Email
        main.PasswordTextBox.Text = password
        ' Any T other than TextPost clicks the audio button.
        If GetType(T) Is GetType(TextPost) Then main.TextPostButton.PerformClick() Else main.AudioPostButton.PerformClick()
        ' Single throws if no window of type T is open, or if several are. CloseAll after each
        ' test keeps earlier windows out of the count.
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    <Fact>
    Public Sub TextPostReachesTheApi()
        Dim post As TextPost = Open(Of TextPost)(Password)
        post.TitleTextBox.Text = "Hello"
        post.PostTextBox.Text = "A <b>first</b> post"
        post.TagsTextBox.Text = "one,two"
        post.PrivatePostCheckBox.Checked = True
        ' OK dismisses the success box, and its text is returned for the check below.
        Dim shown As List(Of String) = AnswerMessageBoxes(Sub() post.CreateButton.PerformClick(), DialogResult.OK)
        Assert.Equal({"Post Created"}, shown)
        ' Tests run one at a time, so the last stored post is the one this click sent.
        Dim sent = TumblrApi.Program.Posts.Last()
        ' "1" is expected because the private box is checked, and Write sends private as "1" or
        ' "0".
        Assert.Equal({Email, Password, "regular", "Hello", "A <b>first</b> post", "one,two", "1"},
                     {sent("email"), sent("password"), sent("type"), sent("title"), sent("body"), sent("tags"), sent("private")})
        Assert.True(post.IsDisposed)
        Assert.Equal("", post.PostTextBox.Text)
    End Sub

    <Fact>
    Public Sub AudioPostReachesTheApi()
        Dim post As AudioPost = Open(Of AudioPost)(Password)
        post.URLTextBox.Text = "http://example.com/song.mp3"
        post.DescriptionTextBox.Text = "A song"
        post.TagsTextBox.Text = "music"
        Dim shown As List(Of String) = AnswerMessageBoxes(Sub() post.CreateButton.PerformClick(), DialogResult.OK)
        Assert.Equal({"Post Created"}, shown)
        Dim sent = TumblrApi.Program.Posts.Last()
        ' "0" is expected because the private box is left unchecked.
        Assert.Equal({Email, Password, "audio", "http://example.com/song.mp3", "A song", "music", "0"},
                     {sent("email"), sent("password"), sent("type"), sent("externally-hosted-url"), sent("caption"), sent("tags"), sent("private")})
        Assert.True(post.IsDisposed)
        Assert.Equal("", post.DescriptionTextBox.Text)
    End Sub

    <Fact>
    Public Sub RefusedPostKeepsTheTextForAnotherTry()
        ' With the password "wrong", the server answers 403 with "Invalid credentials.", and the
        ' test expects that reply to be shown as the message text.
        Dim post As TextPost = Open(Of TextPost)("wrong")
        post.PostTextBox.Text = "Kept"
        ' The count is taken first, so the test can prove the refused post was not stored.
        Dim count As Integer = TumblrApi.Program.Posts.Count
        Dim shown As List(Of String) = AnswerMessageBoxes(Sub() post.CreateButton.PerformClick(), DialogResult.OK)
        Assert.Equal({"Invalid credentials."}, shown)
        Assert.Equal(count, TumblrApi.Program.Posts.Count)
        Assert.False(post.IsDisposed)
        Assert.Equal("Kept", post.PostTextBox.Text)
        ' After a refusal the window should be ready for another try: the button text is back to
        ' "Create Post" and both buttons are enabled.
        Assert.Equal("Create Post", post.CreateButton.Text)
        Assert.True(post.CreateButton.Enabled AndAlso post.CancelButton.Enabled)
    End Sub
End Class
