''' <summary>
''' Offers Yes and No buttons; both only close the dialog and record nothing on another form.
''' </summary>
Public Class DoorRow3SelectGlassLabel

    Private Sub btnYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYes.Click
        Me.Close()
    End Sub

    Private Sub btnNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNo.Click
        Me.Close()
    End Sub

End Class
