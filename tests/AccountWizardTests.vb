''' <summary>
''' Drives the account-creation wizard that Form1's createNewAccount button opens, pressing its next
''' picture box and checking which registerTabs page is selected afterwards. A step either moves on,
''' or shows one message box listing every problem it found and stays on its page. The harness
''' clicks the boxes as they open. AnswerMessageBoxes is therefore called before the press that
''' raises them, and its list is read afterwards.
''' </summary>
Public Class AccountWizardTests

    <Fact>
    Public Sub TheDesignersValuesPassEachStepThenEachSlotIsShown()
        OnUi(Sub()
                 Forms.Form1.Show()
                 Forms.Form1.createNewAccount.PerformClick()
                 Dim wizard = Forms.accountCreator
                 Assert.True(wizard.Visible)
                 ' With only the designer's values on page_1, the first press moves the wizard on
                 ' to page_2.
                 ClickOn(wizard.nextPictureBox)
                 Assert.Same(wizard.page_2, wizard.registerTabs.SelectedTab)
                 wizard.page_2.Controls("employeeFirstName0").Text = "Jane"
                 wizard.page_2.Controls("employeeSecondName0").Text = "Doe"
                 wizard.page_2.Controls("employeeUsername0").Text = "jdoe01"
                 wizard.page_2.Controls("employeeDesignation0").Text = "Teacher"
                 ClickOn(wizard.nextPictureBox)
                 ' From the employee page the next press goes straight to page_4.
                 Assert.Same(wizard.page_4, wizard.registerTabs.SelectedTab)
                 For i = 0 To 7
                     ' Slot i runs from 8+i to 9+i o'clock, so slot 0 is 8:00 to 9:00, which the
                     ' first box echoes with the end time first.
                     wizard.page_4.Controls("timeSlotFrom_" & i).Text = (8 + i) & ":00"
                     wizard.page_4.Controls("timeSlotTo_" & i).Text = (9 + i) & ":00"
                 Next
                 Dim shown = AnswerMessageBoxes()
                 ClickOn(wizard.nextPictureBox)
                 ' Each filled slot gives one box, so the eight slots give eight boxes.
                 Assert.Equal(8, shown.Count)
                 Assert.Equal("timeSlotsTo(0) = 9:00" & Environment.NewLine & "timeSlotsFrom(0) = 8:00", shown(0))
                 ' Logging out of the wizard disposes it and brings the login form back.
                 wizard.userLogoutButton.PerformClick()
                 Assert.True(wizard.IsDisposed)
                 Assert.True(Forms.Form1.Visible)
             End Sub)
    End Sub

    <Fact>
    Public Sub EachStepListsItsErrorsAndStays()
        OnUi(Sub()
                 Dim wizard = Forms.accountCreator
                 wizard.Show()
                 wizard.adminFirstName.Text = "A"
                 wizard.noOfEmployeesValue.Text = "many"
                 wizard.noOfPeriodsValue.Text = "2"
                 Dim shown = AnswerMessageBoxes()
                 ' Both page_1 problems arrive in a single box, and the wizard stays on page_1.
                 ' The designer's second name adds no line.
                 ClickOn(wizard.nextPictureBox)
                 Assert.Contains("Please enter a valid First Name.", shown.Single())
                 Assert.Contains("Please enter a valid number of Employees.", shown.Single())
                 Assert.DoesNotContain("Second Name", shown.Single())
                 Assert.Same(wizard.page_1, wizard.registerTabs.SelectedTab)

                 wizard.adminFirstName.Text = "Alex"
                 wizard.noOfEmployeesValue.Text = "1"
                 ClickOn(wizard.nextPictureBox)
                 wizard.page_2.Controls("employeeFirstName0").Text = "Jane"
                 wizard.page_2.Controls("employeeSecondName0").Text = "Doe"
                 ' The same employee with "jdoe01" passes further down, so only the username makes
                 ' this step fail.
                 wizard.page_2.Controls("employeeUsername0").Text = "jdoe"
                 wizard.page_2.Controls("employeeDesignation0").Text = "Teacher"
                 shown = AnswerMessageBoxes()
                 ClickOn(wizard.nextPictureBox)
                 Assert.Contains("Please enter a valid Username of Candidate no. 1", shown.Single())
                 Assert.Same(wizard.page_2, wizard.registerTabs.SelectedTab)

                 wizard.page_2.Controls("employeeUsername0").Text = "jdoe01"
                 ClickOn(wizard.nextPictureBox)
                 ' Two periods were asked for, so index 1 is the second slot. Its space-containing
                 ' start time brings both slot messages in one box, naming slot No. 2.
                 wizard.page_4.Controls("timeSlotFrom_1").Text = "08 00"
                 wizard.page_4.Controls("timeSlotTo_1").Text = "09:00"
                 shown = AnswerMessageBoxes()
                 ClickOn(wizard.nextPictureBox)
                 Assert.Contains("Please fill up all the timeSlot fields properly", shown.Single())
                 Assert.Contains("A time Slot must not have spaces... Please reEnter the timeSlot No. 2", shown.Single())
             End Sub)
    End Sub
End Class
