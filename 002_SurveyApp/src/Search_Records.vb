' Lets the user search survey openings by door number, door letter, facility keyword, phase and
' date range, and lists the hits in dgvSearchedItems with Open and Delete button columns added
' after the data columns. From there a chosen row goes to the survey detail form. btnSearch runs
' SearchDoorAndFacility, which rebuilds the grid from a new data table. The grid's click handlers
' then read the hidden FacilityId cell of the clicked row. Opening a row fills AppUtility's shared
' facility values and calls SearchLoad.LoadData before Survey_Detail_Form is shown and this form
' closes. Deleting a row removes the opening's records and then reruns the search to refresh the
' grid.
Imports AFDSLM
Imports System.Drawing


Public Class Search_Records
    Private revisionDate As Date
    Private revisionNumber As Integer
    Public flag = 0
    Public _ObjFacility As dalFacility = Nothing

    Public facility
    Public door
    Public floor
    Public bldg
    Public facilityName
    ''' <summary>
    ''' Set to 1 when a row is opened in the survey detail form, and back to 0 just before the
    ''' new-door dialog is shown.
    ''' </summary>
    Public redirectFromSearchRecords = 0
    Public updateData = 0

    Private Sub Search_Records_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Try

            ' The end date defaults to today, and the start date is set to a fixed value, so a
            ' first search covers everything from that start up to now.
            Me.dtpEndDate.Text = CStr(System.DateTime.Now.ToShortDateString)
            Me.dtpStartDate.Text = "01/01/2011"
            Me.lblRows.Text = String.Empty
            ' Puts the cursor in the keyword box so the user can type straight away.
            Me.txtFacilityName.Focus()

        Catch ex As Exception
            MsgBox(CStr(Err.Number) & Err.Description)
        End Try

    End Sub


    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click
        Try


            ' Shows a wait cursor over the button while the search query runs.
            btnSearch.Cursor = Cursors.WaitCursor
            SearchDoorAndFacility()
            btnSearch.Cursor = Cursors.Default

        Catch ex As Exception
            MsgBox(CStr(Err.Number) & " " & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the grid to the facilities matching the keyword within the date range and adds a
    ''' "View Facility Details" button column. When the keyword box is empty, the grid is left
    ''' unchanged and no message is shown.
    ''' </summary>
    Public Sub showBind_Data_facility(ByVal pval As String)
        Dim _Disp_Facility_List As New dalFacility
        Dim _obj_Facility_DA As New dalFacilityDA
        Dim _dt_Disp_Facility_List As New DataTable

        If txtFacilityName.Text <> "" Then
            ' Removes the old columns, including earlier button columns, so that button columns do
            ' not pile up across rebinds.
            dgvSearchedItems.Columns.Clear()
            _dt_Disp_Facility_List = _obj_Facility_DA.GetAllFacilitiesByFacilityCode(txtFacilityName.Text, CDate(dtpStartDate.Text), CDate(dtpEndDate.Text))
            dgvSearchedItems.DataSource = _dt_Disp_Facility_List

            ' Each of these named columns must be present in the returned table. Otherwise the
            ' lookup yields nothing and setting its width throws.
            dgvSearchedItems.Columns("Facility").Width = 60
            dgvSearchedItems.Columns("CompanyName").Width = 100
            dgvSearchedItems.Columns("FacilityName").Width = 100

            Dim viewButn As New DataGridViewButtonColumn()
            viewButn.Name = "Open"
            viewButn.HeaderText = "Select"
            viewButn.Text = "View Facility Details"
            viewButn.Width = 120
            viewButn.UseColumnTextForButtonValue = True
            viewButn.ToolTipText = "Click Open To View this Facilities Data"

            dgvSearchedItems.Columns.Add(viewButn)
        End If

    End Sub

    ''' <summary>
    ''' Lists the buildings and phases of the given facility code, with a "List Openings" button
    ''' column. When the keyword box is empty, it prompts for a keyword instead of querying.
    ''' </summary>
    Public Sub showBind_Data_Building(ByVal pFacility As String, ByVal pCompanyName As String)

        Dim _Disp_Building_List As New dalFacility
        Dim _obj_Building_DA As New dalFacilityDA
        Dim _dt_Disp_Building_List As New DataTable

        If txtFacilityName.Text <> "" Then
            dgvSearchedItems.Columns.Clear()
            _dt_Disp_Building_List = _obj_Building_DA.GetAllBuildingPhaseByFacility(pFacility)

            dgvSearchedItems.DataSource = _dt_Disp_Building_List

            dgvSearchedItems.Columns("Facility").Width = 60
            dgvSearchedItems.Columns("CompanyName").Width = 100
            dgvSearchedItems.Columns("FacilityName").Width = 100
            dgvSearchedItems.Columns("BuildingName").Width = 100
            dgvSearchedItems.Columns("Phase").Width = 50

            Dim viewButn As New DataGridViewButtonColumn()
            viewButn.Name = "Open"
            viewButn.HeaderText = "Select"
            viewButn.Text = "List Openings"
            viewButn.Width = 120
            viewButn.UseColumnTextForButtonValue = True
            viewButn.ToolTipText = "Click Open To List the Opening Details"

            dgvSearchedItems.Columns.Add(viewButn)
        ElseIf txtFacilityName.Text = "" Then
            MsgBox("Please enter Facility search keyword!")
        End If


    End Sub


    ''' <summary>
    ''' Lists the openings for a facility, building and company, hides the FacilityId key column,
    ''' and adds a View button column followed by a Delete button column.
    ''' </summary>
    Public Sub showBind_Data_openings(ByVal pfacility As String, ByVal pBuilding As String, ByVal pCompanyName As String)

        Dim _Disp_Opening_List As New dalFacility
        Dim _obj_Opening_DA As New dalFacilityDA
        Dim _dt_Disp_Opening_List As New DataTable

        If txtFacilityName.Text <> "" Then
            dgvSearchedItems.Columns.Clear()
            _dt_Disp_Opening_List = _obj_Opening_DA.GetAllOpeningsbyFacilityBuildingCompany(pfacility, pBuilding, pCompanyName)
            dgvSearchedItems.DataSource = _dt_Disp_Opening_List

            dgvSearchedItems.Columns("CompanyName").Width = 90
            dgvSearchedItems.Columns("FacilityName").Width = 75
            dgvSearchedItems.Columns("Facility").Width = 50
            dgvSearchedItems.Columns("Phase").Width = 50
            dgvSearchedItems.Columns("Building").Width = 50
            dgvSearchedItems.Columns("Floor").Width = 40
            dgvSearchedItems.Columns("Door").Width = 40
            dgvSearchedItems.Columns("Wing").Width = 40
            dgvSearchedItems.Columns("BuildingName").Width = 80
            dgvSearchedItems.Columns("FacilityId").Visible = False

            Dim viewButn As New DataGridViewButtonColumn()
            viewButn.Name = "Open"
            viewButn.HeaderText = "Select"
            viewButn.Text = "View Opening"
            viewButn.Width = 125
            viewButn.UseColumnTextForButtonValue = True
            viewButn.ToolTipText = "Click Open To View the Facility Record"
            dgvSearchedItems.Columns.Add(viewButn)

            'Starts Here for the Delete Column 

            Dim DelButn As New DataGridViewButtonColumn()
            DelButn.Name = "Delete"
            DelButn.HeaderText = "Delete"
            DelButn.Text = "Delete"
            DelButn.Width = 50
            DelButn.UseColumnTextForButtonValue = True
            DelButn.ToolTipText = "Click To delete this Facilities Data"
            dgvSearchedItems.Columns.Add(DelButn)

            'End Here for the Delete Column
        End If
    End Sub

    ''' <summary>
    ''' Main search: passes the trimmed door number, the door letter, the trimmed keyword and phase,
    ''' and both dates to the data layer. It then binds the result and adds the Open and Delete
    ''' button columns. The positions of these button columns matter to dgvSearchedItems_CellClick.
    ''' </summary>
    Public Sub SearchDoorAndFacility()

        Dim _Disp_Box_List As New dalFacility
        Dim _obj_Box_DA As New dalFacilityDA
        Dim _dt_Disp_Box_List As New DataTable

        ' Clears the current cell first so that no cell stays selected while the columns it
        ' belongs to are removed.
        dgvSearchedItems.CurrentCell = Nothing
        dgvSearchedItems.Columns.Clear()
        ' The date pickers' text is parsed with CDate, so both boxes must hold text that reads as
        ' a date in the current culture.
        _dt_Disp_Box_List = _obj_Box_DA.GetOpeningsbyDoorAndFacility(txtDoor.Text.Trim, txtDoorAplha.Text, txtFacilityName.Text.Trim, txtPhase.Text.Trim, CDate(dtpStartDate.Text), CDate(dtpEndDate.Text))
        dgvSearchedItems.DataSource = _dt_Disp_Box_List

        ' A null result leaves the grid without columns, and the column setup is skipped.
        If Not (IsNothing(_dt_Disp_Box_List)) Then


            dgvSearchedItems.Columns("Facility").Width = 80
            dgvSearchedItems.Columns("Phase").Width = 80
            dgvSearchedItems.Columns("Building").Width = 120
            dgvSearchedItems.Columns("Floor").Width = 80
            dgvSearchedItems.Columns("Door").Width = 100
            dgvSearchedItems.Columns("Wing").Width = 60

            ' FacilityId stays in the grid but is hidden, because both opening a row and deleting
            ' one read the key from this cell.
            dgvSearchedItems.Columns("FacilityId").Visible = False
            dgvSearchedItems.Columns("Door").HeaderText = "Opening"
            Dim viewButn As New DataGridViewButtonColumn()
            viewButn.Name = "Open"
            viewButn.HeaderText = "Select"
            viewButn.Text = "View Opening"
            viewButn.Width = 125
            viewButn.UseColumnTextForButtonValue = True
            viewButn.ToolTipText = "Click Open To View the Facility Record"
            dgvSearchedItems.Columns.Add(viewButn)

            'Starts Here for the Delete Column 

            Dim DelButn As New DataGridViewButtonColumn()
            DelButn.Name = "Delete"
            DelButn.HeaderText = "Delete"
            DelButn.Text = "Delete"
            DelButn.Width = 50
            DelButn.UseColumnTextForButtonValue = True
            DelButn.ToolTipText = "Click To delete this Facilities Data"
            dgvSearchedItems.Columns.Add(DelButn)

            'End Here for the Delete Column
        End If
        ' The count is taken from the grid after binding, so it is refreshed on every search,
        ' including the one that follows a delete.
        lblRows.Text = "Total Rows : " + Me.dgvSearchedItems.Rows.Count.ToString
    End Sub


    ''' <summary>
    ''' A double-click on any data cell opens that row's detail. Header clicks arrive with row index
    ''' -1 and are ignored.
    ''' </summary>
    Private Sub dgvSearchedItems_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSearchedItems.CellDoubleClick


        Dim RowIndex As Integer = e.RowIndex

        If RowIndex < 0 Then
            Return
        End If

        LoadSurveyDetail(RowIndex)

        Exit Sub

    End Sub


    ''' <summary>
    ''' Reads the row's hidden FacilityId, loads that facility record, and copies its id, building
    ''' and facility into AppUtility. It then preloads the survey data through SearchLoad and
    ''' switches to Survey_Detail_Form. If GetById returns nothing, the flags are still set and the
    ''' detail form is still shown, just without the preload.
    ''' </summary>
    Sub LoadSurveyDetail(ByVal RowIndex As Integer)
        Dim _Disp_Box_List_obj As New dalFacility
        Dim _obj_Box_DA_obj As New dalFacilityDA

        Try

            If RowIndex < 0 Then
                Return
            End If

            Dim facilityId As Integer
            ' FormattedValue comes back as text and is converted to Integer on assignment. A blank
            ' or non-numeric cell throws, and the catch below reports it.
            facilityId = dgvSearchedItems.Rows(RowIndex).Cells("FacilityId").FormattedValue()


            _Disp_Box_List_obj = _obj_Box_DA_obj.GetById(facilityId)

            If Not IsNothing(_Disp_Box_List_obj) Then

                AppUtility.FacilityId = _Disp_Box_List_obj.FacilityId
                AppUtility.Building = _Disp_Box_List_obj.Building
                AppUtility.Facility = _Disp_Box_List_obj.Facility
                ' Pop-up forms are turned off in the shared state before the detail form is
                ' opened.
                AppUtility.PopUpFormsEnabled = False

                SearchLoad.LoadData(_Disp_Box_List_obj.FacilityId)
            End If

            redirectFromSearchRecords = 1
            flag = 1


            dgvSearchedItems.Cursor = Cursors.WaitCursor

            ' The detail form is shown before this form closes, so another form stays open during
            ' the switch.
            Survey_Detail_Form.Show()
            Me.Close()

        Catch ex As Exception
            MsgBox(CStr(Err.Number) & " " & Err.Description)
        End Try

    End Sub


    Private Sub btnNewDoor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewDoor.Click
        Try

            redirectFromSearchRecords = 0
            ' Shown modally with this form as its owner. Execution waits here until the new-door
            ' dialog closes.
            DoorExist.ShowDialog(Me)


        Catch ex As Exception
            MsgBox(CStr(Err.Number) & Err.Description)
        End Try
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
        frmWelcome.Show()
    End Sub

    Private Sub btnClose_Click(sender As System.Object, e As System.EventArgs) Handles btnClose.Click
        Me.Close()
        frmWelcome.Show()
    End Sub

    Private Sub txtFacilityName_Click(sender As Object, e As System.EventArgs) Handles txtFacilityName.Click


    End Sub

    Private Sub txtFacilityName_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFacilityName.Enter

        Try


            ' Clears the prompt text when the box gains focus, so the prompt is not sent as a
            ' search keyword.
            If txtFacilityName.Text = "Type a Facility Code, Facility Name or Company Name to begin your search" Then
                txtFacilityName.Text = ""
            End If

        Catch ex As Exception
            MsgBox(CStr(Err.Number) & " " & Err.Description)
        End Try


    End Sub

    ''' <summary>
    ''' Column 7 is treated as the Open button and column 8 as Delete. These positions hold when the
    ''' bound table has exactly seven data columns ahead of the two button columns, as in
    ''' SearchDoorAndFacility (Facility, Phase, Building, Floor, Door, Wing, FacilityId, in any
    ''' order).
    ''' </summary>
    Private Sub dgvSearchedItems_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSearchedItems.CellClick
        Dim _obj_Frame_DA As New dalFrameDA
        Dim dgv As New DataGridView
        Dim _dg As New dalDoorDA
        Dim _obj_Door As New dalDoor
        Dim _obj_Facility As New dalFacility
        Dim _obj_Frame As New dalFrame

        Dim _obj_opening_DA As New dalFacilityDA

        Dim _obj_Hardware As New dalHardware
        Dim _obj_HW As New dalHardwareDA
        Dim exmgobj As New dalExcessiveMarginPosition
        Dim exmgobjDA As New dalExcessiveMarginPositionDA


        dgv = CType(sender, DataGridView)

        If e.RowIndex <> -1 Then

            If e.ColumnIndex = 7 Then
                ' Both new-door flags are cleared so that the detail form treats the row as an
                ' existing opening.
                AppUtility.IsNewDoor = False
                AppUtility.IsNewDoor1 = False
                LoadSurveyDetail(e.RowIndex)
            End If

            If e.ColumnIndex = 8 Then
                Dim FacilityId As Integer
                ' TryParse leaves FacilityId at 0 when the cell is empty or not a number, so the
                ' check below skips the delete instead of throwing.
                Integer.TryParse(CStr(dgvSearchedItems.Rows(e.RowIndex).Cells("FacilityId").FormattedValue), FacilityId)

                If FacilityId > 0 Then
                    If MessageBox.Show("Are you sure to delete the Selected record?", "Delete Facility Opening", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = vbYes Then

                        ' The same key is copied into each record object, because each data-access
                        ' delete is keyed only by FacilityId.
                        _obj_Facility.FacilityId = FacilityId
                        _obj_Frame.FacilityId = FacilityId
                        _obj_Door.FacilityId = FacilityId
                        _obj_Hardware.FacilityId = FacilityId
                        exmgobj.FacilityId = FacilityId

                        ' Removes the opening record first, then its frame, door, hardware and
                        ' excessive-margin rows. Afterwards the search is rerun so the deleted row
                        ' disappears and the row count updates.
                        _obj_opening_DA.Delete(_obj_Facility)
                        _obj_Frame_DA.DeleteByFacilityId(_obj_Frame)
                        _dg.DeleteByFacilityId(_obj_Door)
                        _obj_HW.DeleteByFacilityId(_obj_Hardware)
                        exmgobjDA.DeleteByFacilityId(exmgobj)

                        'delete all the database activity along with the record

                        SearchDoorAndFacility()
                    End If
                End If
            End If
        End If

    End Sub

    Private Sub btnReports_Click(sender As Object, e As EventArgs) Handles btnReports.Click
        Try
            PreviewForm.Show()
            Me.Close()
        Catch ex As Exception
            MsgBox(CStr(Err.Number) & " " & Err.Description)
        End Try
    End Sub

    Private Sub txtFacilityName_TextChanged(sender As Object, e As EventArgs) Handles txtFacilityName.TextChanged


    End Sub

    Private Sub dgvSearchedItems_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSearchedItems.CellContentClick

    End Sub


    Private Sub btnTypicalDoors_Click(sender As Object, e As EventArgs) Handles btnTypicalDoors.Click
        ' A new instance is created for each click and shown modally.
        Dim frmShowdoors As New SearchTypicalDoors

        frmShowdoors.ShowDialog()

    End Sub


    Private Sub btnPhase_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtFacilityName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFacilityName.KeyPress


    End Sub

    Private Sub txtPhase_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPhase.KeyPress

        ' Lets only digits and Backspace into the phase box. Any other key is marked handled and
        ' dropped.
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If

    End Sub

    Private Sub dgvSearchedItems_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles dgvSearchedItems.RowPostPaint

        ' Paints a 1-based row number in each row header, placed 20 pixels right of and 4 pixels
        ' below the row's top-left corner. For example, row index 0 shows "1" and row index 9
        ' shows "10".
        Using b As SolidBrush = New SolidBrush(Me.dgvSearchedItems.RowHeadersDefaultCellStyle.ForeColor)

            e.Graphics.DrawString((e.RowIndex + 1).ToString(System.Globalization.CultureInfo.CurrentUICulture), Me.dgvSearchedItems.DefaultCellStyle.Font, b, e.RowBounds.Location.X + 20, e.RowBounds.Location.Y + 4)

        End Using

    End Sub


    Private Sub txtDoor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDoor.KeyPress
        ' Same rule as the phase box: only digits and Backspace reach the door number.
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If

    End Sub

    Private Sub txtDoorAplha_KeyUp(sender As Object, e As KeyEventArgs) Handles txtDoorAplha.KeyUp

    End Sub

    Private Sub txtDoorAplha_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDoorAplha.KeyPress
        ' The opposite of the door number box: digits are rejected, so this field receives only
        ' the non-digit part of an opening, such as a letter suffix.
        If Char.IsDigit(e.KeyChar) And e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If


    End Sub
End Class
