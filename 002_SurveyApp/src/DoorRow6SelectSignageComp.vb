''' <summary>
''' Signage compliance picker: each button selects "Comp" or "Non Comp" in Survey_Detail_Form's
''' compliance combo, then closes and disposes this dialog.
''' </summary>
Public Class DoorRow6SelectSignageComp

    Private Sub btnComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComp.Click
        Survey_Detail_Form.cmbSignageComp.SelectedItem = "Comp"
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnNonComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNonComp.Click
        Survey_Detail_Form.cmbSignageComp.SelectedItem = "Non Comp"
        Me.Close()
        Me.Dispose()
    End Sub
End Class
