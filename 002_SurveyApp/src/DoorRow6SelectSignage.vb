''' <summary>
''' Yes/No signage picker: Yes selects index 0 and No selects index 1 in Survey_Detail_Form's
''' signage combo, then the dialog closes and disposes itself.
''' </summary>
Public Class DoorRow6SelectSignage

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        Survey_Detail_Form.cmbSignage.SelectedIndex = 0
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        Survey_Detail_Form.cmbSignage.SelectedIndex = 1
        Me.Close()
        Me.Dispose()

    End Sub
End Class
