''' <summary>
''' Uses Rbat directly to check two cases: an R error sets err to 1 and leaves the earlier data
''' text, and R still runs when its install path must be chosen by hand. Each modal box is answered
''' before the call that opens it.
''' </summary>
Public Class RbatTests

    <Fact>
    Public Sub A_script_that_stops_reports_Rs_error_and_keeps_the_data_before()
        Dim rb As New Rbat
        rb.Setpath()
        rb.datatext = "from the run before"
        rb.Open()
        rb.WriteLine("write.csv(data.frame(x = 2), ""DATA.txt"", row.names = FALSE)")
        ' stop ends the script here, so the unlink line never runs, while DATA.txt has already
        ' been written.
        rb.WriteLine("stop(""no dose column"")")
        rb.WriteLine("unlink(""MARK.txt"")")
        Answer(Of Form)(Sub(box) box.Close())
        rb.Exec()
        Answer(Of Form)(Sub(box) box.Close())
        rb.ReadReport()
        Assert.Equal(1, rb.err)
        Assert.Contains("Error: no dose column", rb.reporttext)
        rb.ReadData()
        Assert.Equal("from the run before", rb.datatext)
    End Sub

    <Fact>
    Public Sub R_chosen_by_hand_when_the_registry_has_none_runs()
        ' Removes InstallPath from the current user's R key so Setpath has to ask; Finally puts
        ' the saved value back.
        Dim key = My.Computer.Registry.CurrentUser.OpenSubKey("Software\R-core\R", True)
        Dim install = key.GetValue("InstallPath")
        key.DeleteValue("InstallPath")
        Try
            Dim rb As New Rbat
            ' The nested Answer is queued only once the first box is closed, so it answers the
            ' dialog that opens next.
            Answer(Of Form)(Sub(box)
                                box.Close()
                                ' The file dialog: R.exe's path typed into its file name box, then Open.
                                Answer(Of Form)(Sub(dialog)
                                                    dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = IO.Path.Combine(install, "bin", "R.exe")
                                                    dialog.AcceptButton.PerformClick()
                                                End Sub)
                            End Sub)
            rb.Setpath()
            rb.Open()
            rb.WriteLine("writeLines(""R ran"", ""report.txt"")")
            rb.WriteLine("unlink(""MARK.txt"")")
            Answer(Of Form)(Sub(box) box.Close())
            rb.Exec()
            rb.ReadReport()
            Assert.Equal(0, rb.err)
            Assert.Contains("R ran", rb.reporttext)
        Finally
            key.SetValue("InstallPath", install)
        End Try
    End Sub

End Class
