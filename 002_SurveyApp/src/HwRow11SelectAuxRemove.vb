''' <summary>
''' A time-band picker dialog: each of the four buttons passes a fixed label to SelectDescription.
''' SelectDescription looks up the auxiliary hardware record with that description and puts its
''' AssosiacId into the detail form's category combo. It then closes the dialog and hands focus back
''' to Survey_Detail_Form.
''' </summary>
Public Class HwRow11SelectAuxRemove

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
        Dim objdalAuxHardware As New dalAuxHardware
        Dim objdalAuxHardwareDA As New dalAuxHardwareDA

        ' Every case assigns the same text it matched, so the lookup always receives the string
        ' the caller passed, including any unmatched text.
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

        objdalAuxHardware = objdalAuxHardwareDA.GetByDescription(pDescr)
        ' If no record matches, the combo keeps its previous selection, but the dialog still
        ' closes.
        If Not IsNothing(objdalAuxHardware) Then
            Survey_Detail_Form.cmbAuxHardwareCategory.SelectedValue = objdalAuxHardware.AssosiacId
        End If

        ' The dialog closes first and the detail form then takes focus.
        Me.Close()
        Survey_Detail_Form.Focus()

    End Sub
End Class
