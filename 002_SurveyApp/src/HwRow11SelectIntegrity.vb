''' <summary>
''' An integrity picker: each button sends its own Tag as the description. SelectDescription passes
''' it to dalItemDA.GetHwRow11Integrity and, on a match, puts the item's AssosiacId into the fire
''' pin integrity combo. It then closes both this dialog and HwRow10SelectIntumescentSeal before
''' refocusing the detail form.
''' </summary>
Public Class HwRow11SelectIntegrity

    Private Sub btnDamaged_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDamaged.Click
        ' The lookup text comes from the button's Tag, not its caption, so changing a Tag changes
        ' which item is found.
        SelectDescription(btnDamaged.Tag)
    End Sub

    Private Sub btnMissing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMissing.Click
        SelectDescription(btnMissing.Tag)
    End Sub

    Private Sub btnComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComp.Click
        SelectDescription(btnComp.Tag)
    End Sub

    Private Sub SelectDescription(ByVal pDescr As String)
        Dim objdalItemDA As dalItemDA
        Dim objdalItem As New dalItem
        objdalItemDA = New dalItemDA

        objdalItem = objdalItemDA.GetHwRow11Integrity(pDescr)
        If Not IsNothing(objdalItem) Then
            Survey_Detail_Form.cmbFirePinIntegrity.SelectedValue = objdalItem.AssosiacId
        End If

        ' The intumescent seal picker is closed too, so it does not stay open after the integrity
        ' value is chosen.
        HwRow10SelectIntumescentSeal.Close()
        Me.Close()
        Survey_Detail_Form.Focus()


    End Sub

    Private Sub HwRow11SelectIntegrity_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnNA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNA.Click
        SelectDescription(btnNA.Tag)
    End Sub
End Class
