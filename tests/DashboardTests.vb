Imports System.Globalization

Public Class DashboardTests

    ''' <summary>
    ''' Always the project's default userDashboard instance, so every call reaches the same form
    ''' that LogIn shows until OnUi disposes it.
    ''' </summary>
    Private Shared Function Dashboard() As schoolApp.userDashboard
        Return Forms.userDashboard
    End Function

    ''' <summary>Ticks the given employees present and presses SUBMIT, answering the boxes given.</summary>
    Friend Shared Function FileToday(present As String(), ParamArray answers() As String) As List(Of String)
        ' Each employee's checkbox is named by the employee id followed by "attendance". Ids left
        ' unticked are filed as absent.
        For Each id In present
            CType(Dashboard().attendance.Controls(id & "attendance"), CheckBox).Checked = True
        Next
        ' The answers are queued before SUBMIT, because the boxes open during PerformClick and the
        ' harness timer clicks them while they are modal.
        Dim shown = AnswerMessageBoxes(answers)
        CType(Dashboard().attendance.Controls("submitRecordsButton"), Button).PerformClick()
        Return shown
    End Function

    ''' <summary>
    ''' Keeps only the mark labels of a built record, dropping the names and headings that share the
    ''' container.
    ''' </summary>
    Private Shared Function Marks(container As Control) As List(Of String)
        Return Texts(container).Where(Function(t) t = "Present" OrElse t = "Absent" OrElse t = "N/A").ToList()
    End Function

    <Fact>
    Public Sub LoadLogsTheSessionAndListsEachEmployee()
        OnUi(Sub()
                 Dim dir = FreshData()
                 LogIn()
                 ' Logging in appends a LOGGED IN line to the LOG file in the fresh data folder.
                 Assert.Contains("LOGGED IN : ", File.ReadAllText(Path.Combine(dir, "LOG")))
                 Dim shown = Texts(Dashboard().attendance)
                 Assert.Contains("Please fill up the records below...", shown)
                 For Each name In {"John Smith", "Mary Jones", "Kevin Brown", "Laura White"}
                     Assert.Contains(name, shown)
                 Next
                 ' Each sample employee gets one checkbox, four in all.
                 Assert.Equal(4, Dashboard().attendance.Controls.OfType(Of CheckBox)().Count())
             End Sub)
    End Sub

    <Fact>
    Public Sub LoadWithNoEmployeesSaysItIsLonely()
        OnUi(Sub()
                 Dim dir = FreshData()
                 ' With the employees folder emptied, the attendance tab has nobody to list and
                 ' shows its placeholder text.
                 For Each employee In Directory.GetFiles(Path.Combine(dir, "employees"))
                     File.Delete(employee)
                 Next
                 LogIn()
                 Assert.Contains("It's Lonely here!", Texts(Dashboard().attendance))
             End Sub)
    End Sub

    <Fact>
    Public Sub FilingWithAbsenteesWritesTheDayAndShowsItReadOnly()
        OnUi(Sub()
                 Dim dir = FreshData()
                 LogIn()
                 ' kbrown and lwhite are ticked, so jsmith and mjones are absent. The first box
                 ' asks to confirm them and is answered Yes; the next is answered OK.
                 Dim shown = FileToday({"kbrown", "lwhite"}, "Yes", "OK")
                 Assert.StartsWith("Are you sure that the following employees are absent ?", shown(0))
                 Assert.Contains("jsmith (Employee Name : John Smith)", shown(0))
                 Assert.Contains("mjones (Employee Name : Mary Jones)", shown(0))
                 Assert.DoesNotContain("kbrown", shown(0))
                 ' The file is named by TodayKey, the day of the year followed by the year. It
                 ' holds the date, the number of employees, the absent count and ids, then the
                 ' present count and ids.
                 Dim lines = File.ReadAllLines(Path.Combine(dir, "attendance", TodayKey))
                 Assert.Equal(Date.Now.Date.ToString(), lines(0))
                 Assert.Equal({"4", "2"}, lines.Skip(1).Take(2))
                 ' Ids are sorted within each group before comparing, as their order in the file
                 ' is not checked.
                 Assert.Equal({"jsmith", "mjones"}, lines.Skip(3).Take(2).OrderBy(Function(l) l))
                 Assert.Equal("2", lines(5))
                 Assert.Equal({"kbrown", "lwhite"}, lines.Skip(6).OrderBy(Function(l) l))
                 Assert.Contains("Here are the attendance records for today...", Texts(Dashboard().attendance))
                 ' After filing, the tab shows today's record read-only: two Absent and two
                 ' Present marks, sorted here.
                 Assert.Equal({"Absent", "Absent", "Present", "Present"}, Marks(Dashboard().attendance).OrderBy(Function(t) t))
             End Sub)
    End Sub

    <Fact>
    Public Sub FilingWithEveryonePresentWritesNoAbsenteesWithoutAsking()
        OnUi(Sub()
                 Dim dir = FreshData()
                 LogIn()
                 ' With everyone ticked there is no confirmation box; the only box is the
                 ' congratulation, answered OK.
                 Dim shown = FileToday({"jsmith", "kbrown", "lwhite", "mjones"}, "OK")
                 Assert.StartsWith("Congratulations! Attendance Record", shown.Single())
                 Dim lines = File.ReadAllLines(Path.Combine(dir, "attendance", TodayKey))
                 ' Total 4, absent 0, present 4: the empty absent list adds no lines between the
                 ' two counts.
                 Assert.Equal({"4", "0", "4"}, lines.Skip(1).Take(3))
                 Assert.Equal(4, Marks(Dashboard().attendance).Where(Function(t) t = "Present").Count())
                 ' The rebuild after SUBMIT is the same session, with the first record now listed.
                 Assert.Single(File.ReadAllLines(Path.Combine(dir, "LOG")).Where(Function(l) l.StartsWith("LOGGED IN : ")))
                 Assert.DoesNotContain("You haven't created any records...", Texts(Dashboard().recordPage))
                 ' The new record becomes the only entry of the past-records combo.
                 Assert.Equal(1, Dashboard().recordsCombo.Items.Count)
             End Sub)
    End Sub

    <Fact>
    Public Sub EachPastDateOpensThatDaysRecord()
        OnUi(Sub()
                 Dim dir = FreshData()
                 ' Each row holds a day's date, absent count and ids, then present count and ids.
                 ' The total of four is inserted after the date when the file is written.
                 Dim days = {({"10/1/2026", "1", "jsmith", "3", "kbrown", "lwhite", "mjones"}),
                             ({"10/2/2026", "1", "mjones", "3", "jsmith", "kbrown", "lwhite"}),
                             ({"10/3/2026", "2", "jsmith", "lwhite", "1", "kbrown"})}
                 For i = 0 To 2
                     ' 1 October 2026 is day 274 of that year, since January to September hold 273
                     ' days. The files are therefore named 2742026, 2752026 and 2762026.
                     File.WriteAllLines(Path.Combine(dir, "attendance", (274 + i) & "2026"), {days(i)(0), "4"}.Concat(days(i).Skip(1)))
                 Next
                 LogIn()
                 Dim dashboardForm = Dashboard()
                 dashboardForm.MaterialTabControl1.SelectedTab = dashboardForm.recordPage
                 ' The combo's order is not asserted, so each pick is matched back to its day by
                 ' its date text.
                 Assert.Equal(3, dashboardForm.recordsCombo.Items.Count)
                 For index = 0 To 2
                     dashboardForm.recordsCombo.SelectedIndex = index
                     Dim picked = CStr(dashboardForm.recordsCombo.Items(index))
                     Dim day = days.Single(Function(d) d(0) = picked)
                     For Each id In {"jsmith", "kbrown", "lwhite", "mjones"}
                         Dim absentCount = CInt(day(1))
                         ' Worked example for the third day: absentCount is 2, so Skip(2).Take(2)
                         ' marks jsmith and lwhite Absent and Skip(5) marks kbrown Present. mjones
                         ' is in neither list and expects N/A.
                         Dim expected = If(day.Skip(2).Take(absentCount).Contains(id), "Absent", If(day.Skip(3 + absentCount).Contains(id), "Present", "N/A"))
                         Assert.Equal(expected, dashboardForm.recordPage.Controls("candidateAttendance" & id).Text)
                     Next
                 Next
             End Sub)
    End Sub

    <Fact>
    Public Sub LogoutLogsTheSessionEndAndEmptiesTheLogin()
        OnUi(Sub()
                 Dim dir = FreshData()
                 LogIn()
                 Dim shown = AnswerMessageBoxes()
                 Dashboard().userLogoutButton.PerformClick()
                 ' Logging out shows exactly one box and appends LOGGED OUT to LOG.
                 Assert.Equal("You have been successfully logged out!", shown.Single())
                 Assert.Contains("LOGGED OUT : ", File.ReadAllText(Path.Combine(dir, "LOG")))
                 Assert.True(Forms.Form1.Visible)
                 ' The login form comes back with both fields emptied.
                 Assert.Equal("", Forms.Form1.userUsername.Text)
                 Assert.Equal("", Forms.Form1.userPassword.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub TheClockShowsTodaysDateAndAPaddedMinute()
        OnUi(Sub()
                 FreshData()
                 LogIn()
                 ' currentDate starts as the designer's "<date>" text and changes only once the
                 ' dashboard's clock has ticked, so messages are pumped until then.
                 PumpUntil(Function() Dashboard().currentDate.Text <> "<date>")
                 Dim now = Date.Now
                 ' The day number is unpadded, followed by the full month name and the year. The
                 ' hour is unpadded and the minute always has two digits, such as 07.
                 Assert.Equal(now.Day & " " & now.ToString("MMMM yyyy", CultureInfo.InvariantCulture), Dashboard().currentDate.Text)
                 Assert.Matches("^" & now.Hour & " : \d\d$", Dashboard().currentTime.Text)
             End Sub)
    End Sub
End Class
