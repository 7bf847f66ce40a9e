''' <summary>
''' Answers the side light question on the survey form's default instance by selecting its Yes or No
''' entry by index, then closes and disposes itself.
''' </summary>
Public Class FrameRow3SelectSideLight

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        ' frmSideLight lists Yes then No.
        Survey_Detail_Form.frmSideLight.SelectedIndex = 0
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        Survey_Detail_Form.frmSideLight.SelectedIndex = 1
        Me.Close()
        Me.Dispose()
    End Sub
End Class
