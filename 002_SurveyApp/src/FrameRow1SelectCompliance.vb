''' <summary>
''' Lets the user pick a compliance value for Survey_Detail_Form's default instance: loading hides
''' pnlCoordinatorCompl, and either button writes "Comp" or "Non Comp" into cmbCoordinatorCompl,
''' shows the panel again, then closes and disposes this dialog.
''' </summary>
Public Class FrameRow1SelectCompliance

    Private Sub btnComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComp.Click
        Survey_Detail_Form.cmbCoordinatorCompl.SelectedItem = "Comp"
        Survey_Detail_Form.pnlCoordinatorCompl.Visible = True
        Me.Close()
        Me.Dispose()

    End Sub

    Private Sub btnNonComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNonComp.Click
        Survey_Detail_Form.cmbCoordinatorCompl.SelectedItem = "Non Comp"
        Survey_Detail_Form.pnlCoordinatorCompl.Visible = True
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub FrameRow1SelectCompliance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Survey_Detail_Form.pnlCoordinatorCompl.Visible = False
    End Sub
End Class
