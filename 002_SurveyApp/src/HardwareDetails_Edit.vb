''' <summary>
''' Grid editor for the whole hardware catalogue (tblItem, every item type): rows are changed, added
''' or deleted in the grid, and Save writes those changes through dalItemDA.
''' </summary>
Public Class HardwareDetails_Edit
    ''' <summary>
    ''' The grid's bound table. Its row states record the edits that Save turns into dalItemDA
    ''' calls.
    ''' </summary>
    Private dtItems As DataTable

    Private Sub HardwareDetails_Edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadItems()
    End Sub

    Private Sub LoadItems()
        Dim itemDA As New dalItemDA
        dtItems = itemDA.GetAll()
        dgvItems.DataSource = dtItems
        ' A Nothing table leaves the grid empty and skips hiding key columns that would not exist.
        If IsNothing(dtItems) Then Exit Sub
        dgvItems.Columns("ItemId").Visible = False
        dgvItems.Columns("AssosiacId").Visible = False
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim itemDA As New dalItemDA
        If IsNothing(dtItems) Then Exit Sub
        ' Commits the cell being edited so its value reaches the DataRow before the row states are
        ' read.
        dgvItems.EndEdit()
        For Each r As DataRow In dtItems.Rows
            Dim itemObj As New dalItem
            If r.RowState = DataRowState.Deleted Then
                ' A deleted row's current values cannot be read, so the key comes from its
                ' Original version.
                itemObj.AssosiacId = r("AssosiacId", DataRowVersion.Original).ToString
                itemDA.Delete(itemObj)
            ElseIf r.RowState <> DataRowState.Unchanged Then
                itemObj.itemDescription = r("itemDescription").ToString
                itemObj.itemProductNumber = r("itemProductNumber").ToString
                itemObj.itemMaterialCost = r("itemMaterialCost").ToString
                itemObj.itemLaborCost = r("itemLaborCost").ToString
                ' Val turns a blank or non-numeric type into 0.
                itemObj.itemType = Val(r("itemType").ToString)
                If r.RowState = DataRowState.Added Then
                    ' Added rows always get a fresh AssosiacId, whatever was typed in the grid.
                    itemObj.AssosiacId = Guid.NewGuid.ToString
                    itemDA.Insert(itemObj)
                Else
                    itemObj.ItemId = r("ItemId")
                    itemObj.AssosiacId = r("AssosiacId").ToString
                    itemDA.Update(itemObj)
                End If
            End If
        Next
        ' Reloading replaces the table and its row states, so a second Save does not repeat the
        ' same inserts or deletes.
        LoadItems()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
