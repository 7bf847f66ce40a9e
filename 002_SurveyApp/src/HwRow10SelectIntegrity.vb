''' <summary>
''' A picker that sets the integrity choice on Survey_Detail_Form. Each button passes its Tag text
''' to SelectDescription, which looks up the matching item, closes the picker and returns focus to
''' the detail form.
''' </summary>
Public Class HwRow10SelectIntegrity

    Private Sub HwRow10SelectIntegrity_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnDamaged_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDamaged.Click

        SelectDescription(btnDamaged.Tag)

    End Sub

    Private Sub btnMissing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMissing.Click

        SelectDescription(btnMissing.Tag)

    End Sub

    Private Sub btnComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComp.Click
        SelectDescription(btnComp.Tag)
    End Sub

    Private Sub SelectDescription(ByVal pDescr As String)

        Dim objItem As New dalItem
        Dim objItemDA As New dalItemDA
        ' The button's Tag is the description key for GetHwRow10Integrity, and the returned item's
        ' AssosiacId becomes the combo's SelectedValue.
        objItem = objItemDA.GetHwRow10Integrity(pDescr)

        ' If the lookup returns nothing, the combo keeps its current value, but the picker still
        ' closes.
        If IsNothing(objItem) = False Then
            Survey_Detail_Form.cmbHss2000.SelectedValue = objItem.AssosiacId
        End If
        Me.Close()
        Survey_Detail_Form.Focus()
    End Sub


    Private Sub btnNA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNA.Click
        SelectDescription(btnNA.Tag)
    End Sub
End Class
