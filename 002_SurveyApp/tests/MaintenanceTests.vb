Imports System.Reflection
Imports SurveyApp.My

''' <summary>Main menu, Edit Component Types (Maintenance_tables) and the dialogs its list opens, behind the licence check.</summary>
Public Class MaintenanceTests
    ''' <summary>
    ''' A fresh database each time, so the seeded rows counted below are the same for every test.
    ''' </summary>
    Public Sub New()
        TestDb.Fresh()
    End Sub

    ''' <summary>Logs in, opens Maintenance from the main menu and checks a category.</summary>
    Private Shared Function Open(category As String) As Maintenance_tables
        StartTests.LogIn("admin", "admin")
        Ui.Click(MyProject.Forms.frmWelcome.btnMaintenance)
        Dim m = MyProject.Forms.Maintenance_tables
        ' Searches child controls too, since the radio button may sit inside a container. The
        ' first match is used.
        Dim rb = CType(m.Controls.Find("rdbtn" & category, True)(0), RadioButton)
        ' Unchecking first makes setting Checked raise a change even when this category was
        ' already checked, so the tables list is loaded for it.
        rb.Checked = False : rb.Checked = True
        Return m
    End Function

    Private Shared Sub Pick(c As ComboBox, text As String)
        ' FindStringExact returns -1 for text not in the list, which clears the selection.
        c.SelectedIndex = c.FindStringExact(text)
    End Sub

    Private Shared Function Listed(c As ComboBox) As String
        ' Joins the displayed text of every item with commas, e.g. "N/A,US26D".
        Return String.Join(",", c.Items.Cast(Of Object).Select(Function(i) c.GetItemText(i)))
    End Function

    Private Shared Function Db(sql As String) As String
        ' Each row becomes its values joined by ":", and rows are joined by spaces, e.g. "Std
        ' Extension:90:120 Custom Extension:150:240".
        Return String.Join(" ", New dalQuery().GetAll(sql).Rows.Cast(Of DataRow).Select(Function(r) String.Join(":", r.ItemArray.Select(Function(v) CStr(v)))))
    End Function

    ''' <summary>
    ''' Windows currently being worked by an InDialog. A nested InDialog started from inside work
    ''' skips them, so only the newly opened window reaches its work.
    ''' </summary>
    Private Shared ReadOnly working As New List(Of Form)

    ''' <summary>Runs action; the first window it opens goes to work (then is closed and disposed), message boxes are answered Yes.</summary>
    Private Shared Sub InDialog(action As Action, work As Action(Of Form))
        Dim dlg As Form = Nothing
        Ui.Run(action, Function(f)
            ' Every message box, such as a delete confirmation, is answered Yes.
            If Ui.MessageText(f) IsNot Nothing Then Return DialogResult.Yes
            ' Only the first new window is worked. Later windows, and ones an outer InDialog is
            ' already working, get no answer from here.
            If dlg IsNot Nothing OrElse working.Contains(f) Then Return DialogResult.None
            dlg = f : working.Add(f)
            work(f)
            working.Remove(f)
            ' A window the work left open is answered Cancel. One it already closed is given
            ' nothing.
            Return If(f.Visible, DialogResult.Cancel, DialogResult.None)
        End Function)
        ' Disposed after Ui.Run returns. dlg stays Nothing when the action opened no window.
        dlg?.Dispose()
    End Sub

    Private Shared Sub Press(b As Button)
        ' Message boxes raised by the click, e.g. a delete confirmation, are answered Yes. All
        ' other windows get None.
        Ui.Run(Sub() Ui.Click(b), Function(f) If(Ui.MessageText(f) Is Nothing, DialogResult.None, DialogResult.Yes))
    End Sub

    Private Shared Sub Raise(grid As DataGridView, handler As String, e As EventArgs)
        ' The On* mouse handlers are protected, so they are reached through reflection on the
        ' DataGridView type.
        Ui.Run(Sub() GetType(DataGridView).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {e}))
    End Sub

    ''' <summary>Clicks a cell of the grid (column -1: its row header) as the mouse does.</summary>
    Private Shared Sub ClickCell(grid As DataGridView, column As Integer, row As Integer)
        Dim r = grid.GetCellDisplayRectangle(column, row, False)
        ' Targets the centre of the cell's displayed rectangle. Example: X 40 and Width 101 give
        ' 40 + 50 = 90.
        Dim e As New MouseEventArgs(MouseButtons.Left, 1, r.X + r.Width \ 2, r.Y + r.Height \ 2, 0)
        ' Down, up, then click, in the order a real mouse sends them, so handlers that track the
        ' press see a complete click.
        Raise(grid, "OnMouseDown", e)
        Raise(grid, "OnMouseUp", e)
        Raise(grid, "OnMouseClick", e)
    End Sub

    ''' <summary>Types text into the current cell (a keystroke starts the edit), then presses key (Tab or Enter).</summary>
    Private Shared Sub TypeIn(grid As DataGridView, text As String, key As Keys)
        ' BeginEdit creates the EditingControl that the next line writes into.
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        ' ProcessDialogKey is protected. Passing Tab or Enter lets the grid end the edit and move
        ' on as it would for that key.
        Ui.Run(Sub() GetType(DataGridView).GetMethod("ProcessDialogKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {key}))
    End Sub

    <Fact>
    Public Sub GridRowsAreEditedAddedAndDeleted()
        Dim m = Open("Frame")
        Pick(m.cmbTables, "Frame Extension")
        Dim grid = m.dgvTableData
        ' Cells(1) holds the description. These are the two seeded Frame Extension rows.
        Assert.Equal({"Standard Extension", "Custom Extension"}, grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)))
        ClickCell(grid, 1, 0)
        TypeIn(grid, "Std Extension", Keys.Enter)
        Press(m.btnSave)
        Ui.Click(m.btnNew)
        ' After New, row 2 follows the two existing rows, so typing there fills the new row.
        ClickCell(grid, 1, 2)
        TypeIn(grid, "Deep Extension", Keys.Tab)
        TypeIn(grid, "90", Keys.Tab)
        ' Description, then labour cost, then material cost, matching the Db column order checked
        ' below.
        TypeIn(grid, "300", Keys.Enter)
        Press(m.btnSave)
        ' Only the description of the first row changed. Its costs 90 and 120 are kept.
        Assert.Equal("Std Extension:90:120 Custom Extension:150:240 Deep Extension:90:300", Db("SELECT Description,LaborCost,MaterialCost FROM tblFrameExtension"))
        Assert.False(m.btnDelete.Enabled)
        ' Delete stays disabled until a whole row is picked by its header. Row 1 is Custom
        ' Extension.
        ClickCell(grid, -1, 1)
        Assert.True(m.btnDelete.Enabled)
        Press(m.btnDelete)
        Assert.Equal("Std Extension Deep Extension", Db("SELECT Description FROM tblFrameExtension"))
        ' Deleting also removes the row from the grid, leaving two.
        Assert.Equal(2, grid.Rows.Count)
        Ui.Click(m.btnNew)
        ' A second New gives a fresh new row at index 2 again.
        Assert.True(grid.Rows(2).IsNewRow)
        ' A Door table whose new row has its own insert helper.
        m.rdbtnDoor.Checked = True
        Pick(m.cmbTables, "Door Signage")
        Ui.Click(m.btnNew)
        ' Door Signage starts with four rows, so index 4 is the new row.
        ClickCell(grid, 1, 4)
        TypeIn(grid, "60-90 min", Keys.Tab)
        TypeIn(grid, "55", Keys.Tab)
        TypeIn(grid, "45", Keys.Enter)
        Press(m.btnSave)
        Assert.Equal("55:45", Db("SELECT LaborCost,MaterialCost FROM tblDoorSignage WHERE Description='60-90 min'"))
    End Sub

    <Fact>
    Public Sub EachItemTypeListsAddsEditsAndDeletesItsItems()
        Dim m = Open("Hardware")
        ' Ordered by itemType: types(n - 1) is the table name for itemType n, for n from 1 to 10.
        Dim types = {"Hinge", "Closer", "Locks", "Protection", "Stops", "HW DoorBottom", "Pair Hardware", "Exit Device", "Smoke Seal Integrity", "Intumescent Seal"}
        For n = 1 To 10
            Dim seen As New List(Of String)
            ' The stored descriptions of type n joined by commas. The dialog's list is expected to
            ' show them in that order.
            Dim expected = Db("SELECT group_concat(itemDescription) FROM tblItem WHERE itemType=" & n)
            InDialog(Sub() Pick(m.cmbTables, types(n - 1)),
                Sub(f)
                    Dim d = CType(f, ItemDetails_Edit)
                    seen.Add(Listed(d.cboItem))
                    d.txtDescr.Text = "Extra" : d.txtMaterialCost.Text = "7" : d.txtLaborCost.Text = "3"
                    Press(d.btnSave)
                    seen.Add(Listed(d.cboItem))
                    ' Index 0 is the first item of the type. Its material cost set to 99 is
                    ' checked below as the lowest ItemId of that type.
                    d.cboItem.SelectedIndex = 0
                    d.txtMaterialCost.Text = "99"
                    Press(d.btnSave)
                    ' The new item must be stored under the dialog's own type, so the query
                    ' returns n.
                    seen.Add(Db("SELECT itemType FROM tblItem WHERE itemDescription='Extra'"))
                    Pick(d.cboItem, "Extra")
                    Press(d.btnDelete)
                    seen.Add(Listed(d.cboItem))
                End Sub)
            ' Four snapshots: the list at start, after adding "Extra", the type stored for Extra,
            ' and the list after deleting it.
            Assert.Equal({expected, expected & ",Extra", CStr(n), expected}, seen)
            Assert.Equal("99", Db("SELECT itemMaterialCost FROM tblItem WHERE itemType=" & n & " ORDER BY ItemId LIMIT 1"))
        Next
    End Sub

    <Fact>
    Public Sub FinishesAreListedRenamedAddedAndDeleted()
        Dim m = Open("Hardware")
        Dim seen As New List(Of String)
        ' HW DoorBottom finishes are stored as finishesType 6, as the final query shows.
        InDialog(Sub() Pick(m.cmbTables, "HW DoorBottom Finishes"),
            Sub(f)
                Dim d = CType(f, FinishesDetail_Edit)
                seen.Add(Listed(d.cboFinishes))
                Pick(d.cboFinishes, "US26D")
                seen.Add(d.txtDescr.Text)
                d.txtDescr.Text = "US10B"
                Press(d.btnSave)
                ' The outer dialog is in working, so this nested InDialog works the FinishesDetail
                ' window that New opens.
                InDialog(Sub() Ui.Click(d.btnNew), Sub(x)
                    CType(x, FinishesDetail).txtFinishes.Text = "Bronze"
                    Ui.Click(CType(x, FinishesDetail).btnSave)
                End Sub)
                seen.Add(Listed(d.cboFinishes))
                Pick(d.cboFinishes, "N/A")
                Press(d.btnDelete)
                seen.Add(Listed(d.cboFinishes))
            End Sub)
        ' US26D was renamed US10B, Bronze was added, and N/A was deleted.
        Assert.Equal({"N/A,US26D", "US26D", "Bronze,N/A,US10B", "Bronze,US10B"}, seen)
        Assert.Equal("Bronze US10B", Db("SELECT finishesDescr FROM tblFinishes WHERE finishesType=6 ORDER BY 1"))
        ' Locks share the hinge finishes list, so a finish added there is listed there.
        InDialog(Sub() Pick(m.cmbTables, "Locks Finishes"),
            Sub(f)
                InDialog(Sub() Ui.Click(CType(f, FinishesDetail_Edit).btnNew), Sub(x)
                    CType(x, FinishesDetail).txtFinishes.Text = "Satin"
                    Ui.Click(CType(x, FinishesDetail).btnSave)
                End Sub)
                seen.Add(Listed(CType(f, FinishesDetail_Edit).cboFinishes))
            End Sub)
        ' seen.Last holds the Locks finishes list after "Satin" was added there.
        Assert.Contains("Satin", seen.Last.Split(","c))
    End Sub

    <Fact>
    Public Sub AuxHardwareItemsAreListedEditedAddedAndDeleted()
        Dim m = Open("Hardware")
        Dim seen As New List(Of String)
        InDialog(Sub() Pick(m.cmbTables, "Aux Hardware Item"),
            Sub(f)
                Dim d = CType(f, IntumescentItemDetails_Edit)
                seen.Add(Listed(d.cmbDescription))
                Pick(d.cmbDescription, "15-30 min")
                seen.Add(d.txtCost.Text & "/" & d.txtLabor.Text)
                d.txtCost.Text = "22" : d.txtLabor.Text = "33"
                Press(d.btnSave)
                InDialog(Sub() Ui.Click(d.btnNew), Sub(x)
                    Dim a = CType(x, IntumescentItemDetails)
                    a.txtDescription.Text = "Hold Open" : a.txtCost.Text = "55" : a.txtLabor.Text = "35"
                    Ui.Click(a.btnSave)
                End Sub)
                seen.Add(Listed(d.cmbDescription))
                Pick(d.cmbDescription, "0-15 min")
                Press(d.btnDelete)
                seen.Add(Listed(d.cmbDescription))
            End Sub)
        ' The second entry is the old cost/labour of 15-30 min. The last list lacks the deleted
        ' 0-15 min.
        Assert.Equal({"0-15 min,15-30 min,30-45 min,45-60 min", "20/30", "0-15 min,15-30 min,30-45 min,45-60 min,Hold Open", "15-30 min,30-45 min,45-60 min,Hold Open"}, seen)
        ' 15-30 min now has 22/33. Hold Open was added with 55/35.
        Assert.Equal("15-30 min:22:33 30-45 min:30:45 45-60 min:40:60 Hold Open:55:35", Db("SELECT Description,Cost,Labor FROM tblAuxHardware"))
    End Sub

    <Fact>
    Public Sub AdjustingCostsChangesThatCostInTheAdjustedTablesOnly()
        ' The eleven tables AdjustCost adjusts, then some it leaves alone.
        Dim tables = {"tblAuxHardware", "tblCoordinatorCost", "tblDamageCost", "tblDoorBottomCost", "tblDoorDamageCost", "tblDoorMaterial", "tblDoorVisionCost",
            "tblDrywallCost", "tblExcessiveCost", "tblExcessiveMarginCost", "tblFrameExtension", "tblDoorSignage", "tblDoorMaterialType", "tblFrameDamageReplaceCost", "tblItem"}
        ' Sums material and labour costs of one table as two numbers. tblAuxHardware and tblItem
        ' use their own column names.
        Dim costs = Function(t As String) Db("SELECT " & If(t = "tblAuxHardware", "SUM(Cost),SUM(Labor)", If(t = "tblItem", "SUM(itemMaterialCost),SUM(itemLaborCost)", "SUM(MaterialCost),SUM(LaborCost)")) & " FROM " & t).Split(":"c).Select(Function(s) CDbl(s)).ToArray()
        Dim before = tables.Select(costs).ToList()
        Dim m = Open("System")
        InDialog(Sub() Pick(m.cmbTables, "Adjust System Cost"),
            Sub(f)
                Dim d = CType(f, AdjustCost)
                d.txtMaterial.Text = "10"
                Press(d.btnAdjustMaterialCost)
                d.txtLabor.Text = "-20"
                Press(d.btnAdjustLaborCost)
            End Sub)
        For i = 0 To tables.Length - 1
            ' The first eleven tables' material sums rise 10%, e.g. 200 becomes 220. The remaining
            ' four must be unchanged. Compared to six decimal places.
            Assert.Equal(before(i)(0) * If(i < 11, 1.1, 1), costs(tables(i))(0), 6)
            ' Labour sums change by -20%, so they are multiplied by 0.8, e.g. 150 becomes 120.
            Assert.Equal(before(i)(1) * If(i < 11, 0.8, 1), costs(tables(i))(1), 6)
        Next
    End Sub

    <Fact>
    Public Sub DoorStandardCostAndFirePinMaterialShowAndSaveTheirValues()
        Dim m = Open("System")
        Dim seen As New List(Of String)
        InDialog(Sub() Pick(m.cmbTables, "Door Standard Cost"),
            Sub(f)
                Dim d = CType(f, DoorStandardCost)
                seen.Add(d.txtStdWidth1.Text & " " & d.txtStdCost1.Text & " " & d.txtStdCost2.Text & " " & d.txtOverSizeCostFactor.Text)
                d.txtStdCost1.Text = "900"
                Press(d.btnUpdate)
            End Sub)
        ' Fire Pin Replace Material is listed under the Hardware category.
        m.rdbtnHardware.Checked = True
        InDialog(Sub() Pick(m.cmbTables, "Fire Pin Replace Material"),
            Sub(f)
                Dim d = CType(f, FirePinMaterial)
                seen.Add(d.txtFirepinMaterialCost.Text & "/" & d.txtFirePinLaborCost.Text)
                d.txtFirepinMaterialCost.Text = "40"
                Ui.Click(d.btnSave)
            End Sub)
        ' Values shown on opening: standard width 1, costs 1 and 2, and the oversize factor. Then
        ' fire pin material/labour.
        Assert.Equal({"3`0 850 1150 150", "35/25"}, seen)
        ' Only StdCost1 changed, from 850 to 900.
        Assert.Equal("900:1150:150", Db("SELECT StdCost1,StdCost2,OverSizeCostFactor FROM tblDoorConstants"))
        Assert.Equal("40:25", Db("SELECT MaterialCost,LaborCost FROM tblFirepinMaterial"))
    End Sub

    <Fact>
    Public Sub SupportInfoEditShowsInTheSupportPanels()
        Dim m = Open("System")
        Dim seen As New List(Of String)
        InDialog(Sub() Pick(m.cmbTables, "Support Info"),
            Sub(f)
                Dim d = CType(f, frmSupportInfoEdit)
                seen.Add(d.txtAddress.Text & ", " & d.txtEmail.Text)
                d.txtAddress.Text = "1 New Road" : d.txtEmail.Text = "help@example.org"
                Press(d.btnSave)
            End Sub)
        ' The SupportInfo panel of a newly opened dialog must show the address and e-mail just
        ' saved.
        InDialog(Sub() Pick(m.cmbTables, "Door Standard Cost"), Sub(f) seen.Add(CType(f, DoorStandardCost).SupportInfo1.lblAddress.Text & ", " & CType(f, DoorStandardCost).SupportInfo1.lblEmail.Text))
        Assert.Equal({"100 Main Street, support@example.com", "1 New Road, help@example.org"}, seen)
        ' City was left as it was, so it keeps its stored value.
        Assert.Equal("1 New Road:Springfield:help@example.org", Db("SELECT Address,City,Email FROM tblVersion"))
    End Sub
End Class
