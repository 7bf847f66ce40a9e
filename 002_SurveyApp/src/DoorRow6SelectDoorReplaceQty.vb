''' <summary>
''' Lets the user pick a door leaf count: each button puts "1" or "2" into Survey_Detail_Form's leaf
''' combo, then closes and disposes this dialog.
''' </summary>
Public Class DoorRow6SelectDoorReplaceQty

    Private Sub btnLeaf1_Click(sender As System.Object, e As System.EventArgs) Handles btnLeaf1.Click
        Survey_Detail_Form.cmbDoorLeaf.SelectedItem = "1"
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnLeaf2_Click(sender As System.Object, e As System.EventArgs) Handles btnLeaf2.Click
        Survey_Detail_Form.cmbDoorLeaf.SelectedItem = "2"
        Me.Close()
        Me.Dispose()
    End Sub
End Class
