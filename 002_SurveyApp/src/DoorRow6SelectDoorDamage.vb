''' <summary>
''' Three-choice dialog that sets Survey_Detail_Form.drDamage to index 0 for yes, 1 for no or 2 for
''' replace, then closes and disposes itself.
''' </summary>
Public Class DoorRow6SelectDoorDamage

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        Survey_Detail_Form.drDamage.SelectedIndex = 0
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        Survey_Detail_Form.drDamage.SelectedIndex = 1
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnRaplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRaplace.Click
        ' Replace writes the same index 2 that the yes button of DoorRow6SelectDamage writes.
        Survey_Detail_Form.drDamage.SelectedIndex = 2
        Me.Close()
        Me.Dispose()
    End Sub
End Class
