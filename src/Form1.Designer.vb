<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits MaterialSkin.Controls.MaterialForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.createNewAccount = New MaterialSkin.Controls.MaterialFlatButton()
        Me.exitButton = New MaterialSkin.Controls.MaterialFlatButton()
        Me.userPassword = New MaterialSkin.Controls.MaterialSingleLineTextField()
        Me.userUsername = New MaterialSkin.Controls.MaterialSingleLineTextField()
        Me.userLogin = New MaterialSkin.Controls.MaterialFlatButton()
        Me.loginState = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dashboardTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'createNewAccount
        '
        Me.createNewAccount.AutoSize = True
        Me.createNewAccount.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.createNewAccount.Depth = 0
        Me.createNewAccount.Icon = Nothing
        Me.createNewAccount.Location = New System.Drawing.Point(292, 299)
        Me.createNewAccount.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.createNewAccount.MouseState = MaterialSkin.MouseState.HOVER
        Me.createNewAccount.Name = "createNewAccount"
        Me.createNewAccount.Primary = False
        Me.createNewAccount.Size = New System.Drawing.Size(184, 36)
        Me.createNewAccount.TabIndex = 26
        Me.createNewAccount.Text = "Create A New Account"
        Me.createNewAccount.UseVisualStyleBackColor = True
        '
        'exitButton
        '
        Me.exitButton.AutoSize = True
        Me.exitButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.exitButton.Depth = 0
        Me.exitButton.Icon = Nothing
        Me.exitButton.Location = New System.Drawing.Point(721, 74)
        Me.exitButton.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.exitButton.MouseState = MaterialSkin.MouseState.HOVER
        Me.exitButton.Name = "exitButton"
        Me.exitButton.Primary = False
        Me.exitButton.Size = New System.Drawing.Size(50, 36)
        Me.exitButton.TabIndex = 25
        Me.exitButton.Text = "EXIT"
        Me.exitButton.UseVisualStyleBackColor = True
        '
        'userPassword
        '
        Me.userPassword.Depth = 0
        Me.userPassword.Hint = ""
        Me.userPassword.Location = New System.Drawing.Point(360, 156)
        Me.userPassword.MaxLength = 32767
        Me.userPassword.MouseState = MaterialSkin.MouseState.HOVER
        Me.userPassword.Name = "userPassword"
        Me.userPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.userPassword.SelectedText = ""
        Me.userPassword.SelectionLength = 0
        Me.userPassword.SelectionStart = 0
        Me.userPassword.Size = New System.Drawing.Size(156, 23)
        Me.userPassword.TabIndex = 24
        Me.userPassword.TabStop = False
        Me.userPassword.UseSystemPasswordChar = False
        '
        'userUsername
        '
        Me.userUsername.Depth = 0
        Me.userUsername.Hint = ""
        Me.userUsername.Location = New System.Drawing.Point(360, 121)
        Me.userUsername.MaxLength = 32767
        Me.userUsername.MouseState = MaterialSkin.MouseState.HOVER
        Me.userUsername.Name = "userUsername"
        Me.userUsername.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.userUsername.SelectedText = ""
        Me.userUsername.SelectionLength = 0
        Me.userUsername.SelectionStart = 0
        Me.userUsername.Size = New System.Drawing.Size(156, 23)
        Me.userUsername.TabIndex = 23
        Me.userUsername.TabStop = False
        Me.userUsername.UseSystemPasswordChar = False
        '
        'userLogin
        '
        Me.userLogin.AutoSize = True
        Me.userLogin.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.userLogin.Depth = 0
        Me.userLogin.Icon = Nothing
        Me.userLogin.Location = New System.Drawing.Point(351, 251)
        Me.userLogin.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.userLogin.MouseState = MaterialSkin.MouseState.HOVER
        Me.userLogin.Name = "userLogin"
        Me.userLogin.Primary = False
        Me.userLogin.Size = New System.Drawing.Size(61, 36)
        Me.userLogin.TabIndex = 22
        Me.userLogin.Text = "LOGIN"
        Me.userLogin.UseVisualStyleBackColor = True
        '
        'loginState
        '
        Me.loginState.AutoSize = True
        Me.loginState.Font = New System.Drawing.Font("Product Sans", 9.749999!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loginState.Location = New System.Drawing.Point(336, 215)
        Me.loginState.Name = "loginState"
        Me.loginState.Size = New System.Drawing.Size(80, 17)
        Me.loginState.TabIndex = 21
        Me.loginState.Text = "<NOTHING>"
        Me.loginState.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Product Sans", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(206, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 20)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Username : "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Product Sans", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(206, 159)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 20)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Password : "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Product Sans", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(268, 20)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "What are you waiting for? Let's login"
        '
        'dashboardTimer
        '
        Me.dashboardTimer.Interval = 1500
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(775, 350)
        Me.ControlBox = False
        Me.Controls.Add(Me.createNewAccount)
        Me.Controls.Add(Me.exitButton)
        Me.Controls.Add(Me.userPassword)
        Me.Controls.Add(Me.userUsername)
        Me.Controls.Add(Me.userLogin)
        Me.Controls.Add(Me.loginState)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Name = "Form1"
        Me.Text = "Welcome!"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents createNewAccount As MaterialSkin.Controls.MaterialFlatButton
    Friend WithEvents exitButton As MaterialSkin.Controls.MaterialFlatButton
    Friend WithEvents userPassword As MaterialSkin.Controls.MaterialSingleLineTextField
    Friend WithEvents userUsername As MaterialSkin.Controls.MaterialSingleLineTextField
    Friend WithEvents userLogin As MaterialSkin.Controls.MaterialFlatButton
    Friend WithEvents loginState As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents dashboardTimer As Timer
End Class
