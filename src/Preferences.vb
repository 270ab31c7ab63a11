''' <summary>
''' Keeps three on/off settings and their checkboxes in step: loading the form copies the stored
''' values into the boxes, and saving copies the boxes back. Save and Reset both end by closing the
''' form and restarting the application. Reset also blanks the stored email, password, OAuth token
''' and score.
''' </summary>
Public Class Preferences
    Private Sub SaveButton_Click(sender As System.Object, e As System.EventArgs) Handles SaveButton.Click
        ' Each checkbox maps one-to-one to the setting of the same name, so an unchecked box
        ' writes False rather than leaving the old value.
        If AutomaticLogInCheckBox.Checked = True Then
            My.Settings.AutomaticLogIn = True
        Else
            My.Settings.AutomaticLogIn = False
        End If
        If AlwaysOnTopCheckBox.Checked = True Then
            My.Settings.AlwaysOnTop = True
        Else
            My.Settings.AlwaysOnTop = False
        End If
        If MinimizeToTrayCheckBox.Checked = True Then
            My.Settings.MinimizeToTray = True
        Else
            My.Settings.MinimizeToTray = False
        End If
        ' The restart only runs after the user dismisses this dialog, so the new values are
        ' already in My.Settings by then.
        If MsgBox("The application will restart to save the settings, click OK to restart.", MsgBoxStyle.OkOnly) = MsgBoxResult.Ok Then
            Me.Close()
            Application.Restart()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub Preferences_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Load is the mirror of SaveButton_Click, so reopening the form shows the values that are
        ' currently in effect.
        If My.Settings.AutomaticLogIn = True Then
            AutomaticLogInCheckBox.Checked = True
        Else
            AutomaticLogInCheckBox.Checked = False
        End If
        If My.Settings.AlwaysOnTop = True Then
            AlwaysOnTopCheckBox.Checked = True
        Else
            AlwaysOnTopCheckBox.Checked = False
        End If
        If My.Settings.MinimizeToTray = True Then
            MinimizeToTrayCheckBox.Checked = True
        Else
            MinimizeToTrayCheckBox.Checked = False
        End If
    End Sub

    Private Sub ResetButton_Click(sender As System.Object, e As System.EventArgs) Handles ResetButton.Click
        If MsgBox("Are you sure? This will only reset TumbleDeck, NOT your Tumblr account. TumbleDeck will restart after the process is done.", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Reset restores the settings' defaults first, and the assignments that follow then
            ' force the listed values whatever those defaults are.
            My.Settings.Reset()
            My.Settings.Email = Nothing
            My.Settings.Password = Nothing
            My.Settings.AlwaysOnTop = False
            My.Settings.OAuthToken = Nothing
            My.Settings.AutomaticLogIn = False
            My.Settings.TumblarityScore = Nothing
            My.Settings.MinimizeToTray = False
            My.Settings.AutomaticLogIn = False

            ' The confirmation is shown before closing, so the user sees it before the application
            ' restarts.
            MsgBox("Done!")
            Me.Close()
            Application.Restart()
        End If

    End Sub
End Class
