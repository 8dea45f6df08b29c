Imports System.Drawing

Public Class ScheduleTests

    ''' <summary>
    ''' Read fresh on each use, so it follows whichever dashboard instance is current, including
    ''' after a logout and a new login.
    ''' </summary>
    Private Shared ReadOnly Property Schedule As TabPage
        Get
            Return Forms.userDashboard.scheduleTab
        End Get
    End Property

    ''' <summary>The texts of an employee's cells, one a slot, in the order of schedule/details.</summary>
    Private Shared Function Cells(id As String) As List(Of Label)
        ' All of an employee's cells share one name, so this returns one label per time slot in
        ' the tab's control order; index 0 is the first slot.
        Return Schedule.Controls.OfType(Of Label)().Where(Function(l) l.Name = "timeSlotLabel" & id).ToList()
    End Function

    Private Shared Function Icon(name As String) As PictureBox
        ' Matches a picture box named exactly name or starting with name and "_", so
        ' "jsmith_08:00" finds "jsmith_08:00_A-Math-2-14". Single fails unless exactly one box
        ' matches.
        Return Schedule.Controls.OfType(Of PictureBox)().Single(Function(p) p.Name = name OrElse p.Name.StartsWith(name & "_"))
    End Function

    ''' <summary>Files today with jsmith and mjones absent.</summary>
    Private Shared Sub FileWithTwoAbsent()
        ' With kbrown and lwhite ticked present, the schedule is built with jsmith and mjones
        ' absent, and then the schedule tab is selected.
        DashboardTests.FileToday({"kbrown", "lwhite"}, "Yes", "OK")
        Forms.userDashboard.MaterialTabControl1.SelectedTab = Schedule
    End Sub

    ''' <summary>Each slot's (employee, substitute) pairs read back from explicitSchedule/key.</summary>
    Private Shared Function Explicit(dir As String) As Dictionary(Of String, Dictionary(Of String, String))
        Dim lines = File.ReadAllLines(Path.Combine(dir, "explicitSchedule", TodayKey))
        ' The first two lines hold the last slot index and the last employee index, hence the +1:
        ' "3" and "3" mean four slots and four employees.
        Dim slots = CInt(lines(0)) + 1, employees = CInt(lines(1)) + 1
        Dim result As New Dictionary(Of String, Dictionary(Of String, String))
        For s = 0 To slots - 1
            Dim start = 2 + s * (1 + 2 * employees)
            ' Keys are employee ids, and each value is the id of whoever covers that employee in
            ' the slot.
            result(lines(start)) = Enumerable.Range(0, employees).ToDictionary(Function(e) lines(start + 1 + 2 * e), Function(e) lines(start + 2 + 2 * e))
        Next
        Return result
    End Function

    Private Shared Sub Assign(absent As String, slot As String, substitute As String, fullName As String, work As String)
        ' Opens the assigner for the absent employee's lesson in that slot and checks its name and
        ' work lines.
        ClickOn(Icon(absent & "_" & slot))
        Assert.Equal("Name : " & fullName, Forms.substituteAssigner.employeeNameLabel.Text)
        Assert.Equal("Work : " & work, Forms.substituteAssigner.workOfTheEmployeeLabel.Text)
        Forms.substituteAssigner.substituteAssignButton.PerformClick()
        ' Queued after the assigner opens, so it answers the boxes raised while picking the
        ' substitute and confirming: Yes, then OK.
        AnswerMessageBoxes("Yes", "OK")
        ' The picker's substitute buttons are named by employee id.
        Forms.subSubstituteAssigner.Controls.OfType(Of Button)().First(Function(b) b.Name = substitute).PerformClick()
        Forms.substituteAssigner.assignSubstituteButton.PerformClick()
        Assert.True(Forms.userDashboard.Visible)
    End Sub

    <Fact>
    Public Sub TheScheduleShowsTodaysEntriesAndMarksAbsentLessons()
        OnUi(Sub()
                 FreshData()
                 LogIn()
                 ' Until today's attendance is filed, the schedule tab only asks for it.
                 Assert.Contains("Please fill up the records for today to enable this page", Texts(Schedule))
                 FileWithTwoAbsent()
                 ' Cell texts come from the sample schedule as written, including its differently
                 ' cased free entries. A lesson entry joins class, subject and two further fields
                 ' with dashes.
                 Assert.Equal({"A-Math-2-14", "FREE", "B-Math-2-14", "free"}, Cells("jsmith").Select(Function(l) l.Text))
                 Assert.Equal({"Free", "FREE", "A-Physics-3-21", "FREE"}, Cells("kbrown").Select(Function(l) l.Text))
                 ' An absent employee's lesson is red and a present employee's is green.
                 Assert.Equal(Color.Red, Cells("jsmith")(0).ForeColor)
                 Assert.Equal(Color.Green, Cells("kbrown")(0).ForeColor)
                 ' Only absent employees' lessons get an icon, named id_slot_entry, and their free
                 ' slots get none.
                 Assert.Equal({"jsmith_08:00_A-Math-2-14", "jsmith_10:00_B-Math-2-14", "mjones_09:00_B-English-1-05", "mjones_11:00_C-English-1-05"},
                              Schedule.Controls.OfType(Of PictureBox)().Select(Function(p) p.Name).OrderBy(Function(n) n))
             End Sub)
    End Sub

    <Fact>
    Public Sub ThePickerListsOnlyPresentEmployeesFreeInThatSlot()
        OnUi(Sub()
                 FreshData()
                 LogIn()
                 FileWithTwoAbsent()
                 ClickOn(Icon("mjones_09:00"))
                 Dim details = Forms.substituteAssigner
                 Assert.Equal("Time Slot : 09:00", details.timeSlotLabel.Text)
                 ' The entry B-English-1-05 is split at its dashes: the first field is the class
                 ' and the second the work.
                 Assert.Equal("Class : B", details.classOfTheEmployeeLabel.Text)
                 Assert.Equal("Work : English", details.workOfTheEmployeeLabel.Text)
                 details.substituteAssignButton.PerformClick()
                 ' At 09:00 jsmith is also FREE but absent, so only kbrown and lwhite are offered.
                 ' Distinct allows for several SELECT buttons per employee.
                 Assert.Equal({"kbrown", "lwhite"}, Forms.subSubstituteAssigner.Controls.OfType(Of Button)().Where(Function(b) b.Text = "SELECT").Select(Function(b) b.Name).Distinct().OrderBy(Function(n) n))
             End Sub)
    End Sub

    <Fact>
    Public Sub ALessonWithNobodyFreeIsRefused()
        OnUi(Sub()
                 Dim dir = FreshData()
                 For Each id In {"kbrown", "mjones"}
                     ' Schedule files are named by employee id followed by the weekday name that
                     ' DayOfWeek.ToString gives. Line index 2 is replaced with a lesson.
                     Dim today = Path.Combine(dir, "schedule", id & Date.Now.DayOfWeek.ToString())
                     Dim lines = File.ReadAllLines(today)
                     lines(2) = "D-Art-1-01"
                     File.WriteAllLines(today, lines)
                 Next
                 LogIn()
                 FileWithTwoAbsent()
                 Dim shown = AnswerMessageBoxes("OK")
                 ClickOn(Icon("jsmith_08:00"))
                 ' With no present employee free for jsmith's 08:00 lesson, the icon gives one box
                 ' and no assigner, so the dashboard stays visible.
                 Assert.Equal("Unfortunately, there are no free employees available for this Time Slot", shown.Single())
                 Assert.True(Forms.userDashboard.Visible)
             End Sub)
    End Sub

    <Fact>
    Public Sub SubstitutesAreRecordedAndShownOnTheirOwnCells()
        OnUi(Sub()
                 Dim dir = FreshData()
                 LogIn()
                 FileWithTwoAbsent()
                 Assign("jsmith", "08:00", "kbrown", "John Smith", "Math")
                 ' Assigning stores today's key in the explicitDate setting, which ties the
                 ' explicitSchedule file to today.
                 Assert.Equal(TodayKey, schoolApp.My.MySettings.Default.explicitDate)
                 Dim pairs = Explicit(dir)
                 Assert.Equal({"08:00", "09:00", "10:00", "11:00"}, pairs.Keys)
                 Assert.Equal("kbrown", pairs("08:00")("jsmith"))
                 ' Every pair other than the one substitution maps an employee to itself.
                 Assert.All(pairs.SelectMany(Function(slot) slot.Value.Where(Function(p) Not (slot.Key = "08:00" AndAlso p.Key = "jsmith"))), Sub(p) Assert.Equal(p.Key, p.Value))
                 Assert.Equal("Substituted", Cells("jsmith")(0).Text)
                 Dim shown = AnswerMessageBoxes()
                 ' The substitute's icon answers with who covers the lesson.
                 ClickOn(Icon("kbrown"))
                 Assert.Equal("This employee has been substituted by : Kevin Brown (kbrown)", shown.Single())

                 ' A second substitution is added without losing the first.
                 Assign("mjones", "09:00", "lwhite", "Mary Jones", "English")
                 pairs = Explicit(dir)
                 Assert.Equal("kbrown", pairs("08:00")("jsmith"))
                 Assert.Equal("lwhite", pairs("09:00")("mjones"))
                 ' Nothing marks a second pass after logging out and in again, which checks that
                 ' the substitutions are rebuilt from the file.
                 For Each check In {Forms.userDashboard, Nothing}
                     If check Is Nothing Then
                         Forms.userDashboard.userLogoutButton.PerformClick()
                         LogIn()
                         Forms.userDashboard.MaterialTabControl1.SelectedTab = Schedule
                     End If
                     Assert.Equal("Substituted", Cells("jsmith")(0).Text)
                     Assert.Equal("Substituted", Cells("mjones")(1).Text)
                     ' Each substitute's own cell in that slot shows the lesson it took over.
                     Assert.Equal("A-Math-2-14", Cells("kbrown")(0).Text)
                     Assert.Equal("B-English-1-05", Cells("lwhite")(1).Text)
                     Assert.NotNull(Icon("lwhite"))
                 Next
             End Sub)
    End Sub

    <Fact>
    Public Sub TodaysSubstitutionsFileFollowsTheEmployeesAsTheyAreNow()
        OnUi(Sub()
                 Dim dir = FreshData()
                 ' Written before lwhite and mjones joined, and before rgreen left.
                 Dim written As New List(Of String) From {"3", "2"}
                 For Each slot In {"08:00", "09:00", "10:00", "11:00"}
                     written.Add(slot)
                     For Each id In {"jsmith", "kbrown", "rgreen"}
                         written.AddRange({id, If(id = "rgreen", "kbrown", id)})
                     Next
                 Next
                 File.WriteAllLines(Path.Combine(dir, "explicitSchedule", TodayKey), written)
                 ' Setting explicitDate to today makes the program read the file as today's
                 ' substitutions.
                 schoolApp.My.MySettings.Default.explicitDate = TodayKey
                 LogIn()
                 FileWithTwoAbsent()
                 Assign("jsmith", "08:00", "kbrown", "John Smith", "Math")
                 Dim pairs = Explicit(dir)
                 ' The file is rewritten for the current employees: rgreen's pairs are dropped,
                 ' and lwhite and mjones are added.
                 Assert.Equal({"jsmith", "kbrown", "lwhite", "mjones"}, pairs("11:00").Keys.OrderBy(Function(id) id))
                 Assert.Equal("kbrown", pairs("08:00")("jsmith"))
                 ' An employee missing from the old file maps to itself.
                 Assert.Equal("mjones", pairs("08:00")("mjones"))
             End Sub)
    End Sub
End Class
