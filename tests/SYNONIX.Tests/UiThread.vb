''' <summary>
''' One UI thread with a message loop for the whole run, as the program has, so that the workers
''' report back to the same default forms in every test.
''' </summary>
Public NotInheritable Class UiThread
    Private Shared ReadOnly context As SynchronizationContext = StartLoop()
    ''' <summary>
    ''' An exception that the program's code threw on the UI thread outside a test's own call.
    ''' </summary>
    Private Shared loopFailure As Exception

    Private Shared Function StartLoop() As SynchronizationContext
        Dim ready As New ManualResetEvent(False)
        Dim loopContext As SynchronizationContext = Nothing
        Dim t As New Thread(Sub()
                                loopContext = New WindowsFormsSynchronizationContext
                                SynchronizationContext.SetSynchronizationContext(loopContext)
                                AddHandler Application.ThreadException, Sub(sender, e) loopFailure = e.Exception
                                ready.Set()
                                Application.Run()
                            End Sub) With {.IsBackground = True}
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        ready.WaitOne()
        Return loopContext
    End Function

    ''' <summary>
    ''' Runs the code on the UI thread and hands its result back; an exception there fails the test.
    ''' </summary>
    Public Shared Function Eval(Of T)(code As Func(Of T)) As T
        Dim result As T
        Dim failure As Exception = Nothing
        context.Send(Sub()
                         Try
                             result = code()
                         Catch ex As Exception
                             failure = ex
                         End Try
                     End Sub, Nothing)
        If failure IsNot Nothing Then Throw New InvalidOperationException("UI thread: " & failure.ToString, failure)
        Return result
    End Function

    Public Shared Sub Run(code As Action)
        Eval(Function()
                 code()
                 Return True
             End Function)
    End Sub

    ''' <summary>
    ''' Lets the message loop run until the condition, read on the UI thread, holds.
    ''' </summary>
    Public Shared Sub WaitUntil(condition As Func(Of Boolean), Optional seconds As Integer = 20)
        Dim deadline As Date = Date.UtcNow.AddSeconds(seconds)
        Do Until Eval(condition)
            If loopFailure IsNot Nothing Then Throw New InvalidOperationException("UI thread: " & loopFailure.ToString, loopFailure)
            If Date.UtcNow > deadline Then Throw New TimeoutException("condition not met in " & seconds & " s")
            Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>
    ''' Raises a control's event as the mouse would, through its protected On… method.
    ''' </summary>
    Public Shared Sub Raise(control As Control, handler As String)
        GetType(Control).GetMethod(handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Waits until the sensor data worker has no job left queued.
    ''' </summary>
    Public Shared Sub WaitForSensorJobs()
        Dim jobQueue As Collections.IList = GetType(SensorDataWorker).GetField("jobQueue", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        WaitUntil(Function() jobQueue.Count = 0)
    End Sub

    ''' <summary>
    ''' Waits until a module's BackgroundWorker is no longer busy.
    ''' </summary>
    Public Shared Sub WaitWhileBusy(workerModule As Type, workerName As String)
        Dim worker As ComponentModel.BackgroundWorker = workerModule.GetField("_" & workerName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
        WaitUntil(Function() Not worker.IsBusy)
    End Sub

    ''' <summary>
    ''' Starts the dashboard as the program does after a restart: a new main form on empty
    ''' datasets, and waits until the downloads that its Load queues have completed.
    ''' </summary>
    Public Shared Function StartDashboard() As FrmDashboard
        WaitForSensorJobs()
        Run(Sub()
                If SYNONIX.My.MyProject.Forms.FrmDashboard.Visible Then SYNONIX.My.MyProject.Forms.FrmDashboard.Close()
                For Each feed As SensorFeed In {SensorFeed.Realtime, SensorFeed.DailyAverage, SensorFeed.WeeklyAverage}
                    Dim dataset As SensorDataset = SensorDataManager.GetDataset(feed)
                    Do While dataset.Count > 0
                        dataset.TimeCreated.RemoveFirst()
                    Loop
                    dataset.PM25.Clear() : dataset.PM10.Clear() : dataset.Temperature.Clear()
                    dataset.Latitude.Clear() : dataset.Longitude.Clear()
                Next
                SensorDataWorker.isDashboardInitialised = False
                SYNONIX.My.MyProject.Forms.FrmDashboard.Show()
            End Sub)
        WaitUntil(Function() SensorDataWorker.isDashboardInitialised)
        WaitForSensorJobs()
        Return Eval(Function() SYNONIX.My.MyProject.Forms.FrmDashboard)
    End Function
End Class
