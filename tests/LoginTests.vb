<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class LoginTests

    <Fact>
    Public Sub StartShowsTheSplashThenTheLoginWindow()
        OnUi(Sub()
                 ' The splash screen is the main form, and its labels carry the program's name.
                 Dim splash = Forms.splashScreen
                 splash.Show()
                 Assert.Contains("CYLEREL OrganizeIT", Texts(splash))
                 ' The splash timer hides the splash and shows Form1, so messages are pumped until
                 ' that happens.
                 PumpUntil(Function() Forms.Form1.Visible)
                 Assert.False(splash.Visible)
             End Sub)
    End Sub

    <Fact>
    Public Sub ExitClosesTheMainForm()
        OnUi(Sub()
                 Dim splash = Forms.splashScreen
                 splash.Show()
                 PumpUntil(Function() Forms.Form1.Visible)
                 Forms.Form1.exitButton.PerformClick()
                 ' Form1's EXIT closes the hidden splash form, which is then disposed.
                 Assert.True(splash.IsDisposed)
             End Sub)
    End Sub

    <Fact>
    Public Sub TheSampleAccountLogsInToTheDashboard()
        OnUi(Sub()
                 FreshData()
                 LogIn()
                 ' A good login hides Form1 and titles the dashboard with the account's first
                 ' name.
                 Assert.False(Forms.Form1.Visible)
                 Assert.Equal("Welcome, Alex", Forms.userDashboard.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub AWrongPasswordAnUnknownAndAnEmptyUsernameAreRefused()
        OnUi(Sub()
                 FreshData()
                 Forms.Form1.Show()
                 ' The same Form1 takes three refused attempts in turn: a wrong password, an
                 ' unknown username and an empty username.
                 For Each attempt In {({"principal", "wrong"}), ({"nobody", "organize123"}), ({"", "organize123"})}
                     Forms.Form1.userUsername.Text = attempt(0)
                     Forms.Form1.userPassword.Text = attempt(1)
                     Forms.Form1.userLogin.PerformClick()
                     Assert.Equal("Username/Password is incorrect!", Forms.Form1.loginState.Text)
                     ' A refusal sets loginState and leaves dashboardTimer stopped.
                     Assert.False(Forms.Form1.dashboardTimer.Enabled)
                 Next
             End Sub)
    End Sub

    <Fact>
    Public Sub AboutMeShowsTheUserReadAtLogin()
        OnUi(Sub()
                 FreshData()
                 LogIn()
                 Forms.userDashboard.MaterialTabControl1.SelectedTab = Forms.userDashboard.userSettings
                 Forms.userDashboard.aboutMeButton.PerformClick()
                 Dim about = Forms.aboutMe
                 Assert.True(about.Visible)
                 ' About me hides the dashboard while it is open.
                 Assert.False(Forms.userDashboard.Visible)
                 Assert.Equal("Name : Alex Morgan", about.nameLabel.Text)
                 Assert.Equal("Username : principal", about.usernameLabel.Text)
                 Assert.Equal("School Name : Greenfield High School", about.schoolNameLabel.Text)
                 Assert.Equal("School ID : GHS042", about.schoolIDLabel.Text)
                 ' The join date is written day/month/year with no padding.
                 Assert.Equal("Joined On : 1/8/2026", about.joinDateLabel.Text)
                 about.goBackButton.PerformClick()
                 ' Go back closes about me and shows the dashboard again.
                 Assert.True(about.IsDisposed)
                 Assert.True(Forms.userDashboard.Visible)
             End Sub)
    End Sub
End Class
