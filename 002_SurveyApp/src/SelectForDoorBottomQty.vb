Public Class SelectForDoorBottomQty

    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Click, btn1.Click
        ' Shared by both buttons. The combo's handler keeps a Threshold at 1, so the quantity the
        ' costs are multiplied by is read back from the combo.
        Survey_Detail_Form.cmbDoorBottomQty.SelectedItem = CType(sender, System.Windows.Forms.Button).Tag
        hwDoorBottomQty = Survey_Detail_Form.cmbDoorBottomQty.SelectedItem
        Me.Close()
    End Sub

End Class
