' Offers four time-band buttons for door signage, each passing its band text to SelectDescription.
' That method looks the band up through the data layer and selects the matching entry in
' Survey_Detail_Form's description combo. It then closes the dialog and returns focus to the
' detail form.
Imports DAL.DataLayer
Imports DAL.DataLayer.DA

Public Class DoorRow6SelectSignageDescription
    Private Sub btn15Min_Click(sender As System.Object, e As System.EventArgs) Handles btn15Min.Click
        SelectDescription("0-15 min")
    End Sub

    Private Sub btn30Min_Click(sender As System.Object, e As System.EventArgs) Handles btn30Min.Click
        SelectDescription("15-30 min")
    End Sub

    Private Sub btn45Min_Click(sender As System.Object, e As System.EventArgs) Handles btn45Min.Click
        SelectDescription("30-45 min")

    End Sub

    Private Sub btn60Min_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        SelectDescription("45-60 min")

    End Sub

    Private Sub SelectDescription(pDescr As String)
        Dim dal As New dalDoorSignage
        Dim dalBase As New dalDoorSignageDA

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

        ' The combo entry selected is the one whose value equals the record's AssosiacId. When the
        ' lookup returns Nothing, the combo keeps its current value, but the dialog still closes.
        dal = dalBase.GetByDescription(pDescr)
        If Not IsNothing(dal) Then
            Survey_Detail_Form.cmbSignageDescription.SelectedValue = dal.AssosiacId
        End If

        Me.Close()
        Me.Dispose()

        ' Focus goes back to the detail form after this dialog is disposed, so data entry
        ' continues there.
        Survey_Detail_Form.Focus()

    End Sub
End Class
