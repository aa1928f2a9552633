''' <summary>
''' Shows one Dialog3 twice, answering it from its own message loop through Answer, and checks its
''' unit list, its default selection and the values it keeps after OK.
''' </summary>
Public Class DialogTests

    <Fact>
    Public Sub Dialog3_lists_units_and_keeps_what_OK_returns()
        Dim d As New Dialog3
        Dim units As Integer, first As Object = Nothing
        Answer(Of Dialog3)(Sub(x)
                               units = x.ListBox3.Items.Count
                               first = x.ListBox3.SelectedItem
                               x.TextBox2.Text = "Zinc"
                               ' Index 2 is expected to be micrograms per litre, the third of the
                               ' ten units.
                               x.ListBox3.SelectedIndex = 2
                               x.TextBox3.Text = "pond"
                               x.OK_Button.PerformClick()
                           End Sub)
        ' ShowDialog blocks, so the answer has to be queued with Answer before it is called.
        Assert.Equal(DialogResult.OK, d.ShowDialog())
        Assert.Equal(10, units)
        Assert.Equal("Not specified", first)
        Assert.Equal("Zinc", d.TextBox2.Text)
        Assert.Equal("micrograms per litre", d.ListBox3.SelectedItem)
        Assert.Equal("pond", d.TextBox3.Text)
        ' Shown again, as the main window's default instance is, it lists each unit once.
        Answer(Of Dialog3)(Sub(x)
                               units = x.ListBox3.Items.Count
                               x.Cancel_Button.PerformClick()
                           End Sub)
        Assert.Equal(DialogResult.Cancel, d.ShowDialog())
        Assert.Equal(10, units)
    End Sub

End Class
