''' <summary>
''' Admin dialog that adds a door material with its costs (tblDoorMaterial). The survey form that
''' opens it (Survey_Detail_Form or CreateTypicalDoor) sets drMatDes = 1 first; its door material
''' list is then reloaded and the new material selected.
''' </summary>
Public Class AddDoorMaterial

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim materialDA As New dalDoorMaterialDA
        Dim material As New dalDoorMaterial
        Dim owner As Object = Me.Owner
        If txtDescription.Text.Trim = String.Empty Then
            MsgBox("Enter the description!")
        ElseIf Not IsNumeric(txtMaterialCost.Text) Or Not IsNumeric(txtLaborCost.Text) Then
            MsgBox("Please enter numeric value for Cost.")
        ElseIf materialDA.GetByDescription(txtDescription.Text.Trim).id > 0 Then
            MsgBox("This material already exists.")
        Else
            material.Description = txtDescription.Text.Trim
            material.MaterialCost = CDec(txtMaterialCost.Text)
            material.LaborCost = CDec(txtLaborCost.Text)
            material.AssosiacId = Guid.NewGuid.ToString
            If materialDA.Insert(material) > 0 Then
                If Not IsNothing(owner) AndAlso owner.drMatDes = 1 Then
                    Dim cmb As ComboBox = If(TypeOf owner Is CreateTypicalDoor, CType(owner, CreateTypicalDoor).drMater, CType(owner, Survey_Detail_Form).drMater)
                    cmb.DisplayMember = "Description"
                    cmb.ValueMember = "AssosiacId"
                    cmb.DataSource = materialDA.GetAll()
                    owner.SelectDoorMaterial(material.AssosiacId)
                    owner.drMatDes = 0
                End If
                ClearAndClose()
            End If
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ClearAndClose()
    End Sub

    ''' <summary>The callers reuse the default instance, so the boxes are emptied for the next time.</summary>
    Private Sub ClearAndClose()
        txtDescription.Text = String.Empty
        txtMaterialCost.Text = String.Empty
        txtLaborCost.Text = String.Empty
        Me.Close()
    End Sub
End Class
