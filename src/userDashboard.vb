' Runs the signed-in dashboard. On load it reads each employee file, then either builds today's
' attendance checklist or shows the day already filed, lists past records, and loads the day's
' time-slot schedule. Presence, employeeNames, employeeTimeSlots and the drawn rows all line up by
' one index: an employee's position in employees, which comes from the order of files in the
' employees folder. Ticking a checkbox updates presence through changeAttendance. SUBMIT writes
' today's attendance file and reruns the load, and loadSchedule then draws the grid. In that grid,
' absent employees' busy slots get icons that open the substitute form or name the substitute
' already assigned. Whether a file named by today's key exists decides between the filling and the
' viewing mode in both the attendance and schedule tabs.
Imports System.Threading

Public Class userDashboard

    Public Shared buildDate As String
    ''' <summary>
    ''' Slot names from schedule/details, in file order. A slot's position here is its column in
    ''' employeeTimeSlots and isSubstituted, and absentTimeSlot_Click finds that column with
    ''' Array.IndexOf on the name.
    ''' </summary>
    Public Shared timeSlots() As String
    ''' <summary>
    ''' employeeToBeSubstituted, timeSlotOfTheEmployee and timeSlotDetails are filled by
    ''' absentTimeSlot_Click from the clicked icon's name and cleared by loadSchedule at the start
    ''' of each redraw.
    ''' </summary>
    Public Shared employeeToBeSubstituted As String
    ''' <summary>
    ''' One flag per employee position, set by loadSchedule to True only for IDs in today's present
    ''' list.
    ''' </summary>
    Public Shared employeeAttendance() As Boolean
    ''' <summary>
    ''' Starts as the value held by splashScreen. loadSchedule redimensions it to the shape of
    ''' employeeTimeSlots, sets each cell it uses to False, then flags cells whose original employee
    ''' was replaced by a substitute.
    ''' </summary>
    Dim isSubstituted = splashScreen.isSubstituted
    Public Shared timeSlotOfTheEmployee As String
    Public Shared timeSlotDetails As String
    Public Shared updateChangelog As String
    Public Shared latestVersion As Double
    Public Shared currentVersion As Double = My.Settings.version

    ''' <summary>
    ''' One reader shared by every method here. Each use opens a file, reads a fixed sequence of
    ''' lines and closes it before the next open, so only one file is read through it at a time.
    ''' </summary>
    Dim fileReader As System.IO.StreamReader

    ''' <summary>
    ''' Writer used only by submitRecordButton_Click for today's attendance file.
    ''' </summary>
    Dim fileCreator As System.IO.StreamWriter

    ''' <summary>
    ''' These three are copied from Form1 when this form is constructed, so a later change on Form1
    ''' is not seen by an existing instance.
    ''' </summary>
    Dim usernameLoggedIn = Form1.userNameLoggedIn
    Dim userFirstName = Form1.userFirstName
    Dim schoolID = Form1.userSchoolID

    ''' <summary>
    ''' The name arrays and employees share one index: position i is the i-th file that GetFiles
    ''' returns from the employees folder. employees holds the bare file name, which serves as the
    ''' employee ID.
    ''' </summary>
    Public Shared employeeFirstName() As String
    Dim presentCandidates() As String
    Dim absentCandidates() As String
    Public Shared employeeSecondName() As String
    Public Shared employees() As String
    ''' <summary>
    ''' Set True once a file named by today's key is found, by Load or by loadSchedule; nothing here
    ''' sets it back to False.
    ''' </summary>
    Dim pass As Boolean = False
    Dim employeeNames() As String
    Dim recordFiles() As String
    Dim attendanceRecords() As String
    Public Shared presence() As Boolean
    ''' <summary>
    ''' Untyped until Load sets it to the employee file count. Loops run 0 To noOfEmployees - 1, so
    ''' a count of zero runs none of them.
    ''' </summary>
    Dim noOfEmployees = Nothing


    Public Shared substituteEmployees(1, 1) As String

    ''' <summary>
    ''' Resized by showRecord to hold today's absent IDs plus one unused trailing slot.
    ''' </summary>
    Public Shared absentEmployees(1) As String

    ''' <summary>
    ''' Rows are employee positions and columns are slot positions. A cell holds that employee's
    ''' entry for the slot from today's weekday file, and FREE in any letter case marks availability
    ''' for substitution. After explicit substitutions, an original employee's cell holds the
    ''' substitute's ID instead.
    ''' </summary>
    Public Shared employeeTimeSlots(1, 1) As String

    'EMPLOYEE : SUBSTITUTIONAL EMPLOYEE : TIME SLOT : DATE

    Public Sub fade_in()
        ' Steps opacity up from 0 by 0.1 every 100 ms. Refresh is called each time because Sleep
        ' blocks the UI thread and the form would not repaint otherwise. The loop runs while scale
        ' is at most 1.1, so the last step or two go past 1, which Form.Opacity caps at fully
        ' opaque.
        Dim scale As Double = 0
        Do
            Me.Opacity = scale
            Me.Refresh()
            Thread.Sleep(100)
            scale += 0.1
        Loop While scale <= 1.1
    End Sub

    Public Sub fade_out()
        ' Works in integer percent, giving opacity 90, 80 … 10 at 50 ms apart: nine frames over
        ' about 0.45 s. It stops at 10% opacity rather than 0 and does not hide the form.
        Dim scale As Integer = 90
        Do
            Me.Opacity = scale / 100
            Me.Refresh()
            Thread.Sleep(50)
            scale += -10
        Loop While scale >= 10
    End Sub
    Public Sub userDashboard_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form stays hidden behind the loading form until the whole load, including
        ' loadSchedule, has finished at the end of this method.
        Me.Visible = False
        loading.Visible = True
        Me.Text = "Welcome, " + userFirstName

        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim fileHeader As String

        '------------------------ LOGGING STARTS ------------------------ 

        ' Only the form's own Load opens a session; the rerun after SUBMIT passes EventArgs as sender.
        If sender Is Me Then
            Using logRecord As New System.IO.StreamWriter(Form1.localWorkingDirectory + "/LOG", True)
                logRecord.WriteLine(" ")
                logRecord.WriteLine("---------------------------------")
                logRecord.WriteLine("LOGGED IN : " & Date.Now)
                logRecord.WriteLine("WAITING FOR LOGOUT FROM CLIENT")
            End Using
        End If

        ' Each file in the employees folder is one employee. Its file name becomes the ID used in
        ' attendance files, schedule file names and control names.
        employees = System.IO.Directory.GetFiles(Form1.localWorkingDirectory + "/employees")
        noOfEmployees = employees.Length
        ReDim presence(noOfEmployees - 1)
        '------------------------ LOGGING ENDS ------------------------ 

        '------------------------ DYNAMIC ARRAY ALLOCATION STARTS ------------------------ 
        ReDim employeeNames(noOfEmployees - 1)
        ReDim employeeFirstName(noOfEmployees - 1)
        ReDim employeeSecondName(noOfEmployees - 1)
        '------------------------ DYNAMIC ARRAY ALLOCATION ENDS ------------------------ 

        For i = 0 To noOfEmployees - 1


            'cycles through all the employees and extracts the date from it.

            employees(i) = employees(i).Replace(Form1.localWorkingDirectory + "/employees" + IO.Path.DirectorySeparatorChar, "")
            ' Employee file layout: a header line that is read and ignored, then the first name,
            ' then the second name. Lines after the third are not read here.
            fileReader = My.Computer.FileSystem.OpenTextFileReader(Form1.localWorkingDirectory + "/employees/" + employees(i))
            fileHeader = fileReader.ReadLine()

            employeeFirstName(i) = fileReader.ReadLine()
            employeeSecondName(i) = fileReader.ReadLine()

            fileReader.Close()

            employeeNames(i) = employeeFirstName(i) + " " + employeeSecondName(i)
        Next


        ' No box starts checked, so an employee left unticked at SUBMIT counts as absent.
        For j = 0 To noOfEmployees - 1
            presence(j) = False

        Next

        'NO EMPLOYEES
        If noOfEmployees = 0 Then
            ' With no employee files the attendance tab shows only this placeholder. The records
            ' listing and the schedule loading below still run.
            Dim invalidLabel As New Label
            With invalidLabel
                .Text = "It's Lonely here!"
                .Size = New Point(211, 40)
                .Location = New Point(345, 115)
                .Font = segoeUI22Light.Font
            End With
            attendance.Controls.Add(invalidLabel)

        End If

        If noOfEmployees > 0 Then

            Dim attendanceFiles() As String
            ' This listing decides the mode: a file named by today's key means attendance for
            ' today is already filed.
            attendanceFiles = System.IO.Directory.GetFiles(Form1.localWorkingDirectory + "/attendance")

            'remove the filepath 
            For k = 0 To attendanceFiles.Length - 1
                ' Strips the folder prefix and the separator GetFiles puts after it ("\" on
                ' Windows, "/" on Mono) so each name can be compared with today's key.
                attendanceFiles(k) = attendanceFiles(k).Replace(Form1.localWorkingDirectory + "/attendance" + IO.Path.DirectorySeparatorChar, "")
            Next


            'read the all the files
            For Each attendanceFile In attendanceFiles

                ' Today's key is the day-of-year number followed by the year, with no padding or
                ' separator. For example, day 7 gives "7" followed by the year. The same key names
                ' the file written on SUBMIT and read by showRecord and loadSchedule.
                If attendanceFile = Date.Now.DayOfYear & Date.Now.Year Then
                    pass = True
                Else
                End If

            Next

            '-------------------------- CHECKS STARTS --------------------------
            If pass = False Then

                ' ------------------------- PLEASE FILL UP THE RECORDS STARTS -------------------------
                Dim PleaseFillUpTheRecordsLabel As New Label
                With PleaseFillUpTheRecordsLabel
                    .Text = "Please fill up the records below..."
                    .Size = New Point(469, 40)
                    .Location = New Point(6, 3)
                    .Font = segoeUI22Light.Font
                End With
                attendance.Controls.Add(PleaseFillUpTheRecordsLabel)
                ' ------------------------- PLEASE FILL UP THE RECORDS STARTS -------------------------

                'Total Number of Candidates STARTS
                Dim totalNoOfCandidates As New Label
                With totalNoOfCandidates
                    .Text = "Total Number of candidates : " & noOfEmployees
                    .Size = New Point(237, 20)
                    .Location = New Point(6, 47)
                    .Font = segoeUI11.Font
                End With
                attendance.Controls.Add(totalNoOfCandidates)
                'Total Number of Candidates ENDS

                ' DYNAMIC UI RESPONSE OF EMPLOYEES STARTS

                Dim tableSlNoLabel As New Label
                With tableSlNoLabel
                    .Text = "Sl. No"
                    .Size = New Point(48, 20)
                    .Location = New Point(152, 84)
                    .Font = segoeUI11.Font
                End With

                Dim tableEmployeeName As New Label
                With tableEmployeeName
                    .Text = "Name"
                    .Location = New Point(355, 84)
                    .Size = New Point(49, 20)
                    .Font = segoeUI11.Font
                End With

                Dim tableUserIDLabel As New Label
                With tableUserIDLabel
                    .Text = "ID"
                    .Location = New Point(230, 84)
                    .Size = New Point(24, 20)
                    .Font = segoeUI11.Font
                End With

                Dim tableEmployeeAttendance As New Label
                With tableEmployeeAttendance
                    .Text = "Attendance"
                    .Location = New Point(622, 84)
                    .Size = New Point(85, 20)
                    .Font = segoeUI11.Font
                End With

                attendance.Controls.Add(tableSlNoLabel)
                attendance.Controls.Add(tableUserIDLabel)
                attendance.Controls.Add(tableEmployeeName)
                attendance.Controls.Add(tableEmployeeAttendance)

                ' ------------------------ EMPLOYEE RECORDS STARTS ------------------------ 
                Dim iterator2 = 0
                ' Row layout: serial, ID, name and checkbox columns at x 164, 230, 355 and 626.
                ' The first row sits at y 112, with the taller checkbox at 108, and each row adds
                ' 28 pixels, so row n (counting from 0) is at 112 + 28n.
                Dim slNo = 164
                Dim slNoLoc = 112
                Dim userID = 230
                Dim userIDLoc = 112
                Dim employeeName = 355
                Dim employeeNameLoc = 112
                Dim attendanceIndicator = 626
                Dim attendanceIndicatorLoc = 108

                Dim slNoIterator = 1
                For iterator2 = 0 To employees.Length - 1

                    fileReader = My.Computer.FileSystem.OpenTextFileReader(Form1.localWorkingDirectory + "/employees/" + employees(iterator2))
                    Dim employeeID As String
                    Dim employeeFileHeader As String
                    Dim firstName As String
                    Dim secondName As String


                    ' The ID shown, and used in the checkbox name, is the stripped file name; the
                    ' header line read below is not used.
                    employeeID = employees(iterator2)
                    employeeFileHeader = fileReader.ReadLine()
                    firstName = fileReader.ReadLine()
                    secondName = fileReader.ReadLine()

                    fileReader.Close()
                    'EMPLOYEE RECORDS


                    'PROVISIONS FOR SERIAL NUMBER
                    Dim slNoLabel As New Label
                    With slNoLabel
                        .Text = slNoIterator
                        .Location = New Point(slNo, slNoLoc)
                        .Size = New Point(33, 20)
                        .Font = segoeUI11.Font
                    End With

                    slNoIterator = slNoIterator + 1
                    slNoLoc = slNoLoc + 28


                    Dim idLabel As New Label
                    With idLabel
                        .Text = employeeID
                        .Location = New Point(userID, userIDLoc)
                        .Size = New Point(122, 20)
                        .Font = segoeUI11.Font
                    End With

                    userIDLoc = userIDLoc + 28


                    Dim fullName As New Label
                    With fullName
                        .Text = firstName & " " & secondName
                        .Location = New Point(employeeName, employeeNameLoc)
                        .Size = New Point(260, 20)
                        .Font = segoeUI11.Font
                    End With

                    employeeNameLoc = employeeNameLoc + 28

                    ' DYNAMICATTENDANCE CHECKBOX - FALSE DEFAULT

                    Dim attendanceCheckBox As New MaterialSkin.Controls.MaterialCheckBox
                    With attendanceCheckBox
                        .Text = "Present"
                        .Location = New Point(attendanceIndicator, attendanceIndicatorLoc)
                        .Size = New Point(78, 30)
                        .Font = segoeUI11.Font
                        ' changeAttendance finds the employee by rebuilding ID & "attendance" for
                        ' each position and comparing it with this name.
                        .Name = employeeID & "attendance"
                    End With
                    attendanceIndicatorLoc = attendanceIndicatorLoc + 28

                    ' Wired per box, so ticking or unticking writes presence at the matching
                    ' position.
                    AddHandler attendanceCheckBox.CheckedChanged, AddressOf changeAttendance


                    attendance.Controls.Add(slNoLabel)
                    attendance.Controls.Add(idLabel)
                    attendance.Controls.Add(fullName)
                    attendance.Controls.Add(attendanceCheckBox)

                Next
                ' ------------------------ EMPLOYEE RECORDS ENDS ------------------------ 

                ' DYNAMIC UI RESPONSE OF EMPLOYEES FINISHED


                Dim submitRecordsButton As New MaterialSkin.Controls.MaterialFlatButton
                With submitRecordsButton
                    .Text = "SUBMIT"
                    .Name = "submitRecordsButton"
                    .Size = New Point(62, 36)
                    ' slNoLoc has been advanced once per employee, so the button lands just under
                    ' the last row. With 3 employees it sits at y = 112 + 3 × 28 = 196, at x 164 +
                    ' 300 = 464.
                    .Location = New Point(slNo + 300, slNoLoc)


                End With
                attendance.Controls.Add(submitRecordsButton)
                AddHandler submitRecordsButton.Click, AddressOf submitRecordButton_Click
                '-------------------------- CHECKS ENDS --------------------------

            Else

                ' Today is already filed, so the read-only table is drawn instead of the
                ' checklist.
                showRecord()

            End If



        End If

        ' The records tab listing is rebuilt on each load, so a record just filed appears in the
        ' combo.
        recordFiles = System.IO.Directory.GetFiles(Form1.localWorkingDirectory + "/attendance")

        'remove the filepath 
        For j = 0 To recordFiles.Length - 1
            ' This replace keeps the leading separator on each entry, so below the names are
            ' joined straight onto "/attendance" with no extra separator.
            recordFiles(j) = recordFiles(j).Replace(Form1.localWorkingDirectory + "/attendance", "")
        Next

        ' READS ALL THE FILES

        If recordFiles.Length = 0 Then

            Dim NoRecordsYet As New Label
            With NoRecordsYet
                .Text = "You haven't created any records..."
                .Size = New Point(423, 40)
                .Location = New Point(223, 123)
                .Font = segoeUI22Light.Font
                .Name = "NoRecordsYet"
            End With
            recordPage.Controls.Add(NoRecordsYet)

        Else

            Dim loopCounter As Integer = 0
            ' A rerun after the first SUBMIT finds the label left from when there were no records.
            recordPage.Controls.RemoveByKey("NoRecordsYet")
            recordsShowerLabel.Visible = True
            recordsCombo.Visible = True
            ' attendanceRecords(k) holds the first line, the filing date, of recordFiles(k). The
            ' combo gets them in the same order, so a combo index is also an index into
            ' recordFiles, which recordsCombo_SelectedIndexChanged relies on.
            ReDim attendanceRecords(recordFiles.Length - 1)

            'THIS CYCLES THROUGH THE FILES
            For Each record In recordFiles

                fileReader = My.Computer.FileSystem.OpenTextFileReader(Form1.localWorkingDirectory + "/attendance" + record)

                attendanceRecords(loopCounter) = fileReader.ReadLine()
                fileReader.Close()
                loopCounter = loopCounter + 1
            Next


            ' Clearing first stops a rerun after SUBMIT from listing each record twice.
            recordsCombo.Items.Clear()
            For k = 0 To attendanceRecords.Length - 1
                recordsCombo.Items.Add(attendanceRecords(k))

            Next

        End If


        Dim totalNoOfTimeSlots As Integer

        'FETCHING TIME SLOTS
        fileReader = My.Computer.FileSystem.OpenTextFileReader(Form1.localWorkingDirectory + "/schedule/details")


        ' The first line is used as the highest slot index rather than a count. A first line of 3
        ' makes ReDim give indices 0 to 3, and the loop reads four slot names.
        totalNoOfTimeSlots = fileReader.ReadLine()
        ReDim timeSlots(totalNoOfTimeSlots)
        ' cycles through all the time slots

        For i = 0 To totalNoOfTimeSlots
            timeSlots(i) = fileReader.ReadLine()
        Next


        fileReader.Close()

        ' ------------------------------ CHECK CODE ------------------------------ 

        ReDim employeeTimeSlots(employees.Length, timeSlots.Length)

        ' Today's weekday name picks which per-employee schedule file is read below. The grid
        ' above is sized one row and one column beyond employees and timeSlots, and those extra
        ' cells stay empty.
        Dim scheduleFileDay As String
        scheduleFileDay = ""

        Select Case Date.Now.DayOfWeek
            Case DayOfWeek.Monday
                scheduleFileDay = "Monday"
            Case DayOfWeek.Tuesday
                scheduleFileDay = "Tuesday"
            Case DayOfWeek.Wednesday
                scheduleFileDay = "Wednesday"
            Case DayOfWeek.Thursday
                scheduleFileDay = "Thursday"
            Case DayOfWeek.Friday
                scheduleFileDay = "Friday"
            Case DayOfWeek.Saturday
                scheduleFileDay = "Saturday"
            Case DayOfWeek.Sunday
                scheduleFileDay = "Sunday"


        End Select

        'FETCHING SCHEDULE
        'ScanEmployeeTimeSLot starts
        'Currently the program runs through a loop - which is extremely  inefficient (In terms of time complexity)


        For employeeIndex = 0 To noOfEmployees - 1


            ' The per-employee schedule file is named ID followed by the weekday name; for
            ' example, ID "t01" on a Monday reads schedule/t01Monday.
            fileReader = My.Computer.FileSystem.OpenTextFileReader(Form1.localWorkingDirectory + "/schedule/" + employees(employeeIndex) + scheduleFileDay)

            ' initialises the total number of time slots 

            Dim totalNoOfEmployeeTimeSlots As Integer

            ' Total no of time slots 
            totalNoOfEmployeeTimeSlots = fileReader.ReadLine()
            ' As in the details file, the first line is the highest index: a value of 2 reads
            ' three name/entry pairs, whose entries land in columns 0, 1 and 2 in file order.
            For counter = 0 To totalNoOfEmployeeTimeSlots

                'cycles through every element and stores it accordingly
                Dim slotName = fileReader.ReadLine()
                Dim slotEntry = fileReader.ReadLine()

                ' The slot name is only checked for membership. The entry goes into the column
                ' equal to its position in this file, not the column of that name in timeSlots, so
                ' this file must list slots in the same order as schedule/details.
                If timeSlots.Contains(slotName) = True Then

                    ' stores the slot's entry into the employeeTimeSlots array
                    employeeTimeSlots(employeeIndex, counter) = slotEntry

                Else
                    ' A mismatch is reported but reading carries on, and that cell keeps whatever
                    ' it held.
                    MsgBox("MISMATCH ERROR")

                End If

            Next

            ' One further line after the last pair is read and discarded before the file is
            ' closed.
            fileReader.ReadLine()


            fileReader.Close()

        Next
        'scan employee time slot ends

        ' ------------------------------ CHECK CODE ------------------------------ 
        'DYNAMIC ACCESS TO LOAD SCHEDULE IN ONE TIME (BOOLEAN EXIT)
        loadSchedule()


        'Initialisation done
        loading.Visible = False
        ' The form is shown, and the loading form hidden just above, only after loadSchedule has
        ' drawn the schedule tab.
        Me.Visible = True

    End Sub


    ''' <summary>
    ''' Runs on each timer tick and formats the clock by hand. The month number picks an English
    ''' month name, with "&lt;ERR&gt;" for any value outside 1 to 12.
    ''' </summary>
    Private Sub dateAndClockTimer_Tick(sender As Object, e As EventArgs) Handles dateAndClockTimer.Tick
        Dim dateAndTimeObject As DateTime
        Dim monthString As String
        dateAndTimeObject = Date.Now()

        'date and time object being broken up
        Dim localHour As String = dateAndTimeObject.Hour
        Dim localMinute As String = dateAndTimeObject.Minute


        Select Case dateAndTimeObject.Month

            Case 1
                monthString = "January"

            Case 2
                monthString = "February"

            Case 3
                monthString = "March"

            Case 4
                monthString = "April"

            Case 5
                monthString = "May"

            Case 6
                monthString = "June"

            Case 7
                monthString = "July"

            Case 8
                monthString = "August"

            Case 9
                monthString = "September"

            Case 10
                monthString = "October"

            Case 11
                monthString = "November"

            Case 12
                monthString = "December"

            Case Else
                monthString = "<ERR>"
        End Select

        Dim localYear As String = dateAndTimeObject.Year
        Dim localDay As String = dateAndTimeObject.Day


        currentDate.Text = localDay & " " & monthString & " " & localYear

        ' localMinute is a string, and the comparison converts it back to a number. Minutes under
        ' 10 get a leading zero but the hour does not, so 9:05 shows as "9 : 05".
        If localMinute < 10 Then
            currentTime.Text = localHour & " : 0" & localMinute
        Else
            currentTime.Text = localHour & " : " & localMinute
        End If

    End Sub

    ''' <summary>
    ''' Writes the logout block to LOG, then returns to the login form; the loading form is visible
    ''' only while the log is written.
    ''' </summary>
    Private Sub userLogoutButton_Click(sender As Object, e As EventArgs) Handles userLogoutButton.Click


        Me.Visible = False
        loading.Visible = True

        ' Closes the session block that Load opened in LOG.
        Using logRecord As New System.IO.StreamWriter(Form1.localWorkingDirectory + "/LOG", True)
            logRecord.WriteLine("LOGGED OUT : " & Date.Now)
            logRecord.WriteLine("SESSION ENDED")
            logRecord.WriteLine("---------------------------------")
            logRecord.WriteLine(" ")
        End Using

        loading.Visible = False


        ' The login form is shown again with its fields cleared before this form closes.
        Form1.Visible = True
        Form1.userUsername.Text = ""
        Form1.userPassword.Text = ""
        MsgBox("You have been successfully logged out!", vbInformation)

        'CLOSES THE MAIN FORM
        Me.Close()
    End Sub

    ''' <summary>
    ''' Files today's attendance from presence: it lists unticked employees for confirmation, writes
    ''' the record file, then reloads the dashboard. Answering No writes nothing and leaves the
    ''' checklist as it was.
    ''' </summary>
    Public Sub submitRecordButton_Click(sender As Object, e As EventArgs)


        Dim everyonePresent As Boolean = True
        Dim absenteeList As String = ""
        Dim noOfAbsents As Integer = 0

        ' presence is indexed like employees, so each unticked position adds its ID and full name
        ' to the list. With 5 employees and 2 unticked, noOfAbsents is 2 and noOfPresents is 3.
        For j = 0 To presence.Length - 1
            If presence(j) = False Then
                everyonePresent = False
                noOfAbsents = noOfAbsents + 1
                absenteeList = absenteeList + employees(j) + " (Employee Name : " + employeeNames(j) + ")" + Environment.NewLine
            End If
        Next
        Dim noOfPresents As Integer = noOfEmployees - noOfAbsents

        ' With nobody absent there is nothing to confirm, and the day is filed straight away.
        Dim msgUserConfirmation As MsgBoxResult = vbYes
        If everyonePresent = False Then
            msgUserConfirmation = MsgBox("Are you sure that the following employees are absent ?" + Environment.NewLine + absenteeList, vbQuestion + vbCritical + vbYesNo)
        End If

            If msgUserConfirmation = vbYes Then

                ' Creating and disposing the file first leaves an empty file in place. The writer
                ' then opens it without appending, so a second filing on the same day replaces the
                ' first.
                System.IO.File.Create(Form1.localWorkingDirectory + "/attendance/" & Date.Now.DayOfYear & Date.Now.Year).Dispose()
                fileCreator = My.Computer.FileSystem.OpenTextFileWriter(Form1.localWorkingDirectory + "/attendance/" & Date.Now.DayOfYear & Date.Now.Year, False)

                'ABSENT PEOPLE WILL PRECEDE THE PRESENT
                'FILE STRUCTURE
                'Date
                'total no of employees (noOfAbsentMembers + noOfPresentMembers)
                'no of absent employees
                'EMPLOYEES THAT ARE ABSENT SEPARATED BY LINES
                'no pf employees present
                'EMPLOYEES THAT ARE PRESENT SEPARATED BY LINES

                fileCreator.WriteLine(Date.Now.Date())
                ' This second line is the total; showRecord, the records view and loadSchedule
                ' read it into totalNoOfMembers and don't use it further.
                fileCreator.WriteLine(noOfEmployees)

                ' Absent IDs are written in employee order, then present IDs. The count before
                ' each list tells readers how many lines to take, and showRecord, the records view
                ' and loadSchedule all read in this order.
                fileCreator.WriteLine(noOfAbsents)
                For attendanceIndex = 0 To employees.Length - 1
                    If presence(attendanceIndex) = False Then
                        fileCreator.WriteLine(employees(attendanceIndex))
                    End If
                Next

                'write the names of absent candidates then write the names of the present candidates


                fileCreator.WriteLine(noOfPresents)
                For i = 0 To employees.Length - 1
                    If presence(i) = True Then
                        fileCreator.WriteLine(employees(i))
                    End If
                Next

                fileCreator.Close()


                MsgBox("Congratulations! Attendance Record (" & Date.Now.Date & ") has been filed up ", vbInformation)

                attendance.Controls.Clear()
                ' The checklist controls were removed just above, then Load runs again with e as
                ' sender. That skips the login log entry and, now that today's file exists, draws
                ' the filed table, refreshes the records combo and rebuilds the schedule.
                userDashboard_Load(e, e)
            End If
    End Sub

    ''' <summary>
    ''' Handler for each attendance checkbox; it keeps presence in step with the ticks so SUBMIT
    ''' reads the current choices.
    ''' </summary>
    Public Sub changeAttendance(sender As Object, e As EventArgs)

        Dim checkBoxName As Object
        ' name and checked are resolved on sender at run time; the sender is one of the checkboxes
        ' built in Load.
        checkBoxName = sender.name
        Dim attendanceIterator As Integer
        Dim loopVariable As String

        'CYCLES THROUGH ALL THE EMPLOYEES TO FIND THE SPECIFIC EMPLOYEE
        For attendanceIterator = 0 To noOfEmployees - 1
            loopVariable = employees(attendanceIterator)

            ' Linear search over all positions: the position whose rebuilt name matches takes the
            ' box's checked state.
            If (loopVariable + "attendance") = checkBoxName Then

                If sender.checked = False Then

                    presence(attendanceIterator) = False
                Else

                    presence(attendanceIterator) = True
                End If
            End If
        Next

    End Sub

    Private Sub aboutMeButton_Click(sender As Object, e As EventArgs) Handles aboutMeButton.Click

        Me.Visible = False
        aboutMe.Visible = True
    End Sub

    '----------------------------- SHOW RECORD STARTS -----------------------------
    Public Sub showRecord()
        ' Draws the read-only version of today's attendance into the attendance tab. It uses the
        ' same header and row layout as the checklist, but shows a coloured Present, Absent or N/A
        ' label in place of each checkbox.
        Dim showRecordLabel As New Label
        With showRecordLabel
            .Text = "Here are the attendance records for today..."
            .Size = New Point(6969, 40)
            .Location = New Point(6, 3)
            .Font = segoeUI22Light.Font

        End With
        attendance.Controls.Add(showRecordLabel)

        Dim totalNoOfCandidates As New Label
        With totalNoOfCandidates
            .Text = "Total Number of candidates : " & noOfEmployees
            .Size = New Point(237, 20)
            .Location = New Point(6, 47)
            .Font = segoeUI11.Font
        End With
        attendance.Controls.Add(totalNoOfCandidates)


        ' Reads today's file in the layout written by submitRecordButton_Click.
        fileReader = My.Computer.FileSystem.OpenTextFileReader(Form1.localWorkingDirectory + "/attendance/" & Date.Now.DayOfYear & Date.Now.Year)

        Dim dateOfAttendance As String
        Dim totalNoOfMembers As Integer
        Dim noOfAbsentMembers As Integer

        Dim nameOfpresentMembers() As String
        dateOfAttendance = fileReader.ReadLine
        totalNoOfMembers = fileReader.ReadLine()
        noOfAbsentMembers = fileReader.ReadLine()

        ' Sized one past the count, leaving a trailing empty entry. With a count of 0 the array
        ' still has one element and the loop reads nothing.
        ReDim absentEmployees(noOfAbsentMembers)
        For j = 0 To noOfAbsentMembers - 1
            absentEmployees(j) = fileReader.ReadLine()
        Next

        Dim noOfPresentCandidates As Integer
        noOfPresentCandidates = fileReader.ReadLine()
        ReDim nameOfpresentMembers(noOfPresentCandidates)
        For j = 0 To noOfPresentCandidates - 1
            nameOfpresentMembers(j) = fileReader.ReadLine()
        Next

        fileReader.Close()

        Dim tableSlNoLabel As New Label
        With tableSlNoLabel
            .Text = "Sl. No"
            .Size = New Point(48, 20)
            .Location = New Point(152, 84)
            .Font = segoeUI11.Font

        End With


        Dim tableEmployeeName As New Label
        With tableEmployeeName
            .Text = "Name"
            .Location = New Point(355, 84)
            .Size = New Point(49, 20)
            .Font = segoeUI11.Font
        End With

        Dim tableUserIDLabel As New Label
        With tableUserIDLabel
            .Text = "ID"
            .Location = New Point(230, 84)
            .Size = New Point(24, 20)
            .Font = segoeUI11.Font

        End With

        Dim tableEmployeeAttendance As New Label
        With tableEmployeeAttendance
            .Text = "Attendance"
            .Location = New Point(622, 84)
            .Size = New Point(85, 20)
            .Font = segoeUI11.Font

        End With

        attendance.Controls.Add(tableSlNoLabel)
        attendance.Controls.Add(tableUserIDLabel)
        attendance.Controls.Add(tableEmployeeName)
        attendance.Controls.Add(tableEmployeeAttendance)

        Dim slNo = 164
        Dim slNoLoc = 112
        Dim eid = 230
        Dim eidLoc = 112
        Dim ename = 355
        Dim enameLoc = 112
        Dim attendanceBox = 626
        Dim attendanceBoxLoc = 108

        Dim slNoIterator = 1
        ' Rows follow the current employees folder, not the filed lists. An ID filed but since
        ' removed gets no row, and an employee added after filing shows N/A.
        For iterator3 = 0 To employees.Length - 1

            fileReader = My.Computer.FileSystem.OpenTextFileReader(Form1.localWorkingDirectory + "/employees/" + employees(iterator3))
            Dim employeeID As String
            Dim employeeFileHeader As String
            Dim firstName As String
            Dim secondName As String


            employeeID = employees(iterator3)
            employeeFileHeader = fileReader.ReadLine()
            firstName = fileReader.ReadLine()
            secondName = fileReader.ReadLine()

            fileReader.Close()


            Dim slNoLabel As New Label
            With slNoLabel
                .Text = slNoIterator
                .Location = New Point(slNo, slNoLoc)
                .Size = New Point(33, 20)
                .Font = segoeUI11.Font
            End With

            slNoIterator = slNoIterator + 1
            slNoLoc = slNoLoc + 28

            Dim idLabel As New Label
            With idLabel
                .Text = employeeID
                .Location = New Point(eid, eidLoc)
                .Size = New Point(122, 20)
                .Font = segoeUI11.Font
            End With

            eidLoc = eidLoc + 28

            Dim fullName As New Label
            With fullName
                .Text = firstName & " " & secondName
                .Location = New Point(ename, enameLoc)
                .Size = New Point(260, 20)
                .Font = segoeUI11.Font
            End With


            enameLoc = enameLoc + 28

            Dim attendanceCheckBox As New Label

            ' Present is tested before absent, so an ID found in both lists shows Present.
            If nameOfpresentMembers.Contains(employeeID) Then
                attendanceCheckBox.Text = "Present"
                attendanceCheckBox.ForeColor = Color.Green
            ElseIf absentEmployees.Contains(employeeID) Then
                attendanceCheckBox.Text = "Absent"
                attendanceCheckBox.ForeColor = Color.Red
            Else
                attendanceCheckBox.Text = "N/A"
                attendanceCheckBox.ForeColor = Color.Orange
            End If

            With attendanceCheckBox
                .Location = New Point(attendanceBox, attendanceBoxLoc)
                .Size = New Point(78, 30)
                .Font = segoeUI11.Font
            End With
            attendanceBoxLoc = attendanceBoxLoc + 28

            attendance.Controls.Add(slNoLabel)
            attendance.Controls.Add(idLabel)
            attendance.Controls.Add(fullName)
            attendance.Controls.Add(attendanceCheckBox)

        Next
    End Sub
    '----------------------------- SHOW RECORD ENDS --------------------------------

    Private Sub recordsCombo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles recordsCombo.SelectedIndexChanged

        ' ToList takes a snapshot so controls can be removed while looping. Everything except the
        ' label and the combo is dropped, including a table drawn for an earlier pick.
        For Each ctrl In recordPage.Controls.OfType(Of Control)().ToList()
            If ctrl.name <> "recordsShowerLabel" And ctrl.name <> "recordsCombo" Then
                recordPage.Controls.Remove(ctrl)
            End If
        Next


        ' SelectedIndex matches the recordFiles position because Load filled both in the same
        ' order.
        fileReader = My.Computer.FileSystem.OpenTextFileReader(Form1.localWorkingDirectory + "/attendance/" + recordFiles(recordsCombo.SelectedIndex))

        Dim dateOfAttendance As String
        Dim totalNoOfMembers As Integer
        Dim noOfAbsentMembers As Integer

        Dim nameOfAbsentMembers() As String


        Dim nameOfpresentMembers() As String

        dateOfAttendance = fileReader.ReadLine
        totalNoOfMembers = fileReader.ReadLine()
        noOfAbsentMembers = fileReader.ReadLine()

        ' Same sizing as in showRecord: one extra trailing entry, and a count of 0 still reads
        ' nothing.
        ReDim nameOfAbsentMembers(noOfAbsentMembers)
        For j = 0 To noOfAbsentMembers - 1
            nameOfAbsentMembers(j) = fileReader.ReadLine()
        Next

        Dim noOfPresentCandidates As Integer
        noOfPresentCandidates = fileReader.ReadLine()
        ReDim nameOfpresentMembers(noOfPresentCandidates)
        For j = 0 To noOfPresentCandidates - 1
            nameOfpresentMembers(j) = fileReader.ReadLine()
        Next


        fileReader.Close()


        Dim tableSlNoLabel As New Label
        With tableSlNoLabel
            .Text = "Sl. No"
            .Size = New Point(48, 20)
            .Location = New Point(152, 84)
            .Font = segoeUI11.Font
            .Name = "tableCandidateSlNo"
        End With


        Dim tableEmployeeName As New Label
        With tableEmployeeName
            .Text = "Name"
            .Location = New Point(355, 84)
            .Size = New Point(49, 20)
            .Font = segoeUI11.Font
            .Name = "tableCandidateName"
        End With

        Dim tableUserIDLabel As New Label
        With tableUserIDLabel
            .Text = "ID"
            .Location = New Point(230, 84)
            .Size = New Point(24, 20)
            .Font = segoeUI11.Font
            .Name = "tableCandidateID"
        End With

        Dim tableEmployeeAttendance As New Label
        With tableEmployeeAttendance
            .Text = "Attendance"
            .Location = New Point(622, 84)
            .Size = New Point(85, 20)
            .Font = segoeUI11.Font
            .Name = "tableCandidateAttendance"

        End With

        recordPage.Controls.Add(tableSlNoLabel)
        recordPage.Controls.Add(tableUserIDLabel)
        recordPage.Controls.Add(tableEmployeeName)
        recordPage.Controls.Add(tableEmployeeAttendance)

        Dim slNo = 164
        Dim slNoLoc = 112
        Dim eid = 230
        Dim eidLoc = 112
        Dim ename = 355
        Dim enameLoc = 112
        Dim attendanceBox = 626
        Dim attendanceBoxLoc = 108

        Dim slNoIterator = 1
        ' Same row rules as showRecord, but drawn into the records tab and checked against the
        ' chosen day's lists. Controls are named by ID or serial so each row's labels have
        ' distinct names.
        For iterator3 = 0 To employees.Length - 1

            fileReader = My.Computer.FileSystem.OpenTextFileReader(Form1.localWorkingDirectory + "/employees/" + employees(iterator3))
            Dim employeeID As String
            Dim employeeFileHeader As String
            Dim firstName As String
            Dim secondName As String


            employeeID = employees(iterator3)
            employeeFileHeader = fileReader.ReadLine()
            firstName = fileReader.ReadLine()
            secondName = fileReader.ReadLine()

            fileReader.Close()


            Dim slNoLabel As New Label
            With slNoLabel
                .Text = slNoIterator
                .Location = New Point(slNo, slNoLoc)
                .Size = New Point(33, 20)
                .Font = segoeUI11.Font
                .Name = "candidateSl" & slNoIterator
            End With

            slNoIterator = slNoIterator + 1
            slNoLoc = slNoLoc + 28

            Dim idLabel As New Label
            With idLabel
                .Text = employeeID
                .Location = New Point(eid, eidLoc)
                .Size = New Point(122, 20)
                .Font = segoeUI11.Font
                .Name = "candidateID" & employeeID
            End With

            eidLoc = eidLoc + 28

            Dim fullName As New Label
            With fullName
                .Text = firstName & " " & secondName
                .Location = New Point(ename, enameLoc)
                .Size = New Point(260, 20)
                .Font = segoeUI11.Font
                .Name = "candidateName" & employeeID
            End With


            enameLoc = enameLoc + 28

            Dim attendanceCheckBox As New Label

            If nameOfpresentMembers.Contains(employeeID) Then
                attendanceCheckBox.Text = "Present"
                attendanceCheckBox.ForeColor = Color.Green
            ElseIf nameOfAbsentMembers.Contains(employeeID) Then
                attendanceCheckBox.Text = "Absent"
                attendanceCheckBox.ForeColor = Color.Red
            Else
                attendanceCheckBox.Text = "N/A"
                attendanceCheckBox.ForeColor = Color.Orange
            End If

            With attendanceCheckBox
                .Location = New Point(attendanceBox, attendanceBoxLoc)
                .Size = New Point(78, 30)
                .Font = segoeUI11.Font
                .Name = "candidateAttendance" & employeeID
            End With
            attendanceBoxLoc = attendanceBoxLoc + 28

            recordPage.Controls.Add(slNoLabel)
            recordPage.Controls.Add(idLabel)
            recordPage.Controls.Add(fullName)
            recordPage.Controls.Add(attendanceCheckBox)

        Next

    End Sub

    Private Sub updateChecker_Click(sender As Object, e As EventArgs) Handles updateChecker.Click
        updateWizard.Visible = True
        Me.Visible = False

    End Sub


    ' EMPLOYEE CALLED NAME + TIME SLOT 


    Public Sub absentTimeSlot_Click(sender As Object, e As EventArgs)


        ' Handler for the edit icon beside an absent employee's busy slot. The icon's name carries
        ' the employee ID, slot name and entry, separated by underscores.
        Dim iconNameFields = sender.name.split("_")

        employeeToBeSubstituted = iconNameFields(0)
        timeSlotOfTheEmployee = iconNameFields(1)
        timeSlotDetails = iconNameFields(2)

        Dim freeEmployeeExists As Boolean
        freeEmployeeExists = False

        For free = 0 To employees.Length - 1

            ' A slot can be covered when any employee's cell in that column reads FREE in any
            ' letter case. The loop keeps scanning after a hit and only records that one exists.
            If UCase(employeeTimeSlots(free, Array.IndexOf(timeSlots, timeSlotOfTheEmployee))) = "FREE" Then
                freeEmployeeExists = True
            End If
        Next

        If freeEmployeeExists = False Then
            ' The OK/Cancel answer is not used; either way the dashboard stays as it is.
            MsgBox("Unfortunately, there are no free employees available for this Time Slot", vbCritical + vbQuestion + vbOKCancel)

        Else
            iconNameFields = Nothing

            Me.Visible = False

            substituteAssigner.Visible = True
            ' The clicked employee, slot and entry stay in the Public Shared fields set above
            ' while substituteAssigner loads.
            substituteAssigner.substituteAssigner_Load(e, e)

        End If

        freeEmployeeExists = False

    End Sub

    ' -------------------------------------------------- LOAD SCHEDULE STARTS -----------------------------------------------------------

    Public Sub loadSchedule()

        ' Draws the schedule tab from employeeTimeSlots, today's attendance file and, on the
        ' configured date, the explicit substitution file. Each redraw starts with no slot
        ' selected.
        timeSlotOfTheEmployee = Nothing
        timeSlotDetails = Nothing
        employeeToBeSubstituted = Nothing

        ' ------------------------------ CHECK CODE -----------------------------------  
        Dim attendanceFiles() As String
        ' Same today's-key test as in Load; because pass only ever becomes True, once today's file
        ' has been seen this instance keeps showing the schedule.
        attendanceFiles = System.IO.Directory.GetFiles(Form1.localWorkingDirectory + "/attendance")

        'remove the filepath 
        For k = 0 To attendanceFiles.Length - 1
            attendanceFiles(k) = attendanceFiles(k).Replace(Form1.localWorkingDirectory + "/attendance" + IO.Path.DirectorySeparatorChar, "")
        Next

        'read the all the files
        For Each attendanceFile In attendanceFiles
            If attendanceFile = Date.Now.DayOfYear & Date.Now.Year Then
                pass = True
            End If
        Next
        ' ------------------------------ CHECK CODE -----------------------------------  

        If pass = True Then

            ' The tab is cleared and everything is redrawn from scratch on each call.
            scheduleTab.Controls.Clear()

            'WELCOME LABEL

            Dim welcomeSchedule As New Label
            With welcomeSchedule
                .Text = "Here is the schedule for today..."
                .Size = New Point(469, 40)
                .Location = New Point(6, 3)
                .Font = segoeUI22Light.Font
            End With
            scheduleTab.Controls.Add(welcomeSchedule)

            'Total Number of Candidates STARTS
            Dim totalNoOfCandidates As New Label
            With totalNoOfCandidates
                .Text = "Total Number of candidates : " & noOfEmployees
                .Size = New Point(237, 20)
                .Location = New Point(6, 47)
                .Font = segoeUI11.Font
            End With
            scheduleTab.Controls.Add(totalNoOfCandidates)
            'Total Number of Candidates ENDS

            ' DYNAMIC UI RESPONSE OF TIME SLOTS STARTS

            Dim tableSlNoLabel As New Label
            With tableSlNoLabel
                .Text = "Sl No."
                .Size = New Point(48, 20)
                .Font = segoeUI11.Font
                .Location = New Point(14, 91)
                .Name = "tableSlNo"

            End With

            Dim tableEmployeeName As New Label
            With tableEmployeeName
                .Text = "Name"
                .Size = New Point(49, 20)
                .Location = New Point(78, 91)
                .Font = segoeUI11.Font
                .Name = "tableEmployeeFirstNameLabel"

            End With

            Dim tableUsername As New Label
            With tableUsername
                .Text = "Username"
                .Font = segoeUI11.Font
                .Name = "tableEmployeeUsername"
                .Size = New Point(75, 20)
                .Location = New Point(162, 91)
            End With

            Dim tableAttendanceLabel As New Label
            With tableAttendanceLabel
                .Text = "Attendance"
                .Font = segoeUI11.Font
                .Name = "tableEmployeeUsernameLabel"
                .Size = New Point(85, 20)
                .Location = New Point(256, 91)
            End With

            scheduleTab.Controls.Add(tableSlNoLabel)
            scheduleTab.Controls.Add(tableEmployeeName)
            scheduleTab.Controls.Add(tableUsername)
            scheduleTab.Controls.Add(tableAttendanceLabel)

            ' Slot headers start at x 358 and step 100 pixels. Each header's width is 5 pixels per
            ' character of the slot name, so a 6-character name gets 30 pixels.
            Dim timeSlotHeaderStartPointX As Integer = 358
            Dim timeSlotHeaderStartPointY As Integer = 91

            'LOADING TIME SLOTS IN COMPLETION
            For j = 0 To timeSlots.Length - 1
                Dim headerTimeSlot As New Label

                With headerTimeSlot
                    .Text = timeSlots(j)
                    .Location = New Point(timeSlotHeaderStartPointX, timeSlotHeaderStartPointY)
                    .Size = New Point(timeSlots(j).Length * 5, 20)
                    .Font = segoeUI11.Font
                    .Name = "timeSlotHeader" & j
                End With
                scheduleTab.Controls.Add(headerTimeSlot)

                timeSlotHeaderStartPointX = timeSlotHeaderStartPointX + 100
            Next

            'PURPOSEFULLY DID NOT USE A LOOP
            Dim sNo As Integer = 14
            ' Four row columns at x 14, 78, 162 and 256, starting at y 122 and stepping 25 pixels
            ' per employee.
            Dim sNoy As Integer = 122

            Dim empNo As Integer = 78
            Dim empNoy As Integer = 122

            Dim empHand As Integer = 162
            Dim empHandy As Integer = 122

            Dim attendanceIndicatorX As Integer = 256
            Dim attendanceIndicatorY As Integer = 122

            'LOADING EMPLOYEES 
            For j = 0 To employees.Length - 1
                Dim slNoLabel As New Label
                With slNoLabel
                    .Text = j + 1
                    .Font = segoeUI11.Font
                    .Location = New Point(sNo, sNoy)
                    .Size = New Point(33, 20)
                    .Name = "slNoLabel" & j
                End With
                scheduleTab.Controls.Add(slNoLabel)

                sNoy = sNoy + 25

                Dim employeeNameLabel As New Label
                Dim nameToolTip As New ToolTip


                'tool tip property
                nameToolTip.SetToolTip(employeeNameLabel, employeeNames(j))
                ' Only the first name goes into the 76-pixel label; the tooltip set just above
                ' shows the full name.
                With employeeNameLabel
                    .Text = employeeFirstName(j)
                    .Location = New Point(empNo, empNoy)
                    .Size = New Point(76, 20)
                    .Font = segoeUI11.Font
                    .Name = "employeeLabel" & employees(j)
                End With

                empNoy = empNoy + 25

                scheduleTab.Controls.Add(employeeNameLabel)

                Dim usernameLabel As New Label
                With usernameLabel
                    .Text = employees(j)
                    .Font = segoeUI11.Font
                    .Size = New Point(66, 20)
                    .Location = New Point(empHand, empHandy)
                End With
                empHandy = empHandy + 25

                scheduleTab.Controls.Add(usernameLabel)

                Dim attendanceLabel As New Label

                With attendanceLabel
                    .Size = New Point(60, 20)
                    .Location = New Point(attendanceIndicatorX, attendanceIndicatorY)
                    .Font = segoeUI11.Font
                End With

                'CHECKS OF ATTENDANCE
                fileReader = My.Computer.FileSystem.OpenTextFileReader(Form1.localWorkingDirectory + "/attendance/" & Date.Now.DayOfYear & Date.Now.Year)
                ' Today's file is re-read once per employee. absentCandidates and
                ' presentCandidates are sized to the exact counts and are left holding today's
                ' lists for the slot grid below.
                Dim dateOfAttendance As String
                Dim totalNoOfMembers As Integer
                Dim noOfAbsentMembers As Integer


                dateOfAttendance = fileReader.ReadLine

                totalNoOfMembers = fileReader.ReadLine

                noOfAbsentMembers = fileReader.ReadLine

                ' A count of 0 gives ReDim an upper bound of -1, which is an empty array, so
                ' Contains finds nothing in it.
                ReDim absentCandidates(noOfAbsentMembers - 1)
                For jay = 0 To noOfAbsentMembers - 1
                    absentCandidates(jay) = fileReader.ReadLine()
                Next

                Dim noOfPresentCandidates As Integer

                noOfPresentCandidates = fileReader.ReadLine()

                ReDim presentCandidates(noOfPresentCandidates - 1)

                For jay = 0 To noOfPresentCandidates - 1
                    presentCandidates(jay) = fileReader.ReadLine()
                Next

                fileReader.Close()

                If presentCandidates.Contains(employees(j)) Then
                    attendanceLabel.Text = "Present"
                    attendanceLabel.ForeColor = Color.Green

                ElseIf absentCandidates.Contains(employees(j)) Then
                    attendanceLabel.Text = "Absent"
                    attendanceLabel.ForeColor = Color.Red
                Else
                    attendanceLabel.Text = "Unknown"
                    attendanceLabel.ForeColor = Color.Yellow

                End If


                attendanceIndicatorY = attendanceIndicatorY + 25

                scheduleTab.Controls.Add(attendanceLabel)

            Next

            Dim timeSlotX As Integer = 358
            Dim timeSlotY As Integer = 122

            ReDim employeeAttendance(employees.Length)

            Dim scheduleFile As String

            ' scheduleFile is today's key, compared below with the explicitDate setting to decide
            ' whether substitutions apply.
            scheduleFile = Date.Now.DayOfYear & Date.Now.Year

            ' Every cell the drawing loop reads is set to False here before any substitution flags
            ' it.
            ReDim isSubstituted(employees.Length, timeSlots.Length)
            For i1 = 0 To timeSlots.Length - 1
                For j1 = 0 To employees.Length - 1
                    isSubstituted(j1, i1) = False

                Next
            Next


            ' Substitutions are applied only when the explicitDate setting equals today's key;
            ' otherwise the grid shows the weekday schedule unchanged.
            If My.Settings.explicitDate = scheduleFile Then
                fileReader = My.Computer.FileSystem.OpenTextFileReader(Form1.localWorkingDirectory + "/explicitSchedule/" & scheduleFile)
                Dim noOfTimeSlots As Integer
                Dim noOfEmployees As Integer
                ' This noOfEmployees is a local that hides the field inside this block. Both
                ' counts are used as highest indices, so values T and E mean T+1 slot blocks, each
                ' holding a slot name and E+1 original/substitute pairs.
                noOfTimeSlots = fileReader.ReadLine()
                noOfEmployees = fileReader.ReadLine()

                For cycleTimeSlot = 0 To noOfTimeSlots
                    Dim timeSlot As String = fileReader.ReadLine

                    For cycleEmployees = 0 To noOfEmployees
                        Dim originalEmployee As String

                        originalEmployee = fileReader.ReadLine()


                        ' The substitute's cell takes the original's lesson. When the two differ,
                        ' the original's cell is overwritten with the substitute's ID and flagged.
                        ' A pair naming an ID or slot no longer in the current lists is skipped.
                        Dim substituteEmployee As String
                        substituteEmployee = fileReader.ReadLine()
                        'fetches the employeeIndex
                        If Array.IndexOf(employees, originalEmployee) <> -1 And Array.IndexOf(employees, substituteEmployee) <> -1 And Array.IndexOf(timeSlots, timeSlot) <> -1 Then
                            ' A redraw later in the same run finds the original's cell already holding
                            ' the substitute's ID, and the substitute keeps the lesson it took then.
                            If employeeTimeSlots(Array.IndexOf(employees, originalEmployee), Array.IndexOf(timeSlots, timeSlot)) <> substituteEmployee Then
                                employeeTimeSlots(Array.IndexOf(employees, substituteEmployee), Array.IndexOf(timeSlots, timeSlot)) = employeeTimeSlots(Array.IndexOf(employees, originalEmployee), Array.IndexOf(timeSlots, timeSlot))
                            End If

                            ' Example: in slot S2, original A holds "Math" and substitute B holds
                            ' "Free". B's cell becomes "Math", A's cell becomes "B", and A's flag
                            ' for S2 is set.
                            If originalEmployee <> substituteEmployee Then
                                employeeTimeSlots(Array.IndexOf(employees, originalEmployee), Array.IndexOf(timeSlots, timeSlot)) = substituteEmployee
                                isSubstituted(Array.IndexOf(employees, originalEmployee), Array.IndexOf(timeSlots, timeSlot)) = True
                            End If
                        End If

                    Next

                Next
                fileReader.Close()

            End If

            'Fetches the respective time slot of the employee
            For j1 = 0 To timeSlots.Length - 1
                ' Columns are drawn one slot at a time, top to bottom through employees. x steps
                ' 98 per column and y restarts at 122.
                For j = 0 To employees.Length - 1
                    Dim timeSlotLabel As New Label

                    'EMPLOYEES
                    With timeSlotLabel
                        ' The cell text is shown as is: a lesson entry, FREE, or after
                        ' substitution the substitute's ID.
                        .Text = employeeTimeSlots(j, j1)
                        .Font = segoeUI11.Font
                        .Location = New Point(timeSlotX, timeSlotY)
                        .Size = New Point(63, 20)
                        .Name = "timeSlotLabel" & employees(j)
                    End With

                    ' An absent employee with a non-FREE cell gets a red entry and a clickable
                    ' icon beside it.
                    If absentCandidates.Contains(employees(j)) And UCase(employeeTimeSlots(j, j1)) <> "FREE" Then
                        timeSlotLabel.ForeColor = Color.Red

                        Dim editIcon As New PictureBox

                        With editIcon
                            .SizeMode = PictureBoxSizeMode.StretchImage
                            .Location = New Point(timeSlotX + 60, timeSlotY)
                            .Size = New Point(20, 20)
                            .Cursor = Cursors.Hand
                            ' The default icon name packs the ID, slot name and entry with
                            ' underscores. absentTimeSlot_Click splits on "_" and takes fields 0,
                            ' 1 and 2, so none of these parts may contain an underscore.
                            .Name = employees(j) & "_" & timeSlots(j1) & "_" & employeeTimeSlots(j, j1)

                        End With
                        ' Array.IndexOf returns the first matching position, which is j and j1
                        ' when IDs and slot names are unique.
                        If isSubstituted(Array.IndexOf(employees, employees(j)), Array.IndexOf(timeSlots, timeSlots(j1))) = True Then
                            'means that the employee is substituted
                            editIcon.Image = My.Resources.questionMark
                            ' For a substituted cell the icon is renamed to the cell's content,
                            ' which is the substitute's ID; editIconPicBox_Click looks that ID up.
                            editIcon.Name = employeeTimeSlots(Array.IndexOf(employees, employees(j)), Array.IndexOf(timeSlots, timeSlots(j1)))
                            'CHANGE THE MESSAGE
                            timeSlotLabel.Text = "Substituted"
                            timeSlotLabel.ForeColor = Color.Green
                            timeSlotLabel.Size = New Point(84, 20)
                            timeSlotLabel.Location = New Point(timeSlotX - 15, timeSlotY)
                            AddHandler editIcon.Click, AddressOf editIconPicBox_Click

                        Else
                            editIcon.Image = My.Resources.edit
                            AddHandler editIcon.Click, AddressOf absentTimeSlot_Click
                        End If

                        scheduleTab.Controls.Add(editIcon)


                    End If

                    ' A present employee's free slot is shown in green.
                    If presentCandidates.Contains(employees(j)) And UCase(employeeTimeSlots(j, j1)) = "FREE" Then
                        timeSlotLabel.ForeColor = Color.Green
                    End If

                    ' Set once per column with the same result each time, so the flag ends up as
                    ' today's presence for position j.
                    If presentCandidates.Contains(employees(j)) Then
                        employeeAttendance(j) = True
                    Else
                        employeeAttendance(j) = False

                    End If

                    Dim entryToolTip As New ToolTip

                    entryToolTip.SetToolTip(timeSlotLabel, employeeTimeSlots(j, j1))
                    scheduleTab.Controls.Add(timeSlotLabel)

                    timeSlotY = timeSlotY + 25

                Next
                timeSlotX = timeSlotX + 98

                timeSlotY = 122

            Next

        Else

            ' Without today's file, the schedule tab only asks for attendance to be filled.
            scheduleTab.Controls.Clear()
            Dim checkAttendanceOrFacultyLabel As New Label
            With checkAttendanceOrFacultyLabel
                .Text = "Please fill up the records for today to enable this page"
                .Size = New Point(700, 40)
                .Location = New Point(199, 180)
                .Font = segoeUI22Light.Font
            End With
            scheduleTab.Controls.Add(checkAttendanceOrFacultyLabel)
        End If

    End Sub

    ''' <summary>
    ''' Handler for the question-mark icon on a substituted cell; its Name is the substitute's ID.
    ''' </summary>
    Public Sub editIconPicBox_Click(sender As Object, e As EventArgs)

        Dim substituteName As Object

        substituteName = sender.name

        ' employeeNames is indexed like employees, so the substitute's position gives its full
        ' name.
        MsgBox("This employee has been substituted by : " + employeeNames(Array.IndexOf(employees, substituteName)) + " (" + substituteName + ")")

    End Sub


    Private Sub editScheduleButton_Click(sender As Object, e As EventArgs) Handles editScheduleButton.Click
        MsgBox("Coming Soon!")
    End Sub
End Class
