<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
<Assembly: AssemblyFixture(GetType(TimerThread))>

' Once the tests end, the runner queues a Task.Delay; under Mono, the first Task.Delay starts the
' timer thread, and starting it while the runtime shuts down aborts the process. Starting it here,
' before the tests, lets the run exit with its own exit code.
Public Class TimerThread
    Sub New()
        Threading.Tasks.Task.Delay(1).Wait()
    End Sub
End Class

Module Ui

    ' Runs act from the message loop of the next modal dialog, as a person answering it would.
    Sub Answer(act As Action)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               t.Dispose()
                               act()
                           End Sub
        t.Start()
    End Sub

End Module
