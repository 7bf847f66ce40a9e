''' <summary>
''' Compliance picker that writes "Comp" or "Non Comp" into Survey_Detail_Form's cmbSideLightComp,
''' shows the side light row panel, and then closes itself.
''' </summary>
Public Class FrameRow3SelectCompliance

    Private Sub btnComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComp.Click
        ' The string must match an item already in the combo's list, or no item ends up selected.
        Survey_Detail_Form.cmbSideLightComp.SelectedItem = "Comp"
        Survey_Detail_Form.pnlFrameSideLightRow.Visible = True
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnNonComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNonComp.Click
        Survey_Detail_Form.cmbSideLightComp.SelectedItem = "Non Comp"
        Survey_Detail_Form.pnlFrameSideLightRow.Visible = True
        Me.Close()
        Me.Dispose()
    End Sub
End Class
