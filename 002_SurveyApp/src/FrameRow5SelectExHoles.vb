''' <summary>
''' A Yes/No picker: it sets the detail form's frmHoles list to index 0 for Yes or index 1 for No,
''' then closes and disposes itself.
''' </summary>
Public Class FrameRow5SelectExHoles

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        Survey_Detail_Form.frmHoles.SelectedIndex = 0

        Close()
        Dispose()

    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        Survey_Detail_Form.frmHoles.SelectedIndex = 1

        Close()
        Dispose()

    End Sub
End Class
