Public Class Form1

    Dim Rb As Rbat
    ''' <summary>
    ''' The loaded .csv file, Nothing until the first load.
    ''' </summary>
    Dim datafile As String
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
        If Dialog3.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            toxicant = Dialog3.TextBox2.Text
            units = Dialog3.ListBox3.SelectedItem
            notes = Dialog3.TextBox3.Text
        End If
        Button2.Enabled = True
    End Sub

End Class
