''' <summary>
''' A two-button picker that sets the detail form's transom compliance combo to "Comp" or "Non
''' Comp". It then reveals the frame transom row panel and closes itself.
''' </summary>
Public Class FrameRow2SelectCompliance
    Private Sub btnComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComp.Click
        Survey_Detail_Form.cmbTransomComp.SelectedItem = "Comp"
        ' The transom row panel is made visible only after a choice is made, so it also appears on
        ' "Non Comp".
        Survey_Detail_Form.pnlFrameTransomRow.Visible = True

        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnNonComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNonComp.Click
        Survey_Detail_Form.cmbTransomComp.SelectedItem = "Non Comp"
        Survey_Detail_Form.pnlFrameTransomRow.Visible = True

        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub FrameRow2SelectCompliance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
