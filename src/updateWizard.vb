Imports EnterpriseDT.Net.Ftp

Public Class updateWizard

    Dim changelog = userDashboard.updateChangelog
    Dim updateFTP As New FTPConnection
    Dim currentVersion = userDashboard.currentVersion
    Dim updateBuildDate = userDashboard.buildDate
    Dim currentBuildDate = My.Settings.buildDate

    Dim latestVersion As Double
    Dim updateChangelog As String


    Dim schoolID = Form1.userSchoolID
    Dim fileReader As System.IO.StreamReader
    Private Sub goBackButton_Click(sender As Object, e As EventArgs) Handles goBackButton.Click
        userDashboard.Visible = True
        Me.Close()
    End Sub

    Private Sub installUpdateButton_Click(sender As Object, e As EventArgs) Handles installUpdateButton.Click
        If updateInstallBrowseForFolder.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Choosing a folder here only shows its path and installs nothing.
            MsgBox(updateInstallBrowseForFolder.SelectedPath)
        End If

    End Sub

    Private Sub updateCheckTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles updateCheckTimer.Tick
        ' Disabling the timer first makes the check run once per opening, even though the download
        ' and parsing below may take longer than the timer interval.
        updateCheckTimer.Enabled = False

        ' An unreachable server or a missing file is reported here, and GO BACK is offered.
        Try
            updateFTP.ChangeWorkingDirectory("organizeIT/")
            ' The local %TEMP% path comes first and the server file name second, so the file named
            ' "latestVersion" on the server lands in the user's temp folder.
            updateFTP.DownloadFile(Environment.ExpandEnvironmentVariables("%TEMP%") & "/organizeITlatestVersion", "latestVersion")
            updateFTP.DownloadFile(Environment.ExpandEnvironmentVariables("%TEMP%") & "/OrganizeITupdateChangeLog", "changelog")
        Catch
            loadingIcon.Visible = False
            updateCheckerLabel.Text = "Unable to check for updates"
            goBackButton.Visible = True
            Return
        End Try

        ' The version file holds the version number on its first line and a build date on its
        ' second.
        fileReader = My.Computer.FileSystem.OpenTextFileReader(Environment.ExpandEnvironmentVariables("%TEMP%") & "/organizeITlatestVersion")
        Dim servedVersion = fileReader.ReadLine
        updateBuildDate = fileReader.ReadLine
        fileReader.Close()
        ' On a parse failure TryParse leaves latestVersion at 0, so the update branch below is not
        ' taken unless the current version is negative.
        Double.TryParse(servedVersion, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, latestVersion)

        fileReader = My.Computer.FileSystem.OpenTextFileReader(Environment.ExpandEnvironmentVariables("%TEMP%") & "/OrganizeITupdateChangeLog")
        ' The changelog file starts with a count of the lines that follow; for example, a count of
        ' 2 appends two lines, each ended by a newline.
        Dim changeLogLines As Integer = fileReader.ReadLine

        For i As Integer = 1 To changeLogLines
            updateChangelog &= fileReader.ReadLine & Environment.NewLine
        Next

        fileReader.Close()


        ' Both temp files are removed only after their readers are closed, because an open reader
        ' would keep each file in use.
        My.Computer.FileSystem.DeleteFile(Environment.ExpandEnvironmentVariables("%TEMP%") & "/OrganizeITupdateChangeLog")
        My.Computer.FileSystem.DeleteFile(Environment.ExpandEnvironmentVariables("%TEMP%") & "/organizeITlatestVersion")

        loadingIcon.Visible = False
        updateCheckerLabel.Visible = False
        appName.Visible = True
        updateStatusLabel.Visible = True
        goBackButton.Visible = True

        ' Only the version numbers are compared; the build dates read above play no part in the
        ' decision.
        If latestVersion > currentVersion Then

            updateStatusLabel.Text = "New update available"
            updateChangeLogLabel.Visible = True
            updateChangeLogLabel.Text = updateChangelog
            installUpdateButton.Visible = True
            updateAvailableIcon.Visible = True

        Else


            updateStatusLabel.Text = "The latest updates are already installed"
            updateAlreadyDoneIcon.Visible = True

        End If

    End Sub

    Private Sub updateWizard_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        With updateFTP
            .ServerAddress = My.Settings.updateServerAddress
            .UserName = "<FTP_USERNAME>"
            .Password = "<FTP_PASSWORD>"
        End With

        ' A failed connection is left to the check on the timer's tick, which reports it.
        Try
            updateFTP.Connect()
        Catch
        End Try


    End Sub
End Class
