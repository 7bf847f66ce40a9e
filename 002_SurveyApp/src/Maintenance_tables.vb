Imports System.Data.OleDb

''' <summary>
''' Maintenance form for the lookup and cost lists. A category radio button fills cmbTables with
''' list names. Choosing a name either loads that table into dgvTableData through Bind_Data or opens
''' a separate editing dialog. Save writes every grid row back, or inserts the one row typed after
''' New, through the dal objects. Delete runs a DELETE by the hidden id. Each of these paths ends by
''' calling Bind_Data, which reloads the grid and closes the shared connection.
''' </summary>
Public Class Maintenance_tables
    ''' <summary>
    ''' Provider and Data Source are prepended here, so the setting must hold only the database file
    ''' path. This connection is shared by every method of the form, opened on demand and closed in
    ''' Finally blocks.
    ''' </summary>
    Public con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.SurveyDataConnectionString)
    ''' <summary>
    ''' Holds the DELETE statement that btnDelete_Click builds from the selected list name and the
    ''' row's id. It is a form field rather than a local, so its text stays in place between clicks.
    ''' </summary>
    Dim str As String = ""
    ''' <summary>
    ''' Set by cmbTables_SelectedIndexChanged to the number of grid rows just after a list is
    ''' loaded. At that point no placeholder row is counted, because AllowUserToAddRows is False.
    ''' </summary>
    Dim rowCount As Integer = 0
    ''' <summary>
    ''' Set to True by dgvTableData_CellBeginEdit as soon as the user starts editing any cell.
    ''' </summary>
    Dim cellEditFlag As Boolean = False
    ''' <summary>
    ''' Chooses the branch in btnSave_Click. True sends Save to InsertDoorAndFrameData and False
    ''' sends it to UpdateDoorAndFrameData. btnNew_Click sets it, and btnSave_Click resets it from
    ''' AllowUserToAddRows.
    ''' </summary>
    Dim newRowFlag As Boolean = False

    ''' <summary>
    ''' CheckedChanged fires for the button being unchecked as well as the one being checked. Each
    ''' category handler therefore starts by clearing the list and hiding the grid and buttons.
    ''' </summary>
    Private Sub rdbtnDoor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbtnDoor.CheckedChanged
        ' Clearing Items and then Text removes the name chosen under the previous category.
        ' Bind_Data and the save and delete code all read cmbTables.Text, so none of them can act
        ' on a list from the other category. The grid and buttons stay hidden until a list is
        ' chosen again.
        cmbTables.Items.Clear()
        cmbTables.Text = ""
        btnSave.Visible = False
        btnNew.Visible = False
        btnDelete.Visible = False
        dgvTableData.Visible = False
        ' cmbTables is Sorted, so the list shows alphabetically whatever the order here. Each text
        ' must match exactly the strings tested in Bind_Data, btnDelete_Click,
        ' UpdateDoorAndFrameData and InsertDoorAndFrameData.
        cmbTables.Items.Add("Excessive Margins")
        ' Names without a Door prefix, such as Handling, Height and Size, are still door lists.
        ' Bind_Data reads each of them from a tblDoor table.
        cmbTables.Items.Add("Handling")
        cmbTables.Items.Add("Height")
        cmbTables.Items.Add("Label")
        cmbTables.Items.Add("Material")
        cmbTables.Items.Add("Door Bottom")
        cmbTables.Items.Add("Door Excessive Margin Size")
        cmbTables.Items.Add("Door Excessive Under Cut Size")
        cmbTables.Items.Add("Door Label Condition")
        cmbTables.Items.Add("Vision Light Glass Type")
        cmbTables.Items.Add("Door Damage")
        cmbTables.Items.Add("Door Vision Cost")
        cmbTables.Items.Add("Door System Cost")
        cmbTables.Items.Add("Door Signage")
        cmbTables.Items.Add("Size")
    End Sub

    ''' <summary>
    ''' Does the same reset as the door handler, then adds the frame list names. Unlike the hardware
    ''' handler, it does not touch lblComplete.
    ''' </summary>
    Private Sub rdbtnFrame_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbtnFrame.CheckedChanged
        cmbTables.Items.Clear()
        cmbTables.Text = ""
        btnSave.Visible = False
        btnNew.Visible = False
        btnDelete.Visible = False
        dgvTableData.Visible = False
        ' Each name here has a matching branch in Bind_Data, btnDelete_Click,
        ' UpdateDoorAndFrameData and InsertDoorAndFrameData. A name added here without those
        ' branches loads in the grid, but Save and Delete then find no branch for it.
        cmbTables.Items.Add("Frame Type")
        cmbTables.Items.Add("Frame Material")
        cmbTables.Items.Add("Frame Transom Material Type")
        cmbTables.Items.Add("Frame SideLight Material Type")
        cmbTables.Items.Add("Frame Label")
        cmbTables.Items.Add("Frame Label Condition")
        cmbTables.Items.Add("Frame Damage")
        cmbTables.Items.Add("Frame Damage Replace")
        cmbTables.Items.Add("Excessive Holes")
        cmbTables.Items.Add("Drywall Penetration")
        cmbTables.Items.Add("Frame Extension")
        cmbTables.Items.Add("Frame Transom Width")
        cmbTables.Items.Add("Frame Transom Height")
        cmbTables.Items.Add("Frame Extension Width")
        cmbTables.Items.Add("Frame Extension Height")
        cmbTables.Items.Add("Frame Extension Profile")
    End Sub

    ''' <summary>
    ''' Does the same reset, then adds the hardware names. Bind_Data opens a dialog for every one of
    ''' these instead of filling the grid, so none of them reaches the update, insert or delete
    ''' branches.
    ''' </summary>
    Private Sub rdbtnHardware_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbtnHardware.CheckedChanged
        cmbTables.Items.Clear()
        cmbTables.Text = ""
        btnSave.Visible = False
        btnNew.Visible = False
        btnDelete.Visible = False
        dgvTableData.Visible = False
        ' lblComplete is hidden only here. The other category handlers leave it as it is.
        lblComplete.Visible = False
        ' Each pair, such as "Hinge" and "Hinge Finishes", opens the item dialog or the finishes
        ' dialog with the same AppUtility.ItemType number.
        cmbTables.Items.Add("Hinge")
        cmbTables.Items.Add("Hinge Finishes")
        cmbTables.Items.Add("Closer")
        cmbTables.Items.Add("Closer Finishes")
        cmbTables.Items.Add("Locks")
        cmbTables.Items.Add("Locks Finishes")
        cmbTables.Items.Add("Protection")
        cmbTables.Items.Add("Protection Finishes")
        cmbTables.Items.Add("Stops")
        cmbTables.Items.Add("Stops Finishes")
        cmbTables.Items.Add("HW DoorBottom")
        cmbTables.Items.Add("HW DoorBottom Finishes")
        cmbTables.Items.Add("Pair Hardware")
        cmbTables.Items.Add("Pair Hardware Finishes")
        cmbTables.Items.Add("Exit Device")
        cmbTables.Items.Add("Exit Device Finishes")
        cmbTables.Items.Add("Smoke Seal Integrity")
        cmbTables.Items.Add("Intumescent Seal")
        cmbTables.Items.Add("Aux Hardware Item")
        cmbTables.Items.Add("Seal Finishes")
        cmbTables.Items.Add("Fire Pin Replace Material")
    End Sub

    ''' <summary>
    ''' Does the same reset, then adds a blank entry and three names. Each of the three opens its
    ''' own dialog from Bind_Data.
    ''' </summary>
    Private Sub rdbtnSystem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbtnSystem.CheckedChanged
        cmbTables.Items.Clear()
        cmbTables.Text = ""
        btnSave.Visible = False
        btnNew.Visible = False
        btnDelete.Visible = False
        dgvTableData.Visible = False
        ' A blank first entry. Choosing it matches no branch in Bind_Data and, with System
        ' checked, loads nothing into the grid.
        cmbTables.Items.Add(" ")
        ' For these names the grid stays visible but empty, because Bind_Data clears its columns
        ' and hides the buttons whenever System is checked.
        cmbTables.Items.Add("Support Info")
        cmbTables.Items.Add("Adjust System Cost")
        cmbTables.Items.Add("Door Standard Cost")
    End Sub
    ''' <summary>
    ''' Runs each time a name is chosen. The grid and buttons are shown first and Bind_Data runs
    ''' last, so Bind_Data can hide the buttons again for Hardware and System names.
    ''' </summary>
    Private Sub cmbTables_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTables.SelectedIndexChanged
        ' Each new selection shows Save and Delete disabled. Starting a cell edit enables Save,
        ' and a row-header click enables Delete.
        dgvTableData.Visible = True
        ' No placeholder row is shown until New is pressed, so the update helpers loop over saved
        ' rows only.
        dgvTableData.AllowUserToAddRows = False
        btnSave.Visible = True
        btnDelete.Visible = True
        btnSave.Enabled = False
        btnDelete.Enabled = False
        btnNew.Visible = True
        ' lblComplete stays hidden for Hardware, whose tables open in dialogs.
        If rdbtnHardware.Checked = False Then
            lblComplete.Visible = True
        End If
        ' Bind_Data tests cmbTables.Text in its branches, so passing the same text here keeps the
        ' argument and the combo in step. For a dialog-based name this call returns only after the
        ' dialog closes, and rowCount is read after that.
        Bind_Data(cmbTables.Text)
        ' The row count as loaded, before any new row is added.
        rowCount = dgvTableData.Rows.Count
    End Sub
    ''' <summary>
    ''' Loads the selected grid table, or opens the editing dialog for entries maintained elsewhere.
    ''' Branches test cmbTables.Text, so the combo must already show the table wanted.
    ''' </summary>
    Public Sub Bind_Data(ByVal tableName As String)
        ' The Try covers the connection open, any dialog and the fill. Every error ends in one
        ' message box, and the Finally closes con.
        Try
            ' Starts as an adapter with no select command. Door and Frame branches replace it with
            ' one that has a SELECT, and the Hardware and System block sets it to Nothing.
            Dim adp As New OleDb.OleDbDataAdapter
            ' Receives the single table the SELECT returns. Later code reads it as ds.Tables(0).
            Dim ds As New DataSet()
            ' A new dialog instance is made on every call, so nothing carries over from one
            ' selection to the next.
            Dim objHardwareDetails As New HardwareDetails_Edit
            Dim objItemDetails As New ItemDetails_Edit
            Dim objFinishesDetail As New FinishesDetail_Edit
            Dim obj As New DialogResult
            ' The shared connection stays open while any modal dialog below is shown. It is closed
            ' only in the Finally.
            If con.State = ConnectionState.Closed Then
                ' Fill uses the connection in the state it finds it. Because con is already open
                ' here, Fill leaves it open, and the Finally closes it.
                con.Open()
            End If
            ' Hardware and System tables are edited only in their dialogs. The buttons that
            ' cmbTables_SelectedIndexChanged just showed are hidden again, and the grid is emptied
            ' so no earlier table stays editable.
            If rdbtnHardware.Checked = True Or rdbtnSystem.Checked = True Then
                btnSave.Visible = False
                btnNew.Visible = False
                btnDelete.Visible = False
                adp = Nothing
                ' Removing every column also removes every row, so the grid shows nothing for
                ' dialog-based names.
                dgvTableData.Columns.Clear()
            End If
            ' Each Door and Frame query selects the id first and the description second. Cost
            ' tables add LaborCost then MaterialCost. The update and insert code reads cells 0 to
            ' 3 in exactly this order.
            If cmbTables.Text = "Material" Then
                ' Material is a cost list. Its four columns give a grid of description, LaborCost
                ' and MaterialCost, with the id hidden.
                adp = New OleDbDataAdapter("Select id,description,LaborCost,MaterialCost From tblDoorMaterial", con)
            ElseIf cmbTables.Text = "Handling" Then
                ' Two-column lists select only id and description. Cells 2 and 3 do not exist for
                ' them, and their update and insert helpers read only cells 0 and 1.
                adp = New OleDbDataAdapter("Select id,description From tblDoorHandling", con)
            ElseIf cmbTables.Text = "Label" Then
                adp = New OleDbDataAdapter("Select id,description From tblDoorLabel", con)
            ElseIf cmbTables.Text = "Size" Then
                adp = New OleDbDataAdapter("Select id,description From tblDoorSize", con)
            ElseIf cmbTables.Text = "Door Excessive Margin Size" Then
                ' "Door Excessive Margin Size" reads tblDoorExcessiveMarginSize, while "Excessive
                ' Margins" reads tblExcessiveMarginCost. The two similar names therefore reach
                ' different tables.
                adp = New OleDbDataAdapter("Select id,description From tblDoorExcessiveMarginSize", con)
            ElseIf cmbTables.Text = "Door Excessive Under Cut Size" Then
                adp = New OleDbDataAdapter("Select id,description From tblDoorExcessiveUnderCutSize", con)
            ElseIf cmbTables.Text = "Height" Then
                adp = New OleDbDataAdapter("Select id,description From tblDoorHeight", con)
            ElseIf cmbTables.Text = "Door Label Condition" Then
                ' "Door Label Condition" and "Frame Label Condition" both read tblRecert, so an
                ' edit under one category shows under the other.
                adp = New OleDbDataAdapter("Select id,description From tblRecert", con)
            ElseIf cmbTables.Text = "Excessive Margins" Then
                adp = New OleDbDataAdapter("Select id,description,LaborCost,MaterialCost From tblExcessiveMarginCost", con)
            ElseIf cmbTables.Text = "Door Bottom" Then
                ' Door Bottom, Door Damage, Door Vision Cost and Door Signage all carry the two
                ' cost columns. Their update helpers read those columns from cells 2 and 3.
                adp = New OleDbDataAdapter("Select id,description,LaborCost,MaterialCost From tblDoorBottomCost", con)
            ElseIf cmbTables.Text = "Door Damage" Then
                adp = New OleDbDataAdapter("Select id,description,LaborCost,MaterialCost From tblDoorDamageCost", con)
            ElseIf cmbTables.Text = "Door System Cost" Then
                ' Opens the same dialog as "Door Standard Cost" under System. No adapter is set
                ' here, and the Fill below excludes this entry by name.
                DoorStandardCost.ShowDialog()
            ElseIf cmbTables.Text = "Door Vision Cost" Then
                adp = New OleDbDataAdapter("Select id,description,LaborCost,MaterialCost From tblDoorVisionCost", con)
            ElseIf cmbTables.Text = "Door Signage" Then
                adp = New OleDbDataAdapter("Select id,description,LaborCost,MaterialCost From tblDoorSignage", con)
            ElseIf cmbTables.Text = "Vision Light Glass Type" Then
                ' The list named "Vision Light Glass Type" is tblDoorMaterialType.
                ' btnDelete_Click, UpdateDoorMaterialType and InsertDoorMaterialType use the same
                ' table for this name.
                adp = New OleDbDataAdapter("Select id,description From tblDoorMaterialType", con)
            ElseIf cmbTables.Text = "Frame Type" Then
                ' The frame lists begin here. tblFrameType rows are saved by UpdateFrameType, the
                ' only update helper that converts the id to an Integer before storing it.
                adp = New OleDbDataAdapter("Select id,description From tblFrameType", con)
            ElseIf cmbTables.Text = "Frame Material" Then
                adp = New OleDbDataAdapter("Select id,description From tblFrameMaterial", con)
            ElseIf cmbTables.Text = "Frame Label" Then
                adp = New OleDbDataAdapter("Select id,description From tblFrameLabel", con)
            ElseIf cmbTables.Text = "Frame Label Condition" Then
                adp = New OleDbDataAdapter("Select id,description From tblRecert", con)
            ElseIf cmbTables.Text = "Frame Damage" Then
                ' Some frame cost tables use DamageCostId, ExcessiveCostId or DryWallCostId as
                ' their key. It stays in column 0, so Cells(0) still reads it.
                adp = New OleDbDataAdapter("Select DamageCostId,description,LaborCost,MaterialCost From tblDamageCost", con)
            ElseIf cmbTables.Text = "Frame Damage Replace" Then
                ' Frame Damage Replace keys on Id. Its DELETE in btnDelete_Click matches on ID.
                adp = New OleDbDataAdapter("Select Id,description,LaborCost,MaterialCost From tblFrameDamageReplaceCost", con)
            ElseIf cmbTables.Text = "Excessive Holes" Then
                adp = New OleDbDataAdapter("Select ExcessiveCostId,description,LaborCost,MaterialCost From tblExcessiveCost", con)
            ElseIf cmbTables.Text = "Drywall Penetration" Then
                adp = New OleDbDataAdapter("Select DryWallCostId,description,LaborCost,MaterialCost From tblDrywallCost", con)
            ElseIf cmbTables.Text = "Frame Extension" Then
                adp = New OleDbDataAdapter("Select id,description,LaborCost,MaterialCost From tblFrameExtension", con)
            ElseIf cmbTables.Text = "Frame Transom Width" Then
                ' These frame size lists select ID and Description in capitals, and the grid
                ' column headers take those names. The save code reads cells by position, so the
                ' header text does not matter to it.
                adp = New OleDbDataAdapter("Select ID,Description From tblFrameTransomSize", con)
            ElseIf cmbTables.Text = "Frame Transom Height" Then
                adp = New OleDbDataAdapter("Select ID,Description From tblFrameTransomHeight", con)
            ElseIf cmbTables.Text = "Frame Extension Width" Then
                adp = New OleDbDataAdapter("Select ID,Description From tblFrameExtensionSize", con)
            ElseIf cmbTables.Text = "Frame Extension Height" Then
                adp = New OleDbDataAdapter("Select ID,Description From tblFrameExtensionHeight", con)
            ElseIf cmbTables.Text = "Frame Extension Profile" Then
                ' "Frame Extension Profile" maps to tblFrameExtensionRadius. Its update and insert
                ' helpers are the ones named Radius.
                adp = New OleDbDataAdapter("Select ID,Description From tblFrameExtensionRadius", con)
            ElseIf cmbTables.Text = "Frame Transom Material Type" Then
                ' Frame Transom Material Type reads tblFrameGlassType, and its helpers use the
                ' dalFrameGlassType objects.
                adp = New OleDbDataAdapter("Select ID,Description From tblFrameGlassType", con)
            ElseIf cmbTables.Text = "Frame SideLight Material Type" Then
                adp = New OleDbDataAdapter("Select ID,Description From tblFrameSideLightType", con)
            ElseIf cmbTables.Text = "Hinge" Then
                ' AppUtility.ItemType is set before each hardware dialog opens. An item list and
                ' its Finishes list share a number, from Hinge 1 to Exit Device 8. Seal Finishes
                ' reuses 9 with Smoke Seal Integrity, and Intumescent Seal's 10 has no Finishes
                ' entry in this list.
                AppUtility.ItemType = 1
                ' The dialog is modal, so Bind_Data waits here until it closes, with con still
                ' open. After that the Fill is skipped and the Finally closes con.
                objItemDetails.ShowDialog()
            ElseIf cmbTables.Text = "Hinge Finishes" Then
                AppUtility.ItemType = 1
                ' The finishes dialog gets the same ItemType number as the item dialog of its
                ' pair.
                objFinishesDetail.ShowDialog()
            ElseIf cmbTables.Text = "Closer" Then
                AppUtility.ItemType = 2
                objItemDetails.ShowDialog()
            ElseIf cmbTables.Text = "Closer Finishes" Then
                AppUtility.ItemType = 2
                objFinishesDetail.ShowDialog()
            ElseIf cmbTables.Text = "Locks" Then
                AppUtility.ItemType = 3
                objItemDetails.ShowDialog()
            ElseIf cmbTables.Text = "Locks Finishes" Then
                AppUtility.ItemType = 3
                objFinishesDetail.ShowDialog()
            ElseIf cmbTables.Text = "Protection" Then
                AppUtility.ItemType = 4
                objItemDetails.ShowDialog()
            ElseIf cmbTables.Text = "Protection Finishes" Then
                AppUtility.ItemType = 4
                objFinishesDetail.ShowDialog()
            ElseIf cmbTables.Text = "Stops" Then
                AppUtility.ItemType = 5
                objItemDetails.ShowDialog()
            ElseIf cmbTables.Text = "Stops Finishes" Then
                AppUtility.ItemType = 5
                objFinishesDetail.ShowDialog()
            ElseIf cmbTables.Text = "HW DoorBottom" Then
                AppUtility.ItemType = 6
                objItemDetails.ShowDialog()
            ElseIf cmbTables.Text = "HW DoorBottom Finishes" Then
                AppUtility.ItemType = 6
                objFinishesDetail.ShowDialog()
            ElseIf cmbTables.Text = "Pair Hardware" Then
                AppUtility.ItemType = 7
                objItemDetails.ShowDialog()
            ElseIf cmbTables.Text = "Pair Hardware Finishes" Then
                AppUtility.ItemType = 7
                objFinishesDetail.ShowDialog()
            ElseIf cmbTables.Text = "Exit Device" Then
                AppUtility.ItemType = 8
                objItemDetails.ShowDialog()
            ElseIf cmbTables.Text = "Exit Device Finishes" Then
                AppUtility.ItemType = 8
                objFinishesDetail.ShowDialog()
            ElseIf cmbTables.Text = "Smoke Seal Integrity" Then
                AppUtility.ItemType = 9
                objItemDetails.ShowDialog()
            ElseIf cmbTables.Text = "Intumescent Seal" Then
                AppUtility.ItemType = 10
                objItemDetails.ShowDialog()
            ElseIf cmbTables.Text = "Aux Hardware Item" Then
                ' No ItemType is set for Aux Hardware Item. This form is shown through its class
                ' name, so its default instance is used, not a new instance like the item and
                ' finishes dialogs above.
                IntumescentItemDetails_Edit.ShowDialog()
            ElseIf cmbTables.Text = "Seal Finishes" Then
                AppUtility.ItemType = 9
                objFinishesDetail.ShowDialog()
            ElseIf cmbTables.Text = "Support Info" Then
                ' Also uses the default instance. ShowDialog hides the form when it closes rather
                ' than disposing it, so the same instance appears again on the next selection.
                frmSupportInfoEdit.ShowDialog()
            ElseIf cmbTables.Text = "Adjust System Cost" Then
                ' Adjust System Cost opens its own form through the default instance, in the same
                ' way as Support Info.
                AdjustCost.ShowDialog()
            ElseIf cmbTables.Text = "Door Standard Cost" Then
                DoorStandardCost.ShowDialog()
            ElseIf cmbTables.Text = "Fire Pin Replace Material" Then
                ' Like Aux Hardware Item, Fire Pin Replace Material opens its own form without
                ' setting ItemType.
                FirePinMaterial.ShowDialog()
            End If
            ' Fill runs only for Door and Frame entries that created an adapter above. For
            ' Hardware and System entries adp was set to Nothing. For "Door System Cost",
            ' adp is still the adapter from the top of this method, which has no select command,
            ' so Fill would throw.
            If (rdbtnHardware.Checked = False) And rdbtnSystem.Checked = False And (cmbTables.Text <> "Door System Cost") Then
                ' Fill runs the branch's SELECT on the open con and puts the rows in ds.Tables(0).
                ' A table or column name the database does not know throws here. The Catch then
                ' shows the message, and the grid keeps the columns and rows it already had.
                adp.Fill(ds)
                ' The grid holds copies of the rows instead of being bound to the table. Bound, Mono's
                ' DataGridView replaces its new row with rows it adds to the table's view and then
                ' drops them, which ends the program. Leaving the current cell first closes a new row
                ' the user entered, so that the next New shows one again.
                dgvTableData.CurrentCell = Nothing
                ' Removing the columns also drops every row of the previous load, so each bind
                ' rebuilds the grid from scratch.
                dgvTableData.Columns.Clear()
                For Each column As DataColumn In ds.Tables(0).Columns
                    ' Each grid column is named after a selected column, in SELECT order. For a
                    ' cost list that gives id, description, LaborCost and MaterialCost.
                    dgvTableData.Columns.Add(column.ColumnName, column.ColumnName)
                    ' Giving each grid column the table column's type makes the grid parse typed
                    ' text into that type. Text that does not parse raises DataError, which
                    ' dgvTableData_DataError handles.
                    dgvTableData.Columns(column.Ordinal).ValueType = column.DataType
                Next
                For Each row As DataRow In ds.Tables(0).Rows
                    ' A Null value in the table shows as an empty cell. Its FormattedValue later
                    ' reads back as an empty string in the update and insert helpers.
                    dgvTableData.Rows.Add(row.ItemArray)
                Next
                ' Column 0 is the id. It is hidden but still read through Cells(0) by the update,
                ' insert and delete code.
                dgvTableData.Columns(0).Visible = False
                ' Column widths are fitted once, to the loaded content. Later typing does not
                ' resize them.
                dgvTableData.AutoResizeColumns()
            End If
            ' Leaves the grid without the placeholder row after every bind, including the rebind
            ' that follows an insert.
            dgvTableData.AllowUserToAddRows = False
        Catch ex As Exception
            ' Err is filled from the caught exception, so the message shows its number and text.
            MsgBox(Err.Number & " " & Err.Description)
        Finally
            ' con is closed even after a failed fill. Callers that opened con before calling
            ' Bind_Data (btnDelete_Click, the insert helpers) find it closed afterwards.
            con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Reads tblMaintenanceFormChanges into a local DataSet when the form loads. Errors show their
    ''' number and text, and the connection is closed either way.
    ''' </summary>
    Public Sub Bind_Data_Changes()
        ' Uses the same open, fill and close pattern as Bind_Data, but with one fixed SELECT.
        Try
            Dim adp As New OleDb.OleDbDataAdapter
            Dim ds As New DataSet()
            If con.State = ConnectionState.Closed Then
                con.Open()
            End If
            adp = New OleDbDataAdapter("Select MaintenanceForm,ChangeDate From tblMaintenanceFormChanges", con)
            adp.Fill(ds)
        Catch ex As Exception
            ' An error here appears as a message box while the form is loading, before any
            ' category has been chosen.
            MsgBox(Err.Number & " " & Err.Description)
        Finally
            con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Opens a single blank row for typing. Save then inserts only the last typed row above the
    ''' placeholder, as InsertFrameType shows.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ' Shows the placeholder row, so the next Save inserts the row typed above it instead of
        ' updating. New stays disabled until a Save or a cell click.
        dgvTableData.AllowUserToAddRows = True
        ' btnSave_Click reads this to choose the insert path.
        newRowFlag = True
        btnNew.Enabled = False
    End Sub
    ''' <summary>
    ''' Handling this event replaces the grid's default error dialog with this message.
    ''' </summary>
    Private Sub dgvTableData_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvTableData.DataError
        ' Raised, for example, when letters are committed into a column whose ValueType Bind_Data
        ' set to a numeric type.
        MsgBox("Please enter a valid data.")
    End Sub
    ''' <summary>
    ''' Save becomes enabled only once a cell edit starts.
    ''' </summary>
    Private Sub dgvTableData_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgvTableData.CellBeginEdit
        ' Records that an edit began. Save stays disabled until the first edit after each list
        ' selection.
        cellEditFlag = True
        btnSave.Enabled = True
    End Sub
    Private Sub dgvTableData_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvTableData.CellClick
        ' Any cell click turns New back on, even while a placeholder row is already showing.
        ' newRowFlag is left unchanged here.
        btnNew.Enabled = True
        ' From now on, editing starts on a keystroke or F2, not on a click.
        dgvTableData.EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
    End Sub
    ''' <summary>
    ''' Deletes the row chosen by its header. It asks for confirmation, reads the hidden id, builds
    ''' a DELETE for the list named in cmbTables, runs it on con and rebinds the grid.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            ' Declared as Object so it can hold the id's text first and its integer value after
            ' CInt.
            Dim id As Object
            ' Holds the grid index of the selected row, for example 3 for the fourth row.
            Dim strRowNo As Object
            Dim value As Integer
            ' MsgBox returns the button pressed; No leaves the table untouched.
            value = MsgBox("Are you sure you want to delete this row?", MsgBoxStyle.YesNo, "Confirmation")
            ' vbNo is the value MsgBox returns for the No button. Exit Sub still runs the Finally
            ' below, which closes con.
            If value = vbNo Then
                Exit Sub
            End If
            ' SelectedRows(0) needs a whole-row selection, made by clicking a row header. With no
            ' row selected it throws, and the Catch shows "Please select a complete row."
            strRowNo = dgvTableData.Rows.IndexOf(dgvTableData.SelectedRows(0))
            ' Column 0 holds the hidden id. The placeholder row's id formats as "", which leads to
            ' the empty-row message below.
            id = dgvTableData.Rows.Item(strRowNo).Cells(0).FormattedValue.ToString
            ' At this point id holds a String, so this is a text comparison. The placeholder row
            ' gives "" and goes to the Else.
            If id <> "" Then
                ' CInt turns the id text into a number before it is appended to the statement.
                ' Text that is not numeric throws into the Catch.
                id = CInt(id)
                ' Opened for the DELETE below. The Bind_Data call after it closes con again.
                If con.State = ConnectionState.Closed Then
                    con.Open()
                End If
                ' Each table and key column here must be the ones Bind_Data selects for the same
                ' name. Otherwise the id from cell 0 would point at a row in another table. For
                ' example, "Frame Damage Replace" selects Id from tblFrameDamageReplaceCost, and
                ' its DELETE matches on ID.
                If cmbTables.Text = "Frame Type" Then
                    ' With an id of 7 this builds "Delete * From tblFrameType Where id=7". The
                    ' concatenation turns the Integer back into text.
                    str = "Delete * From tblFrameType Where id=" & id
                ElseIf cmbTables.Text = "Frame Material" Then
                    str = "Delete * From tblFrameMaterial Where id=" & id
                ElseIf cmbTables.Text = "Frame Transom Material Type" Then
                    str = "Delete * From tblFrameGlassType Where id=" & id
                ElseIf cmbTables.Text = "Frame SideLight Material Type" Then
                    str = "Delete * From tblFrameSideLightType Where id=" & id
                ElseIf cmbTables.Text = "Frame Label" Then
                    str = "Delete * From tblFrameLabel Where id=" & id
                ElseIf cmbTables.Text = "Frame Label Condition" Then
                    ' Same table as "Door Label Condition". Deleting here removes the row from
                    ' both lists.
                    str = "Delete * From tblRecert Where id=" & id
                ElseIf cmbTables.Text = "Frame Damage" Then
                    ' Jet column names ignore case, so DamageCostid matches the DamageCostId
                    ' column selected in Bind_Data.
                    str = "Delete * From tblDamageCost Where DamageCostid=" & id
                ElseIf cmbTables.Text = "Frame Damage Replace" Then
                    str = "Delete * From tblFrameDamageReplaceCost Where ID=" & id
                ElseIf cmbTables.Text = "Excessive Holes" Then
                    ' Excessive Holes deletes by ExcessiveCostid, the key column Bind_Data selects
                    ' for this list.
                    str = "Delete * From tblExcessiveCost Where ExcessiveCostid=" & id
                ElseIf cmbTables.Text = "Drywall Penetration" Then
                    str = "Delete * From tblDrywallCost Where DrywallCostid=" & id
                ElseIf cmbTables.Text = "Frame Extension" Then
                    str = "Delete * From tblFrameExtension Where id=" & id
                ElseIf cmbTables.Text = "Frame Transom Width" Then
                    str = "Delete * From tblFrameTransomSize Where id=" & id
                ElseIf cmbTables.Text = "Frame Transom Height" Then
                    str = "Delete * From tblFrameTransomHeight Where id=" & id
                ElseIf cmbTables.Text = "Frame Extension Width" Then
                    str = "Delete * From tblFrameExtensionSize Where id=" & id
                ElseIf cmbTables.Text = "Frame Extension Height" Then
                    str = "Delete * From tblFrameExtensionHeight Where id=" & id
                ElseIf cmbTables.Text = "Frame Extension Profile" Then
                    str = "Delete * From tblFrameExtensionRadius Where id=" & id
                ElseIf cmbTables.Text = "Vision Light Glass Type" Then
                    ' "Vision Light Glass Type" deletes from tblDoorMaterialType, the table
                    ' Bind_Data loaded for it.
                    str = "Delete * From tblDoorMaterialType Where id=" & id
                ElseIf cmbTables.Text = "Material" Then
                    str = "Delete * From tblDoorMaterial Where id=" & id
                ElseIf cmbTables.Text = "Handling" Then
                    str = "Delete * From tblDoorHandling Where id=" & id
                ElseIf cmbTables.Text = "Label" Then
                    str = "Delete * From tblDoorLabel Where id=" & id
                ElseIf cmbTables.Text = "Door Label Condition" Then
                    str = "Delete * From tblRecert Where id=" & id
                ElseIf cmbTables.Text = "Excessive Margins" Then
                    str = "Delete * From tblExcessiveMarginCost Where id=" & id
                ElseIf cmbTables.Text = "Door Bottom" Then
                    str = "Delete * From tblDoorBottomCost Where id=" & id
                ElseIf cmbTables.Text = "Door Damage" Then
                    str = "Delete * From tblDoorDamageCost Where id=" & id
                ElseIf cmbTables.Text = "Door Vision Cost" Then
                    str = "Delete * From tblDoorVisionCost Where id=" & id
                ElseIf cmbTables.Text = "Door Signage" Then
                    str = "Delete * From tblDoorSignage Where id=" & id
                ElseIf cmbTables.Text.ToLower = "size" Then
                    str = "Delete * From tblDoorSize Where id=" & id
                ElseIf cmbTables.Text = "Door Excessive Margin Size" Then
                    str = "Delete * From tblDoorExcessiveMarginSize Where id=" & id
                ElseIf cmbTables.Text = "Door Excessive Under Cut Size" Then
                    str = "Delete * From tblDoorExcessiveUnderCutSize Where id=" & id
                ElseIf cmbTables.Text.ToLower = "height" Then
                    str = "Delete * From tblDoorHeight Where id=" & id
                End If
                If str <> String.Empty Then
                    Dim cmdDel As OleDbCommand = New OleDbCommand(str, con)
                    ' The row count that ExecuteNonQuery returns is not checked. An id that
                    ' matches no row still leads to the rebind with no message.
                    cmdDel.ExecuteNonQuery()
                    ' Bind_Data closes con, so the Close in the Finally below has nothing left to
                    ' do.
                    Bind_Data(cmbTables.Text)
                End If
            Else
                ' The placeholder row has no id, so there is nothing to delete for it.
                MsgBox("You can't delete an empty row.")
            End If
        Catch ex As Exception
            ' Every exception ends here, including a failed DELETE. Each one is shown after the
            ' same "Please select a complete row." text, followed by the error number and
            ' description.
            MsgBox("Please select a complete row." & Err.Number & "_" & Err.Description)
        Finally
            ' Closes con after a declined confirmation, after an error, and after the rebind.
            con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' A row-header click raises this event before RowHeaderMouseClick, which turns Delete back on.
    ''' So only a whole-row selection leaves Delete enabled, and any cell click disables it.
    ''' </summary>
    Private Sub dgvTableData_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvTableData.CellMouseClick
        btnDelete.Enabled = False
    End Sub
    ''' <summary>
    ''' Runs after CellMouseClick for the same header click, so Delete stays enabled only after a
    ''' row-header click.
    ''' </summary>
    Private Sub dgvTableData_RowHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvTableData.RowHeaderMouseClick
        btnDelete.Enabled = True
    End Sub
    ''' <summary>
    ''' Mono's DataGridView raises no RowHeaderMouseClick, so a click that lands on a row header
    ''' enables Delete here too.
    ''' </summary>
    Private Sub dgvTableData_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvTableData.MouseClick
        ' HitTest turns the click point, given in grid coordinates, into the part of the grid
        ' under it. Only the row-header area turns Delete on. Clicks on cells are left to the cell
        ' handlers.
        If dgvTableData.HitTest(e.X, e.Y).Type = DataGridViewHitTestType.RowHeader Then
            btnDelete.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' The form is hidden, not closed, so the instance and its current selection remain for the
    ''' next Show.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Hide()
        ' frmWelcome is shown through its default instance, so the same welcome form comes back
        ' each time.
        frmWelcome.Show()
    End Sub

    ''' <summary>
    ''' Load fires once for each form instance. btnClose only hides this form, so a later Show of
    ''' the same instance does not read the change table again.
    ''' </summary>
    Private Sub Maintenance_tables_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Bind_Data_Changes()
    End Sub
    ''' <summary>
    ''' Either writes the grid back or inserts the typed row, depending on newRowFlag, and reports
    ''' the outcome in a message box.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' newRowFlag separates the insert path from the update path. New sets it, and a Save
        ' clears it once the placeholder row is gone, so a failed insert can be saved again.
        If newRowFlag = False Then
            Try
                ' Index of the row whose id is tested, which is always the first row.
                Dim validateData As Integer = 0
                Dim message As String = ""
                ' Row 0's id is checked only to confirm the grid holds saved rows. An empty grid
                ' makes Rows.Item(0) throw, and the Catch reports it.
                If dgvTableData.Rows.Item(validateData).Cells(0).FormattedValue.ToString <> "" Then
                    ' Writes every grid row, not only the changed ones, and then rebinds.
                    UpdateDoorAndFrameData()
                    ' Shown whenever UpdateDoorAndFrameData returns without an exception.
                    MsgBox("Data Updated Successfully")
                End If
            Catch ex As Exception
                ' An error on any row stops the loop at that row. UpdateById calls already made
                ' for earlier rows are not undone here, and no success message appears.
                MsgBox(Err.Number & " " & Err.Description)
            End Try
        Else
            Try
                ' Exceptions from the insert helpers end in the Catch inside
                ' InsertDoorAndFrameData, which reports them, so this Catch sees none of them.
                InsertDoorAndFrameData()
            Catch ex As Exception
                MsgBox(Err.Number & " " & Err.Description)
            End Try
        End If
        ' Runs after both paths and after any error, so New is always available again after Save.
        btnNew.Enabled = True
        ' For example: New, type a description, then Save with a positive Insert result. Bind_Data
        ' turns AllowUserToAddRows off, so this line sets newRowFlag to False, and the next Save
        ' goes to UpdateDoorAndFrameData.
        newRowFlag = dgvTableData.AllowUserToAddRows
    End Sub
    ''' <summary>
    ''' Dispatches on the same list names as Bind_Data. con is not opened here. Each helper works
    ''' through its data-access object, and the Bind_Data at the end opens and closes con itself.
    ''' </summary>
    Private Sub UpdateDoorAndFrameData()
        If cmbTables.Text = "Frame Type" Then
            ' Each update helper loops over every grid row and calls its data-access object once
            ' per row.
            UpdateFrameType()
        ElseIf cmbTables.Text = "Frame Material" Then
            UpdateFrameMaterial()
        ElseIf cmbTables.Text = "Frame Transom Material Type" Then
            UpdateFrameTransomMaterialType()
        ElseIf cmbTables.Text = "Frame SideLight Material Type" Then
            UpdateFrameSideLightMaterialType()
        ElseIf cmbTables.Text = "Frame Label" Then
            UpdateFrameLabel()
        ElseIf cmbTables.Text = "Frame Label Condition" Then
            ' Frame Label Condition and Door Label Condition go to different helpers, but both
            ' helpers write dalRecert objects.
            UpdateFrameLabelCondition()
        ElseIf cmbTables.Text = "Frame Damage" Then
            UpdateFrameDamageCost()
        ElseIf cmbTables.Text = "Frame Damage Replace" Then
            UpdateFrameDamageReplaceCost()
        ElseIf cmbTables.Text = "Excessive Holes" Then
            UpdateFrameExcessiveHoles()
        ElseIf cmbTables.Text = "Drywall Penetration" Then
            UpdateFrameDryWallCost()
        ElseIf cmbTables.Text = "Frame Extension" Then
            UpdateFrameExtension()
        ElseIf cmbTables.Text = "Frame Transom Width" Then
            UpdateFrameTransomSize()
        ElseIf cmbTables.Text = "Frame Transom Height" Then
            UpdateFrameTransomHeight()
        ElseIf cmbTables.Text = "Frame Extension Width" Then
            UpdateFrameExtensionSize()
        ElseIf cmbTables.Text = "Frame Extension Height" Then
            ' The method name is used as spelled. It writes the Frame Extension Height list.
            UpdateFrameExtensioneight()
        ElseIf cmbTables.Text = "Frame Extension Profile" Then
            UpdateFrameExtensionRadius()
        ElseIf cmbTables.Text = "Material" Then
            UpdateDoorMaterial()
        ElseIf cmbTables.Text = "Vision Light Glass Type" Then
            UpdateDoorMaterialType()
        ElseIf cmbTables.Text = "Handling" Then
            UpdateDoorHandling()
        ElseIf cmbTables.Text = "Label" Then
            UpdateDoorLabel()
        ElseIf cmbTables.Text = "Door Label Condition" Then
            UpdateDoorLabelCondition()
        ElseIf cmbTables.Text = "Excessive Margins" Then
            UpdateDoorExcessiveMarginCost()
        ElseIf cmbTables.Text = "Door Bottom" Then
            UpdateDoorBottomCost()
        ElseIf cmbTables.Text = "Door Damage" Then
            UpdateDoorDamage()
        ElseIf cmbTables.Text = "Door Vision Cost" Then
            UpdateDoorVisionCost()
        ElseIf cmbTables.Text = "Door Signage" Then
            UpdateDoorSignage()
        ElseIf cmbTables.Text = "Door Excessive Margin Size" Then
            UpdateDoorExcessiveMarginSize()
        ElseIf cmbTables.Text = "Door Excessive Under Cut Size" Then
            UpdateDoorExcessiveUnderCutSize()
        ElseIf cmbTables.Text = "Size" Then
            ' Size and Height are matched exactly here, while the delete and insert chains compare
            ' them with ToLower.
            UpdateDoorSize()
        ElseIf cmbTables.Text = "Height" Then
            UpdateDoorHeight()
        End If
        ' Rebinds only after every row is written, which reloads the values from the table and
        ' closes con.
        Bind_Data(cmbTables.Text)
    End Sub
    ''' <summary>
    ''' Opens the shared connection, then runs the insert helper for the selected table. A
    ''' successful helper rebinds the grid, which closes con again.
    ''' </summary>
    Private Sub InsertDoorAndFrameData()
        ' The Try wraps the open and every insert helper. Any exception, such as an out-of-range
        ' row index, ends in the message below.
        Try
            If con.State = ConnectionState.Closed Then
                ' The helpers do not open con themselves. A successful helper's Bind_Data call
                ' closes it, and the Finally closes it in every other case.
                con.Open()
            End If
            If cmbTables.Text = "Frame Type" Then
                InsertFrameType()
            ElseIf cmbTables.Text = "Frame Material" Then
                InsertFrameMaterial()
            ElseIf cmbTables.Text = "Frame Transom Material Type" Then
                InsertFrameTransomMaterialType()
            ElseIf cmbTables.Text = "Frame SideLight Material Type" Then
                InsertFrameSideLightMaterialType()
            ElseIf cmbTables.Text = "Frame Label" Then
                InsertFrameLabel()
            ElseIf cmbTables.Text = "Frame Label Condition" Then
                InsertFrameAndDoorRecertLabelConditions()
            ElseIf cmbTables.Text = "Frame Damage" Then
                InsertFrameDamageCost()
            ElseIf cmbTables.Text = "Frame Damage Replace" Then
                InsertFrameDamageReplaceCost()
            ElseIf cmbTables.Text = "Excessive Holes" Then
                InsertFrameExcessiveHoles()
            ElseIf cmbTables.Text = "Drywall Penetration" Then
                InsertFrameDryWallCost()
            ElseIf cmbTables.Text = "Frame Extension" Then
                InsertFrameExtension()
            ElseIf cmbTables.Text = "Material" Then
                InsertDoorMaterial()
            ElseIf cmbTables.Text = "Vision Light Glass Type" Then
                InsertDoorMaterialType()
            ElseIf cmbTables.Text = "Handling" Then
                InsertDoorHandling()
            ElseIf cmbTables.Text = "Label" Then
                InsertDoorLabel()
            ElseIf cmbTables.Text = "Door Label Condition" Then
                InsertFrameAndDoorRecertLabelConditions()
            ElseIf cmbTables.Text = "Excessive Margins" Then
                InsertDoorExcessiveMargins()
            ElseIf cmbTables.Text = "Door Bottom" Then
                InsertDoorBottomCost()
            ElseIf cmbTables.Text = "Door Damage" Then
                InsertDoorDamageCost()
            ElseIf cmbTables.Text = "Door Vision Cost" Then
                InsertDoorVisionCost()
            ElseIf cmbTables.Text = "Door Signage" Then
                InsertDoorSignage()
            ElseIf cmbTables.Text.ToLower() = "size" Then
                InsertDoorSize()
            ElseIf cmbTables.Text = "Door Excessive Margin Size" Then
                InsertDoorExcessiveMarginSize()
            ElseIf cmbTables.Text = "Door Excessive Under Cut Size" Then
                InsertDoorExcessiveUnderCutSize()
            ElseIf cmbTables.Text = "Frame Transom Width" Then
                InsertFrameTransomSize()
            ElseIf cmbTables.Text = "Frame Transom Height" Then
                InsertFrameTransomHeight()
            ElseIf cmbTables.Text = "Frame Extension Width" Then
                InsertFrameExtensionSize()
            ElseIf cmbTables.Text = "Frame Extension Height" Then
                InsertFrameExtensionHeight()
            ElseIf cmbTables.Text = "Frame Extension Profile" Then
                InsertFrameExtensionRadius()
            ElseIf cmbTables.Text.ToLower() = "height" Then
                InsertDoorHeight()
            End If
        Catch ex As Exception
            ' Shows the error and leaves the typed row in the grid. btnSave_Click then keeps
            ' newRowFlag True, because the placeholder row is still showing.
            MsgBox(Err.Number & " " & Err.Description)
        Finally
            con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' All update helpers follow this pattern: one object and one data-access instance, then one
    ''' call per grid row. With 12 rows and one edited cell, there are still 12 UpdateById calls.
    ''' </summary>
    Public Sub UpdateFrameLabel()
        ' The same object is reused for every row. Each pass overwrites id and Description before
        ' the call, so neither keeps the previous row's value.
        Dim frameLabelObject As New dalFrameLabel
        Dim frameLabelObjectDA As New dalFrameLabelDA
        Dim i As Integer
        ' Every grid row is written back by the id in hidden column 0, edited or not. The grid
        ' must hold only saved rows, because the placeholder row shown while AllowUserToAddRows is
        ' True has an empty id.
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            ' The id text from hidden column 0 is assigned as it is. Any conversion follows the
            ' property's type.
            frameLabelObject.id = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            frameLabelObject.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            frameLabelObjectDA.UpdateById(frameLabelObject)
        Next
    End Sub
    ''' <summary>
    ''' Same row-by-row write as the other updates, but the id is converted to an Integer before it
    ''' is stored on the object.
    ''' </summary>
    Public Sub UpdateFrameType()
        Dim frameTypeObject As New dalFrameType
        Dim frameTypeObjectDA As New dalFrameTypeDA
        Dim i As Integer
        ' Holds the converted id. For example, "15" becomes 15 before it reaches the object.
        Dim id As Integer
        Dim strCellValue As String = ""
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            ' id is an Integer, so the formatted text is converted here. An empty id cell raises
            ' an InvalidCastException, which btnSave_Click reports.
            id = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            ' Holds the description text. An emptied cell is written as "".
            strCellValue = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            frameTypeObject.Description = strCellValue
            frameTypeObject.id = id
            frameTypeObjectDA.UpdateById(frameTypeObject)
        Next
    End Sub
    ''' <summary>
    ''' Makes one UpdateById call per row, keyed by the id in column 0, with the description from
    ''' column 1.
    ''' </summary>
    Public Sub UpdateFrameMaterial()
        Dim frameMaterialObject As New dalFrameMaterial
        Dim frameMaterialObjectDA As New dalFrameMaterialDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            frameMaterialObject.id = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            frameMaterialObject.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            frameMaterialObjectDA.UpdateById(frameMaterialObject)
        Next
    End Sub
    ''' <summary>
    ''' Writes through dalFrameGlassType, which belongs to the "Frame Transom Material Type" name.
    ''' Bind_Data reads that list from tblFrameGlassType.
    ''' </summary>
    Public Sub UpdateFrameTransomMaterialType()
        Dim frameGlassTypeObject As New dalFrameGlassType
        Dim frameGlassTypeObjectDA As New dalFrameGlassTypeDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            frameGlassTypeObject.id = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            frameGlassTypeObject.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            frameGlassTypeObjectDA.UpdateById(frameGlassTypeObject)
        Next
    End Sub
    ''' <summary>
    ''' Two-column list: only the id and Description of each side-light row are sent.
    ''' </summary>
    Public Sub UpdateFrameSideLightMaterialType()
        Dim frameSideLightType As New dalFrameSideLightType
        Dim frameSideLightTypeDA As New dalFrameSideLightTypeDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            frameSideLightType.id = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            frameSideLightType.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            frameSideLightTypeDA.UpdateById(frameSideLightType)
        Next
    End Sub
    ''' <summary>
    ''' Writes dalRecert rows. Door Label Condition loads the same tblRecert table, so a change
    ''' saved here also shows in that list.
    ''' </summary>
    Public Sub UpdateFrameLabelCondition()
        Dim frameLabelConditionObject As New dalRecert
        Dim frameLabelConditionDa As New dalRecertDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            frameLabelConditionObject.id = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            frameLabelConditionObject.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            frameLabelConditionDa.UpdateById(frameLabelConditionObject)
        Next
    End Sub

    ''' <summary>
    ''' Cost columns go through Val, so blank costs are stored as 0.
    ''' </summary>
    Public Sub UpdateFrameDamageCost()
        ' Cost update with four cells per row. The key goes in DamageCostId rather than id.
        Dim frameDamageCost As New dalDamageCost
        Dim frameDamageCostDA As New dalDamageCostDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            ' Column 0 holds the value Bind_Data selected from the DamageCostId column.
            frameDamageCost.DamageCostId = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            frameDamageCost.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            ' Val reads the leading number and ignores the rest. "12.5" gives 12.5 and "12abc"
            ' gives 12, while "" or "abc" give 0. Unreadable cost text is therefore saved as 0
            ' instead of failing.
            frameDamageCost.LaborCost = Val(dgvTableData.Rows(i).Cells(2).FormattedValue.ToString)
            ' The material cost comes from cell 3, the fourth selected column.
            frameDamageCost.MaterialCost = Val(dgvTableData.Rows(i).Cells(3).FormattedValue.ToString)
            frameDamageCostDA.UpdateById(frameDamageCost)
        Next
    End Sub

    ''' <summary>
    ''' Uses the same four-cell pattern as UpdateFrameDamageCost, keyed by Id, with both costs
    ''' passed through Val.
    ''' </summary>
    Public Sub UpdateFrameDamageReplaceCost()
        Dim frameDamageReplaceCost As New dalFrameDamageReplaceCost
        Dim frameDamageReplaceCostDA As New dalFrameDamageReplaceCostDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            frameDamageReplaceCost.Id = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            frameDamageReplaceCost.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            frameDamageReplaceCost.LaborCost = Val(dgvTableData.Rows(i).Cells(2).FormattedValue.ToString)
            frameDamageReplaceCost.MaterialCost = Val(dgvTableData.Rows(i).Cells(3).FormattedValue.ToString)
            frameDamageReplaceCostDA.UpdateById(frameDamageReplaceCost)
        Next
    End Sub
    ''' <summary>
    ''' Keyed by ExcessiveCostID, with Val on both costs, so a blank cost is written as 0.
    ''' </summary>
    Public Sub UpdateFrameExcessiveHoles()
        Dim frameExcessiveCost As New dalExcessiveCost
        Dim frameExcessiveCostDA As New dalExcessiveCostDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            frameExcessiveCost.ExcessiveCostID = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            frameExcessiveCost.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            frameExcessiveCost.LaborCost = Val(dgvTableData.Rows(i).Cells(2).FormattedValue.ToString)
            frameExcessiveCost.MaterialCost = Val(dgvTableData.Rows(i).Cells(3).FormattedValue.ToString)
            frameExcessiveCostDA.UpdateById(frameExcessiveCost)
        Next
    End Sub
    ''' <summary>
    ''' Keyed by DrywallCostID from column 0, which Bind_Data filled from the DryWallCostId column.
    ''' </summary>
    Public Sub UpdateFrameDryWallCost()
        Dim frameDrywallCost As New dalDrywallCost
        Dim frameDrywallCostDA As New dalDrywallCostDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            frameDrywallCost.DrywallCostID = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            frameDrywallCost.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            frameDrywallCost.LaborCost = Val(dgvTableData.Rows(i).Cells(2).FormattedValue.ToString)
            frameDrywallCost.MaterialCost = Val(dgvTableData.Rows(i).Cells(3).FormattedValue.ToString)
            frameDrywallCostDA.UpdateById(frameDrywallCost)
        Next
    End Sub
    ''' <summary>
    ''' Frame Extension carries costs. This helper passes them through Val, as the other frame cost
    ''' updates do.
    ''' </summary>
    Public Sub UpdateFrameExtension()
        Dim frameExtension As New dalFrameExtension
        Dim frameExtensionDA As New dalFrameExtensionDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            frameExtension.id = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            frameExtension.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            frameExtension.LaborCost = Val(dgvTableData.Rows(i).Cells(2).FormattedValue.ToString)
            frameExtension.MaterialCost = Val(dgvTableData.Rows(i).Cells(3).FormattedValue.ToString)
            frameExtensionDA.UpdateById(frameExtension)
        Next
    End Sub
    ''' <summary>
    ''' Two-column list: writes the id and Description of each transom width row.
    ''' </summary>
    Public Sub UpdateFrameTransomSize()
        Dim frameTransomSize As New dalFrameTransomSize
        Dim frameTransomSizeDA As New dalFrameTransomSizeDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            frameTransomSize.id = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            frameTransomSize.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            frameTransomSizeDA.UpdateById(frameTransomSize)
        Next
    End Sub
    ''' <summary>
    ''' Two-column list: writes the id and Description of each transom height row.
    ''' </summary>
    Public Sub UpdateFrameTransomHeight()
        Dim frameTransomHeight As New dalFrameTransomHeight
        Dim frameTransomHeightDA As New dalFrameTransomHeightDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            frameTransomHeight.id = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            frameTransomHeight.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            frameTransomHeightDA.UpdateById(frameTransomHeight)
        Next
    End Sub
    ''' <summary>
    ''' Two-column list: writes the id and Description of each extension width row.
    ''' </summary>
    Public Sub UpdateFrameExtensionSize()
        Dim frameExtensionSize As New dalFrameExtensionSize
        Dim frameExtensionSizeDA As New dalFrameExtensionSizeDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            frameExtensionSize.id = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            frameExtensionSize.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            frameExtensionSizeDA.UpdateById(frameExtensionSize)
        Next
    End Sub
    Public Sub UpdateFrameExtensioneight()
        Dim frameExtensionHeight As New dalFrameExtensionHeight
        Dim frameExtensionHeightDa As New dalFrameExtensionHeightDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            frameExtensionHeight.id = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            frameExtensionHeight.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            frameExtensionHeightDa.UpdateById(frameExtensionHeight)
        Next
    End Sub
    ''' <summary>
    ''' Writes the "Frame Extension Profile" rows, which Bind_Data loads from
    ''' tblFrameExtensionRadius.
    ''' </summary>
    Public Sub UpdateFrameExtensionRadius()
        Dim frameExtensionRadius As New dalFrameExtensionRadius
        Dim frameExtensionRadiusDA As New dalFrameExtensionRadiusDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            frameExtensionRadius.id = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            frameExtensionRadius.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            frameExtensionRadiusDA.UpdateById(frameExtensionRadius)
        Next
    End Sub

    ''' <summary>
    ''' Door cost update with four cells per row. A cost cell that was Null shows as "" and is
    ''' passed as "". If the property is numeric, converting "" throws and stops the loop at that
    ''' row.
    ''' </summary>
    Public Sub UpdateDoorMaterial()
        Dim doorMaterial As New dalDoorMaterial
        Dim doorMaterialDA As New dalDoorMaterialDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            doorMaterial.id = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            doorMaterial.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            ' Unlike the frame cost updates, the cost text goes in without Val, so any conversion
            ' depends on the property's type.
            doorMaterial.LaborCost = dgvTableData.Rows(i).Cells(2).FormattedValue.ToString
            doorMaterial.MaterialCost = dgvTableData.Rows(i).Cells(3).FormattedValue.ToString
            doorMaterialDA.UpdateById(doorMaterial)
        Next
    End Sub
    ''' <summary>
    ''' Two-column list behind the name "Vision Light Glass Type".
    ''' </summary>
    Public Sub UpdateDoorMaterialType()
        Dim doorMaterialType As New dalDoorMaterialType
        Dim doorMaterialTypeDA As New dalDoorMaterialTypeDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            doorMaterialType.id = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            doorMaterialType.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            doorMaterialTypeDA.UpdateById(doorMaterialType)
        Next
    End Sub
    ''' <summary>
    ''' Two-column list: the id and Description of each handling row.
    ''' </summary>
    Public Sub UpdateDoorHandling()
        Dim doorHandling As New dalDoorHandling
        Dim doorHandlingDA As New dalDoorHandlingDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            doorHandling.id = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            doorHandling.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            doorHandlingDA.UpdateById(doorHandling)
        Next
    End Sub
    ''' <summary>
    ''' Two-column list: the id and Description of each door label row.
    ''' </summary>
    Public Sub UpdateDoorLabel()
        Dim doorLabel As New dalDoorLabel
        Dim doorLabelDA As New dalDoorLabelDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            doorLabel.id = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            doorLabel.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            doorLabelDA.UpdateById(doorLabel)
        Next
    End Sub
    ''' <summary>
    ''' Writes the same dalRecert objects as UpdateFrameLabelCondition.
    ''' </summary>
    Public Sub UpdateDoorLabelCondition()
        Dim labelCondition As New dalRecert
        Dim labelConditionDA As New dalRecertDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            labelCondition.id = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            labelCondition.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            labelConditionDA.UpdateById(labelCondition)
        Next
    End Sub
    ''' <summary>
    ''' Cost update for the Excessive Margins list. The cost text goes in without Val.
    ''' </summary>
    Public Sub UpdateDoorExcessiveMarginCost()
        Dim doorExcessiveMarginCost As New dalExcessiveMarginCost
        Dim doorExcessiveMarginCostDA As New dalExcessiveMarginCostDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            doorExcessiveMarginCost.ID = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            doorExcessiveMarginCost.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            ' Material cost comes from cell 3 and labor from cell 2, matching the select order.
            ' The order of these two assignments does not matter.
            doorExcessiveMarginCost.MaterialCost = dgvTableData.Rows(i).Cells(3).FormattedValue.ToString
            doorExcessiveMarginCost.LaborCost = dgvTableData.Rows(i).Cells(2).FormattedValue.ToString
            doorExcessiveMarginCostDA.UpdateById(doorExcessiveMarginCost)
        Next
    End Sub
    ''' <summary>
    ''' Cost update for Door Bottom, reading labor from cell 2 and material from cell 3.
    ''' </summary>
    Public Sub UpdateDoorBottomCost()
        Dim doorBottomCost As New dalDoorBottomCost
        Dim doorBottomCostDA As New dalDoorBottomCostDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            doorBottomCost.ID = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            doorBottomCost.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            doorBottomCost.LaborCost = dgvTableData.Rows(i).Cells(2).FormattedValue.ToString
            doorBottomCost.MaterialCost = dgvTableData.Rows(i).Cells(3).FormattedValue.ToString
            doorBottomCostDA.UpdateById(doorBottomCost)
        Next
    End Sub
    ''' <summary>
    ''' Cost update for Door Damage, using the same four-cell layout.
    ''' </summary>
    Public Sub UpdateDoorDamage()
        Dim doorDamageCost As New dalDoorDamageCost
        Dim doorDamageCostDA As New dalDoorDamageCostDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            doorDamageCost.ID = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            doorDamageCost.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            doorDamageCost.LaborCost = dgvTableData.Rows(i).Cells(2).FormattedValue.ToString
            doorDamageCost.MaterialCost = dgvTableData.Rows(i).Cells(3).FormattedValue.ToString
            doorDamageCostDA.UpdateById(doorDamageCost)
        Next
    End Sub
    ''' <summary>
    ''' Cost update for Door Vision Cost, using the same four-cell layout.
    ''' </summary>
    Public Sub UpdateDoorVisionCost()
        Dim doorVisionCostObj As New dalDoorVisionCost
        Dim doorVisionCostDA As New dalDoorVisionCostDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            doorVisionCostObj.ID = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            doorVisionCostObj.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            doorVisionCostObj.LaborCost = dgvTableData.Rows(i).Cells(2).FormattedValue.ToString
            doorVisionCostObj.MaterialCost = dgvTableData.Rows(i).Cells(3).FormattedValue.ToString
            doorVisionCostDA.UpdateById(doorVisionCostObj)
        Next
    End Sub
    ''' <summary>
    ''' Cost update for Door Signage. Its id property is spelled id, while the other door cost
    ''' objects use ID.
    ''' </summary>
    Public Sub UpdateDoorSignage()
        Dim doorSignage As New dalDoorSignage
        Dim doorSignageDA As New dalDoorSignageDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            doorSignage.id = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            doorSignage.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            doorSignage.LaborCost = dgvTableData.Rows(i).Cells(2).FormattedValue.ToString
            doorSignage.MaterialCost = dgvTableData.Rows(i).Cells(3).FormattedValue.ToString
            doorSignageDA.UpdateById(doorSignage)
        Next
    End Sub
    ''' <summary>
    ''' Two-column list written through UpdateById.
    ''' </summary>
    Public Sub UpdateDoorExcessiveMarginSize()
        Dim doorExcessiveMargin As New dalDoorExcessiveMarginSize
        Dim doorExcessiveMarginDA As New dalDoorExcessiveMarginSizeDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            doorExcessiveMargin.id = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            doorExcessiveMargin.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            doorExcessiveMarginDA.UpdateById(doorExcessiveMargin)
        Next
    End Sub
    ''' <summary>
    ''' Two-column list of door under-cut sizes.
    ''' </summary>
    Public Sub UpdateDoorExcessiveUnderCutSize()
        Dim doorExcessiveUnderCutSize As New dalDoorExcessiveUnderCutSize
        Dim doorExcessiveUnderCutSizeDA As New dalDoorExcessiveUnderCutSizeDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            doorExcessiveUnderCutSize.id = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            doorExcessiveUnderCutSize.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            ' This table, door size and door height are written through Update rather than
            ' UpdateById.
            doorExcessiveUnderCutSizeDA.Update(doorExcessiveUnderCutSize)
        Next
    End Sub
    ''' <summary>
    ''' Door Size rows are written through Update, with the id and Description taken from cells 0
    ''' and 1.
    ''' </summary>
    Public Sub UpdateDoorSize()
        Dim doorSize As New dalDoorSize
        Dim doorSizeDA As New dalDoorSizeDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            doorSize.id = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            doorSize.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            doorSizeDA.Update(doorSize)
        Next
    End Sub

    ''' <summary>
    ''' Door Height rows, written in the same way as door sizes.
    ''' </summary>
    Public Sub UpdateDoorHeight()
        Dim doorHeight As New dalDoorHeight
        Dim doorHeightDA As New dalDoorHeightDA
        Dim i As Integer
        For i = 0 To dgvTableData.RowCount - 1 Step 1
            doorHeight.id = dgvTableData.Rows(i).Cells(0).FormattedValue.ToString
            doorHeight.Description = dgvTableData.Rows(i).Cells(1).FormattedValue.ToString
            doorHeightDA.Update(doorHeight)
        Next
    End Sub
    ''' <summary>
    ''' Inserts the one row typed above the placeholder. Its description and a fresh AssosiacId go
    ''' to the data-access Insert, whose Integer result decides what happens next.
    ''' </summary>
    Private Sub InsertFrameType()
        Dim frameTypeObj As New dalFrameType
        Dim frameTypeObjDA As New dalFrameTypeDA
        ' A new GUID string for each inserted row, stored as AssosiacId. The id is never set on
        ' the object here.
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        ' NewRowIndex is the blank placeholder row shown while AllowUserToAddRows is True, so i -
        ' 1 is the last row typed above it. For example, 5 saved rows plus one typed row puts the
        ' typed row at index 5 and the placeholder at 6. Only that one row is inserted per Save.
        ' With AllowUserToAddRows False, NewRowIndex is -1 and index -2 throws.
        Dim i As Integer = dgvTableData.NewRowIndex
        ' Only the description is taken from the typed row. An empty cell is sent as an empty
        ' string.
        frameTypeObj.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        frameTypeObj.AssosiacId = assosiacId1
        ' Only a positive result rebinds the grid and reports success. The rebind also turns
        ' AllowUserToAddRows off again. Otherwise the typed row stays in the grid and no message
        ' is shown.
        Dim response As Integer = frameTypeObjDA.Insert(frameTypeObj)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Same single-row insert as InsertFrameType, for the Frame Material list.
    ''' </summary>
    Private Sub InsertFrameMaterial()
        Dim frameMaterialObj As New dalFrameMaterial
        Dim frameMaterialObjDA As New dalFrameMaterialDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        ' With an empty list and New pressed, NewRowIndex is 0, so Rows(-1) throws.
        ' InsertDoorAndFrameData reports that error.
        Dim i As Integer = dgvTableData.NewRowIndex
        frameMaterialObj.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        frameMaterialObj.AssosiacId = assosiacId1
        Dim response As Integer = frameMaterialObjDA.Insert(frameMaterialObj)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub

    ''' <summary>
    ''' Single-row insert for the Frame Transom Material Type list, sent through dalFrameGlassType.
    ''' </summary>
    Private Sub InsertFrameTransomMaterialType()
        Dim frameGlassTypeObject As New dalFrameGlassType
        Dim frameGlassTypeObjDA As New dalFrameGlassTypeDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        Dim i As Integer = dgvTableData.NewRowIndex
        frameGlassTypeObject.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        frameGlassTypeObject.AssosiacId = assosiacId1
        Dim response As Integer = frameGlassTypeObjDA.Insert(frameGlassTypeObject)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Single-row insert for the SideLight list: the description and a new GUID.
    ''' </summary>
    Private Sub InsertFrameSideLightMaterialType()
        Dim frameSideLightTypeObject As New dalFrameSideLightType
        Dim frameSideLightTypeObjDA As New dalFrameSideLightTypeDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        Dim i As Integer = dgvTableData.NewRowIndex
        frameSideLightTypeObject.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        frameSideLightTypeObject.AssosiacId = assosiacId1
        Dim response As Integer = frameSideLightTypeObjDA.Insert(frameSideLightTypeObject)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Single-row insert for Frame Label.
    ''' </summary>
    Private Sub InsertFrameLabel()
        Dim frameLabelObj As New dalFrameLabel
        Dim frameLabelObjDA As New dalFrameLabelDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        Dim i As Integer = dgvTableData.NewRowIndex
        frameLabelObj.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        frameLabelObj.AssosiacId = assosiacId1
        Dim response As Integer = frameLabelObjDA.Insert(frameLabelObj)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Cost insert. The description comes from cell 1, labor from cell 2 and material from cell 3
    ''' of the typed row.
    ''' </summary>
    Private Sub InsertFrameDamageCost()
        Dim damageCost As New dalDamageCost
        Dim damageCostDA As New dalDamageCostDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        Dim i As Integer = dgvTableData.NewRowIndex
        damageCost.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        ' Cost text is passed without Val, so any conversion depends on the property's type.
        damageCost.LaborCost = dgvTableData.Rows(i - 1).Cells(2).FormattedValue.ToString
        damageCost.MaterialCost = dgvTableData.Rows(i - 1).Cells(3).FormattedValue.ToString
        damageCost.AssosiacId = assosiacId1
        Dim response As Integer = damageCostDA.Insert(damageCost)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Cost insert for Frame Damage Replace, with the same three cells and a new GUID.
    ''' </summary>
    Private Sub InsertFrameDamageReplaceCost()
        Dim damageReplaceCost As New dalFrameDamageReplaceCost
        Dim damageReplaceCostDA As New dalFrameDamageReplaceCostDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        Dim i As Integer = dgvTableData.NewRowIndex
        damageReplaceCost.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        damageReplaceCost.LaborCost = dgvTableData.Rows(i - 1).Cells(2).FormattedValue.ToString
        damageReplaceCost.MaterialCost = dgvTableData.Rows(i - 1).Cells(3).FormattedValue.ToString
        damageReplaceCost.AssosiacId = assosiacId1
        Dim response As Integer = damageReplaceCostDA.Insert(damageReplaceCost)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Cost insert for Excessive Holes.
    ''' </summary>
    Private Sub InsertFrameExcessiveHoles()
        Dim excessiveHoleCost As New dalExcessiveCost
        Dim excessiveHoleCostDA As New dalExcessiveCostDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        Dim i As Integer = dgvTableData.NewRowIndex
        excessiveHoleCost.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        excessiveHoleCost.LaborCost = dgvTableData.Rows(i - 1).Cells(2).FormattedValue.ToString
        excessiveHoleCost.MaterialCost = dgvTableData.Rows(i - 1).Cells(3).FormattedValue.ToString
        excessiveHoleCost.AssosiacId = assosiacId1
        Dim response As Integer = excessiveHoleCostDA.Insert(excessiveHoleCost)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Cost insert for Drywall Penetration.
    ''' </summary>
    Private Sub InsertFrameDryWallCost()
        Dim drywallCost As New dalDrywallCost
        Dim drywallCostDA As New dalDrywallCostDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        Dim i As Integer = dgvTableData.NewRowIndex
        drywallCost.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        drywallCost.LaborCost = dgvTableData.Rows(i - 1).Cells(2).FormattedValue.ToString
        drywallCost.MaterialCost = dgvTableData.Rows(i - 1).Cells(3).FormattedValue.ToString
        drywallCost.AssosiacId = assosiacId1
        Dim response As Integer = drywallCostDA.Insert(drywallCost)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Cost insert for Frame Extension. Unlike its update helper, it does not use Val.
    ''' </summary>
    Private Sub InsertFrameExtension()
        Dim frameExtension As New dalFrameExtension
        Dim frameExtensionDA As New dalFrameExtensionDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        Dim i As Integer = dgvTableData.NewRowIndex
        frameExtension.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        frameExtension.LaborCost = dgvTableData.Rows(i - 1).Cells(2).FormattedValue.ToString
        frameExtension.MaterialCost = dgvTableData.Rows(i - 1).Cells(3).FormattedValue.ToString
        frameExtension.AssosiacId = assosiacId1
        Dim response As Integer = frameExtensionDA.Insert(frameExtension)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Single-row insert for Frame Transom Width, sent through dalFrameTransomSize.
    ''' </summary>
    Private Sub InsertFrameTransomSize()
        Dim frameTransomSizeObj As New dalFrameTransomSize
        Dim frameTransomSizeObjDA As New dalFrameTransomSizeDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        Dim i As Integer = dgvTableData.NewRowIndex
        frameTransomSizeObj.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        frameTransomSizeObj.AssosiacId = assosiacId1
        Dim response As Integer = frameTransomSizeObjDA.Insert(frameTransomSizeObj)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Single-row insert for Frame Transom Height.
    ''' </summary>
    Private Sub InsertFrameTransomHeight()
        Dim frameTransomHeightObj As New dalFrameTransomHeight
        Dim frameTransomHeightObjDA As New dalFrameTransomHeightDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        Dim i As Integer = dgvTableData.NewRowIndex
        frameTransomHeightObj.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        frameTransomHeightObj.AssosiacId = assosiacId1
        Dim response As Integer = frameTransomHeightObjDA.Insert(frameTransomHeightObj)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Single-row insert for Frame Extension Width, sent through dalFrameExtensionSize.
    ''' </summary>
    Private Sub InsertFrameExtensionSize()
        Dim frameExtensionSizeObj As New dalFrameExtensionSize
        Dim frameExtensionSizeObjDA As New dalFrameExtensionSizeDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        Dim i As Integer = dgvTableData.NewRowIndex
        frameExtensionSizeObj.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        frameExtensionSizeObj.AssosiacId = assosiacId1
        Dim response As Integer = frameExtensionSizeObjDA.Insert(frameExtensionSizeObj)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Single-row insert for Frame Extension Height.
    ''' </summary>
    Private Sub InsertFrameExtensionHeight()
        Dim frameExtensionHeightObj As New dalFrameExtensionHeight
        Dim frameExtensionHeightObjDA As New dalFrameExtensionHeightDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        Dim i As Integer = dgvTableData.NewRowIndex
        frameExtensionHeightObj.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        frameExtensionHeightObj.AssosiacId = assosiacId1
        Dim response As Integer = frameExtensionHeightObjDA.Insert(frameExtensionHeightObj)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Single-row insert for Frame Extension Profile, sent through dalFrameExtensionRadius.
    ''' </summary>
    Private Sub InsertFrameExtensionRadius()
        Dim frameExtensionRadiusObj As New dalFrameExtensionRadius
        Dim frameExtensionRadiusObjDA As New dalFrameExtensionRadiusDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        Dim i As Integer = dgvTableData.NewRowIndex
        frameExtensionRadiusObj.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        frameExtensionRadiusObj.AssosiacId = assosiacId1
        Dim response As Integer = frameExtensionRadiusObjDA.Insert(frameExtensionRadiusObj)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Serves both "Frame Label Condition" and "Door Label Condition", since both lists are
    ''' tblRecert.
    ''' </summary>
    Private Sub InsertFrameAndDoorRecertLabelConditions()
        Dim recertLabelCondition As New dalRecert
        Dim recertLabelConditionDA As New dalRecertDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        Dim i As Integer = dgvTableData.NewRowIndex
        ' Only the description is sent, so a label condition gets the same fields whichever list
        ' it was typed in.
        recertLabelCondition.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        recertLabelCondition.AssosiacId = assosiacId1
        Dim response As Integer = recertLabelConditionDA.Insert(recertLabelCondition)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Cost insert for door Material, reading labor from cell 2 and material from cell 3 of the
    ''' typed row.
    ''' </summary>
    Private Sub InsertDoorMaterial()
        Dim doorMaterialObj As New dalDoorMaterial
        Dim doorMaterialObjDA As New dalDoorMaterialDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        Dim i As Integer = dgvTableData.NewRowIndex
        doorMaterialObj.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        doorMaterialObj.LaborCost = dgvTableData.Rows(i - 1).Cells(2).FormattedValue.ToString
        doorMaterialObj.MaterialCost = dgvTableData.Rows(i - 1).Cells(3).FormattedValue.ToString
        doorMaterialObj.AssosiacId = assosiacId1
        Dim response As Integer = doorMaterialObjDA.Insert(doorMaterialObj)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Single-row insert for the "Vision Light Glass Type" list.
    ''' </summary>
    Private Sub InsertDoorMaterialType()
        Dim doorMaterialTypeObj As New dalDoorMaterialType
        Dim doorMaterialTypeObjDA As New dalDoorMaterialTypeDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        Dim i As Integer = dgvTableData.NewRowIndex
        doorMaterialTypeObj.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        doorMaterialTypeObj.AssosiacId = assosiacId1
        Dim response As Integer = doorMaterialTypeObjDA.Insert(doorMaterialTypeObj)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Single-row insert for Handling.
    ''' </summary>
    Private Sub InsertDoorHandling()
        Dim doorHandlingObj As New dalDoorHandling
        Dim doorHandlingObjDA As New dalDoorHandlingDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        Dim i As Integer = dgvTableData.NewRowIndex
        doorHandlingObj.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        doorHandlingObj.AssosiacId = assosiacId1
        Dim response As Integer = doorHandlingObjDA.Insert(doorHandlingObj)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Single-row insert for door Label.
    ''' </summary>
    Private Sub InsertDoorLabel()
        Dim doorLabelObj As New dalDoorLabel
        Dim doorLabelObjDA As New dalDoorLabelDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        Dim i As Integer = dgvTableData.NewRowIndex
        doorLabelObj.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        doorLabelObj.AssosiacId = assosiacId1
        Dim response As Integer = doorLabelObjDA.Insert(doorLabelObj)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Cost insert for Excessive Margins. The material cost is set before the labor cost, which
    ''' makes no difference to the object.
    ''' </summary>
    Private Sub InsertDoorExcessiveMargins()
        Dim excessiveMarginsCost As New dalExcessiveMarginCost
        Dim excessiveMarginsCostDA As New dalExcessiveMarginCostDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        Dim i As Integer = dgvTableData.NewRowIndex
        excessiveMarginsCost.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        excessiveMarginsCost.MaterialCost = dgvTableData.Rows(i - 1).Cells(3).FormattedValue.ToString
        excessiveMarginsCost.LaborCost = dgvTableData.Rows(i - 1).Cells(2).FormattedValue.ToString
        excessiveMarginsCost.AssosiacId = assosiacId1
        Dim response As Integer = excessiveMarginsCostDA.Insert(excessiveMarginsCost)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Cost insert for Door Bottom. The variable names are the same as in
    ''' InsertDoorExcessiveMargins, but the objects are dalDoorBottomCost.
    ''' </summary>
    Private Sub InsertDoorBottomCost()
        Dim excessiveMarginsCost As New dalDoorBottomCost
        Dim excessiveMarginsCostDA As New dalDoorBottomCostDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        Dim i As Integer = dgvTableData.NewRowIndex
        excessiveMarginsCost.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        excessiveMarginsCost.MaterialCost = dgvTableData.Rows(i - 1).Cells(3).FormattedValue.ToString
        excessiveMarginsCost.LaborCost = dgvTableData.Rows(i - 1).Cells(2).FormattedValue.ToString
        excessiveMarginsCost.AssosiacId = assosiacId1
        Dim response As Integer = excessiveMarginsCostDA.Insert(excessiveMarginsCost)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Cost insert for Door Damage, sent through dalDoorDamageCost.
    ''' </summary>
    Private Sub InsertDoorDamageCost()
        Dim excessiveMarginsCost As New dalDoorDamageCost
        Dim excessiveMarginsCostDA As New dalDoorDamageCostDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        Dim i As Integer = dgvTableData.NewRowIndex
        excessiveMarginsCost.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        excessiveMarginsCost.MaterialCost = dgvTableData.Rows(i - 1).Cells(3).FormattedValue.ToString
        excessiveMarginsCost.LaborCost = dgvTableData.Rows(i - 1).Cells(2).FormattedValue.ToString
        excessiveMarginsCost.AssosiacId = assosiacId1
        Dim response As Integer = excessiveMarginsCostDA.Insert(excessiveMarginsCost)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Cost insert for Door Vision Cost.
    ''' </summary>
    Private Sub InsertDoorVisionCost()
        Dim doorVisionCostObj As New dalDoorVisionCost
        Dim doorVisionCostObjDA As New dalDoorVisionCostDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        Dim i As Integer = dgvTableData.NewRowIndex
        doorVisionCostObj.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        doorVisionCostObj.MaterialCost = dgvTableData.Rows(i - 1).Cells(3).FormattedValue.ToString
        doorVisionCostObj.LaborCost = dgvTableData.Rows(i - 1).Cells(2).FormattedValue.ToString
        doorVisionCostObj.AssosiacId = assosiacId1
        Dim response As Integer = doorVisionCostObjDA.Insert(doorVisionCostObj)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Cost insert for Door Signage. The GUID is made inline rather than kept in a local.
    ''' </summary>
    Private Sub InsertDoorSignage()
        Dim doorSignage As New dalDoorSignage
        Dim doorSignageDA As New dalDoorSignageDA
        Dim i As Integer = dgvTableData.NewRowIndex
        doorSignage.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        doorSignage.MaterialCost = dgvTableData.Rows(i - 1).Cells(3).FormattedValue.ToString
        doorSignage.LaborCost = dgvTableData.Rows(i - 1).Cells(2).FormattedValue.ToString
        doorSignage.AssosiacId = System.Guid.NewGuid.ToString
        ' The Insert result is tested inline. A result of 0 or less leaves the typed row in place
        ' with no message.
        If doorSignageDA.Insert(doorSignage) > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Single-row insert for door Size, reached through the ToLower branch.
    ''' </summary>
    Private Sub InsertDoorSize()
        Dim doorSizeObj As New dalDoorSize
        Dim doorSizeObjDA As New dalDoorSizeDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        Dim i As Integer = dgvTableData.NewRowIndex
        doorSizeObj.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        doorSizeObj.AssosiacId = assosiacId1
        Dim response As Integer = doorSizeObjDA.Insert(doorSizeObj)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Single-row insert for Door Excessive Margin Size.
    ''' </summary>
    Private Sub InsertDoorExcessiveMarginSize()
        Dim doorExcessiveMarginSizeObj As New dalDoorExcessiveMarginSize
        Dim doorExcessiveMarginSizeObjDA As New dalDoorExcessiveMarginSizeDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        Dim i As Integer = dgvTableData.NewRowIndex
        doorExcessiveMarginSizeObj.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        doorExcessiveMarginSizeObj.AssosiacId = assosiacId1
        Dim response As Integer = doorExcessiveMarginSizeObjDA.Insert(doorExcessiveMarginSizeObj)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Single-row insert for Door Excessive Under Cut Size.
    ''' </summary>
    Private Sub InsertDoorExcessiveUnderCutSize()
        Dim doorExcessiveUnderCutSizeObj As New dalDoorExcessiveUnderCutSize
        Dim doorExcessiveUnderCutSizeObjDA As New dalDoorExcessiveUnderCutSizeDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        Dim i As Integer = dgvTableData.NewRowIndex
        doorExcessiveUnderCutSizeObj.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        doorExcessiveUnderCutSizeObj.AssosiacId = assosiacId1
        Dim response As Integer = doorExcessiveUnderCutSizeObjDA.Insert(doorExcessiveUnderCutSizeObj)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Single-row insert for door Height, the last branch of InsertDoorAndFrameData.
    ''' </summary>
    Private Sub InsertDoorHeight()
        Dim doorHeightObj As New dalDoorHeight
        Dim doorHeightObjDA As New dalDoorHeightDA
        Dim assosiacId1 As String = System.Guid.NewGuid.ToString
        Dim i As Integer = dgvTableData.NewRowIndex
        doorHeightObj.Description = dgvTableData.Rows(i - 1).Cells(1).FormattedValue.ToString
        doorHeightObj.AssosiacId = assosiacId1
        Dim response As Integer = doorHeightObjDA.Insert(doorHeightObj)
        If response > 0 Then
            Bind_Data(cmbTables.Text)
            MsgBox("Data Successfully Inserted")
        End If
    End Sub
    ''' <summary>
    ''' Closing the form by its title bar also returns to frmWelcome.
    ''' </summary>
    Private Sub Maintenance_tables_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The close is not cancelled, so this form closes and frmWelcome's default instance is
        ' shown in its place.
        frmWelcome.Show()
    End Sub
End Class
