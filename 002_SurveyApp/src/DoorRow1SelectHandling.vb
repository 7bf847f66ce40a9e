Public Class DoorRow1SelectHandling

    ''' <summary>
    ''' One button per row of tblDoorHandling; its Tag is the AssosiacId that drHand takes.
    ''' </summary>
    Private Sub DoorRow1SelectHandling_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = New dalDoorHandlingDA().GetAll()
        AppUtility.AddChoiceButtons(flpChoices, dt, "Description", AddressOf btnChoice_Click)
    End Sub

    Private Sub btnChoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Survey_Detail_Form.drHand.SelectedValue = CType(sender, Button).Tag
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
