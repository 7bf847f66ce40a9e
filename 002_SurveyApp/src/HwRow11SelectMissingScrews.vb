''' <summary>
''' A Yes/No/N-A picker that sets the detail form's HrdScrews combo directly by position, with no
''' database lookup.
''' </summary>
Public Class HwRow11SelectMissingScrews

    Private Sub SelectDescription(ByVal pDescr As String)
        ' The comparison is made on lowercase text, so "Yes" also matches.
        Select Case pDescr.ToLower
            Case "yes"
                pDescr = "yes"
                ' Indexes 0, 1 and 2 rely on HrdScrews listing its items in the order yes, no, na.
                Survey_Detail_Form.HrdScrews.SelectedIndex = 0
            Case "no"
                pDescr = "no"
                Survey_Detail_Form.HrdScrews.SelectedIndex = 1
            Case "na"
                pDescr = "na"
                Survey_Detail_Form.HrdScrews.SelectedIndex = 2
        End Select

        ' Unmatched text changes nothing, but the dialog still closes.
        Me.Close()
        Survey_Detail_Form.Focus()

    End Sub


    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        SelectDescription("yes")
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        SelectDescription("no")
    End Sub


    Private Sub btnNA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNA.Click
        SelectDescription("na")
    End Sub
End Class
