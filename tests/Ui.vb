<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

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
