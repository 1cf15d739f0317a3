''' <summary>
''' One UI thread with a message loop for the whole run, as the program has, so that the workers
''' report back to the same default forms in every test.
''' </summary>
Public NotInheritable Class UiThread
    Private Shared ReadOnly context As SynchronizationContext = StartLoop()

    Private Shared Function StartLoop() As SynchronizationContext
        ' Without a sound card, Mono's sound player spins on a thread-pool thread for good, which
        ' starves the program's workers; ALSA's null device takes the program's sounds instead.
        Dim alsaConfig As String = Path.Combine(Path.GetTempPath(), "synonix-alsa-null.conf")
        File.WriteAllText(alsaConfig, "pcm.!default { type null }" & vbLf)
        Environment.SetEnvironmentVariable("ALSA_CONFIG_PATH", alsaConfig)
        Dim ready As New ManualResetEvent(False)
        Dim loopContext As SynchronizationContext = Nothing
        Dim t As New Thread(Sub()
                                loopContext = New WindowsFormsSynchronizationContext
                                SynchronizationContext.SetSynchronizationContext(loopContext)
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
            If Date.UtcNow > deadline Then Throw New TimeoutException("condition not met in " & seconds & " s")
            Thread.Sleep(50)
        Loop
    End Sub
End Class
