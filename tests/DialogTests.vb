Public Class DialogTests

    <Fact>
    Public Sub Dialog2_OK_confirms_and_Cancel_does_not()
        Dim d As New Dialog2
        Answer(Sub() d.OK_Button.PerformClick())
        Assert.Equal(DialogResult.OK, d.ShowDialog())
        Answer(Sub() d.Cancel_Button.PerformClick())
        Assert.Equal(DialogResult.Cancel, d.ShowDialog())
    End Sub

    <Fact>
    Public Sub Dialog3_lists_units_and_keeps_what_OK_returns()
        Dim d As New Dialog3
        Dim units As Integer, first As Object = Nothing
        Answer(Sub()
                   units = d.ListBox3.Items.Count
                   first = d.ListBox3.SelectedItem
                   d.TextBox2.Text = "Zinc"
                   d.ListBox3.SelectedIndex = 2
                   d.TextBox3.Text = "pond"
                   d.OK_Button.PerformClick()
               End Sub)
        Assert.Equal(DialogResult.OK, d.ShowDialog())
        Assert.Equal(10, units)
        Assert.Equal("Not specified", first)
        Assert.Equal("Zinc", d.TextBox2.Text)
        Assert.Equal("micrograms per litre", d.ListBox3.SelectedItem)
        Assert.Equal("pond", d.TextBox3.Text)
        Dim c As New Dialog3
        Answer(Sub() c.Cancel_Button.PerformClick())
        Assert.Equal(DialogResult.Cancel, c.ShowDialog())
    End Sub

End Class
