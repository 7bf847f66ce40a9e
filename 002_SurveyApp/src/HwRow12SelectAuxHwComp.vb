''' <summary>
''' Each button passes a fixed key to SelectDescription, which sets the HrdULLabel drop-down on
''' Survey_Detail_Form to index 0 or 1, closes this picker and returns focus to that form.
''' </summary>
Public Class HwRow12SelectAuxHwComp

    Private Sub btnComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnComp.Click
        SelectDescription("comp")
    End Sub

    Private Sub btnNonComp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNonComp.Click
        SelectDescription("non comp")
    End Sub

    Private Sub SelectDescription(ByVal pDescr As String)

        'Set drop down list box based on description selected.
        Select Case pDescr.ToLower
            ' Text that matches no case leaves the list unchanged, but the form still closes.
            Case "comp"
                pDescr = "comp"
                Survey_Detail_Form.HrdULLabel.SelectedIndex = 0
            Case "non comp"
                pDescr = "non comp"
                Survey_Detail_Form.HrdULLabel.SelectedIndex = 1
        End Select

        'Close form.
        Me.Close()

        'Set focus on Survey_Detail_Form
        Survey_Detail_Form.Focus()
    End Sub

End Class
