Public Class FrameRow6SelectDWPenetration

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        SelectPenetration(0)
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        SelectPenetration(1)
    End Sub

    Private Sub btnDrawing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrawing.Click
        SelectPenetration(2)
    End Sub

    ''' <summary>
    ''' frmPenetration lists Yes, No, Drawing Required; 1 and 2 are followed by the description prompt.
    ''' </summary>
    Private Sub SelectPenetration(ByVal pIndex As Integer)
        Survey_Detail_Form.frmPenetration.SelectedIndex = pIndex
        Me.Close()
        Me.Dispose()
    End Sub
End Class
