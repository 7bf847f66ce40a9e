''' <summary>
''' Admin dialog that adds a frame material (tblFrameMaterial). The survey form that opens it
''' (Survey_Detail_Form or CreateTypicalDoor) sets frmMatDes = 1 first; its frame material list is
''' then reloaded and the new material selected.
''' </summary>
Public Class Add_Material

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim materialDA As New dalFrameMaterialDA
        Dim material As New dalFrameMaterial
        Dim owner As Object = Me.Owner
        If txtDescription.Text.Trim = String.Empty Then
            MsgBox("Enter the description!")
        ElseIf materialDA.GetByDescription(txtDescription.Text.Trim).id > 0 Then
            MsgBox("This material already exists.")
        Else
            material.Description = txtDescription.Text.Trim
            material.AssosiacId = Guid.NewGuid.ToString
            If materialDA.Insert(material) > 0 Then
                If Not IsNothing(owner) AndAlso owner.frmMatDes = 1 Then
                    Dim cmb As ComboBox = If(TypeOf owner Is CreateTypicalDoor, CType(owner, CreateTypicalDoor).frmMater, CType(owner, Survey_Detail_Form).frmMater)
                    cmb.DisplayMember = "Description"
                    cmb.ValueMember = "AssosiacId"
                    cmb.DataSource = materialDA.GetAll()
                    owner.SelectFrameMaterial(material.AssosiacId)
                    owner.frmMatDes = 0
                End If
                txtDescription.Text = String.Empty
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        txtDescription.Text = String.Empty
        Me.Close()
    End Sub
End Class
