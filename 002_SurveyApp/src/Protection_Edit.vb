''' <summary>
''' Edit-mode counterpart of Protection, as PairHardware_Edit is of PairHardware: lists the protection
''' lines (tblProtection) of the current facility and adds, updates or deletes them. Items are the
''' catalogue's protection items, finishes those stored under the protection type.
''' </summary>
Public Class Protection_Edit

    ''' <summary>Id of the row last loaded by double-click; Update writes to it. 0 until a row is loaded.</summary>
    Private protectionId As Integer

    Private Sub Protection_Edit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim itemDA As New dalItemDA
        Dim finishesDA As New dalFinishesDA
        Bind_Data()
        ' Members are set before the sources so the handlers see ids, not row views, while binding.
        hrdProtection.DisplayMember = "itemDescription"
        hrdProtection.ValueMember = "AssosiacId"
        hrdProtection.DataSource = itemDA.GetAllByItemType(Item.ItemType.Protection)
        protectionFinishes.DisplayMember = "finishesDescr"
        protectionFinishes.ValueMember = "AssosiacId"
        protectionFinishes.DataSource = finishesDA.GetByItemType(Item.ItemType.Protection)
        ClearFields()
    End Sub

    ''' <summary>
    ''' "NONE" (any case) hides and clears finish and compliance; any other item shows them and defaults the
    ''' compliance to "Comp".
    ''' </summary>
    Private Sub hrdProtection_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles hrdProtection.SelectedIndexChanged
        Dim isNone As Boolean = UCase(hrdProtection.Text) = "NONE"
        protectionFinishes.Visible = Not isNone
        lblProtectionFinishes.Visible = Not isNone
        protectionCompl.Visible = Not isNone
        lblProtectionCompl.Visible = Not isNone
        If isNone Then
            protectionFinishes.SelectedIndex = -1
            protectionCompl.SelectedIndex = -1
        ElseIf hrdProtection.SelectedIndex >= 0 And protectionCompl.SelectedIndex = -1 Then
            protectionCompl.SelectedIndex = 0
        End If
        SetCosts()
    End Sub

    Private Sub protectionCompl_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles protectionCompl.SelectedIndexChanged
        SetCosts()
    End Sub

    ''' <summary>
    ''' "Non Comp" (index 1) shows the chosen item's catalogue costs; otherwise the costs are hidden
    ''' and zeroed, so a save stores 0.
    ''' </summary>
    Private Sub SetCosts()
        Dim itemDA As New dalItemDA
        Dim itemObj As dalItem = Nothing
        Dim nonComp As Boolean = protectionCompl.SelectedIndex = 1
        protectionCost.Visible = nonComp
        protectionLabor.Visible = nonComp
        If hrdProtection.SelectedIndex >= 0 Then itemObj = itemDA.GetByAssosiacId(hrdProtection.SelectedValue)
        If Not nonComp Then
            protectionCost.Text = 0
            protectionLabor.Text = 0
        ElseIf Not IsNothing(itemObj) Then
            protectionCost.Text = itemObj.itemMaterialCost
            protectionLabor.Text = itemObj.itemLaborCost
        End If
    End Sub

    Private Sub ClearFields()
        protectionId = 0
        hrdProtection.SelectedIndex = -1
        protectionFinishes.SelectedIndex = -1
        protectionCompl.SelectedIndex = -1
        protectionCost.Text = String.Empty
        protectionLabor.Text = String.Empty
    End Sub

    ''' <summary>Lists the facility's lines with the stored item and finish ids shown as descriptions.</summary>
    Private Sub Bind_Data()
        Dim protectionDA As New dalProtectionDA
        Dim itemDA As New dalItemDA
        Dim finishesDA As New dalFinishesDA
        Dim dt As New DataTable
        Dim rows As DataTable = protectionDA.GetAllForFacilityId(dalFacilityShared.FacilityId)
        For Each c As String In New String() {"ProtectionId", "Description", "Finishes", "Compl", "Material Cost", "Labor Cost"}
            dt.Columns.Add(c)
        Next
        If Not IsNothing(rows) Then
            For Each dr As DataRow In rows.Rows
                Dim itemObj As dalItem = itemDA.GetByAssosiacId(dr("proItem").ToString)
                Dim finishesObj As dalFinishes = finishesDA.GetByAssosiacId(dr("proFinishes").ToString)
                dt.Rows.Add(dr("ProtectionId"), If(IsNothing(itemObj), "", itemObj.itemDescription), If(IsNothing(finishesObj), "", finishesObj.finishesDescr), dr("proCompl"), dr("proMaterial"), dr("proLabor"))
            Next
        End If
        dgvProtectionList.DataSource = dt
        dgvProtectionList.Columns(0).Visible = False
    End Sub

    ''' <summary>Loads the row into the fields; its stored costs are set last, over the catalogue costs.</summary>
    Private Sub dgvProtectionList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvProtectionList.CellDoubleClick
        Dim protectionDA As New dalProtectionDA
        Dim pro As dalProtection
        If e.RowIndex < 0 Then Exit Sub
        pro = protectionDA.GetById(dgvProtectionList.Rows(e.RowIndex).Cells(0).Value)
        If IsNothing(pro) OrElse pro.ProtectionId = 0 Then Exit Sub
        protectionId = pro.ProtectionId
        hrdProtection.SelectedValue = pro.proItem
        protectionFinishes.SelectedValue = pro.proFinishes
        protectionCompl.Text = pro.proCompl
        protectionCost.Text = pro.proMaterial
        protectionLabor.Text = pro.proLabor
    End Sub

    ''' <summary>Copies the fields into pro; the caller has checked that an item is chosen.</summary>
    Private Sub ReadFields(ByVal pro As dalProtection)
        pro.proItem = hrdProtection.SelectedValue
        pro.proFinishes = protectionFinishes.SelectedValue
        pro.proCompl = protectionCompl.Text
        pro.proMaterial = protectionCost.Text
        pro.proLabor = protectionLabor.Text
    End Sub

    Private Function FieldsComplete() As Boolean
        If hrdProtection.SelectedIndex < 0 Or (protectionCompl.Visible And (protectionFinishes.SelectedIndex < 0 Or protectionCompl.SelectedIndex < 0)) Then
            MsgBox("Please select the list items.")
            Return False
        End If
        Return True
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim protectionDA As New dalProtectionDA
        Dim pro As New dalProtection
        If Not FieldsComplete() Then Exit Sub
        ReadFields(pro)
        pro.FacilityId = dalFacilityShared.FacilityId
        pro.AssosiacId = Guid.NewGuid.ToString()
        If protectionDA.Insert(pro) > 0 Then
            MsgBox("Data Saved Successfully.")
            Bind_Data()
            ClearFields()
        End If
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Dim protectionDA As New dalProtectionDA
        ' Read first so the columns this form does not show (compliance, adjustment) keep their values.
        Dim pro As dalProtection = protectionDA.GetById(protectionId)
        If protectionId = 0 OrElse IsNothing(pro) Then
            MsgBox("Please double click on the row header you want to update.")
        ElseIf FieldsComplete() Then
            ReadFields(pro)
            If protectionDA.UpdateDescription(pro) > 0 Then
                MsgBox("Data Updated Successfully.")
                Bind_Data()
                ClearFields()
            End If
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim protectionDA As New dalProtectionDA
        Dim pro As New dalProtection
        If IsNothing(dgvProtectionList.CurrentRow) Then
            MessageBox.Show("Please select the record.")
            Exit Sub
        End If
        pro.ProtectionId = dgvProtectionList.CurrentRow.Cells(0).Value
        If protectionDA.Delete(pro) > 0 Then
            Bind_Data()
            ClearFields()
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
