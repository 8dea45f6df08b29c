<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class subSubstituteAssigner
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
        Me.segoeUI11 = New System.Windows.Forms.Label()
        Me.timeSlotStringLabel = New System.Windows.Forms.Label()
        Me.switchSubstituteAssignerButton = New MaterialSkin.Controls.MaterialFlatButton()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SuspendLayout()
        '
        'segoeUI11
        '
        Me.segoeUI11.AutoSize = True
        Me.segoeUI11.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.segoeUI11.Location = New System.Drawing.Point(22, 72)
        Me.segoeUI11.Name = "segoeUI11"
        Me.segoeUI11.Size = New System.Drawing.Size(79, 20)
        Me.segoeUI11.TabIndex = 9
        Me.segoeUI11.Text = "segoeUI11"
        Me.segoeUI11.Visible = False
        '
        'timeSlotStringLabel
        '
        Me.timeSlotStringLabel.AutoSize = True
        Me.timeSlotStringLabel.BackColor = System.Drawing.Color.Transparent
        Me.timeSlotStringLabel.Font = New System.Drawing.Font("Segoe UI Semilight", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.timeSlotStringLabel.ForeColor = System.Drawing.Color.White
        Me.timeSlotStringLabel.Location = New System.Drawing.Point(12, 29)
        Me.timeSlotStringLabel.Name = "timeSlotStringLabel"
        Me.timeSlotStringLabel.Size = New System.Drawing.Size(415, 25)
        Me.timeSlotStringLabel.TabIndex = 8
        Me.timeSlotStringLabel.Text = "Free Employees available from <timeSlotString> :"
        '
        'switchSubstituteAssignerButton
        '
        Me.switchSubstituteAssignerButton.AutoSize = True
        Me.switchSubstituteAssignerButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.switchSubstituteAssignerButton.Depth = 0
        Me.switchSubstituteAssignerButton.Icon = Nothing
        Me.switchSubstituteAssignerButton.Location = New System.Drawing.Point(17, 72)
        Me.switchSubstituteAssignerButton.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.switchSubstituteAssignerButton.MouseState = MaterialSkin.MouseState.HOVER
        Me.switchSubstituteAssignerButton.Name = "switchSubstituteAssignerButton"
        Me.switchSubstituteAssignerButton.Primary = False
        Me.switchSubstituteAssignerButton.Size = New System.Drawing.Size(79, 36)
        Me.switchSubstituteAssignerButton.TabIndex = 10
        Me.switchSubstituteAssignerButton.Text = "GO BACK"
        Me.switchSubstituteAssignerButton.UseVisualStyleBackColor = True
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.DisplayIndex = 0
        Me.ColumnHeader1.Text = "Sl No."
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.DisplayIndex = 1
        Me.ColumnHeader2.Text = "Username"
        Me.ColumnHeader2.Width = 120
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.DisplayIndex = 2
        Me.ColumnHeader3.Text = "Full Name"
        Me.ColumnHeader3.Width = 211
        '
        'subSubstituteAssigner
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(614, 394)
        Me.Controls.Add(Me.switchSubstituteAssignerButton)
        Me.Controls.Add(Me.segoeUI11)
        Me.Controls.Add(Me.timeSlotStringLabel)
        Me.Name = "subSubstituteAssigner"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents segoeUI11 As Label
    Friend WithEvents timeSlotStringLabel As Label
    Friend WithEvents switchSubstituteAssignerButton As MaterialSkin.Controls.MaterialFlatButton
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents ColumnHeader3 As ColumnHeader
End Class
