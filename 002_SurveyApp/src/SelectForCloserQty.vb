Public Class SelectForCloserQty

    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Click, btn1.Click
        ' Shared by both buttons; the Tag string must match an item in cmbCloserQty.
        Survey_Detail_Form.cmbCloserQty.SelectedItem = CType(sender, System.Windows.Forms.Button).Tag
        Me.Close()
    End Sub

End Class
