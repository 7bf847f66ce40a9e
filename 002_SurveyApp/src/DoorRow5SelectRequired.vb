''' <summary>
''' Shows or hides the default Survey_Detail_Form instance's pnlDoorRow5Required panel according to
''' a Yes or No answer, then closes and disposes this dialog.
''' </summary>
Public Class DoorRow5SelectRequired

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        Survey_Detail_Form.pnlDoorRow5Required.Visible = True
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        Survey_Detail_Form.pnlDoorRow5Required.Visible = False
        Me.Close()
        Me.Dispose()
    End Sub
End Class
