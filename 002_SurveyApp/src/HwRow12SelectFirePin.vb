''' <summary>
''' Four buttons map yes, no, na and replace to indexes 0 to 3 of the HrdPin drop-down on
''' Survey_Detail_Form through SelectDescription, which then closes this picker and returns focus to
''' that form.
''' </summary>
Public Class HwRow12SelectFirePin

    Private Sub SelectDescription(ByVal pDescr As String)

        'Set drop down list box based on description selected.
        Select Case pDescr.ToLower
            ' Matching uses the lowercased text, and each index must follow the item order in
            ' HrdPin; text that matches no case only closes the form.
            Case "yes"
                pDescr = "yes"
                Survey_Detail_Form.HrdPin.SelectedIndex = 0
            Case "no"
                pDescr = "no"
                Survey_Detail_Form.HrdPin.SelectedIndex = 1
            Case "na"
                pDescr = "na"
                Survey_Detail_Form.HrdPin.SelectedIndex = 2
            Case "replace"
                pDescr = "replace"
                Survey_Detail_Form.HrdPin.SelectedIndex = 3
        End Select

        'Close form.
        Me.Close()

        'Set focus on Survey_Detail_Form
        Survey_Detail_Form.Focus()
    End Sub
    ''' <summary>
    ''' Each handler passes a fixed lowercase key, so ToLower never changes it here.
    ''' </summary>
    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        SelectDescription("yes")
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        SelectDescription("no")
    End Sub

    Private Sub btnNA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNA.Click
        SelectDescription("na")
    End Sub

    Private Sub btnReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReplace.Click
        SelectDescription("replace")
    End Sub
End Class
