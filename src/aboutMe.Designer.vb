<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class aboutMe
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
        Me.goBackButton = New MaterialSkin.Controls.MaterialFlatButton()
        Me.nameLabel = New System.Windows.Forms.Label()
        Me.usernameLabel = New System.Windows.Forms.Label()
        Me.schoolNameLabel = New System.Windows.Forms.Label()
        Me.schoolIDLabel = New System.Windows.Forms.Label()
        Me.joinDateLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'goBackButton
        '
        Me.goBackButton.AutoSize = True
        Me.goBackButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.goBackButton.Depth = 0
        Me.goBackButton.Icon = Nothing
        Me.goBackButton.Location = New System.Drawing.Point(24, 250)
        Me.goBackButton.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.goBackButton.MouseState = MaterialSkin.MouseState.HOVER
        Me.goBackButton.Name = "goBackButton"
        Me.goBackButton.Primary = False
        Me.goBackButton.Size = New System.Drawing.Size(75, 36)
        Me.goBackButton.TabIndex = 0
        Me.goBackButton.Text = "GO BACK"
        Me.goBackButton.UseVisualStyleBackColor = True
        '
        'nameLabel
        '
        Me.nameLabel.AutoSize = True
        Me.nameLabel.Font = New System.Drawing.Font("Product Sans", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nameLabel.Location = New System.Drawing.Point(24, 90)
        Me.nameLabel.Name = "nameLabel"
        Me.nameLabel.Size = New System.Drawing.Size(60, 20)
        Me.nameLabel.TabIndex = 1
        Me.nameLabel.Text = "<nameLabel>"
        '
        'usernameLabel
        '
        Me.usernameLabel.AutoSize = True
        Me.usernameLabel.Font = New System.Drawing.Font("Product Sans", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.usernameLabel.Location = New System.Drawing.Point(24, 120)
        Me.usernameLabel.Name = "usernameLabel"
        Me.usernameLabel.Size = New System.Drawing.Size(60, 20)
        Me.usernameLabel.TabIndex = 2
        Me.usernameLabel.Text = "<usernameLabel>"
        '
        'schoolNameLabel
        '
        Me.schoolNameLabel.AutoSize = True
        Me.schoolNameLabel.Font = New System.Drawing.Font("Product Sans", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.schoolNameLabel.Location = New System.Drawing.Point(24, 150)
        Me.schoolNameLabel.Name = "schoolNameLabel"
        Me.schoolNameLabel.Size = New System.Drawing.Size(60, 20)
        Me.schoolNameLabel.TabIndex = 3
        Me.schoolNameLabel.Text = "<schoolNameLabel>"
        '
        'schoolIDLabel
        '
        Me.schoolIDLabel.AutoSize = True
        Me.schoolIDLabel.Font = New System.Drawing.Font("Product Sans", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.schoolIDLabel.Location = New System.Drawing.Point(24, 180)
        Me.schoolIDLabel.Name = "schoolIDLabel"
        Me.schoolIDLabel.Size = New System.Drawing.Size(60, 20)
        Me.schoolIDLabel.TabIndex = 4
        Me.schoolIDLabel.Text = "<schoolIDLabel>"
        '
        'joinDateLabel
        '
        Me.joinDateLabel.AutoSize = True
        Me.joinDateLabel.Font = New System.Drawing.Font("Product Sans", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.joinDateLabel.Location = New System.Drawing.Point(24, 210)
        Me.joinDateLabel.Name = "joinDateLabel"
        Me.joinDateLabel.Size = New System.Drawing.Size(60, 20)
        Me.joinDateLabel.TabIndex = 5
        Me.joinDateLabel.Text = "<joinDateLabel>"
        '
        'aboutMe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(500, 310)
        Me.Controls.Add(Me.goBackButton)
        Me.Controls.Add(Me.nameLabel)
        Me.Controls.Add(Me.usernameLabel)
        Me.Controls.Add(Me.schoolNameLabel)
        Me.Controls.Add(Me.schoolIDLabel)
        Me.Controls.Add(Me.joinDateLabel)
        Me.Name = "aboutMe"
        Me.Text = "About Me"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents goBackButton As MaterialSkin.Controls.MaterialFlatButton
    Friend WithEvents nameLabel As Label
    Friend WithEvents usernameLabel As Label
    Friend WithEvents schoolNameLabel As Label
    Friend WithEvents schoolIDLabel As Label
    Friend WithEvents joinDateLabel As Label
End Class
