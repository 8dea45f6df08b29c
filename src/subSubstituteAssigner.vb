' Lists the employees who are present and marked free at a chosen time slot, and lets the user
' pick one of them as a substitute. On load the form builds column headers and then one row of
' labels and a SELECT button for each qualifying employee. Each button's Name holds that
' employee's username. A click goes to assignSubstitute, which asks for confirmation, reads the
' employee's details from their file and fills them into the substituteAssigner form before
' handing control back to it. The employee data comes from userDashboard, and the time-slot column
' comes from substituteAssigner.
Imports System.IO

Public Class subSubstituteAssigner
    Inherits MaterialSkin.Controls.MaterialForm

    ''' <summary>
    ''' The grid of employee rows by time-slot columns, indexed as (employee, slot). It is read with
    ''' the same row index as employees, employeeAttendance and the name arrays.
    ''' </summary>
    Dim employeeTimeSlots = userDashboard.employeeTimeSlots
    Dim timeSlots = userDashboard.timeSlots
    Dim employees = userDashboard.employees
    ''' <summary>
    ''' Shared, so other forms can read the username chosen here after this form has closed.
    ''' </summary>
    Public Shared substituteEmployeeUsername As String


    Dim fileReader As StreamReader
    Dim fileWriter As StreamWriter

    Dim employeeAttendance = userDashboard.employeeAttendance
    ''' <summary>
    ''' The field initializer runs when the form object is created, so the value is read again in
    ''' Load to pick up the slot chosen after that.
    ''' </summary>
    Dim timeSlotIndex As Integer = substituteAssigner.timeSlotIndex

    Dim employeeFirstName = userDashboard.employeeFirstName
    Dim employeeToBeSubstituted = userDashboard.employeeToBeSubstituted
    Dim employeeSecondName = userDashboard.employeeSecondName
    Dim timeSlotOfTheEmployee = userDashboard.timeSlotOfTheEmployee


    'controls to be deleted
    Dim controlsToBeDeleted() As Control
    Dim listView1

    Public Sub subSubstituteAssigner_Load(sender As Object, e As EventArgs) Handles Me.Load
        timeSlotIndex = substituteAssigner.timeSlotIndex
        ' Column headers sit at y = 115. The data rows below them start at y = 145.
        timeSlotStringLabel.Text = "Free employees available from : " + timeSlotOfTheEmployee

        'create a list to print the usernames and names of all the free employees at the timeslot
        'with a SELECT button with the name tag as the username


        Dim slNoLabel As Label = New Label
        With slNoLabel
            .Text = "Sl.No"
            .Font = segoeUI11.Font
            .Location = New Point(23, 115)
            .Size = New Point(48, 20)
        End With

        Dim nameLabel As Label = New Label
        With nameLabel
            .Text = "Name"
            .Font = segoeUI11.Font
            .Location = New Point(217, 115)
            .Size = New Point(49, 20)
        End With

        Dim usernameLabel As Label = New Label
        With usernameLabel
            .Text = "Username"
            .Font = segoeUI11.Font
            .Location = New Point(97, 115)
            .Size = New Point(75, 20)
        End With

        Dim ControlLabel As Label = New Label
        With ControlLabel
            .Text = "Control"
            .Font = segoeUI11.Font
            .Location = New Point(378, 115)
            .Size = New Point(58, 20)
        End With

        Me.Controls.Add(slNoLabel)
        Me.Controls.Add(nameLabel)
        Me.Controls.Add(usernameLabel)
        Me.Controls.Add(ControlLabel)

        ''THE SL.NO.S PART
        For n = 0 To employees.length - 1
            ' x and y are set again on every pass, so each of these labels lands at the same point
            ' (34, 145).
            Dim x = 34
            Dim y = 145
            Dim serialNumberLabel As Label = New Label
            With serialNumberLabel
                .Text = n + 1
                .Font = segoeUI11.Font
                .Location = New Point(x, y)
                .Size = New Point(33, 20)
            End With

            Me.Controls.Add(serialNumberLabel)
        Next

        'authentication of free employee starts here

        Dim xForInitialNameLabels = 97
        Dim yForInitialNameLabels = 145

        Dim xForFinalNameLabels = 217
        Dim yForFinalNameLabels = 145

        Dim xForControlButtons = 378
        Dim yForControlButtons = 138

        Dim xForTheSerialNumberLabel = 24
        Dim yForTheSerialNumberLabel = 145
        Dim srnoOfTheLabel = 1

        ' Rows are packed with no gaps. Each counter moves down 30 pixels only when an employee
        ' qualifies, so skipped employees leave no blank rows.
        For i2 = 0 To employees.length - 1
            'DO NOT PLAY WITH THIS CODE
            If ((UCase(employeeTimeSlots(i2, timeSlotIndex)) = "FREE") And (employeeAttendance(i2) = True)) Then
                Dim serialNumberForFreeLabel As Label = New Label
                With serialNumberForFreeLabel
                    ' This counts only the free employees, not i2. So the third free employee is
                    ' labelled 3 and sits at y = 145 + 2 × 30 = 205, whatever its position in the
                    ' employees array.
                    .Text = srnoOfTheLabel
                    .Font = segoeUI11.Font
                    .Location = New Point(xForTheSerialNumberLabel, yForTheSerialNumberLabel)
                    .Size = New Point(25, 13)
                End With
                yForTheSerialNumberLabel = yForTheSerialNumberLabel + 30
                srnoOfTheLabel = srnoOfTheLabel + 1
                'this code is for the name of the employee
                Dim freeEmployeeNameLabel As Label = New Label
                With freeEmployeeNameLabel
                    .Text = employees(i2)
                    .Font = segoeUI11.Font
                    .Location = New Point(xForInitialNameLabels, yForInitialNameLabels)
                    .Size = New Point(115, 20)
                End With
                yForInitialNameLabels = yForInitialNameLabels + 30

                Dim freeEmployeeFullNameLabel As Label = New Label
                With freeEmployeeFullNameLabel
                    .Text = employeeFirstName(i2)
                    .Font = segoeUI11.Font
                    .Location = New Point(xForFinalNameLabels, yForFinalNameLabels)
                    .Size = New Point(144, 20)
                End With
                yForFinalNameLabels = yForFinalNameLabels + 30

                Dim toolTipForNameLabel As ToolTip = New ToolTip
                ' The column shows only the first name. The tooltip gives the full name for when
                ' the two names are needed to tell people apart.
                toolTipForNameLabel.SetToolTip(freeEmployeeFullNameLabel, employeeFirstName(i2) + " " + employeeSecondName(i2))

                'this code is for the select button
                Dim SelectButton As MaterialSkin.Controls.MaterialFlatButton = New MaterialSkin.Controls.MaterialFlatButton
                With SelectButton
                    .Text = "SELECT"
                    ' The username is stored as the button's Name. This is how assignSubstitute
                    ' later finds out which employee was chosen.
                    .Name = employees(i2)
                    ' Buttons start at y = 138, 7 pixels above the labels, and also step by 30.
                    ' This keeps each 30-pixel-high button level with its 20-pixel-high row
                    ' labels.
                    .Location = New Point(xForControlButtons, yForControlButtons)
                    .Size = New Point(60, 30)
                End With
                yForControlButtons = yForControlButtons + 30

                Me.Controls.Add(freeEmployeeNameLabel)
                Me.Controls.Add(freeEmployeeFullNameLabel)
                Me.Controls.Add(SelectButton)
                Me.Controls.Add(serialNumberForFreeLabel)
                ' Every SELECT button shares this one handler, which tells them apart only through
                ' the sender's Name.
                AddHandler SelectButton.Click, AddressOf assignSubstitute
            End If
        Next
    End Sub

    Public Sub assignSubstitute(sender As Object, e As EventArgs)

        'This is used to catch the username for which we are pressing the select button
        Dim substituteUsername As Object = sender.name
        substituteEmployeeUsername = substituteUsername


        'creating the messagebox to confirm the user to assign someone as a substitute
        Dim substituteIndex As Integer

        ' IndexOf returns the first match. So if a username appears twice, the details shown are
        ' those of the first employee with it.
        substituteIndex = Array.IndexOf(employees, substituteUsername)

        Dim ynResult = MsgBox("Assign " + substituteUsername + " as a substitute for " + employeeToBeSubstituted + " at the time slot " + timeSlotOfTheEmployee + " ?", vbYesNo + vbQuestion, "CYLEREL OrganizeIT")

        ' On Yes, the chosen employee's details are written into the substituteAssigner form. On
        ' No, this list stays open so another employee can be picked.
        If (ynResult = vbYes) Then
            'display the details of the substitute employee in labels on the substituteAssigner form

            substituteAssigner.substituteNameLabel.Text = "Name : " + employeeFirstName(substituteIndex) + " " + employeeSecondName(substituteIndex)
            substituteAssigner.substituteUsernameLabel.Text = "Username : " + substituteUsername
            ' The employee's array index is kept, as text, in the label's Name. This lets the
            ' details be matched back to the shared arrays by index.
            substituteAssigner.substituteUsernameLabel.Name = Array.IndexOf(employees, substituteUsername)

            'we open the file of the substituteEmployee
            fileReader = My.Computer.FileSystem.OpenTextFileReader(Form1.localWorkingDirectory + "/employees/" + substituteUsername)

            'take the line of the occupation of the substitute employee
            ' The first three lines of the employee file are skipped. Lines four, five and six
            ' must be occupation, contact number and e-mail, in that order.
            fileReader.ReadLine()
            fileReader.ReadLine()
            fileReader.ReadLine()
            substituteAssigner.substituteOccupationLabel.Text = "Occupation : " + fileReader.ReadLine()
            substituteAssigner.substituteContactNumberLabel.Text = "Contact Number : " + fileReader.ReadLine()
            substituteAssigner.substituteEmailLabel.Text = "Email : " + fileReader.ReadLine()

            ' The reader is closed as soon as the three lines are read, before any forms are
            ' switched.
            fileReader.Close()

            With substituteAssigner
                .substituteNameLabel.Visible = True
                .substituteUsernameLabel.Visible = True
                .substituteOccupationLabel.Visible = True
                .substituteNameLabel.Visible = True
                .substituteContactNumberLabel.Visible = True
                .substituteEmailLabel.Visible = True
                ' The assign button is hidden, and the follow-up buttons (notify, assign another)
                ' are enabled, now that a substitute is chosen.
                .substituteAssignButton.Visible = False
                .employeeNotifyButton.Enabled = True
                .assignAnotherSubstitute.Enabled = True
                .substituteNotifyButton.Enabled = True
                .assignSubstituteButton.Enabled = True
            End With
            loading.Visible = False
            ' substituteAssigner is shown before this form is hidden and closed, so one of the two
            ' forms is always on screen.
            substituteAssigner.Visible = True
            Me.Visible = False
            Controls.Remove(listView1)
            Me.Close()
        Else
            Me.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Returns to substituteAssigner without choosing anyone. substituteEmployeeUsername and the
    ''' detail labels are left unchanged.
    ''' </summary>
    Private Sub switchSubstituteAssignerButton_Click(sender As Object, e As EventArgs) Handles switchSubstituteAssignerButton.Click
        Me.Visible = False
        Me.Controls.Remove(listView1)
        substituteAssigner.Visible = True
        Me.Close()
    End Sub
End Class
