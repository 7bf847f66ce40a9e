''' <summary>
''' A two-button picker that copies the clicked button's Tag into the intumescent seal combo box on
''' Survey_Detail_Form as its SelectedItem, then closes.
''' </summary>
Public Class HwRow10SelectIntumescentSeal

    Private Sub btnCatA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCatA.Click

        Survey_Detail_Form.cmbIntumescentSeal.SelectedItem = btnCatA.Tag()
        Me.Close()

    End Sub

    Private Sub btnCatB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCatB.Click

        Survey_Detail_Form.cmbIntumescentSeal.SelectedItem = btnCatB.Tag()
        Me.Close()

    End Sub

End Class
