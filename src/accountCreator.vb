' Runs a multi-step account setup wizard on a tabbed form, driven by one Next click handler that
' switches on tabPageIndex. Step 1 checks the admin's name, username, password and the two counts,
' then builds one row of text fields per employee on page_2. Step 2 reads those fields back by
' their generated names into the employee arrays and builds one From/To row per time slot on
' page_4. Step 3 checks the slot times and collects them. The counts read in step 1 are kept in
' fields and drive the loops of the later steps, so the steps must run in order.
Imports MaterialSkin

Public Class accountCreator
    'Variables Near Creation To Advace Functioning
    Dim isError As Boolean = True
    ''' <summary>
    ''' Collects one bulleted line per failed check. Steps 1 and 2 reset it, so messages from an
    ''' earlier click do not carry over into the next message box.
    ''' </summary>
    Dim errors As String = ""
    ''' <summary>
    ''' firstName, secondName, username and password hold the admin's entries, copied from the page
    ''' 1 text boxes each time step 1 runs.
    ''' </summary>
    Dim firstName As String
    ''' <summary>
    ''' Current wizard step. It starts at 1 and moves forward only when a step's checks all pass, so
    ''' a click that fails re-runs the same step.
    ''' </summary>
    Dim tabPageIndex As Integer = 1
    Dim secondName As String
    Private timeSlots() As String
    Dim username As String
    Dim password As String
    ''' <summary>
    ''' Parsed from noOfPeriodsValue in step 1. It sets how many From/To rows are built on page_4
    ''' and how many are checked and read in step 3.
    ''' </summary>
    Dim noOfTimeSlots As Integer
    'ARRAYS FOR HOLDING THE DATA
    Dim employeeFirstName(1) As String
    ''' <summary>
    ''' Each employee array starts with two slots and is re-dimensioned in step 2 to noOfEmployees +
    ''' 1 slots. Index x holds the value typed in row x of page_2.
    ''' </summary>
    Dim employeeSecondName(1) As String
    Dim employeeUsername(1) As String
    Dim employeeDesignation(1) As String
    ''' <summary>
    ''' Re-dimensioned in step 3 to noOfTimeSlots + 1 slots. Index i holds the times typed in row i
    ''' of page_4.
    ''' </summary>
    Dim timeSlotsTo(1) As String
    Dim timeSlotsFrom(1) As String
    ''' <summary>
    ''' Parsed from noOfEmployeesValue in step 1. It sets how many rows are built on page_2 and how
    ''' many are read back in step 2.
    ''' </summary>
    Dim noOfEmployees As Integer
    Dim employees() As String

    ''' <summary>
    ''' Each click runs only the branch for the current tabPageIndex. A branch builds the next
    ''' page's controls and advances the index only when its checks pass, otherwise it shows the
    ''' collected errors and stays on the same step.
    ''' </summary>
    Private Sub nextPictureBox_Click(sender As Object, e As EventArgs) Handles nextPictureBox.Click
        'THIS CODE WILL EXECUTED WHEN THE USER RUNS THE FORM FOR THE FIRST TIME
        Select Case tabPageIndex
            Case 1
                ' Animates the bar before any check runs, on every click of step 1. The values go
                ' 1,4,…,49 (17 steps, 10 ms each), then 50,55,…,200 (31 steps, 5 ms each), then
                ' 200,203,…,248 (17 steps, 10 ms each). That is about 495 ms of sleeping, and the
                ' bar ends at 248.
                For i = 1 To 50 Step 3
                    registrationProgressBar.Value = i
                    Threading.Thread.Sleep(10)
                Next
                For i = 50 To 200 Step 5
                    registrationProgressBar.Value = i
                    Threading.Thread.Sleep(5)
                Next
                For i = 200 To 250 Step 3
                    registrationProgressBar.Value = i
                    Threading.Thread.Sleep(10)
                Next
                ' These two headers are added before validation. On success,
                ' page_2.Controls.Clear() removes them along with any copies added by earlier
                ' failed clicks.
                Dim page2Header As New Label
                With page2Header
                    .Text = "Just a few more steps..."
                    .Location = New Point(6, 3)
                    .Size = New Point(295, 40)
                    .Name = "page2Header"
                    .Font = segoeUI22.Font
                End With
                page_2.Controls.Add(page2Header)

                Dim page2SecondHeader As New Label
                With page2SecondHeader
                    .Text = "Please enter the name of the candidates..."
                    .Size = New Point(251, 17)
                    .Location = New Point(10, 48)
                    .Name = "page2SecondHeader"
                    .Font = segoeUI10.Font
                End With
                page_2.Controls.Add(page2SecondHeader)

                ' Assume success, then let any failed check set isError and append its message, so
                ' every problem is reported in one box.
                isError = False
                errors = ""
                firstName = adminFirstName.Text
                secondName = adminSecondName.Text
                username = adminUsername.Text
                password = adminPassword.Text
                ' Minimum lengths enforced here: names need at least 2 characters, the username at
                ' least 5, and the password at least 8.
                If firstName.Length < 2 Then
                    errors &= "  • Please enter a valid First Name." & Environment.NewLine
                    isError = True
                End If
                If secondName.Length < 2 Then
                    errors &= "  • Please enter a valid Second Name." & Environment.NewLine
                    isError = True
                End If
                If username.Length < 5 Then
                    errors &= "  • Please enter a valid Username. it must contain more than five characters." & Environment.NewLine
                    isError = True
                End If
                If password.Length < 8 Then
                    errors &= "  • Please enter a valid Password. It must be consist more that eight characters." & Environment.NewLine
                    isError = True
                End If
                Try
                    ' The text is converted implicitly to Integer. Empty or non-numeric text
                    ' throws, and the catch turns that into an error line instead of a crash.
                    noOfEmployees = noOfEmployeesValue.Text
                Catch ex As Exception
                    errors &= "  • Please enter a valid number of Employees. It must be in figures." & Environment.NewLine
                    isError = True
                End Try
                Try
                    noOfTimeSlots = noOfPeriodsValue.Text
                Catch ex As Exception
                    errors &= "  • Please enter a valid number of Periods/Time Slots. It must be in figures." & Environment.NewLine
                    isError = True
                End Try
                If isError = True Then
                    MsgBox("Please correct the following errors : " & Environment.NewLine & errors)
                Else
                    ' Page 2 is rebuilt from scratch, so nothing from a previous attempt stays on
                    ' it.
                    page_2.Controls.Clear()
                    ' ReDim gives noOfEmployees + 1 elements. For example, 3 gives indices 0 to 3.
                    ReDim employees(noOfEmployees)
                    ' The first employee row sits at y = 144, just below the column headers at y =
                    ' 124.
                    Dim y As Integer = 144
                    Dim page2SlNoLabel As New Label
                    With page2SlNoLabel
                        .Text = "Sl. No"
                        .Size = New Point(48, 20)
                        .Location = New Point(152, 124)
                        .Font = segoeUI11.Font
                    End With
                    Dim page2FirstNameLabel As New Label
                    With page2FirstNameLabel
                        .Text = "First Name"
                        .Location = New Point(212, 124)
                        .Size = New Point(128, 20)
                        .Font = segoeUI11.Font
                    End With
                    Dim page2SecondNameLabel As New Label
                    With page2SecondNameLabel
                        .Text = "Second Name"
                        .Location = New Point(360, 124)
                        .Size = New Point(128, 20)
                        .Font = segoeUI11.Font
                    End With
                    Dim page2UsernameLabel As New Label
                    With page2UsernameLabel
                        .Text = "Username"
                        .Location = New Point(528, 124)
                        .Size = New Point(128, 20)
                        .Font = segoeUI11.Font
                    End With
                    Dim page2DesignationLabel As New Label
                    With page2DesignationLabel
                        .Text = "Designation"
                        .Location = New Point(696, 124)
                        .Size = New Point(128, 20)
                        .Font = segoeUI11.Font
                    End With
                    Dim page2GoodJob As New Label
                    With page2GoodJob
                        .Text = "Almost Done..."
                        .Location = New Point(6, 3)
                        .Size = New Point(194, 40)
                        .Font = segoeUI22.Font
                    End With
                    page_2.Controls.Add(page2GoodJob)

                    Dim page2EnterEmp As New Label
                    With page2EnterEmp
                        .Text = "Please enter the name of the candidates..."
                        .Location = New Point(10, 48)
                        .Size = New Point(208, 25)
                        .Font = segoeUI10.Font
                    End With
                    page_2.Controls.Add(page2EnterEmp)

                    ' One row per employee, with i from 0. With zero employees, no rows are built.
                    For i As Integer = 0 To noOfEmployees - 1
                        'Declaring  Labels
                        Dim serialNumberLabel As New Label
                        With serialNumberLabel
                            .Text = i + 1
                            .Location = New Point(176, y)
                            .Size = New Point(24, 20)
                            .Font = segoeUI11.Font
                        End With
                        'Declaring Textboxes
                        Dim employeeFirstNameTextBox As New MaterialSkin.Controls.MaterialSingleLineTextField
                        With employeeFirstNameTextBox
                            .Location = New Point(212, y)
                            .Size = New Point(128, 20)
                            ' Step 2 finds each field by this generated name, for example
                            ' "employeeFirstName2" for the third row. The comparison there is
                            ' exact equality, so "employeeFirstName1" and "employeeFirstName10"
                            ' never match each other.
                            .Name = "employeeFirstName" & i
                        End With
                        Dim employeeSecondNameTextBox As New MaterialSkin.Controls.MaterialSingleLineTextField
                        With employeeSecondNameTextBox
                            .Location = New Point(360, y)
                            .Size = New Point(128, 20)
                            .Name = "employeeSecondName" & i
                        End With

                        Dim employeeUsernameTextbox As New MaterialSkin.Controls.MaterialSingleLineTextField
                        With employeeUsernameTextbox
                            .Location = New Point(528, y)
                            .Size = New Point(128, 20)
                            .Name = "employeeUsername" & i
                        End With
                        Dim employeeDesignationTextBox As New MaterialSkin.Controls.MaterialSingleLineTextField
                        With employeeDesignationTextBox
                            .Location = New Point(696, y)
                            .Size = New Point(128, 20)
                            .Name = "employeeDesignation" & i
                        End With
                        With page_2.Controls
                            .Add(serialNumberLabel)
                            .Add(employeeFirstNameTextBox)
                            .Add(employeeSecondNameTextBox)
                            .Add(employeeUsernameTextbox)
                            .Add(employeeDesignationTextBox)
                            ' The column headers are added inside the row loop, so they appear
                            ' only when at least one row is built.
                            .Add(page2SlNoLabel)
                            .Add(page2DesignationLabel)
                            .Add(page2FirstNameLabel)
                            .Add(page2SecondNameLabel)
                            .Add(page2UsernameLabel)
                        End With
                        ' Rows are 25 pixels apart. Row i is at 144 + 25·i, so the third row (i =
                        ' 2) is at y = 194.
                        y += 25
                    Next
                    registerTabs.SelectTab(page_2)
                    ' page_2 is now filled, and the next click runs step 2 against these fields.
                    tabPageIndex = 2
                End If
            Case 2
                isError = False
                errors = ""
                ' The arrays are recreated on every step 2 click, so values stored by an earlier
                ' failed attempt are discarded.
                ReDim employeeFirstName(noOfEmployees)
                ReDim employeeSecondName(noOfEmployees)
                ReDim employeeUsername(noOfEmployees)
                ReDim employeeDesignation(noOfEmployees)
                ' Each control is accessed late-bound through Object. Only controls with a Name
                ' are examined, which after the rebuild are just the generated text fields, since
                ' the labels on page_2 are given no name.
                For Each i In page_2.Controls
                    If Not i.name = "" Then
                        For x As Integer = 0 To noOfEmployees - 1
                            ' The inner loop tries every row index x until the control's name
                            ' matches one of the four generated names for that row. This gives
                            ' both the field kind and the row number.
                            If i.name = "employeeFirstName" & x Then
                                Dim employeeFirstNameCheck = i.text
                                If employeeFirstNameCheck.Length < 2 Then
                                    isError = True
                                    errors &= "  • Please enter the correct First Name of Candidate no. " & x + 1 & Environment.NewLine
                                Else
                                    ' A value is stored only when it passes its check. A field
                                    ' that fails leaves its array slot empty and adds an error
                                    ' line naming the candidate number (x + 1).
                                    employeeFirstName(x) = employeeFirstNameCheck
                                End If
                            ElseIf i.Name = "employeeSecondName" & x Then
                                Dim employeeSecondNameCheck = i.text
                                If employeeSecondNameCheck.Length < 2 Then
                                    isError = True
                                    errors &= "  • Please enter the correct Second Name of Candidate no. " & x + 1 & Environment.NewLine
                                Else
                                    employeeSecondName(x) = employeeSecondNameCheck
                                End If
                            ElseIf i.Name = "employeeUsername" & x Then
                                Dim employeeUsernameCheck = i.text
                                ' Employee usernames need at least 6 characters, a stricter rule
                                ' than the admin's minimum of 5.
                                If employeeUsernameCheck.Length < 6 Then
                                    isError = True
                                    errors &= "  • Please enter a valid Username of Candidate no. " & x + 1 & ".It must contain more than six characters " & Environment.NewLine
                                Else
                                    employeeUsername(x) = employeeUsernameCheck
                                End If
                            ElseIf i.Name = "employeeDesignation" & x Then
                                Dim employeeDesignationCheck = i.text
                                If employeeDesignationCheck.Length < 2 Then
                                    isError = True
                                    errors &= "  • Please enter the correct Designation Name of Candidate no. " & x + 1 & Environment.NewLine
                                Else
                                    employeeDesignation(x) = employeeDesignationCheck
                                End If
                            End If
                        Next
                    End If
                Next
                If isError = True Then
                    MsgBox("Please correct the following errors :" & errors)
                Else
                    ' Continues the bar from where step 1 ended: 250 to 298, then 300 to 450, then
                    ' 450 to 498. The step sizes and sleeps match step 1.
                    For i As Integer = 250 To 300 Step 3
                        registrationProgressBar.Value = i
                        Threading.Thread.Sleep(10)
                    Next
                    For i As Integer = 300 To 450 Step 5
                        registrationProgressBar.Value = i
                        Threading.Thread.Sleep(5)
                    Next
                    For i As Integer = 450 To 500 Step 3
                        registrationProgressBar.Value = i
                        Threading.Thread.Sleep(10)
                    Next
                    ' Page 4 is filled here, but its controls are added without clearing the page
                    ' first.
                    Dim page4GoodJob As New Label
                    With page4GoodJob
                        .Text = "Almost Done..."
                        .Location = New Point(6, 3)
                        .Size = New Point(194, 40)
                        .Font = segoeUI22.Font
                    End With
                    page_4.Controls.Add(page4GoodJob)

                    Dim page4EnterEmp As New Label
                    With page4EnterEmp
                        .Text = "Enter the Timings Of The Time Slot"
                        .Location = New Point(10, 48)
                        .Size = New Point(208, 17)
                        .Font = segoeUI10.Font
                    End With
                    page_4.Controls.Add(page4EnterEmp)

                    Dim fromLabel As New Label
                    With fromLabel
                        .Text = "From"
                        .Location = New Point(201, 67)
                        .Size = New Point(44, 18)
                        .Font = microsoftSansSerif11.Font
                    End With
                    page_4.Controls.Add(fromLabel)

                    Dim hyphenLabel As New Label
                    With hyphenLabel
                        .Text = "-"
                        .Location = New Point(330, 67)
                        .Size = New Point(13, 18)
                        .Font = microsoftSansSerif11.Font
                    End With
                    page_4.Controls.Add(hyphenLabel)

                    Dim toLabel = New Label
                    With toLabel
                        .Text = "To"
                        .Location = New Point(452, 67)
                        .Size = New Point(26, 18)
                        .Font = microsoftSansSerif11.Font
                    End With
                    page_4.Controls.Add(toLabel)

                    ' Starting coordinates for each column of the time slot rows. Every column's y
                    ' begins at 94 and grows by 33 per row.
                    Dim timeSlotLabelX As Integer = 45
                    Dim timeSlotLabelY As Integer = 94
                    Dim fromTimeBoxX As Integer = 188
                    Dim fromTimeBoxY As Integer = 94
                    Dim toTimeBoxX As Integer = 426
                    Dim toTimeBoxY As Integer = 94
                    Dim hyphenX As Integer = 330
                    Dim hyphenY As Integer = 94
                    ' One row per time slot. Row i sits at y = 94 + 33·i, for example y = 160 for
                    ' the third slot, with the label at x 45, From box at 188, hyphen at 330 and
                    ' To box at 426.
                    For i As Integer = 0 To noOfTimeSlots - 1
                        Dim timeSlotLabel As New Label
                        With timeSlotLabel
                            .Text = "Time Slot " & i + 1
                            .Location = New Point(timeSlotLabelX, timeSlotLabelY)
                            .Size = New Point(90, 18)
                            .Font = microsoftSansSerif11.Font
                            .Name = "timeSlotLabel" & i
                        End With
                        page_4.Controls.Add(timeSlotLabel)
                        timeSlotLabelY += 33

                        Dim fromTimeBox As New MaterialSkin.Controls.MaterialSingleLineTextField
                        With fromTimeBox
                            ' Step 3 looks these boxes up by name, for example "timeSlotFrom_0"
                            ' and "timeSlotTo_0" for the first slot.
                            .Name = "timeSlotFrom_" & i
                            .Size = New Point(81, 23)
                            .Location = New Point(fromTimeBoxX, fromTimeBoxY)
                        End With
                        fromTimeBoxY += 33

                        Dim hyphen As New Label
                        With hyphen
                            .Text = "-"
                            .Font = microsoftSansSerif11.Font
                            .Location = New Point(hyphenX, hyphenY)
                            .Size = New Point(13, 18)
                        End With
                        page_4.Controls.Add(hyphen)
                        hyphenY += 33

                        Dim toTimeBox As New MaterialSkin.Controls.MaterialSingleLineTextField
                        With toTimeBox
                            .Name = "timeSlotTo_" & i
                            .Location = New Point(toTimeBoxX, toTimeBoxY)
                            .Size = New Point(81, 23)
                        End With
                        page_4.Controls.Add(fromTimeBox)
                        page_4.Controls.Add(toTimeBox)
                        toTimeBoxY += 33
                    Next
                    registerTabs.SelectTab(page_4)
                    ' Step 3 reads the rows just built on page_4.
                    tabPageIndex = 3
                End If
            Case 3
                ' These locals start fresh for this step, so step 3's results do not depend on
                ' leftovers from steps 1 or 2.
                Dim isError As Boolean = False
                Dim errors As String = ""
                For i As Integer = 0 To noOfTimeSlots - 1
                    Dim timeSlotTo = ""
                    Dim timeSlotFrom = ""
                    ' Scans every control on page_4 to find this slot's two boxes. A box that is
                    ' not found leaves its string as "", which then fails the non-empty check
                    ' below.
                    For Each obj In page_4.Controls
                        If obj.name = "timeSlotFrom_" & i Then
                            timeSlotFrom = obj.text
                        End If
                        If obj.name = "timeSlotTo_" & i Then
                            timeSlotTo = obj.text
                        End If
                    Next
                    ' A slot passes only when both times are non-empty and neither contains a
                    ' space. Each empty slot adds its own copy of the "fill up" message.
                    If timeSlotTo.Length > 0 And timeSlotFrom.Length > 0 Then
                        If timeSlotFrom.IndexOf(" ") <> -1 Or timeSlotTo.IndexOf(" ") <> -1 Then
                            isError = True
                            errors &= "A time Slot must not have spaces... Please reEnter the timeSlot No. " & i + 1 & Environment.NewLine
                        End If
                    Else
                        isError = True
                        errors &= "Please fill up all the timeSlot fields properly" & Environment.NewLine
                    End If
                Next
                If isError = True Then
                    MsgBox(errors)
                Else
                    ' Runs only after every slot has passed. It sizes both arrays to noOfTimeSlots
                    ' + 1 and re-reads the boxes by name into index i.
                    ReDim timeSlotsTo(noOfTimeSlots)
                    ReDim timeSlotsFrom(noOfTimeSlots)
                    For i As Integer = 0 To noOfTimeSlots - 1
                        For Each obj In page_4.Controls
                            If obj.name = "timeSlotTo_" & i Then
                                timeSlotsTo(i) = obj.text
                            End If
                            If obj.name = "timeSlotFrom_" & i Then
                                timeSlotsFrom(i) = obj.text
                            End If
                        Next
                    Next
                    ' Shows each collected pair in its own message box, one per slot. tabPageIndex
                    ' stays at 3, so another click checks and shows them again.
                    For i As Integer = 0 To noOfTimeSlots - 1
                        MsgBox("timeSlotsTo(" & i & ") = " & timeSlotsTo(i) & Environment.NewLine & "timeSlotsFrom(" & i & ") = " & timeSlotsFrom(i))
                    Next
                End If
            Case 4
        End Select
    End Sub

    Private Sub goBackButton_Click(sender As Object, e As EventArgs)
        ' Makes the default Form1 instance visible again before closing this form.
        Form1.Visible = True
        Close()
    End Sub

    Private Sub userLogoutButton_Click(sender As Object, e As EventArgs) Handles userLogoutButton.Click
        ' Logging out returns to Form1 the same way: it shows the default Form1 instance, then
        ' closes this wizard.
        Form1.Visible = True
        Close()
    End Sub
End Class
