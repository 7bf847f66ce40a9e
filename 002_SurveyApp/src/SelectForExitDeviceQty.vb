Public Class SelectForExitDeviceQty

    Private Sub btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn2.Click, btn1.Click
        ' Shared by both buttons; like the single-door branch of the caller, the quantity also goes
        ' straight to dalHardwareShared.
        Survey_Detail_Form.cmbExitDeviceQty.SelectedItem = CType(sender, System.Windows.Forms.Button).Tag
        hwExitDeviceQty = CType(sender, System.Windows.Forms.Button).Tag
        Me.Close()
    End Sub

End Class
