''' <summary>
''' Records a yes, no or na answer for the self-latching dropdown on Survey_Detail_Form. The button
''' handlers feed SelectDescription, which sets list position 0, 1 or 2, closes the picker and gives
''' focus back to the detail form.
''' </summary>
Public Class HwRow11SelectSelfLatching
    Private Sub SelectDescription(ByVal pDescr As String)
        Dim vStrDescr As String = pDescr.ToLower
        ' For example, "no" selects index 1. Text outside the three cases changes nothing but
        ' still closes the picker.
        Select Case vStrDescr
            Case "yes"
                pDescr = "yes"
                Survey_Detail_Form.HrdSelfLatching.SelectedIndex = 0
            Case "no"
                pDescr = "no"
                Survey_Detail_Form.HrdSelfLatching.SelectedIndex = 1
            Case "na"
                pDescr = "na"
                Survey_Detail_Form.HrdSelfLatching.SelectedIndex = 2
        End Select
        Me.Close()
        Survey_Detail_Form.Focus()
    End Sub

    Private Sub btnYes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnYes.Click
        SelectDescription("yes")
    End Sub

    Private Sub btnNo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNo.Click
        SelectDescription("no")
    End Sub

    Private Sub btnNA_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNA.Click
        SelectDescription("na")
    End Sub
End Class
