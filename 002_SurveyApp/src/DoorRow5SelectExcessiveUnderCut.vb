''' <summary>
''' Lets the user answer yes or no by setting the default Survey_Detail_Form instance's drUndercut
''' selection to index 0 or 1, then closing and disposing itself.
''' </summary>
Public Class DoorRow5SelectExcessiveUnderCut

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        Survey_Detail_Form.drUndercut.SelectedIndex = 0
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        Survey_Detail_Form.drUndercut.SelectedIndex = 1
        Me.Close()
        Me.Dispose()
    End Sub
End Class
