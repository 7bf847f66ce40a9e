Public Class FrameRow3SelectMaterial

    ''' <summary>
    ''' One button per side light type (tblFrameSideLightType); its Tag is the AssosiacId that
    ''' cmbSideLightMaterialType takes.
    ''' </summary>
    Private Sub FrameRow3SelectMaterial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As DataTable = New dalFrameSideLightTypeDA().GetAll()
        AppUtility.AddChoiceButtons(flpChoices, dt, "Description", AddressOf btnChoice_Click)
    End Sub

    Private Sub btnChoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Survey_Detail_Form.cmbSideLightMaterialType.SelectedValue = CType(sender, Button).Tag
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
