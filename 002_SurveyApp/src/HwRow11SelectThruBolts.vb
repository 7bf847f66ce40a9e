''' <summary>
''' Sets the through-bolts dropdown on Survey_Detail_Form by looking up a cost record by its
''' description through dalThruBoltCostDA. Each button supplies one description, and the picker then
''' closes and hands focus back to the detail form.
''' </summary>
Public Class HwRow11SelectThruBolts
    Private Sub SelectDescription(ByVal pDescr As String)
        Dim bolts As dalThruBoltCost
        Dim boltsDA As dalThruBoltCostDA

        boltsDA = New dalThruBoltCostDA
        bolts = New dalThruBoltCost
        ' The lookup result replaces the object created just above. When no record is found, the
        ' result is Nothing and the dropdown keeps its current value.
        bolts = boltsDA.GetByDescription(pDescr)

        If Not IsNothing(bolts) Then
            ' The choice is made by matching the record's AssosiacId against the dropdown's
            ' values, not by a fixed index as in the yes/no pickers.
            Survey_Detail_Form.HrdThrubolts.SelectedValue = bolts.AssosiacId
        End If

        Me.Close()
        Survey_Detail_Form.Focus()
    End Sub

    Private Sub HwRow11SelectIntegrity_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub btnYes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnYes.Click
        SelectDescription("Yes")
    End Sub

    Private Sub btnNone_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNone.Click
        SelectDescription("None")
    End Sub

    Private Sub btnReplace_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReplace.Click
        SelectDescription("Replace")
    End Sub

    Private Sub btnNA_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNA.Click
        ' Descriptions are passed exactly as written, with no lowercasing.
        SelectDescription("N/A")
    End Sub
End Class
