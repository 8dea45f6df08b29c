<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class updateWizard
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
        Me.Label4 = New System.Windows.Forms.Label()
        Me.goBackButton = New MaterialSkin.Controls.MaterialFlatButton()
        Me.installUpdateButton = New MaterialSkin.Controls.MaterialFlatButton()
        Me.updateChangeLogLabel = New System.Windows.Forms.Label()
        Me.appName = New System.Windows.Forms.Label()
        Me.updateStatusLabel = New System.Windows.Forms.Label()
        Me.updateCheckerLabel = New System.Windows.Forms.Label()
        Me.updateInstallBrowseForFolder = New System.Windows.Forms.FolderBrowserDialog()
        Me.updateCheckTimer = New System.Windows.Forms.Timer(Me.components)
        Me.updateAlreadyDoneIcon = New System.Windows.Forms.PictureBox()
        Me.updateAvailableIcon = New System.Windows.Forms.PictureBox()
        Me.loadingIcon = New System.Windows.Forms.PictureBox()
        CType(Me.updateAlreadyDoneIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updateAvailableIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.loadingIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Silver
        Me.Label4.Location = New System.Drawing.Point(718, 543)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(158, 13)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "CYLEREL Update Wizard - Version 1.0"
        '
        'goBackButton
        '
        Me.goBackButton.AutoSize = True
        Me.goBackButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.goBackButton.Depth = 0
        Me.goBackButton.Icon = Nothing
        Me.goBackButton.Location = New System.Drawing.Point(386, 509)
        Me.goBackButton.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.goBackButton.MouseState = MaterialSkin.MouseState.HOVER
        Me.goBackButton.Name = "goBackButton"
        Me.goBackButton.Primary = False
        Me.goBackButton.Size = New System.Drawing.Size(79, 36)
        Me.goBackButton.TabIndex = 16
        Me.goBackButton.Text = "GO BACK"
        Me.goBackButton.UseVisualStyleBackColor = True
        Me.goBackButton.Visible = False
        '
        'installUpdateButton
        '
        Me.installUpdateButton.AutoSize = True
        Me.installUpdateButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.installUpdateButton.Depth = 0
        Me.installUpdateButton.Icon = Nothing
        Me.installUpdateButton.Location = New System.Drawing.Point(361, 461)
        Me.installUpdateButton.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.installUpdateButton.MouseState = MaterialSkin.MouseState.HOVER
        Me.installUpdateButton.Name = "installUpdateButton"
        Me.installUpdateButton.Primary = False
        Me.installUpdateButton.Size = New System.Drawing.Size(131, 36)
        Me.installUpdateButton.TabIndex = 15
        Me.installUpdateButton.Text = "Install Update"
        Me.installUpdateButton.UseVisualStyleBackColor = True
        Me.installUpdateButton.Visible = False
        '
        'updateChangeLogLabel
        '
        Me.updateChangeLogLabel.AutoSize = True
        Me.updateChangeLogLabel.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updateChangeLogLabel.Location = New System.Drawing.Point(4, 161)
        Me.updateChangeLogLabel.Name = "updateChangeLogLabel"
        Me.updateChangeLogLabel.Size = New System.Drawing.Size(148, 20)
        Me.updateChangeLogLabel.TabIndex = 14
        Me.updateChangeLogLabel.Text = "<updateChangelog>"
        Me.updateChangeLogLabel.Visible = False
        '
        'appName
        '
        Me.appName.AutoSize = True
        Me.appName.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.appName.Location = New System.Drawing.Point(3, 73)
        Me.appName.Name = "appName"
        Me.appName.Size = New System.Drawing.Size(173, 29)
        Me.appName.TabIndex = 13
        Me.appName.Text = "CYLEREL OrganizeIT"
        Me.appName.Visible = False
        '
        'updateStatusLabel
        '
        Me.updateStatusLabel.AutoSize = True
        Me.updateStatusLabel.Font = New System.Drawing.Font("Segoe UI Semilight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updateStatusLabel.ForeColor = System.Drawing.Color.Turquoise
        Me.updateStatusLabel.Location = New System.Drawing.Point(3, 113)
        Me.updateStatusLabel.Name = "updateStatusLabel"
        Me.updateStatusLabel.Size = New System.Drawing.Size(189, 25)
        Me.updateStatusLabel.TabIndex = 12
        Me.updateStatusLabel.Text = "<updateStatusLabel>"
        Me.updateStatusLabel.Visible = False
        '
        'updateCheckerLabel
        '
        Me.updateCheckerLabel.AutoSize = True
        Me.updateCheckerLabel.Font = New System.Drawing.Font("Segoe UI Semilight", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.updateCheckerLabel.Location = New System.Drawing.Point(322, 239)
        Me.updateCheckerLabel.Name = "updateCheckerLabel"
        Me.updateCheckerLabel.Size = New System.Drawing.Size(215, 30)
        Me.updateCheckerLabel.TabIndex = 11
        Me.updateCheckerLabel.Text = "Checking For Updates"
        '
        'updateInstallBrowseForFolder
        '
        Me.updateInstallBrowseForFolder.Description = "Select The Path in which the newer version is going to be installed..."
        '
        'updateCheckTimer
        '
        Me.updateCheckTimer.Enabled = True
        Me.updateCheckTimer.Interval = 5000
        '
        'updateAlreadyDoneIcon
        '
        Me.updateAlreadyDoneIcon.Image = My.Resources.Resources.updateDone
        Me.updateAlreadyDoneIcon.Location = New System.Drawing.Point(721, 113)
        Me.updateAlreadyDoneIcon.Name = "updateAlreadyDoneIcon"
        Me.updateAlreadyDoneIcon.Size = New System.Drawing.Size(33, 51)
        Me.updateAlreadyDoneIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.updateAlreadyDoneIcon.TabIndex = 19
        Me.updateAlreadyDoneIcon.TabStop = False
        Me.updateAlreadyDoneIcon.Visible = False
        '
        'updateAvailableIcon
        '
        Me.updateAvailableIcon.Location = New System.Drawing.Point(721, 113)
        Me.updateAvailableIcon.Name = "updateAvailableIcon"
        Me.updateAvailableIcon.Size = New System.Drawing.Size(33, 51)
        Me.updateAvailableIcon.TabIndex = 18
        Me.updateAvailableIcon.TabStop = False
        Me.updateAvailableIcon.Visible = False
        '
        'loadingIcon
        '
        Me.loadingIcon.Image = My.Resources.Resources.infinityLoader
        Me.loadingIcon.Location = New System.Drawing.Point(312, 222)
        Me.loadingIcon.Name = "loadingIcon"
        Me.loadingIcon.Size = New System.Drawing.Size(232, 213)
        Me.loadingIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.loadingIcon.TabIndex = 10
        Me.loadingIcon.TabStop = False
        '
        'updateWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(888, 565)
        Me.Controls.Add(Me.updateAlreadyDoneIcon)
        Me.Controls.Add(Me.updateAvailableIcon)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.goBackButton)
        Me.Controls.Add(Me.installUpdateButton)
        Me.Controls.Add(Me.updateChangeLogLabel)
        Me.Controls.Add(Me.appName)
        Me.Controls.Add(Me.updateStatusLabel)
        Me.Controls.Add(Me.updateCheckerLabel)
        Me.Controls.Add(Me.loadingIcon)
        Me.Name = "updateWizard"
        Me.Text = "CYLEREL Update Wizard"
        CType(Me.updateAlreadyDoneIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updateAvailableIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.loadingIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents updateAlreadyDoneIcon As PictureBox
    Friend WithEvents updateAvailableIcon As PictureBox
    Friend WithEvents Label4 As Label
    Friend WithEvents goBackButton As MaterialSkin.Controls.MaterialFlatButton
    Friend WithEvents installUpdateButton As MaterialSkin.Controls.MaterialFlatButton
    Friend WithEvents updateChangeLogLabel As Label
    Friend WithEvents appName As Label
    Friend WithEvents updateStatusLabel As Label
    Friend WithEvents updateCheckerLabel As Label
    Friend WithEvents loadingIcon As PictureBox
    Friend WithEvents updateInstallBrowseForFolder As FolderBrowserDialog
    Friend WithEvents updateCheckTimer As Timer
End Class
