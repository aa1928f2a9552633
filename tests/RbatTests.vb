Public Class RbatTests

    <Fact>
    Public Sub A_script_that_stops_reports_Rs_error_and_keeps_the_data_before()
        Dim rb As New Rbat
        rb.Setpath()
        rb.datatext = "from the run before"
        rb.Open()
        rb.WriteLine("write.csv(data.frame(x = 2), ""DATA.txt"", row.names = FALSE)")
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

End Class
