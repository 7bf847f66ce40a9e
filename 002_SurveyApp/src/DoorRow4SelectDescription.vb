''' <summary>
''' Offers four time bands as buttons, each passing a fixed label to SelectDescription. That method
''' looks up the matching dalExcessiveMarginCost record by description and sets ExcMrgndescription
''' on Survey_Detail_Form to its AssosiacId. It then closes the dialog and returns focus to the
''' detail form.
''' </summary>
Public Class DoorRow4SelectDescription

    Private Sub btn15Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn15Min.Click
        SelectDescription("0-15 min")
    End Sub

    Private Sub btn30Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn30Min.Click
        SelectDescription("15-30 min")
    End Sub

    Private Sub btn45Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn45Min.Click
        SelectDescription("30-45 min")
    End Sub

    ''' <summary>
    ''' This handler is wired to Button1's Click event.
    ''' </summary>
    Private Sub btn60Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SelectDescription("45-60 min")
    End Sub

    Private Sub SelectDescription(ByVal pDescr As String)
        Dim o As New dalExcessiveMarginCost
        Dim oDa As New dalExcessiveMarginCostDA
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
        o = oDa.GetByDescription(pDescr)
        ' When no record matches, the form's current selection is left as it was, but the dialog
        ' still closes.
        If Not IsNothing(o) Then
            Survey_Detail_Form.ExcMrgndescription.SelectedValue = o.AssosiacId
        End If
        Me.Close()
        Me.Dispose()
        Survey_Detail_Form.Focus()
    End Sub
End Class
