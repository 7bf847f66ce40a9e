''' <summary>
''' Lets the user pick one of four time-range labels with a button. Each handler passes its label to
''' SelectDescription. SelectDescription looks up the damage-cost record with that description and
''' selects its AssosiacId in the detail form's frmDmgDescription list. It then closes this form and
''' returns focus to the detail form.
''' </summary>
Public Class FrameRow4SelectDescription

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

        Dim objDmgCost As New dalDamageCost()
        Dim objDmgCostDA As New dalDamageCostDA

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

        objDmgCost = objDmgCostDA.GetByDescription(pDescr)

        ' When no record has this description, the detail form's current selection is kept
        ' unchanged.
        If (Not IsNothing(objDmgCost)) Then
            Survey_Detail_Form.frmDmgDescription.SelectedValue = objDmgCost.AssosiacId
        End If

        ' The form closes whether or not a match was found, so every button press ends this
        ' picker.
        Close()
        Dispose()
        Survey_Detail_Form.Focus()
    End Sub
End Class
