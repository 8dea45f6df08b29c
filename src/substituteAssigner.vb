''' <summary>
''' Lets the user pick a substitute for one employee's time slot and saves today's substitution grid
''' to a file. Load builds a grid indexed by employee and slot in which every cell starts as that
''' employee's own username. It then reads the absent employee's profile file and shows the slot
''' details taken from userDashboard. The assign button hides this form and shows
''' subSubstituteAssigner. assignSubstituteButton_Click then puts
''' subSubstituteAssigner.substituteEmployeeUsername into the grid, merges any file already saved
''' for today, rewrites that file and sends the user back to userDashboard. Load must run before
''' assigning, because it sizes and fills the grid, and the form is hidden rather than closed so it
''' can be reused.
''' </summary>
Public Class substituteAssigner


    ''' <summary>
    ''' Set when the user moves to the substitute picker; being Shared, it can be read without an
    ''' instance of this form.
    ''' </summary>
    Public Shared timeSlotIndex As Integer
    ''' <summary>
    ''' Field initializers run once per form instance, so these hold userDashboard's values as of
    ''' construction; timeSlotOfTheEmployee, employeeToBeSubstituted and timeSlotDetails are
    ''' re-read on Load, since the hidden form is reused for each substitution.
    ''' </summary>
    Dim employees As Object = userDashboard.employees
    ''' <summary>
    ''' employees and timeSlots are indexed in parallel with the grid's first and second dimensions.
    ''' </summary>
    Dim employeeTimeSlots As Object = userDashboard.employeeTimeSlots
    Dim fileReader As IO.StreamReader
    Dim fileWriter As IO.StreamWriter
    ''' <summary>
    ''' Parallel to employees, so the index of a username in employees also finds that person's
    ''' first and second names.
    ''' </summary>
    Dim employeeFirstName As Object = userDashboard.employeeFirstName
    Dim employeeSecondName As Object = userDashboard.employeeSecondName
    Dim employeeToBeSubstituted As String = userDashboard.employeeToBeSubstituted
    Dim absentEmployees As String() = userDashboard.absentEmployees

    ''' <summary>
    ''' Declared as Object so ReDim can turn it into a two-dimensional array of usernames, indexed
    ''' (employee, slot).
    ''' </summary>
    Dim substituteEmployees As Object = userDashboard.substituteEmployees

    Dim timeSlotOfTheEmployee As String = userDashboard.timeSlotOfTheEmployee

    Dim timeSlots As Object = userDashboard.timeSlots
    Dim timeSlotDetails As String = userDashboard.timeSlotDetails
    ''' <summary>
    ''' Filled by splitting timeSlotDetails on "-".
    ''' </summary>
    Dim timeSlotDetailsArray As String()

    Public Sub substituteAssigner_Load(sender As Object, e As EventArgs) Handles Me.Load
        timeSlotOfTheEmployee = userDashboard.timeSlotOfTheEmployee
        employeeToBeSubstituted = userDashboard.employeeToBeSubstituted
        timeSlotDetails = userDashboard.timeSlotDetails

        ' Each dimension is one larger than its list, but only indices below each list's length
        ' are filled or written out.
        ReDim substituteEmployees(0 To employees.length, 0 To timeSlots.length)
        ' Each cell starts as the employee's own username. For example, with 3 employees and 2
        ' slots, cells (0..2, 0..1) each hold their row's employee.
        For x = 0 To timeSlots.length - 1
            For y = 0 To employees.length - 1
                substituteEmployees(y, x) = employees(y)
            Next
        Next

        employeeNameHeaderLabel.Text = "Assign a substitute for : " + employeeFirstName(Array.IndexOf(employees, employeeToBeSubstituted)) + " " + employeeSecondName(Array.IndexOf(employees, employeeToBeSubstituted)) + " (" + employeeToBeSubstituted + ")"

        Dim employeeName As String
        Dim employeeOccupation As String
        Dim employeeContactNumber As String
        Dim employeeEmail As String

        ' The profile file is named by username: its first line is skipped, then come first name,
        ' second name, occupation, contact number and email, one per line.
        fileReader = My.Computer.FileSystem.OpenTextFileReader(Form1.localWorkingDirectory + "/employees/" + employeeToBeSubstituted)
        fileReader.ReadLine()
        employeeName = fileReader.ReadLine() + " " + fileReader.ReadLine()
        employeeOccupation = fileReader.ReadLine()
        employeeContactNumber = fileReader.ReadLine()
        employeeEmail = fileReader.ReadLine()
        fileReader.Close()

        employeeNameLabel.Text = "Name : " + employeeName
        employeeUsernameLabel.Text = "Username : " + employeeToBeSubstituted
        employeeContactNumberLabel.Text = "Contact Number : " + employeeContactNumber
        employeeEmailLabel.Text = "Email : " + employeeEmail
        employeeOccupationLabel.Text = "Occupation : " + employeeOccupation
        timeSlotLabel.Text = "Time Slot : " + userDashboard.timeSlotOfTheEmployee

        ' Fields are read by position: 0 is class, 1 is work, 2 is floor and 3 is room, so
        ' "10A-Math-2-204" shows class 10A, work Math, floor 2, room 204.
        timeSlotDetailsArray = timeSlotDetails.Split("-")

        classOfTheEmployeeLabel.Text = "Class : " + timeSlotDetailsArray(0)
        classOfTheEmployeeLabel.Name = timeSlotDetailsArray(0)

        dateTodayLabel.Text = DateTime.Now.Date

        roomOfTheEmployeeSlot.Text = "Room : " + timeSlotDetailsArray(3)
        roomOfTheEmployeeSlot.Name = timeSlotDetailsArray(3)

        floorOfTheEmployeeSlot.Text = "Floor : " + timeSlotDetailsArray(2)
        floorOfTheEmployeeSlot.Name = timeSlotDetailsArray(2)

        workOfTheEmployeeLabel.Text = "Work : " + timeSlotDetailsArray(1)
        workOfTheEmployeeLabel.Name = timeSlotDetailsArray(1)


        substituteNameLabel.Visible = False
        substituteContactNumberLabel.Visible = False
        substituteEmailLabel.Visible = False
        substituteOccupationLabel.Visible = False
        substituteUsernameLabel.Visible = False
        substituteAssignButton.Visible = True

    End Sub

    Private Sub goBackButton_Click(sender As Object, e As EventArgs) Handles goBackButton.Click
        Me.Visible = False
        userDashboard.Visible = True
    End Sub

    Private Sub substituteAssignButton_Click(sender As Object, e As EventArgs) Handles substituteAssignButton.Click

        timeSlotIndex = Array.IndexOf(timeSlots, timeSlotOfTheEmployee)

        Me.Visible = False
        subSubstituteAssigner.Visible = True
        ' Load fires only the first time a form is shown, so calling the handler directly
        ' refreshes the reused picker.
        subSubstituteAssigner.subSubstituteAssigner_Load(e, e)

    End Sub

    Private Sub assignSubstituteButton_Click(sender As Object, e As EventArgs) Handles assignSubstituteButton.Click

        ' Records the choice in the cell for the absent employee and this slot.
        substituteEmployees(Array.IndexOf(employees, employeeToBeSubstituted), Array.IndexOf(timeSlots, userDashboard.timeSlotOfTheEmployee)) = subSubstituteAssigner.substituteEmployeeUsername

        ' The file name is the day of the year followed by the year, with no separator or padding.
        Dim todayDate As String = DateTime.Now.DayOfYear & DateTime.Now.Year

        Dim directoryList As String() = IO.Directory.GetFiles(Form1.localWorkingDirectory + "/explicitSchedule/")


        For x = 0 To directoryList.Length - 1
            ' Removes the directory prefix so each entry is a bare file name that can be compared
            ' with todayDate.
            directoryList(x) = directoryList(x).Replace(Form1.localWorkingDirectory + "/explicitSchedule/", "")
        Next

        ' Earlier assignments made today are merged only when a file for today already exists.
        If Array.IndexOf(directoryList, todayDate) <> -1 Then
            fileReader = My.Computer.FileSystem.OpenTextFileReader(Form1.localWorkingDirectory + "/explicitSchedule/" + todayDate)

            Dim tempNumberOfTimeSlots As Integer
            ' Both header counts are last indices, not lengths, because the writer below stores
            ' length - 1, so the loops run from 0 to count inclusive.
            tempNumberOfTimeSlots = fileReader.ReadLine()

            Dim tempNumberOfEmployees As Integer
            tempNumberOfEmployees = fileReader.ReadLine()

            ' The grid keeps the current lists' size and the cells Load gave it, since employees
            ' or slots may have come or gone since the file was written; the chosen cell is
            ' applied again after reading, over whatever the file held for it.
            ReDim Preserve substituteEmployees(0 To employees.length, 0 To timeSlots.length)

            ' A file with 3 slots and 4 employees has headers 2 and 3, then 3 blocks, each a slot
            ' line plus 4 employee/substitute line pairs.
            For x = 0 To tempNumberOfTimeSlots
                Dim tempTimeSlot As String
                tempTimeSlot = fileReader.ReadLine()
                For y = 0 To tempNumberOfEmployees
                    Dim tempEmployee As String
                    Dim tempSubstituteEmployee As String
                    tempEmployee = fileReader.ReadLine()
                    tempSubstituteEmployee = fileReader.ReadLine()

                    ' Cells are placed by name, not file position. A name missing from the current
                    ' lists is dropped.
                    If Array.IndexOf(employees, tempEmployee) <> -1 And Array.IndexOf(timeSlots, tempTimeSlot) <> -1 Then
                        substituteEmployees(Array.IndexOf(employees, tempEmployee), Array.IndexOf(timeSlots, tempTimeSlot)) = tempSubstituteEmployee
                    End If
                Next
            Next

            fileReader.Close()
            ' Applied again because the merge above may have overwritten this cell with the file's
            ' older value.
            substituteEmployees(Array.IndexOf(employees, employeeToBeSubstituted), Array.IndexOf(timeSlots, userDashboard.timeSlotOfTheEmployee)) = subSubstituteAssigner.substituteEmployeeUsername
        End If

        ' Creates or empties the file; Dispose releases the handle before the writer opens it.
        IO.File.Create(Form1.localWorkingDirectory + "/explicitSchedule/" + todayDate).Dispose()

        ' Passing False overwrites the file instead of appending to it.
        fileWriter = My.Computer.FileSystem.OpenTextFileWriter(Form1.localWorkingDirectory + "/explicitSchedule/" + todayDate, False)
        ' Writes the same layout the merge reads: two last-index headers, then per slot its name
        ' and an employee/substitute line pair for each employee.
        fileWriter.WriteLine(timeSlots.length - 1)
        fileWriter.WriteLine(employees.length - 1)
        For x = 0 To timeSlots.length - 1
            fileWriter.WriteLine(timeSlots(x))
            For y = 0 To employees.length - 1
                fileWriter.WriteLine(employees(y))
                ' IndexOf gives the first index holding that name, which is y when usernames are
                ' unique.
                fileWriter.WriteLine(substituteEmployees(Array.IndexOf(employees, employees(y)), Array.IndexOf(timeSlots, timeSlots(x))))
            Next
        Next
        fileWriter.Close()

        ' Stores the same day-and-year key used for the file name.
        My.Settings.explicitDate = DateTime.Now.DayOfYear & DateTime.Now.Year

        MsgBox("Congratulations! Explicit Routine has been made for the date " & DateTime.Now.Day & "/" & DateTime.Now.Month & "/" & DateTime.Now.Year)

        ' Blanks the labels and resets the buttons so the hidden form shows nothing stale; the
        ' next Load fills the labels again and hides the substitute labels.
        employeeNameHeaderLabel.Text = "Assign a substitute for : <userName>"

        employeeNameLabel.Text = ""
        employeeUsernameLabel.Text = ""
        employeeContactNumberLabel.Text = ""
        employeeEmailLabel.Text = ""
        employeeOccupationLabel.Text = ""

        substituteNameLabel.Text = ""
        substituteUsernameLabel.Text = ""
        substituteContactNumberLabel.Text = ""
        substituteEmailLabel.Text = ""
        substituteOccupationLabel.Text = ""

        substituteAssignButton.Enabled = True
        substituteAssignButton.Visible = True
        assignAnotherSubstitute.Enabled = False

        timeSlotLabel.Text = ""
        workOfTheEmployeeLabel.Text = ""
        floorOfTheEmployeeSlot.Text = ""
        roomOfTheEmployeeSlot.Text = ""
        classOfTheEmployeeLabel.Text = ""
        dateTodayLabel.Text = ""
        employeeNotifyButton.Enabled = False
        substituteNotifyButton.Enabled = False
        assignSubstituteButton.Enabled = False

        goBackButton.Enabled = True

        Me.Visible = False
        userDashboard.Visible = True
        ' Clears the schedule tab before loadSchedule is called again, so the dashboard reflects
        ' the file just written.
        userDashboard.scheduleTab.Controls.Clear()
        userDashboard.loadSchedule()

    End Sub

    Private Sub substituteNotifyButton_Click(sender As Object, e As EventArgs) Handles substituteNotifyButton.Click

    End Sub

    ''' <summary>
    ''' Returns to the picker without calling its Load handler, so it keeps its current state.
    ''' </summary>
    Private Sub assignAnotherSubstitute_Click(sender As Object, e As EventArgs) Handles assignAnotherSubstitute.Click
        subSubstituteAssigner.Visible = True
        Me.Visible = False
    End Sub
End Class
