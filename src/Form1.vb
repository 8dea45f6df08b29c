Imports System.IO
Imports System.Net

''' <summary>
''' Login window that checks the typed credentials against a per-user text file. It copies that
''' account's fields into shared members, which can be read without an instance of this form.
''' </summary>
Public Class Form1
    Dim fileReader As StreamReader
    Public Shared schools() As String
    ''' <summary>
    ''' Folder holding one text file per account, named by user name. It comes from the application
    ''' settings when the class is first used.
    ''' </summary>
    Public Shared localWorkingDirectory As String = My.Settings.localServerLocation
    ''' <summary>
    ''' Filled only by a successful login, in the order the account file's lines are read.
    ''' </summary>
    Public Shared userNameLoggedIn As String
    Public Shared userPasswordLoggedIn As String
    Public Shared userFirstName As String
    Public Shared userSecondName As String
    Public Shared userSchoolName As String
    Public Shared userSchoolID As String
    Public Shared userDayOfJoin As String
    Public Shared userMonthOfJoin As String
    Public Shared userYearOfJoin As String

    ''' <summary>
    ''' Raises Opacity in steps of 0.1 with 15 ms pauses on the UI thread, so the form is blocked
    ''' for about a dozen steps; the last values pass 1.0.
    ''' </summary>
    Public Sub fade_in()
        Dim scale As Double
        scale = 0
        Do
            MyBase.Opacity = scale
            Me.Refresh()
            System.Threading.Thread.Sleep(15)
            scale += 0.1
        Loop While scale <= 1.1
    End Sub
    ''' <summary>
    ''' Uses integer percent from 90 down to 10 in nine steps, so the last opacity set is 0.1.
    ''' </summary>
    Public Sub fade_out()
        Dim scale As Integer
        scale = 90
        Do
            MyBase.Opacity = scale / 100
            Me.Refresh()
            System.Threading.Thread.Sleep(15)
            scale += -10
        Loop While scale >= 10
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        fade_in()
        userPassword.PasswordChar = "*"
        ' Stays hidden until a login attempt writes a message.
        loginState.Visible = False
    End Sub

    Private Sub form1_close(sender As Object, e As EventArgs) Handles Me.FormClosing
        fade_out()
    End Sub

    Public Shared isUserLoggedIn As Boolean = False
    ''' <summary>
    ''' The first line of the account file must equal the typed password. The next seven lines, in
    ''' order, are first name, second name, school name, school ID and join day, month and year.
    ''' </summary>
    Private Sub userLogin_Click(sender As Object, e As EventArgs) Handles userLogin.Click
        Dim friendlyUserName As String = userUsername.Text
        Dim friendlyUserPassword As String = userPassword.Text
        ' AndAlso skips File.Exists when IsAccountFileName rejects the name, so a typed name
        ' cannot reach a file outside the folder.
        If IsAccountFileName(friendlyUserName) AndAlso File.Exists(localWorkingDirectory + "/" + friendlyUserName) Then
            fileReader = My.Computer.FileSystem.OpenTextFileReader(localWorkingDirectory + "/" + friendlyUserName)
            Dim lineOfText As String
            lineOfText = fileReader.ReadLine
            If lineOfText = friendlyUserPassword Then
                userNameLoggedIn = friendlyUserName
                userPasswordLoggedIn = friendlyUserPassword
                userFirstName = fileReader.ReadLine()
                userSecondName = fileReader.ReadLine()
                userSchoolName = fileReader.ReadLine()
                userSchoolID = fileReader.ReadLine()
                userDayOfJoin = fileReader.ReadLine()
                userMonthOfJoin = fileReader.ReadLine()
                userYearOfJoin = fileReader.ReadLine()
                isUserLoggedIn = True
                loginState.Visible = True
                loginState.Text = "Successfully Logged In!"
                loginState.ForeColor = Color.Green
                ' The dashboard switch waits for the timer so the success message can be seen
                ' first.
                dashboardTimer.Enabled = True
            Else
                loginState.Visible = True
                loginState.Text = "Username/Password is incorrect!"
                loginState.ForeColor = Color.Red
                userLogin.Enabled = True
                userUsername.Enabled = True
                userPassword.Enabled = True
            End If
            fileReader.Close()
            ' isUserLoggedIn is shared and is not reset in this form, so after an earlier success
            ' this block is skipped; otherwise it repeats the failure message.
            If isUserLoggedIn = False Then
                loginState.Visible = True
                loginState.Text = "Username/Password is incorrect!"
                loginState.ForeColor = Color.Red
                userLogin.Enabled = True
                userUsername.Enabled = True
                userPassword.Enabled = True
            End If

        Else
            loginState.Visible = True
            loginState.Text = "Username/Password is incorrect!"
            loginState.ForeColor = Color.Red
            userLogin.Enabled = True
            userUsername.Enabled = True
            userPassword.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Rejects null, empty, "." and "..", plus any character from Path.GetInvalidFileNameChars,
    ''' which include path separators. For example, "bob" passes but "../bob" fails on "/".
    ''' </summary>
    Private Shared Function IsAccountFileName(name As String) As Boolean
        If String.IsNullOrEmpty(name) OrElse name = "." OrElse name = ".." Then
            Return False
        End If
        Return name.IndexOfAny(Path.GetInvalidFileNameChars()) < 0
    End Function

    ''' <summary>
    ''' Runs once: it disables itself, hides this form and shows the dashboard.
    ''' </summary>
    Private Sub dashboardTimer_Tick(sender As Object, e As EventArgs) Handles dashboardTimer.Tick
        Me.Visible = False
        loginState.Text = ""
        dashboardTimer.Enabled = False
        userDashboard.Visible = True
    End Sub

    Private Sub exitButton_Click(sender As Object, e As EventArgs) Handles exitButton.Click
        fade_out()
        splashScreen.Close()
    End Sub

    ''' <summary>
    ''' Returns True if a read stream to a fixed web address opens and False on any exception. With
    ''' no As clause, the return type is Object.
    ''' </summary>
    Public Function isInternetAvailable()
        Try
            Using client As WebClient = New WebClient()
                Using stream = client.OpenRead("http://www.google.com")
                    Return True
                End Using
            End Using
        Catch
            Return False
        End Try
    End Function

    Private Sub createNewAccount_Click(sender As Object, e As EventArgs) Handles createNewAccount.Click
        Me.Visible = False
        accountCreator.Visible = True
    End Sub
End Class
