''' <summary>
''' Each of the two repair buttons looks up a door-bottom cost record by its Tag text. When a record
''' is found, its AssosiacId becomes the selected value of DoorbtmDescription; otherwise the current
''' selection is left alone. Each then focuses drDamage and closes and disposes this form. The
''' replace button skips the lookup and sets drDamage to index 2 directly.
''' </summary>
Public Class DoorRow5SelectDescription

    Private Sub btn15Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDoorButtomRepair.Click
        SelectDescription(btnDoorButtomRepair.Tag)
        Survey_Detail_Form.drDamage.Focus()
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btn30Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnThresholdRepair.Click
        SelectDescription(btnThresholdRepair.Tag)
        Survey_Detail_Form.drDamage.Focus()
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub SelectDescription(ByVal pDescr As String)
        Dim BottomCost As New dalDoorBottomCost
        Dim BottomCostDA As New dalDoorBottomCostDA

        BottomCost = BottomCostDA.GetByDescription(pDescr)
        If Not IsNothing(BottomCost) Then Survey_Detail_Form.DoorbtmDescription.SelectedValue = BottomCost.AssosiacId
    End Sub

    Private Sub btnReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReplace.Click
        Survey_Detail_Form.drDamage.SelectedIndex = 2
        Me.Close()
        Me.Dispose()
    End Sub
End Class
