Public Class DoorRow1SelectMaterial

    ''' <summary>
    ''' One button per row of tblDoorMaterial; its Tag is the AssosiacId that drMater takes.
    ''' </summary>
    Private Sub DoorRow1SelectMaterial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = New dalDoorMaterialDA().GetAll()
        AppUtility.AddChoiceButtons(flpChoices, dt, "Description", AddressOf btnChoice_Click)
    End Sub

    Private Sub btnChoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Survey_Detail_Form.drMater.SelectedValue = CType(sender, Button).Tag
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
