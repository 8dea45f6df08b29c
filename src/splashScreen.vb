''' <summary>
''' The main form: shows the program's name, then hides and hands on to Form1. It stays open,
''' hidden, so closing it (Form1's EXIT) ends the program.
''' </summary>
Public Class splashScreen
    ''' <summary>
    ''' Employee-by-slot flags of substituted lessons; userDashboard keeps a late-bound copy.
    ''' </summary>
    Public Shared isSubstituted(,) As Boolean

    Private Sub splashTimer_Tick(sender As Object, e As EventArgs) Handles splashTimer.Tick
        splashTimer.Enabled = False
        Me.Visible = False
        Form1.Visible = True
    End Sub
End Class
