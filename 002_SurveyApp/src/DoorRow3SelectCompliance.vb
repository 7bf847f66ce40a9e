''' <summary>
''' Lets the user pick door vision compliance: each button writes "Comp" or "Non Comp" into
''' cmbDoorVisionCompliance, then closes the dialog.
''' </summary>
Public Class DoorRow3SelectCompliance

    Private Sub btnComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComp.Click
        Survey_Detail_Form.cmbDoorVisionCompliance.SelectedItem = "Comp"
        ' Close and Dispose follow the write, so each click is a single choice.
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnNonComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNonComp.Click
        Survey_Detail_Form.cmbDoorVisionCompliance.SelectedItem = "Non Comp"
        Me.Close()
        Me.Dispose()
    End Sub

End Class
