''' <summary>
''' Lets the user pick a door pressure with one button: each click writes its text into drPressure
''' on Survey_Detail_Form and closes this dialog.
''' </summary>
Public Class DoorRow2SelectPressureLabel

    Private Sub btnNeutralPressure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNeutralPressure.Click
        Survey_Detail_Form.drPressure.SelectedItem = "Neutral Pressure"
        ' Close comes before Dispose so the dialog leaves the screen before its resources are
        ' released.
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnPositivePressure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPositivePressure.Click
        Survey_Detail_Form.drPressure.SelectedItem = "Positive Pressure"
        Me.Close()
        Me.Dispose()
    End Sub

End Class
