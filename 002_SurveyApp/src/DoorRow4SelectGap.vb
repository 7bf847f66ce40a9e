''' <summary>
''' Each button passes its Tag text to SelectDescription, including the Other button, whose handler
''' sits at the end. SelectDescription makes that text the selected item of cmbExMarginSize on the
''' shared Survey_Detail_Form instance. It then closes this picker and returns focus to the survey
''' form. Because the Tag string itself becomes the selection, each Tag must match an entry in that
''' combo's item list exactly.
''' </summary>
Public Class DoorRow4SelectGap

    Private Sub btn3_16_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn3_16.Click
        SelectDescription(btn3_16.Tag)
    End Sub

    Private Sub btn1_4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn1_4.Click
        SelectDescription(btn1_4.Tag)
    End Sub

    Private Sub btn5_16_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn5_16.Click
        SelectDescription(btn5_16.Tag)
    End Sub

    Private Sub btn3_8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn3_8.Click
        SelectDescription(btn3_8.Tag)
    End Sub

    Private Sub btn7_16_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn7_16.Click
        SelectDescription(btn7_16.Tag)
    End Sub

    Private Sub btn1_2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn1_2.Click
        SelectDescription(btn1_2.Tag)
    End Sub


    Private Sub SelectDescription(ByVal pDescr As String)
        Dim BottomCost As New dalDoorExcessiveMarginSize
        Dim BottomCostDA As New dalDoorExcessiveMarginSizeDA
        Survey_Detail_Form.cmbExMarginSize.SelectedItem = pDescr
        Me.Close()
        Survey_Detail_Form.Focus()
    End Sub

    Private Sub btnOther_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOther.Click
        SelectDescription(btnOther.Tag)
    End Sub
End Class
