''' <summary>
''' Drives Form1 through LoadData and Button2 with temporary .csv files, queueing each modal answer
''' before the call that blocks on it. The first test checks that only Dialog2's OK swaps the listed
''' columns. The second runs R and checks the report, the data text, the labels and the size label.
''' </summary>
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
            ' Cancel returns before Dialog3 is shown, so no Dialog3 answer is queued for this
            ' load.
            Answer(Of Dialog2)(Sub(d) d.Cancel_Button.PerformClick())
            f.LoadData(second)
            Assert.Equal({"conc", "resp"}, f.ListBox1.Items.Cast(Of String)())
            Answer(Of Dialog2)(Sub(d) d.OK_Button.PerformClick())
            Answer(Of Dialog3)(Sub(d) d.OK_Button.PerformClick())
            f.LoadData(second)
            Assert.Equal({"dose", "effect", "site"}, f.ListBox1.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub Run_shows_Rs_report_of_the_loaded_file()
        Dim file = Csv("zinc.csv", "conc,resp", "1.5,0.2", "3,0.5", "6,0.9")
        Using f As New Form1
            f.Show()
            Answer(Of Dialog3)(Sub(d)
                                   d.TextBox2.Text = "Zinc ""Zn"""
                                   d.OK_Button.PerformClick()
                               End Sub)
            f.LoadData(file)
            Answer(Of Form)(Sub(box) box.Close())
            f.Button2.PerformClick()
            Assert.Contains("Toxicant: Zinc ""Zn""", f.TextBox1.Text)
            ' The median of 1.5, 3 and 6 is 3, which summary prints as 3.0.
            Assert.Contains("Median :3.0", f.TextBox1.Text)
            Assert.Contains("Read 3 rows", f.TextBox1.Text)
            Assert.Contains("""conc"",""resp""", f.TextBox2.Text)
            ' After the run, the list holds the first column's values instead of the column names.
            Assert.Equal({"1.5", "3", "6"}, f.ListBox1.Items.Cast(Of String)())
            Assert.Equal("3 rows, 2 columns", f.Label1.Text)
        End Using
    End Sub

End Class
