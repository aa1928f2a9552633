''' <summary>
''' Modal dialog that offers a fixed list of concentration units in ListBox3, with OK and Cancel
''' setting DialogResult and closing the form. Each load refills the list and preselects the first
''' entry, so a caller reading the selection gets a unit.
''' </summary>
Public Class Dialog3

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Dialog3_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Dim Units = New String() {"Not specified", "milligrams per litre", "micrograms per litre", "grams per litre", "percent (%)", "milligrams per kilogram (mg/kg)", "micrograms per kilogram", "moles per litre (mol/L)", "millimoles per litre (mmol/L)", "micromoles per litre"}
        ' Load runs at each ShowDialog of the same dialog: start the list afresh.
        ListBox3.Items.Clear()
        For Each unit As String In Units
            ListBox3.Items.Add(unit)
        Next
        ' Index 0 is "Not specified", so if the user picks nothing the selection still holds a
        ' valid entry.
        ListBox3.SetSelected(0, True)
    End Sub

    Private Sub ListBox3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBox3.SelectedIndexChanged

    End Sub

End Class
