Public Class Form1Tests

    <Fact>
    Public Sub Loading_lists_the_columns_and_only_Dialog2_OK_replaces_them()
        Dim first = Csv("first.csv", "conc,resp", "1,2")
        Dim second = Csv("second.csv", "dose,effect,site", "1,2,a")
        Using f As New Form1
            f.Show()
            Answer(Of Dialog3)(Sub(d) d.OK_Button.PerformClick())
            f.LoadData(first)
            Assert.Equal({"conc", "resp"}, f.ListBox1.Items.Cast(Of String)())
            Answer(Of Dialog2)(Sub(d) d.Cancel_Button.PerformClick())
            f.LoadData(second)
            Assert.Equal({"conc", "resp"}, f.ListBox1.Items.Cast(Of String)())
            Answer(Of Dialog2)(Sub(d) d.OK_Button.PerformClick())
            Answer(Of Dialog3)(Sub(d) d.OK_Button.PerformClick())
            f.LoadData(second)
            Assert.Equal({"dose", "effect", "site"}, f.ListBox1.Items.Cast(Of String)())
        End Using
    End Sub

End Class
