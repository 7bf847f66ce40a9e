''' <summary>
''' Lists the catalogue items (tblItem) of the current item type, set by Maintenance_tables in
''' AppUtility.ItemType, and lets the user edit, delete or add them. New clears the selection, so
''' the next Save adds a row; with an item selected, Save updates it. The list reloads after each change.
''' </summary>
Public Class ItemDetails_Edit

    Private Sub ItemDetails_Edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Edit " & Item.GetItemType(AppUtility.ItemType) & " Items"
        LoadList()
    End Sub

    Private Sub LoadList()
        Dim itemDA As New dalItemDA
        ' Members are set before the source so SelectedValue is the id while the list binds.
        cboItem.DisplayMember = "itemDescription"
        cboItem.ValueMember = "AssosiacId"
        cboItem.DataSource = itemDA.GetAllByItemType(Integer.Parse(AppUtility.ItemType))
        cboItem.SelectedIndex = -1
        ClearFields()
    End Sub

    Private Sub ClearFields()
        txtDescr.Text = String.Empty
        txtProductNumber.Text = String.Empty
        txtMaterialCost.Text = String.Empty
        txtLaborCost.Text = String.Empty
    End Sub

    Private Sub cboItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboItem.SelectedIndexChanged
        Dim itemDA As New dalItemDA
        Dim itemObj As dalItem
        If cboItem.SelectedIndex < 0 Then Exit Sub
        itemObj = itemDA.GetByAssosiacId(cboItem.SelectedValue)
        If Not IsNothing(itemObj) Then
            txtDescr.Text = itemObj.itemDescription
            txtProductNumber.Text = itemObj.itemProductNumber
            txtMaterialCost.Text = itemObj.itemMaterialCost
            txtLaborCost.Text = itemObj.itemLaborCost
        End If
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        cboItem.SelectedIndex = -1
        ClearFields()
        txtDescr.Focus()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim itemDA As New dalItemDA
        Dim itemObj As New dalItem
        Dim saved As Integer
        If txtDescr.Text.Trim = String.Empty Then
            MsgBox("Enter the description!")
            Exit Sub
        ElseIf Not IsNumeric("0" & txtMaterialCost.Text) Or Not IsNumeric("0" & txtLaborCost.Text) Then
            ' The "0" prefix lets a cost be left empty.
            MsgBox("Please enter numeric value for Cost.")
            Exit Sub
        End If
        itemObj.itemDescription = txtDescr.Text.Trim
        itemObj.itemProductNumber = txtProductNumber.Text
        itemObj.itemMaterialCost = txtMaterialCost.Text
        itemObj.itemLaborCost = txtLaborCost.Text
        itemObj.itemType = Integer.Parse(AppUtility.ItemType)
        If cboItem.SelectedIndex >= 0 Then
            itemObj.AssosiacId = cboItem.SelectedValue
            saved = itemDA.UpdateByAssosiacId(itemObj)
        Else
            itemObj.AssosiacId = Guid.NewGuid.ToString
            saved = itemDA.Insert(itemObj)
        End If
        If saved > 0 Then
            MsgBox("Data Saved Successfully.")
            LoadList()
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim itemDA As New dalItemDA
        Dim itemObj As New dalItem
        If cboItem.SelectedIndex < 0 Then
            MsgBox("Please select the item")
        ElseIf MsgBox("Delete " & cboItem.Text & "?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            itemObj.AssosiacId = cboItem.SelectedValue
            itemDA.Delete(itemObj)
            LoadList()
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
