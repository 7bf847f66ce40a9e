''' <summary>
''' Records a "Comp" or "Non Comp" through-bolt choice, writing the same string to the shared
''' hwExitDeviceThruBolt and to the survey form's combo, then closes.
''' </summary>
Public Class HwRow4ThruBoltComp

    Private Sub btnComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComp.Click
        hwExitDeviceThruBolt = "Comp"
        Survey_Detail_Form.cmbExitDeviceThruBoltCost.SelectedItem = "Comp"
        ' No DialogResult is set here, so a ShowDialog caller receives Cancel for either choice.
        Me.Close()
    End Sub

    Private Sub btnNonComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNonComp.Click
        hwExitDeviceThruBolt = "Non Comp"
        Survey_Detail_Form.cmbExitDeviceThruBoltCost.SelectedItem = "Non Comp"
        Me.Close()
    End Sub

End Class
