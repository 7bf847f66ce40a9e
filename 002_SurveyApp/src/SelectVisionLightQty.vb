''' <summary>
''' Sets the detail form's vision-light-quantity combo to the clicked button's Tag, then closes this
''' picker.
''' </summary>
Public Class SelectVisionLightQty

    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1.Click, btn2.Click
        Survey_Detail_Form.cmbVisionLightQty.SelectedItem = DirectCast(sender, Button).Tag
        Me.Close()
    End Sub
End Class
