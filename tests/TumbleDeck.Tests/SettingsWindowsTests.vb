Imports TumbleDeck

Public Class SettingsWindowsTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub TumblarityShowsAndStoresTheScore()
        ' The score is set to 0 first. Showing the window is then expected to make both the label
        ' and the stored score 10.
        Settings.TumblarityScore = 0
        Dim window As New Tumblarity()
        window.Show()
        Assert.Equal("10", window.TumblarityLabel.Text)
        Assert.Equal(10, Settings.TumblarityScore)
    End Sub

    <Fact>
    Public Sub PreferencesShowsAndSavesTheOptions()
        Settings.AlwaysOnTop = True
        Settings.MinimizeToTray = False
        Settings.AutomaticLogIn = True
        Dim window As New Preferences()
        window.Show()
        Assert.Equal({True, False, True}, {window.AlwaysOnTopCheckBox.Checked, window.MinimizeToTrayCheckBox.Checked, window.AutomaticLogInCheckBox.Checked})
        ' Two options are flipped and AutomaticLogIn is left as it is, to check that Save keeps an
        ' unchanged option.
        window.AlwaysOnTopCheckBox.Checked = False
        window.MinimizeToTrayCheckBox.Checked = True
        ' The test host can't restart: Application.Restart throws there, after the options are stored.
        AnswerMessageBoxes(Sub() Assert.Throws(Of NotSupportedException)(Sub() window.SaveButton.PerformClick()), DialogResult.OK)
        ' The options are expected to be stored even though the Save click ended in an exception.
        Assert.Equal({False, True, True}, {Settings.AlwaysOnTop, Settings.MinimizeToTray, Settings.AutomaticLogIn})
    End Sub

    <Fact>
    Public Sub ResetClearsTheAccountAndOptions()
        ' Every value starts away from its default, so the reset's effect can be seen on each one.
        Settings.Email = Email
        Settings.Password = Password
        Settings.OAuthToken = "token"
        Settings.TumblarityScore = 10
        Settings.AlwaysOnTop = True
        Settings.MinimizeToTray = True
        Settings.AutomaticLogIn = True
        Dim window As New Preferences()
        window.Show()
        ' Yes confirms the reset and OK dismisses the last box. As with Save, the restart
        ' afterwards throws in the test host.
        Dim shown As List(Of String) = AnswerMessageBoxes(Sub() Assert.Throws(Of NotSupportedException)(Sub() window.ResetButton.PerformClick()), DialogResult.Yes, DialogResult.OK)
        Assert.Equal("Done!", shown.Last())
        ' The values are compared as strings so that one array can hold Nothing, numbers and
        ' booleans. CStr(False) gives "False".
        Assert.Equal({Nothing, Nothing, Nothing, "0", "False", "False", "False"},
                     {Settings.Email, Settings.Password, Settings.OAuthToken, CStr(Settings.TumblarityScore), CStr(Settings.AlwaysOnTop), CStr(Settings.MinimizeToTray), CStr(Settings.AutomaticLogIn)})
    End Sub
End Class
