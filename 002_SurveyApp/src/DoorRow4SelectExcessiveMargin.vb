''' <summary>
''' Yes/No dialog that sets drExcessive on Survey_Detail_Form by position (Yes selects index 0, No
''' index 1), then closes and disposes itself.
''' </summary>
Public Class DoorRow4SelectExcessiveMargin
    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        Survey_Detail_Form.drExcessive.SelectedIndex = 0
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        Survey_Detail_Form.drExcessive.SelectedIndex = 1
        Me.Close()
        Me.Dispose()
    End Sub
End Class
