<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class substituteAssigner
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
        Me.assignAnotherSubstitute = New MaterialSkin.Controls.MaterialFlatButton()
        Me.assignSubstituteButton = New MaterialSkin.Controls.MaterialFlatButton()
        Me.substituteEmailLabel = New System.Windows.Forms.Label()
        Me.substituteUsernameLabel = New System.Windows.Forms.Label()
        Me.substituteContactNumberLabel = New System.Windows.Forms.Label()
        Me.substituteNameLabel = New System.Windows.Forms.Label()
        Me.dateTodayLabel = New System.Windows.Forms.Label()
        Me.classOfTheEmployeeLabel = New System.Windows.Forms.Label()
        Me.roomOfTheEmployeeSlot = New System.Windows.Forms.Label()
        Me.floorOfTheEmployeeSlot = New System.Windows.Forms.Label()
        Me.substituteAssignButton = New MaterialSkin.Controls.MaterialFlatButton()
        Me.substituteOccupationLabel = New System.Windows.Forms.Label()
        Me.workOfTheEmployeeLabel = New System.Windows.Forms.Label()
        Me.timeSlotLabel = New System.Windows.Forms.Label()
        Me.goBackButton = New MaterialSkin.Controls.MaterialFlatButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.employeeOccupationLabel = New System.Windows.Forms.Label()
        Me.employeeEmailLabel = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.employeeUsernameLabel = New System.Windows.Forms.Label()
        Me.employeeContactNumberLabel = New System.Windows.Forms.Label()
        Me.employeeNameLabel = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.employeeNameHeaderLabel = New System.Windows.Forms.Label()
        Me.employeeNotifyButton = New MaterialSkin.Controls.MaterialFlatButton()
        Me.substituteNotifyButton = New MaterialSkin.Controls.MaterialFlatButton()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'assignAnotherSubstitute
        '
        Me.assignAnotherSubstitute.AutoSize = True
        Me.assignAnotherSubstitute.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.assignAnotherSubstitute.Depth = 0
        Me.assignAnotherSubstitute.Enabled = False
        Me.assignAnotherSubstitute.Icon = Nothing
        Me.assignAnotherSubstitute.Location = New System.Drawing.Point(572, 222)
        Me.assignAnotherSubstitute.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.assignAnotherSubstitute.MouseState = MaterialSkin.MouseState.HOVER
        Me.assignAnotherSubstitute.Name = "assignAnotherSubstitute"
        Me.assignAnotherSubstitute.Primary = False
        Me.assignAnotherSubstitute.Size = New System.Drawing.Size(219, 36)
        Me.assignAnotherSubstitute.TabIndex = 16
        Me.assignAnotherSubstitute.Text = "assign another substitute"
        Me.assignAnotherSubstitute.UseVisualStyleBackColor = True
        '
        'assignSubstituteButton
        '
        Me.assignSubstituteButton.AutoSize = True
        Me.assignSubstituteButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.assignSubstituteButton.Depth = 0
        Me.assignSubstituteButton.Enabled = False
        Me.assignSubstituteButton.Icon = Nothing
        Me.assignSubstituteButton.Location = New System.Drawing.Point(492, 481)
        Me.assignSubstituteButton.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.assignSubstituteButton.MouseState = MaterialSkin.MouseState.HOVER
        Me.assignSubstituteButton.Name = "assignSubstituteButton"
        Me.assignSubstituteButton.Primary = False
        Me.assignSubstituteButton.Size = New System.Drawing.Size(63, 36)
        Me.assignSubstituteButton.TabIndex = 14
        Me.assignSubstituteButton.Text = "Apply"
        Me.assignSubstituteButton.UseVisualStyleBackColor = True
        '
        'substituteEmailLabel
        '
        Me.substituteEmailLabel.AutoSize = True
        Me.substituteEmailLabel.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.substituteEmailLabel.Location = New System.Drawing.Point(6, 81)
        Me.substituteEmailLabel.Name = "substituteEmailLabel"
        Me.substituteEmailLabel.Size = New System.Drawing.Size(178, 20)
        Me.substituteEmailLabel.TabIndex = 4
        Me.substituteEmailLabel.Text = "Email : <substituteEmail>"
        '
        'substituteUsernameLabel
        '
        Me.substituteUsernameLabel.AutoSize = True
        Me.substituteUsernameLabel.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.substituteUsernameLabel.Location = New System.Drawing.Point(6, 41)
        Me.substituteUsernameLabel.Name = "substituteUsernameLabel"
        Me.substituteUsernameLabel.Size = New System.Drawing.Size(236, 20)
        Me.substituteUsernameLabel.TabIndex = 2
        Me.substituteUsernameLabel.Text = "Username : <substituteUsername>"
        '
        'substituteContactNumberLabel
        '
        Me.substituteContactNumberLabel.AutoSize = True
        Me.substituteContactNumberLabel.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.substituteContactNumberLabel.Location = New System.Drawing.Point(6, 61)
        Me.substituteContactNumberLabel.Name = "substituteContactNumberLabel"
        Me.substituteContactNumberLabel.Size = New System.Drawing.Size(318, 20)
        Me.substituteContactNumberLabel.TabIndex = 3
        Me.substituteContactNumberLabel.Text = "Contact Number : <substituteContactNumber>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'substituteNameLabel
        '
        Me.substituteNameLabel.AutoSize = True
        Me.substituteNameLabel.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.substituteNameLabel.Location = New System.Drawing.Point(6, 21)
        Me.substituteNameLabel.Name = "substituteNameLabel"
        Me.substituteNameLabel.Size = New System.Drawing.Size(184, 20)
        Me.substituteNameLabel.TabIndex = 1
        Me.substituteNameLabel.Text = "Name : <substituteName>"
        '
        'dateTodayLabel
        '
        Me.dateTodayLabel.AutoSize = True
        Me.dateTodayLabel.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dateTodayLabel.Location = New System.Drawing.Point(6, 121)
        Me.dateTodayLabel.Name = "dateTodayLabel"
        Me.dateTodayLabel.Size = New System.Drawing.Size(133, 20)
        Me.dateTodayLabel.TabIndex = 6
        Me.dateTodayLabel.Text = "Date : <dateNow>"
        '
        'classOfTheEmployeeLabel
        '
        Me.classOfTheEmployeeLabel.AutoSize = True
        Me.classOfTheEmployeeLabel.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.classOfTheEmployeeLabel.Location = New System.Drawing.Point(6, 101)
        Me.classOfTheEmployeeLabel.Name = "classOfTheEmployeeLabel"
        Me.classOfTheEmployeeLabel.Size = New System.Drawing.Size(144, 20)
        Me.classOfTheEmployeeLabel.TabIndex = 5
        Me.classOfTheEmployeeLabel.Text = "Class : <classRoom>"
        '
        'roomOfTheEmployeeSlot
        '
        Me.roomOfTheEmployeeSlot.AutoSize = True
        Me.roomOfTheEmployeeSlot.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.roomOfTheEmployeeSlot.Location = New System.Drawing.Point(6, 81)
        Me.roomOfTheEmployeeSlot.Name = "roomOfTheEmployeeSlot"
        Me.roomOfTheEmployeeSlot.Size = New System.Drawing.Size(212, 20)
        Me.roomOfTheEmployeeSlot.TabIndex = 4
        Me.roomOfTheEmployeeSlot.Text = "Room : <EmployeeSlotRoom>"
        '
        'floorOfTheEmployeeSlot
        '
        Me.floorOfTheEmployeeSlot.AutoSize = True
        Me.floorOfTheEmployeeSlot.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.floorOfTheEmployeeSlot.Location = New System.Drawing.Point(6, 61)
        Me.floorOfTheEmployeeSlot.Name = "floorOfTheEmployeeSlot"
        Me.floorOfTheEmployeeSlot.Size = New System.Drawing.Size(160, 20)
        Me.floorOfTheEmployeeSlot.TabIndex = 2
        Me.floorOfTheEmployeeSlot.Text = "Floor : <floorNumber>"
        '
        'substituteAssignButton
        '
        Me.substituteAssignButton.AutoSize = True
        Me.substituteAssignButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.substituteAssignButton.Depth = 0
        Me.substituteAssignButton.Icon = Nothing
        Me.substituteAssignButton.Location = New System.Drawing.Point(102, 53)
        Me.substituteAssignButton.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.substituteAssignButton.MouseState = MaterialSkin.MouseState.HOVER
        Me.substituteAssignButton.Name = "substituteAssignButton"
        Me.substituteAssignButton.Primary = False
        Me.substituteAssignButton.Size = New System.Drawing.Size(200, 36)
        Me.substituteAssignButton.TabIndex = 7
        Me.substituteAssignButton.Text = "Assign A Free Substitute"
        Me.substituteAssignButton.UseVisualStyleBackColor = True
        '
        'substituteOccupationLabel
        '
        Me.substituteOccupationLabel.AutoSize = True
        Me.substituteOccupationLabel.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.substituteOccupationLabel.Location = New System.Drawing.Point(6, 101)
        Me.substituteOccupationLabel.Name = "substituteOccupationLabel"
        Me.substituteOccupationLabel.Size = New System.Drawing.Size(256, 20)
        Me.substituteOccupationLabel.TabIndex = 6
        Me.substituteOccupationLabel.Text = "Occupation : <substituteOccupation>"
        '
        'workOfTheEmployeeLabel
        '
        Me.workOfTheEmployeeLabel.AutoSize = True
        Me.workOfTheEmployeeLabel.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.workOfTheEmployeeLabel.Location = New System.Drawing.Point(6, 41)
        Me.workOfTheEmployeeLabel.Name = "workOfTheEmployeeLabel"
        Me.workOfTheEmployeeLabel.Size = New System.Drawing.Size(178, 20)
        Me.workOfTheEmployeeLabel.TabIndex = 3
        Me.workOfTheEmployeeLabel.Text = "Work : <employee Work>"
        '
        'timeSlotLabel
        '
        Me.timeSlotLabel.AutoSize = True
        Me.timeSlotLabel.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.timeSlotLabel.Location = New System.Drawing.Point(6, 21)
        Me.timeSlotLabel.Name = "timeSlotLabel"
        Me.timeSlotLabel.Size = New System.Drawing.Size(129, 20)
        Me.timeSlotLabel.TabIndex = 1
        Me.timeSlotLabel.Text = "Time : <timeSlot>"
        '
        'goBackButton
        '
        Me.goBackButton.AutoSize = True
        Me.goBackButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.goBackButton.Depth = 0
        Me.goBackButton.Icon = Nothing
        Me.goBackButton.Location = New System.Drawing.Point(363, 481)
        Me.goBackButton.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.goBackButton.MouseState = MaterialSkin.MouseState.HOVER
        Me.goBackButton.Name = "goBackButton"
        Me.goBackButton.Primary = False
        Me.goBackButton.Size = New System.Drawing.Size(79, 36)
        Me.goBackButton.TabIndex = 18
        Me.goBackButton.Text = "GO BACK"
        Me.goBackButton.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dateTodayLabel)
        Me.GroupBox2.Controls.Add(Me.classOfTheEmployeeLabel)
        Me.GroupBox2.Controls.Add(Me.roomOfTheEmployeeSlot)
        Me.GroupBox2.Controls.Add(Me.floorOfTheEmployeeSlot)
        Me.GroupBox2.Controls.Add(Me.workOfTheEmployeeLabel)
        Me.GroupBox2.Controls.Add(Me.timeSlotLabel)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(251, 268)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(395, 155)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Time Slot Info"
        '
        'employeeOccupationLabel
        '
        Me.employeeOccupationLabel.AutoSize = True
        Me.employeeOccupationLabel.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.employeeOccupationLabel.Location = New System.Drawing.Point(6, 101)
        Me.employeeOccupationLabel.Name = "employeeOccupationLabel"
        Me.employeeOccupationLabel.Size = New System.Drawing.Size(258, 20)
        Me.employeeOccupationLabel.TabIndex = 5
        Me.employeeOccupationLabel.Text = "Occupation : <employeeOccupation>"
        '
        'employeeEmailLabel
        '
        Me.employeeEmailLabel.AutoSize = True
        Me.employeeEmailLabel.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.employeeEmailLabel.Location = New System.Drawing.Point(6, 81)
        Me.employeeEmailLabel.Name = "employeeEmailLabel"
        Me.employeeEmailLabel.Size = New System.Drawing.Size(180, 20)
        Me.employeeEmailLabel.TabIndex = 4
        Me.employeeEmailLabel.Text = "Email : <employeeEmail>"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.employeeOccupationLabel)
        Me.GroupBox1.Controls.Add(Me.employeeEmailLabel)
        Me.GroupBox1.Controls.Add(Me.employeeUsernameLabel)
        Me.GroupBox1.Controls.Add(Me.employeeContactNumberLabel)
        Me.GroupBox1.Controls.Add(Me.employeeNameLabel)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(38, 77)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(395, 136)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Employee Info"
        '
        'employeeUsernameLabel
        '
        Me.employeeUsernameLabel.AutoSize = True
        Me.employeeUsernameLabel.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.employeeUsernameLabel.Location = New System.Drawing.Point(6, 41)
        Me.employeeUsernameLabel.Name = "employeeUsernameLabel"
        Me.employeeUsernameLabel.Size = New System.Drawing.Size(238, 20)
        Me.employeeUsernameLabel.TabIndex = 2
        Me.employeeUsernameLabel.Text = "Username : <employeeUsername>"
        '
        'employeeContactNumberLabel
        '
        Me.employeeContactNumberLabel.AutoSize = True
        Me.employeeContactNumberLabel.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.employeeContactNumberLabel.Location = New System.Drawing.Point(6, 61)
        Me.employeeContactNumberLabel.Name = "employeeContactNumberLabel"
        Me.employeeContactNumberLabel.Size = New System.Drawing.Size(320, 20)
        Me.employeeContactNumberLabel.TabIndex = 3
        Me.employeeContactNumberLabel.Text = "Contact Number : <employeeContactNumber>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'employeeNameLabel
        '
        Me.employeeNameLabel.AutoSize = True
        Me.employeeNameLabel.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.employeeNameLabel.Location = New System.Drawing.Point(6, 21)
        Me.employeeNameLabel.Name = "employeeNameLabel"
        Me.employeeNameLabel.Size = New System.Drawing.Size(186, 20)
        Me.employeeNameLabel.TabIndex = 1
        Me.employeeNameLabel.Text = "Name : <employeeName>"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.substituteAssignButton)
        Me.GroupBox3.Controls.Add(Me.substituteOccupationLabel)
        Me.GroupBox3.Controls.Add(Me.substituteEmailLabel)
        Me.GroupBox3.Controls.Add(Me.substituteUsernameLabel)
        Me.GroupBox3.Controls.Add(Me.substituteContactNumberLabel)
        Me.GroupBox3.Controls.Add(Me.substituteNameLabel)
        Me.GroupBox3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(458, 77)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(395, 136)
        Me.GroupBox3.TabIndex = 13
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Substitute Info"
        '
        'employeeNameHeaderLabel
        '
        Me.employeeNameHeaderLabel.AutoSize = True
        Me.employeeNameHeaderLabel.BackColor = System.Drawing.Color.Transparent
        Me.employeeNameHeaderLabel.Font = New System.Drawing.Font("Segoe UI Semilight", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.employeeNameHeaderLabel.ForeColor = System.Drawing.Color.White
        Me.employeeNameHeaderLabel.Location = New System.Drawing.Point(12, 26)
        Me.employeeNameHeaderLabel.Name = "employeeNameHeaderLabel"
        Me.employeeNameHeaderLabel.Size = New System.Drawing.Size(357, 30)
        Me.employeeNameHeaderLabel.TabIndex = 10
        Me.employeeNameHeaderLabel.Text = "Assign a substitute for : <userName>"
        '
        'employeeNotifyButton
        '
        Me.employeeNotifyButton.AutoSize = True
        Me.employeeNotifyButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.employeeNotifyButton.Depth = 0
        Me.employeeNotifyButton.Enabled = False
        Me.employeeNotifyButton.Icon = Nothing
        Me.employeeNotifyButton.Location = New System.Drawing.Point(256, 433)
        Me.employeeNotifyButton.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.employeeNotifyButton.MouseState = MaterialSkin.MouseState.HOVER
        Me.employeeNotifyButton.Name = "employeeNotifyButton"
        Me.employeeNotifyButton.Primary = False
        Me.employeeNotifyButton.Size = New System.Drawing.Size(170, 36)
        Me.employeeNotifyButton.TabIndex = 15
        Me.employeeNotifyButton.Text = "Notify the employee"
        Me.employeeNotifyButton.UseVisualStyleBackColor = True
        '
        'substituteNotifyButton
        '
        Me.substituteNotifyButton.AutoSize = True
        Me.substituteNotifyButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.substituteNotifyButton.Depth = 0
        Me.substituteNotifyButton.Enabled = False
        Me.substituteNotifyButton.Icon = Nothing
        Me.substituteNotifyButton.Location = New System.Drawing.Point(476, 433)
        Me.substituteNotifyButton.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.substituteNotifyButton.MouseState = MaterialSkin.MouseState.HOVER
        Me.substituteNotifyButton.Name = "substituteNotifyButton"
        Me.substituteNotifyButton.Primary = False
        Me.substituteNotifyButton.Size = New System.Drawing.Size(181, 36)
        Me.substituteNotifyButton.TabIndex = 17
        Me.substituteNotifyButton.Text = "Notify the substitute"
        Me.substituteNotifyButton.UseVisualStyleBackColor = True
        '
        'substituteAssigner
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(891, 538)
        Me.Controls.Add(Me.assignAnotherSubstitute)
        Me.Controls.Add(Me.substituteNotifyButton)
        Me.Controls.Add(Me.employeeNotifyButton)
        Me.Controls.Add(Me.assignSubstituteButton)
        Me.Controls.Add(Me.goBackButton)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.employeeNameHeaderLabel)
        Me.Name = "substituteAssigner"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents assignAnotherSubstitute As MaterialSkin.Controls.MaterialFlatButton
    Friend WithEvents assignSubstituteButton As MaterialSkin.Controls.MaterialFlatButton
    Public WithEvents substituteEmailLabel As Label
    Public WithEvents substituteUsernameLabel As Label
    Public WithEvents substituteContactNumberLabel As Label
    Public WithEvents substituteNameLabel As Label
    Friend WithEvents dateTodayLabel As Label
    Friend WithEvents classOfTheEmployeeLabel As Label
    Friend WithEvents roomOfTheEmployeeSlot As Label
    Friend WithEvents floorOfTheEmployeeSlot As Label
    Friend WithEvents substituteAssignButton As MaterialSkin.Controls.MaterialFlatButton
    Public WithEvents substituteOccupationLabel As Label
    Friend WithEvents workOfTheEmployeeLabel As Label
    Friend WithEvents timeSlotLabel As Label
    Friend WithEvents goBackButton As MaterialSkin.Controls.MaterialFlatButton
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents employeeOccupationLabel As Label
    Friend WithEvents employeeEmailLabel As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents employeeUsernameLabel As Label
    Friend WithEvents employeeContactNumberLabel As Label
    Friend WithEvents employeeNameLabel As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents employeeNameHeaderLabel As Label
    Friend WithEvents employeeNotifyButton As MaterialSkin.Controls.MaterialFlatButton
    Friend WithEvents substituteNotifyButton As MaterialSkin.Controls.MaterialFlatButton
End Class
