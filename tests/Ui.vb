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

    ' Answers the next modal dialog of type T that opens, from its own message loop, as a person would.
    ' When none has opened after five seconds, it closes the modal dialogs that are open instead, so that
    ' a test waiting on a dialog that never comes fails rather than hangs.
    Sub Answer(Of T As Form)(act As Action(Of T))
        Dim tm As New Timer With {.Interval = 100}
        Dim ticks = 0
        AddHandler tm.Tick, Sub()
                                Dim modal = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible).ToList()
                                Dim d = modal.OfType(Of T)().FirstOrDefault()
                                ticks += 1
                                If d Is Nothing AndAlso ticks < 50 Then Return
                                tm.Dispose()
                                If d IsNot Nothing Then act(d) Else modal.ForEach(Sub(f) f.Close())
                            End Sub
        tm.Start()
    End Sub

    ' Writes a .csv file for a test to load, and returns its path.
    Function Csv(name As String, ParamArray rows As String()) As String
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), name)
        IO.File.WriteAllLines(file, rows)
        Return file
    End Function

End Module
