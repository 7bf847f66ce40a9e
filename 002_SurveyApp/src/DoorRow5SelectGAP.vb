''' <summary>
''' Each size button, including Other, sends its Tag to SelectDescription rather than its caption,
''' so what the detail form receives is set by the Tags. SelectDescription converts the Tag to a
''' string, makes it the selected item of the default Survey_Detail_Form instance's
''' cmbExUnderCutSize combo, closes this picker, and returns focus to the detail form.
''' </summary>
Public Class DoorRow5SelectGAP

    Private Sub btn3_16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3_16.Click
        SelectDescription(btn3_16.Tag)
    End Sub

    Private Sub btn1_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn1_4.Click
        SelectDescription(btn1_4.Tag)
    End Sub

    Private Sub btn5_16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn5_16.Click
        SelectDescription(btn5_16.Tag)
    End Sub


    Private Sub btn3_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn3_8.Click
        SelectDescription(btn3_8.Tag)
    End Sub

    Private Sub btn7_16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn7_16.Click
        SelectDescription(btn7_16.Tag)
    End Sub


    Private Sub SelectDescription(ByVal pDescr As String)

        Survey_Detail_Form.cmbExUnderCutSize.SelectedItem = pDescr
        Me.Close()
        Survey_Detail_Form.Focus()

    End Sub

    Private Sub btnOther_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOther.Click
        SelectDescription(btnOther.Tag)

    End Sub
End Class
