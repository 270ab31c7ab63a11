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
    ''' The points from each of the four counts, worked out by CalculateScore.
    ''' </summary>
    Dim MyPostsLike As Integer
    Dim MyPostsReblog As Integer
    Dim MyFollowers As Integer
    Dim MyReblogs As Integer
    Private Sub CalculateScore()
        ' 1 point for every like, 3 for every reblog, new follower and reblog of another's post,
        ' on top of the 10 every user starts with.
        MyPostsLike = 1 * MyPostsLikeSCORE
        MyPostsReblog = 3 * MyPostsReblogSCORE
        MyFollowers = 3 * MyFollowersSCORE
        MyReblogs = 3 * MyReblogsSCORE
        score = 10 + MyPostsLike + MyPostsReblog + MyFollowers + MyReblogs
        My.Settings.TumblarityScore = score
    End Sub
    Private Sub HelpLinkLabel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles HelpLinkLabel.LinkClicked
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
