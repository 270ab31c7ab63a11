Imports TumblePower.tumblr
Public Class Tumblarity
    Dim score As Integer
    Dim acct As New Account
    Dim TumblrData As TumblePower.tumblr
    Dim MyPostsLikeSCORE As Integer
    Dim MyPostsReblogSCORE As Integer
    Dim MyFollowersSCORE As Integer
    Dim MyReblogsSCORE As Integer
    ''' <summary>
    ''' These initializers run once, at construction, while the SCORE fields are still 0. So the
    ''' four totals start as 1, 3, 3 and 3.
    ''' </summary>
    Dim MyPostsLike As Integer = 1 + MyPostsLikeSCORE
    Dim MyPostsReblog As Integer = 3 + MyPostsReblogSCORE
    Dim MyFollowers As Integer = 3 + MyFollowersSCORE
    Dim MyReblogs As Integer = 3 + MyReblogsSCORE
    Private Sub CalculateScore()
        ' With those starting values the sum is 1 + 3 + 3 + 3 = 10.
        score = MyPostsLike + MyPostsReblog + MyFollowers + MyReblogs
        My.Settings.TumblarityScore = score
    End Sub
    Private Sub InfoLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles HelpLinkLabel.LinkClicked
        MessageBox.Show("How do we calculate your Tumblarity?" & vbLf & vbLf & _
        "• 1 point for every Like your post gets" & vbLf & _
        "• 3 points for every Reblog your post gets" & vbLf & _
        "• 3 points for every new follower you get" & vbLf & _
        "• 3 points for every Reblog of other people’s post" & vbLf & vbLf & _
        "You start with 10 points, just for downloading TumbleDeck!", "How do we calculate your Tumblarity?")
    End Sub

    Private Sub Tumblarity_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This must run first so the label shows the value just stored in the setting.
        CalculateScore()
        TumblarityLabel.Text = My.Settings.TumblarityScore
    End Sub
End Class
