<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class userDashboard
    Inherits MaterialSkin.Controls.MaterialForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.attendance = New System.Windows.Forms.TabPage()
        Me.userSettings = New System.Windows.Forms.TabPage()
        Me.aboutMeButton = New MaterialSkin.Controls.MaterialFlatButton()
        Me.updateChecker = New MaterialSkin.Controls.MaterialFlatButton()
        Me.deleteAccountButton = New MaterialSkin.Controls.MaterialFlatButton()
        Me.recordsCombo = New System.Windows.Forms.ComboBox()
        Me.scheduleTab = New System.Windows.Forms.TabPage()
        Me.editScheduleButton = New MaterialSkin.Controls.MaterialFlatButton()
        Me.segoeUI11 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.recordPage = New System.Windows.Forms.TabPage()
        Me.recordsShowerLabel = New System.Windows.Forms.Label()
        Me.currentTime = New System.Windows.Forms.Label()
        Me.userLogoutButton = New MaterialSkin.Controls.MaterialFlatButton()
        Me.segoeUI22Light = New System.Windows.Forms.Label()
        Me.currentDate = New System.Windows.Forms.Label()
        Me.MaterialTabControl1 = New MaterialSkin.Controls.MaterialTabControl()
        Me.productSans12 = New System.Windows.Forms.Label()
        Me.productSans15 = New System.Windows.Forms.Label()
        Me.dateAndClockTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MaterialTabSelector1 = New MaterialSkin.Controls.MaterialTabSelector()
        Me.userSettings.SuspendLayout()
        Me.scheduleTab.SuspendLayout()
        Me.recordPage.SuspendLayout()
        Me.MaterialTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'attendance
        '
        Me.attendance.AutoScroll = True
        Me.attendance.BackColor = System.Drawing.Color.White
        Me.attendance.Location = New System.Drawing.Point(4, 22)
        Me.attendance.Name = "attendance"
        Me.attendance.Padding = New System.Windows.Forms.Padding(3)
        Me.attendance.Size = New System.Drawing.Size(995, 349)
        Me.attendance.TabIndex = 0
        Me.attendance.Text = "Attendance"
        '
        'userSettings
        '
        Me.userSettings.BackColor = System.Drawing.Color.White
        Me.userSettings.Controls.Add(Me.updateChecker)
        Me.userSettings.Controls.Add(Me.aboutMeButton)
        Me.userSettings.Controls.Add(Me.deleteAccountButton)
        Me.userSettings.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.userSettings.Location = New System.Drawing.Point(4, 22)
        Me.userSettings.Name = "userSettings"
        Me.userSettings.Padding = New System.Windows.Forms.Padding(3)
        Me.userSettings.Size = New System.Drawing.Size(995, 349)
        Me.userSettings.TabIndex = 1
        Me.userSettings.Text = "Settings"
        '
        'aboutMeButton
        '
        Me.aboutMeButton.AutoSize = True
        Me.aboutMeButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.aboutMeButton.Depth = 0
        Me.aboutMeButton.Icon = Nothing
        Me.aboutMeButton.Location = New System.Drawing.Point(13, 30)
        Me.aboutMeButton.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.aboutMeButton.MouseState = MaterialSkin.MouseState.HOVER
        Me.aboutMeButton.Name = "aboutMeButton"
        Me.aboutMeButton.Primary = False
        Me.aboutMeButton.Size = New System.Drawing.Size(89, 36)
        Me.aboutMeButton.TabIndex = 2
        Me.aboutMeButton.Text = "ABOUT ME"
        Me.aboutMeButton.UseVisualStyleBackColor = True
        '
        'updateChecker
        '
        Me.updateChecker.AutoSize = True
        Me.updateChecker.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.updateChecker.Depth = 0
        Me.updateChecker.Icon = Nothing
        Me.updateChecker.Location = New System.Drawing.Point(13, 126)
        Me.updateChecker.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.updateChecker.MouseState = MaterialSkin.MouseState.HOVER
        Me.updateChecker.Name = "updateChecker"
        Me.updateChecker.Primary = False
        Me.updateChecker.Size = New System.Drawing.Size(158, 36)
        Me.updateChecker.TabIndex = 5
        Me.updateChecker.Text = "Check For Updates"
        Me.updateChecker.UseVisualStyleBackColor = True
        '
        'deleteAccountButton
        '
        Me.deleteAccountButton.AutoSize = True
        Me.deleteAccountButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.deleteAccountButton.BackColor = System.Drawing.Color.White
        Me.deleteAccountButton.Depth = 0
        Me.deleteAccountButton.Icon = Nothing
        Me.deleteAccountButton.Location = New System.Drawing.Point(13, 78)
        Me.deleteAccountButton.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.deleteAccountButton.MouseState = MaterialSkin.MouseState.HOVER
        Me.deleteAccountButton.Name = "deleteAccountButton"
        Me.deleteAccountButton.Primary = False
        Me.deleteAccountButton.Size = New System.Drawing.Size(175, 36)
        Me.deleteAccountButton.TabIndex = 3
        Me.deleteAccountButton.Text = "Delete Your Account"
        Me.deleteAccountButton.UseVisualStyleBackColor = False
        '
        'recordsCombo
        '
        Me.recordsCombo.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.recordsCombo.FormattingEnabled = True
        Me.recordsCombo.Location = New System.Drawing.Point(274, 38)
        Me.recordsCombo.Name = "recordsCombo"
        Me.recordsCombo.Size = New System.Drawing.Size(140, 28)
        Me.recordsCombo.TabIndex = 1
        Me.recordsCombo.Text = "Select A Date"
        Me.recordsCombo.Visible = False
        '
        'scheduleTab
        '
        Me.scheduleTab.AutoScroll = True
        Me.scheduleTab.BackColor = System.Drawing.Color.White
        Me.scheduleTab.Controls.Add(Me.editScheduleButton)
        Me.scheduleTab.Location = New System.Drawing.Point(4, 22)
        Me.scheduleTab.Name = "scheduleTab"
        Me.scheduleTab.Padding = New System.Windows.Forms.Padding(3)
        Me.scheduleTab.Size = New System.Drawing.Size(995, 349)
        Me.scheduleTab.TabIndex = 2
        Me.scheduleTab.Text = "Schedule"
        '
        'editScheduleButton
        '
        Me.editScheduleButton.AutoSize = True
        Me.editScheduleButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.editScheduleButton.Depth = 0
        Me.editScheduleButton.Icon = Nothing
        Me.editScheduleButton.Location = New System.Drawing.Point(816, 22)
        Me.editScheduleButton.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.editScheduleButton.MouseState = MaterialSkin.MouseState.HOVER
        Me.editScheduleButton.Name = "editScheduleButton"
        Me.editScheduleButton.Primary = False
        Me.editScheduleButton.Size = New System.Drawing.Size(121, 36)
        Me.editScheduleButton.TabIndex = 0
        Me.editScheduleButton.Text = "Edit Schedule"
        Me.editScheduleButton.UseVisualStyleBackColor = True
        Me.editScheduleButton.Visible = False
        '
        'segoeUI11
        '
        Me.segoeUI11.AutoSize = True
        Me.segoeUI11.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.segoeUI11.Location = New System.Drawing.Point(503, 77)
        Me.segoeUI11.Name = "segoeUI11"
        Me.segoeUI11.Size = New System.Drawing.Size(79, 20)
        Me.segoeUI11.TabIndex = 6
        Me.segoeUI11.Text = "segoeUI11"
        Me.segoeUI11.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Product Sans", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(588, 61)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(61, 20)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "Label16"
        Me.Label16.Visible = False
        '
        'recordPage
        '
        Me.recordPage.AutoScroll = True
        Me.recordPage.Controls.Add(Me.recordsShowerLabel)
        Me.recordPage.Controls.Add(Me.recordsCombo)
        Me.recordPage.Location = New System.Drawing.Point(4, 22)
        Me.recordPage.Name = "recordPage"
        Me.recordPage.Padding = New System.Windows.Forms.Padding(3)
        Me.recordPage.Size = New System.Drawing.Size(995, 349)
        Me.recordPage.TabIndex = 3
        Me.recordPage.Text = "Records"
        Me.recordPage.UseVisualStyleBackColor = True
        '
        'recordsShowerLabel
        '
        Me.recordsShowerLabel.AutoSize = True
        Me.recordsShowerLabel.Font = New System.Drawing.Font("Segoe UI Light", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.recordsShowerLabel.Location = New System.Drawing.Point(16, 26)
        Me.recordsShowerLabel.Name = "recordsShowerLabel"
        Me.recordsShowerLabel.Size = New System.Drawing.Size(252, 40)
        Me.recordsShowerLabel.TabIndex = 8
        Me.recordsShowerLabel.Text = "View the records of"
        Me.recordsShowerLabel.Visible = False
        '
        'currentTime
        '
        Me.currentTime.AutoSize = True
        Me.currentTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.currentTime.Font = New System.Drawing.Font("Segoe UI Semilight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.currentTime.ForeColor = System.Drawing.Color.White
        Me.currentTime.Location = New System.Drawing.Point(811, 64)
        Me.currentTime.Name = "currentTime"
        Me.currentTime.Size = New System.Drawing.Size(74, 25)
        Me.currentTime.TabIndex = 15
        Me.currentTime.Text = "<time>"
        '
        'userLogoutButton
        '
        Me.userLogoutButton.AutoSize = True
        Me.userLogoutButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.userLogoutButton.Depth = 0
        Me.userLogoutButton.Icon = Nothing
        Me.userLogoutButton.Location = New System.Drawing.Point(954, 61)
        Me.userLogoutButton.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.userLogoutButton.MouseState = MaterialSkin.MouseState.HOVER
        Me.userLogoutButton.Name = "userLogoutButton"
        Me.userLogoutButton.Primary = False
        Me.userLogoutButton.Size = New System.Drawing.Size(74, 36)
        Me.userLogoutButton.TabIndex = 16
        Me.userLogoutButton.Text = "LOGOUT"
        Me.userLogoutButton.UseVisualStyleBackColor = True
        '
        'segoeUI22Light
        '
        Me.segoeUI22Light.AutoSize = True
        Me.segoeUI22Light.Font = New System.Drawing.Font("Segoe UI Light", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.segoeUI22Light.Location = New System.Drawing.Point(273, 27)
        Me.segoeUI22Light.Name = "segoeUI22Light"
        Me.segoeUI22Light.Size = New System.Drawing.Size(206, 40)
        Me.segoeUI22Light.TabIndex = 10
        Me.segoeUI22Light.Text = "segoeUI22Light"
        Me.segoeUI22Light.Visible = False
        '
        'currentDate
        '
        Me.currentDate.AutoSize = True
        Me.currentDate.BackColor = System.Drawing.Color.Transparent
        Me.currentDate.Font = New System.Drawing.Font("Segoe UI Semilight", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.currentDate.ForeColor = System.Drawing.Color.White
        Me.currentDate.Location = New System.Drawing.Point(774, 21)
        Me.currentDate.Name = "currentDate"
        Me.currentDate.Size = New System.Drawing.Size(111, 40)
        Me.currentDate.TabIndex = 13
        Me.currentDate.Text = "<date>"
        Me.currentDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MaterialTabControl1
        '
        Me.MaterialTabControl1.Controls.Add(Me.attendance)
        Me.MaterialTabControl1.Controls.Add(Me.userSettings)
        Me.MaterialTabControl1.Controls.Add(Me.scheduleTab)
        Me.MaterialTabControl1.Controls.Add(Me.recordPage)
        Me.MaterialTabControl1.Depth = 0
        Me.MaterialTabControl1.Location = New System.Drawing.Point(16, 116)
        Me.MaterialTabControl1.MouseState = MaterialSkin.MouseState.HOVER
        Me.MaterialTabControl1.Name = "MaterialTabControl1"
        Me.MaterialTabControl1.SelectedIndex = 0
        Me.MaterialTabControl1.Size = New System.Drawing.Size(1003, 375)
        Me.MaterialTabControl1.TabIndex = 12
        '
        'productSans12
        '
        Me.productSans12.AutoSize = True
        Me.productSans12.Font = New System.Drawing.Font("Product Sans", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.productSans12.Location = New System.Drawing.Point(499, 27)
        Me.productSans12.Name = "productSans12"
        Me.productSans12.Size = New System.Drawing.Size(112, 20)
        Me.productSans12.TabIndex = 11
        Me.productSans12.Text = "productSans12"
        Me.productSans12.Visible = False
        '
        'productSans15
        '
        Me.productSans15.AutoSize = True
        Me.productSans15.Font = New System.Drawing.Font("Product Sans", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.productSans15.Location = New System.Drawing.Point(119, 27)
        Me.productSans15.Name = "productSans15"
        Me.productSans15.Size = New System.Drawing.Size(148, 26)
        Me.productSans15.TabIndex = 14
        Me.productSans15.Text = "productSans15"
        Me.productSans15.Visible = False
        '
        'dateAndClockTimer
        '
        Me.dateAndClockTimer.Enabled = True
        '
        'MaterialTabSelector1
        '
        Me.MaterialTabSelector1.BackColor = System.Drawing.Color.White
        Me.MaterialTabSelector1.BaseTabControl = Me.MaterialTabControl1
        Me.MaterialTabSelector1.Depth = 0
        Me.MaterialTabSelector1.Location = New System.Drawing.Point(0, 64)
        Me.MaterialTabSelector1.MouseState = MaterialSkin.MouseState.HOVER
        Me.MaterialTabSelector1.Name = "MaterialTabSelector1"
        Me.MaterialTabSelector1.Size = New System.Drawing.Size(1032, 37)
        Me.MaterialTabSelector1.TabIndex = 17
        Me.MaterialTabSelector1.Text = "MaterialTabSelector1"
        '
        'userDashboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1029, 502)
        Me.ControlBox = False
        Me.Controls.Add(Me.segoeUI11)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.currentTime)
        Me.Controls.Add(Me.userLogoutButton)
        Me.Controls.Add(Me.segoeUI22Light)
        Me.Controls.Add(Me.currentDate)
        Me.Controls.Add(Me.MaterialTabControl1)
        Me.Controls.Add(Me.productSans12)
        Me.Controls.Add(Me.productSans15)
        Me.Controls.Add(Me.MaterialTabSelector1)
        Me.Name = "userDashboard"
        Me.Text = "Dashboard"
        Me.userSettings.ResumeLayout(False)
        Me.userSettings.PerformLayout()
        Me.scheduleTab.ResumeLayout(False)
        Me.scheduleTab.PerformLayout()
        Me.recordPage.ResumeLayout(False)
        Me.recordPage.PerformLayout()
        Me.MaterialTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents attendance As TabPage
    Friend WithEvents userSettings As TabPage
    Friend WithEvents updateChecker As MaterialSkin.Controls.MaterialFlatButton
    Friend WithEvents deleteAccountButton As MaterialSkin.Controls.MaterialFlatButton
    Friend WithEvents aboutMeButton As MaterialSkin.Controls.MaterialFlatButton
    Friend WithEvents recordsCombo As ComboBox
    Friend WithEvents scheduleTab As TabPage
    Friend WithEvents segoeUI11 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents recordPage As TabPage
    Friend WithEvents recordsShowerLabel As Label
    Friend WithEvents currentTime As Label
    Friend WithEvents userLogoutButton As MaterialSkin.Controls.MaterialFlatButton
    Friend WithEvents segoeUI22Light As Label
    Friend WithEvents currentDate As Label
    Friend WithEvents MaterialTabControl1 As MaterialSkin.Controls.MaterialTabControl
    Friend WithEvents productSans12 As Label
    Friend WithEvents productSans15 As Label
    Friend WithEvents dateAndClockTimer As Timer
    Friend WithEvents MaterialTabSelector1 As MaterialSkin.Controls.MaterialTabSelector
    Friend WithEvents editScheduleButton As MaterialSkin.Controls.MaterialFlatButton
End Class
