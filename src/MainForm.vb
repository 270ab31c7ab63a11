Public Class MainForm

    ''' <summary>
    ''' Applies the options saved in Preferences: Always On Top, and with Automatic Log In the
    ''' stored account in the two boxes.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = My.Settings.AlwaysOnTop
        If My.Settings.AutomaticLogIn = True Then
            EmailTextBox.Text = My.Settings.Email
            PasswordTextBox.Text = My.Settings.Password
        End If
    End Sub

    ''' <summary>
    ''' The account in the two boxes, which Automatic Log In also stores for the next start.
    ''' </summary>
    Private Function LogIn() As TumblePower.tumblr.Account
        If My.Settings.AutomaticLogIn = True Then
            My.Settings.Email = EmailTextBox.Text
            My.Settings.Password = PasswordTextBox.Text
        End If
        Return New TumblePower.tumblr.Account With {.Email = EmailTextBox.Text, .Password = PasswordTextBox.Text}
    End Function

    Private Sub TextPostButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextPostButton.Click
        Dim post As New TextPost(LogIn())
        post.Show()
    End Sub

    Private Sub AudioPostButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AudioPostButton.Click
        Dim post As New AudioPost(LogIn())
        post.Show()
    End Sub

    Private Sub TumblarityButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TumblarityButton.Click
        Tumblarity.Show()
    End Sub

    Private Sub PreferencesButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreferencesButton.Click
        Preferences.Show()
    End Sub

    ''' <summary>
    ''' With Minimize To Tray a minimized window leaves the taskbar for the tray icon.
    ''' </summary>
    Private Sub MainForm_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If My.Settings.MinimizeToTray = True AndAlso Me.WindowState = FormWindowState.Minimized Then
            Me.Hide()
            TrayNotifyIcon.Visible = True
        End If
    End Sub

    Private Sub TrayNotifyIcon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrayNotifyIcon.Click
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        TrayNotifyIcon.Visible = False
    End Sub
End Class
