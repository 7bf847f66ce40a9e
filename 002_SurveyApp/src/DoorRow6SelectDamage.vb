''' <summary>
''' Dialog that records a yes or no answer in the default instance of Survey_Detail_Form by setting
''' drDamage to index 2 or 1, then closes and disposes itself.
''' </summary>
Public Class DoorRow6SelectDamage

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        Survey_Detail_Form.drDamage.SelectedIndex = 2
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        Survey_Detail_Form.drDamage.SelectedIndex = 1
        Me.Close()
        Me.Dispose()
    End Sub

End Class
