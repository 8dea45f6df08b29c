''' <summary>
''' Shows the details of the logged-in user, as Form1 read them from the account file at login.
''' </summary>
Public Class aboutMe

    Private Sub aboutMe_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        nameLabel.Text = "Name : " + Form1.userFirstName + " " + Form1.userSecondName
        usernameLabel.Text = "Username : " + Form1.userNameLoggedIn
        schoolNameLabel.Text = "School Name : " + Form1.userSchoolName
        schoolIDLabel.Text = "School ID : " + Form1.userSchoolID
        joinDateLabel.Text = "Joined On : " + Form1.userDayOfJoin + "/" + Form1.userMonthOfJoin + "/" + Form1.userYearOfJoin
    End Sub

    Private Sub goBackButton_Click(sender As Object, e As EventArgs) Handles goBackButton.Click
        userDashboard.Visible = True
        Me.Close()
    End Sub
End Class
