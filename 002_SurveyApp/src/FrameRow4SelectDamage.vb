''' <summary>
''' Answers the frame damage question on the survey form's default instance with Yes or No by index.
''' The third entry, Replace, is not offered here.
''' </summary>
Public Class FrameRow4SelectDamage

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        ' frmDamage lists Yes, No, Replace.
        Survey_Detail_Form.frmDamage.SelectedIndex = 0
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        Survey_Detail_Form.frmDamage.SelectedIndex = 1
        Me.Close()
        Me.Dispose()
    End Sub
End Class
