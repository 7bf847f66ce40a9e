''' <summary>
''' Sets the survey form's seal integrity combo from one of four buttons. Each button carries an
''' item description in its Tag, which is looked up to get the combo's AssosiacId.
''' </summary>
Public Class HwRow9SelectIntegrity

    Private Sub btnComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComp.Click
        SelectDescription(btnComp.Tag)
    End Sub

    Private Sub btnMissing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMissing.Click
        SelectDescription(btnMissing.Tag)
    End Sub

    Private Sub btnDamaged_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDamaged.Click
        SelectDescription(btnDamaged.Tag)
    End Sub

    Private Sub btnNA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNA.Click
        SelectDescription(btnNA.Tag)
    End Sub

    ''' <summary>
    ''' The button's Tag is the item description (type 9) looked up for the seal integrity combo.
    ''' </summary>
    Private Sub SelectDescription(ByVal pDescr As String)
        Dim objItem As New dalItem
        Dim objItemDA As New dalItemDA
        objItem = objItemDA.GetHwRow9SealIntegrity(pDescr)

        ' When no item matches, the combo keeps its previous value, but the form still closes.
        If Not IsNothing(objItem) Then
            Survey_Detail_Form.cmbSealIntegrity.SelectedValue = objItem.AssosiacId
        End If
        Me.Close()
        ' Hands focus back to the survey form's default instance after this one closes.
        Survey_Detail_Form.Focus()
    End Sub
End Class
