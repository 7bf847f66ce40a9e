''' <summary>
''' Yes/No prompt that sets Survey_Detail_Form's frmTrans selection to index 0 for Yes or 1 for No,
''' then closes and disposes itself.
''' </summary>
Public Class FrameRow2SelectTransom

    Private Sub FrameRow2SelectCompliance_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        ' This depends on frmTrans listing Yes first and No second.
        Survey_Detail_Form.frmTrans.SelectedIndex = 0
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        Survey_Detail_Form.frmTrans.SelectedIndex = 1
        Me.Close()
        Me.Dispose()
    End Sub
End Class
