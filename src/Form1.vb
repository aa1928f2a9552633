''' <summary>
''' Loads a .csv file the user picks, lists its column names, and collects toxicant, units and notes
''' from Dialog3. Button2 then writes an R script that reads the file, sinks a summary into
''' report.txt and writes data, label, size and log files, runs it, and shows those outputs.
''' Form1_Load must run first, and Button2 is enabled only after a load has set datafile.
''' </summary>
Public Class Form1

    Dim Rb As Rbat
    ''' <summary>
    ''' The loaded .csv file, Nothing until the first load.
    ''' </summary>
    Dim datafile As String
    ''' <summary>
    ''' These start empty so Rstring has text if Dialog3 is cancelled on the first load; a Cancel on
    ''' a later load keeps the previous values.
    ''' </summary>
    Dim toxicant As String = ""
    Dim units As String = ""
    Dim notes As String = ""

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Rb = New Rbat
        Rb.Setpath()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then LoadData(OpenFileDialog1.FileName)
    End Sub

    Public Sub LoadData(ByVal file As String)
        ' Only Dialog2's OK replaces data that is already loaded.
        If datafile IsNot Nothing AndAlso Dialog2.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        Rb.header(file)
        datafile = file
        ListBox1.Items.Clear()
        ListBox1.Items.AddRange(Rb.head)
        ' Cancel leaves the old toxicant, units and notes in place but still enables Button2.
        If Dialog3.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            toxicant = Dialog3.TextBox2.Text
            units = Dialog3.ListBox3.SelectedItem
            notes = Dialog3.TextBox3.Text
        End If
        Button2.Enabled = True
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Rb.ClearLog()
        Rb.Open()
        ' Backslashes become forward slashes before quoting, so C:\data\z.csv reaches R as
        ' "C:/data/z.csv".
        Rb.WriteLine("d <- read.csv(" & Rstring(datafile.Replace("\", "/")) & ")")
        Rb.WriteLine("sink(""report.txt"")")
        Rb.WriteLine("cat(""Toxicant:"", " & Rstring(toxicant) & ", ""\nUnits:"", " & Rstring(units) & ", ""\nNotes:"", " & Rstring(notes) & ", ""\n\n"")")
        Rb.WriteLine("print(summary(d))")
        Rb.WriteLine("sink()")
        Rb.WriteLine("write.csv(d, ""DATA.txt"", row.names = FALSE)")
        Rb.WriteLine("cat(as.character(d[[1]]), sep = "","", file = ""labels.txt"")")
        ' Writes the row and column counts joined by a colon, such as 3:2, which Label1 shows as
        ' "3 rows, 2 columns".
        Rb.WriteLine("cat(nrow(d), ncol(d), sep = "":"", file = ""presult.txt"")")
        Rb.WriteLine("cat(""Read"", nrow(d), ""rows\n"", file = ""LOGFILE"")")
        Rb.WriteLine("unlink(""MARK.txt"")")
        Rb.Exec()
        Rb.ReadReport()
        TextBox1.Text = Rb.reporttext
        ' With a nonzero err only the report is shown; the data box, list and label keep the
        ' earlier run's contents.
        If Rb.err = 0 Then
            Rb.ReadData()
            TextBox2.Text = Rb.datatext
            Rb.readlabels("labels.txt")
            ListBox1.Items.Clear()
            ListBox1.Items.AddRange(Rb.labels)
            Dim result = Rb.ReadResult()
            Label1.Text = result(0) & " rows, " & result(1) & " columns"
            TextBox1.AppendText(vbCrLf & Rb.ReadLog())
        End If
    End Sub

    ''' <summary>
    ''' s as an R string literal, with backslash and double quote escaped.
    ''' </summary>
    Private Function Rstring(ByVal s As String) As String
        ' Backslashes are doubled before quotes are escaped, so the added escapes are not doubled
        ' again: Zinc "Zn" becomes "Zinc \"Zn\"".
        Return """" & s.Replace("\", "\\").Replace("""", "\""") & """"
    End Function

End Class
