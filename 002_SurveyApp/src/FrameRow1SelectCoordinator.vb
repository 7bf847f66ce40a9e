''' <summary>
''' Sets Survey_Detail_Form's cmbCoordinator to "Yes" or "No" and closes; only "Yes" makes
''' pnlFrameCoordinator visible, while "No" leaves it as it was.
''' </summary>
Public Class FrameRow1SelectCoordinator

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        Survey_Detail_Form.cmbCoordinator.SelectedItem = "Yes"
        Survey_Detail_Form.pnlFrameCoordinator.Visible = True
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        Survey_Detail_Form.cmbCoordinator.SelectedItem = "No"
        Me.Close()
        Me.Dispose()
    End Sub
End Class
