''' <summary>
''' Each of four time-range buttons passes its own label to SelectDescription. That method looks up
''' the matching dalDoorDamageCost record by description and, when one is found, selects its
''' AssosiacId in Survey_Detail_Form.DoorDmgDescription. The dialog then closes, disposes itself and
''' returns focus to that form.
''' </summary>
Public Class DoorRow6SelectDescription

    Private Sub btn15Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn15Min.Click
        SelectDescription("0-15 min")
    End Sub

    Private Sub btn30Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn30Min.Click
        SelectDescription("15-30 min")
    End Sub

    Private Sub btn45Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn45Min.Click
        SelectDescription("30-45 min")
    End Sub

    Private Sub btn60Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn60Min.Click
        SelectDescription("45-60 min")
    End Sub

    Private Sub SelectDescription(ByVal pDescr As String)
        Dim dalDoorDamageCost As dalDoorDamageCost = New dalDoorDamageCost
        Dim dalDoorDamageCostDA As dalDoorDamageCostDA = New dalDoorDamageCostDA

        Select Case pDescr
            Case "0-15 min"
                pDescr = "0-15 min"
            Case "15-30 min"
                pDescr = "15-30 min"
            Case "30-45 min"
                pDescr = "30-45 min"
            Case "45-60 min"
                pDescr = "45-60 min"
        End Select


        ' The lookup key is the exact button label (for example "15-30 min" from btn30Min), so it
        ' must match the stored description text.
        dalDoorDamageCost = dalDoorDamageCostDA.GetByDescription(pDescr)
        ' When no record matches, the form's current selection stays unchanged, but the dialog
        ' still closes.
        If Not IsNothing(dalDoorDamageCost) Then
            Survey_Detail_Form.DoorDmgDescription.SelectedValue = dalDoorDamageCost.AssosiacId
        End If

        Me.Close()
        Me.Dispose()
        Survey_Detail_Form.Focus()
    End Sub

End Class
