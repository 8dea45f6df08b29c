''' <summary>
''' Tests the update wizard's version check from start to finish: each test runs on the UI thread,
''' points the app's update server setting at a local address, opens the wizard through the
''' dashboard's Settings tab, and checks the labels and buttons it shows. CheckWithServedVersion
''' writes the served version file before calling OpenWizard, so the file is in place when the check
''' runs. OpenWizard resets data, logs in, and pumps messages until the go-back button appears,
''' which is taken as the sign that the check has finished.
''' </summary>
Public Class UpdateTests

    ''' <summary>
    ''' Serves the given version through the stand-in FTP server that test.sh starts on this
    ''' machine (its folder is FTP_ROOT), opens the update wizard from the dashboard's Settings tab
    ''' and waits for its verdict.
    ''' </summary>
    Private Shared Function CheckWithServedVersion(version As String) As schoolApp.updateWizard
        schoolApp.My.MySettings.Default("updateServerAddress") = "127.0.0.1:2121"
        ' The served file holds the version on its first line and a date on its second; the tests
        ' only vary the version.
        File.WriteAllLines(Path.Combine(Environment.GetEnvironmentVariable("FTP_ROOT"), "organizeIT", "latestVersion"), {version, "15/12/2026"})
        Dim wizard = OpenWizard()
        Dim temp = Environment.ExpandEnvironmentVariables("%TEMP%")
        ' The check must leave no downloaded copies of the version file or the changelog behind in
        ' the temp folder.
        Assert.False(File.Exists(temp & "/organizeITlatestVersion"))
        Assert.False(File.Exists(temp & "/OrganizeITupdateChangeLog"))
        Return wizard
    End Function

    Private Shared Function OpenWizard() As schoolApp.updateWizard
        FreshData()
        LogIn()
        Forms.userDashboard.MaterialTabControl1.SelectedTab = Forms.userDashboard.userSettings
        Forms.userDashboard.updateChecker.PerformClick()
        Dim wizard = Forms.updateWizard
        Assert.True(wizard.Visible)
        Assert.False(Forms.userDashboard.Visible)
        ' The go-back button appears whatever the verdict, so waiting on it works for success and
        ' failure alike.
        PumpUntil(Function() wizard.goBackButton.Visible, 20000)
        Return wizard
    End Function

    <Fact>
    Public Sub AHigherServedVersionOffersTheUpdateWithItsChangelog()
        OnUi(Sub()
                 Dim wizard = CheckWithServedVersion("1.1")
                 Assert.Equal("New update available", wizard.updateStatusLabel.Text)
                 Dim changelog = File.ReadAllLines(Path.Combine(Environment.GetEnvironmentVariable("FTP_ROOT"), "organizeIT", "changelog"))
                 ' The changelog's first line is skipped, and each remaining line gets a newline,
                 ' so the lines "1.1", "Fix" give "Fix" plus a newline.
                 Assert.Equal(String.Concat(changelog.Skip(1).Select(Function(l) l & Environment.NewLine)), wizard.updateChangeLogLabel.Text)
                 Assert.True(wizard.installUpdateButton.Visible)
                 wizard.goBackButton.PerformClick()
                 ' Going back disposes the wizard rather than hiding it, and shows the dashboard
                 ' again.
                 Assert.True(wizard.IsDisposed)
                 Assert.True(Forms.userDashboard.Visible)
             End Sub)
    End Sub

    <Fact>
    Public Sub AnEqualServedVersionIsAlreadyInstalled()
        OnUi(Sub()
                 Dim wizard = CheckWithServedVersion("1")
                 Assert.Equal("The latest updates are already installed", wizard.updateStatusLabel.Text)
                 Assert.False(wizard.installUpdateButton.Visible)
             End Sub)
    End Sub

    <Fact>
    Public Sub AnUnreachableServerIsReportedAndGoBackReturns()
        OnUi(Sub()
                 ' Nothing listens on the discard port of this machine.
                 schoolApp.My.MySettings.Default("updateServerAddress") = "127.0.0.1:9"
                 Dim wizard = OpenWizard()
                 ' A failed check writes to a different label than a completed one and hides the
                 ' status label.
                 Assert.Equal("Unable to check for updates", wizard.updateCheckerLabel.Text)
                 Assert.False(wizard.updateStatusLabel.Visible)
                 wizard.goBackButton.PerformClick()
                 Assert.True(Forms.userDashboard.Visible)
             End Sub)
    End Sub
End Class
