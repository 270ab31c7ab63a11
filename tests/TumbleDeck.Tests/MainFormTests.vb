Imports TumbleDeck

Public Class MainFormTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub ButtonsOpenTheirWindows()
        Dim main As New MainForm()
        main.Show()
        ' TextPost and AudioPost get a new instance per click. Tumblarity and Preferences are
        ' shown through their default form instances, so Assert.Single checks that each click
        ' opened exactly one window.
        main.TextPostButton.PerformClick()
        main.AudioPostButton.PerformClick()
        main.TumblarityButton.PerformClick()
        main.PreferencesButton.PerformClick()
        Dim open As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        Assert.Single(open.OfType(Of TextPost)())
        Assert.Single(open.OfType(Of AudioPost)())
        Assert.Single(open.OfType(Of Tumblarity)())
        Assert.Single(open.OfType(Of Preferences)())
    End Sub

    <Fact>
    Public Sub AppliesTheOptions()
        ' The options are set before the form is created, because MainForm_Load reads them when
        ' Show runs.
        Settings.AlwaysOnTop = True
        Settings.AutomaticLogIn = True
        Settings.MinimizeToTray = True
        Settings.Email = "stored@example.com"
        Settings.Password = "stored"
        Dim main As New MainForm()
        main.Show()
        Assert.True(main.TopMost)
        Assert.Equal("stored@example.com", main.EmailTextBox.Text)
        Assert.Equal("stored", main.PasswordTextBox.Text)
        ' Opening a post window stores the account now in the boxes.
        main.EmailTextBox.Text = Email
        main.PasswordTextBox.Text = Password
        ' The click runs LogIn, which copies the boxes into Settings only because AutomaticLogIn
        ' is True.
        main.TextPostButton.PerformClick()
        Assert.Equal(Email, Settings.Email)
        Assert.Equal(Password, Settings.Password)
        main.WindowState = FormWindowState.Minimized
        ' The Resize handler hides the form. WaitFor pumps messages until that happens, for ten
        ' seconds at most.
        WaitFor(Function() Not main.Visible)
        Assert.False(main.Visible)
        Assert.True(main.TrayNotifyIcon.Visible)
        main.Close()

        ' With the options off the window stays as it is and the boxes stay empty.
        Settings.AlwaysOnTop = False
        Settings.AutomaticLogIn = False
        Settings.MinimizeToTray = False
        main = New MainForm()
        main.Show()
        Assert.False(main.TopMost)
        ' With AutomaticLogIn off, Load leaves the boxes untouched, and the test expects them
        ' empty.
        Assert.Equal("", main.EmailTextBox.Text)
        ' With MinimizeToTray False, the Resize handler returns without hiding, so no waiting is
        ' needed before the checks.
        main.WindowState = FormWindowState.Minimized
        Assert.True(main.Visible)
        Assert.False(main.TrayNotifyIcon.Visible)
    End Sub
End Class
