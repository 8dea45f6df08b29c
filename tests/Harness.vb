Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs every test body on one long-lived UI thread (the forms' default instances belong to the
''' thread that made them), pumps its messages, answers message boxes by clicking their buttons,
''' and lays out a fresh copy of the sample data folder.
''' </summary>
Friend Module Harness
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly uiThread As Thread = StartUiThread()

    Private Function StartUiThread() As Thread
        Dim t As New Thread(Sub()
                                Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
                                Dim answering As New Windows.Forms.Timer With {.Interval = 20}
                                AddHandler answering.Tick, AddressOf AnswerOpenMessageBoxes
                                answering.Start()
                                For Each job In work.GetConsumingEnumerable()
                                    job()
                                Next
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Return t
    End Function

    ''' <summary>Runs body on the UI thread, then closes every form it left open.</summary>
    Public Sub OnUi(body As Action)
        Dim failure As Exception = Nothing
        Using finished As New ManualResetEventSlim()
            work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             AnswerMessageBoxes()
                             For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                                 f.Dispose()
                             Next
                             finished.Set()
                         End Try
                     End Sub)
            finished.Wait()
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Public ReadOnly Property Forms As schoolApp.My.MyProject.MyForms
        Get
            Return schoolApp.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Pumps messages until the condition holds, failing after the timeout.</summary>
    Public Sub PumpUntil(condition As Func(Of Boolean), Optional timeoutMs As Integer = 15000)
        Dim watch = Diagnostics.Stopwatch.StartNew()
        While Not condition()
            If watch.ElapsedMilliseconds > timeoutMs Then Throw New TimeoutException("condition not met")
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    Private answers As New Queue(Of String)
    Private answeredTexts As New List(Of String)

    ''' <summary>
    ''' From now on, clicks the named button of each message box that opens, in order ("OK" once
    ''' the list runs out), and records each box's text in the list returned.
    ''' </summary>
    Public Function AnswerMessageBoxes(ParamArray buttons() As String) As List(Of String)
        answers = New Queue(Of String)(buttons)
        answeredTexts = New List(Of String)
        Return answeredTexts
    End Function

    Private Sub AnswerOpenMessageBoxes(sender As Object, e As EventArgs)
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible).ToList()
            Dim answer = If(answers.Count > 0, answers.Dequeue(), "OK")
            answeredTexts.Add(CStr(box.GetType().GetField("msgbox_text", flags).GetValue(box)))
            Dim choices = CType(box.GetType().GetField("buttons", flags).GetValue(box), Button())
            choices.First(Function(b) b IsNot Nothing AndAlso b.Text = answer).PerformClick()
        Next
    End Sub

    ''' <summary>Raises Click on a control that has no PerformClick, such as a PictureBox.</summary>
    Public Sub ClickOn(control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    Public ReadOnly Property TodayKey As String
        Get
            Return Date.Now.DayOfYear & Date.Now.Year
        End Get
    End Property

    ''' <summary>Copies the sample data to a new folder and points the program at it.</summary>
    Public Function FreshData() As String
        Dim dir = Path.Combine(Path.GetTempPath(), "schoolApp-" & Guid.NewGuid().ToString("N"))
        FileIO.FileSystem.CopyDirectory(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "server"), dir)
        Directory.CreateDirectory(Path.Combine(dir, "attendance"))
        Directory.CreateDirectory(Path.Combine(dir, "explicitSchedule"))
        schoolApp.Form1.localWorkingDirectory = dir
        schoolApp.My.MySettings.Default.explicitDate = ""
        Return dir
    End Function

    ''' <summary>Logs the sample account in through Form1 and waits for the dashboard.</summary>
    Public Sub LogIn(Optional password As String = "organize123")
        Forms.Form1.Show()
        Forms.Form1.userUsername.Text = "principal"
        Forms.Form1.userPassword.Text = password
        Forms.Form1.userLogin.PerformClick()
        PumpUntil(Function() Forms.userDashboard.Visible)
    End Sub

    Public Function Texts(container As Control) As List(Of String)
        Return container.Controls.Cast(Of Control)().Select(Function(c) c.Text).ToList()
    End Function
End Module
