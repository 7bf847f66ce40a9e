' Implements a search screen for typical doors. The user enters a facility keyword and a date
' range, and Search fills dgvSearchedItems with matching facilities plus a button column. Clicking
' the grid column at index 4 drills down into that facility's openings, which get "View Opening"
' and "Delete" buttons. Opening a row copies the facility code and name into dalFacilityShared and
' this form's public fields, loads the facility by id into AppUtility and SearchLoad, sets flag
' values and then shows CreateTypicalDoor. Deleting removes the facility and its frame, door,
' hardware and excessive margin rows by facility id, then rebinds the openings list.
Imports System.Drawing.Printing
Imports System.Data
Public Class SearchTypicalDoors
    Dim revisionDate As Date
    Dim revisionNumber As Int32
    ''' <summary>
    ''' Set to 1 each time LoadSurveyDetail opens a record.
    ''' </summary>
    Public flag = 0
    Public _ObjFacility As dalFacility = Nothing
    Public facility, door, floor, bldg, facilityName
    ''' <summary>
    ''' Set to 1 when a record is opened from a grid row, and reset to 0 before the new door dialog
    ''' is shown.
    ''' </summary>
    Public redirectFromSearchRecords = 0
    Public updateData = 0

    Private Sub SearchTypicalDoors_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    ''' <summary>
    ''' Sets the default search range to run from a fixed start date up to today, then puts the
    ''' cursor in the keyword box.
    ''' </summary>
    Private Sub Search_Records_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            dtpEndDate.Text = DateTime.Now.ToShortDateString()
            dtpStartDate.Text = "01/01/2011"
            txtFacilityName.Focus()

        Catch ex As Exception
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            btnSearch.Cursor = Cursors.WaitCursor
            ' The argument passed here is not read by showBind_Data_facility, which searches by
            ' the keyword text and the two date pickers instead.
            showBind_Data_facility("code")
            btnSearch.Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox(Err.Number & " " & Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Does nothing when the keyword box is empty. Unlike showBind_Data_Building, it shows no
    ''' message in that case.
    ''' </summary>
    Public Sub showBind_Data_facility(ByVal pval As String)
        Dim objFacility As New dalFacility()
        Dim objFacilityDa As New dalFacilityDA()
        Dim dt As New DataTable()
        If txtFacilityName.Text <> "" Then
            dgvSearchedItems.CurrentCell = Nothing
            ' Removing all columns drops the button column added by the previous bind; without
            ' this, a new button column would be added on top of it after every search.
            dgvSearchedItems.Columns.Clear()

            dt = objFacilityDa.GetAllTypicalDoorsByFacilityCode(txtFacilityName.Text, dtpStartDate.Text, dtpEndDate.Text)
            dgvSearchedItems.DataSource = dt
            ' If the returned table lacks one of these named columns, the collection returns
            ' Nothing and setting Width throws.
            dgvSearchedItems.Columns("Facility").Width = 60
            dgvSearchedItems.Columns("CompanyName").Width = 100
            dgvSearchedItems.Columns("FacilityName").Width = 100
            ' The button is added after binding, so it comes after the data columns. CellClick
            ' treats column index 4 as this button, so the query must return exactly four columns
            ' for a click on it to drill down.
            Dim btn As New DataGridViewButtonColumn()
            btn.Name = "Open"
            btn.HeaderText = "Select"
            btn.Text = "View Facility Details"
            btn.Width = 120
            btn.UseColumnTextForButtonValue = True
            btn.ToolTipText = "Click Open To View this Facilities Data"
            dgvSearchedItems.Columns.Add(btn)
        End If
    End Sub

    Public Sub showBind_Data_Building(ByVal pVal As String)
        Dim objFacility As New dalFacility()
        Dim objFacilityDa As New dalFacilityDA()
        Dim dt As New DataTable()
        ' The query uses pVal, but the check is made on the keyword box. An empty box shows a
        ' prompt instead of searching.
        If txtFacilityName.Text <> "" Then
            dgvSearchedItems.Columns.Clear()
            dt = objFacilityDa.GetAllTypicalDoorsByFacility(pVal)
            dgvSearchedItems.DataSource = dt
            dgvSearchedItems.Columns("Facility").Width = 60
            dgvSearchedItems.Columns("CompanyName").Width = 100
            dgvSearchedItems.Columns("FacilityName").Width = 100
            dgvSearchedItems.Columns("BuildingName").Width = 100
            dgvSearchedItems.Columns("DoorName").Width = 50


            Dim btn As New DataGridViewButtonColumn()
            btn.Name = "Open"
            btn.HeaderText = "Select"
            btn.Text = "View Building Details"
            btn.Width = 120
            btn.UseColumnTextForButtonValue = True
            btn.ToolTipText = "Click Open To View the Building Details"
            dgvSearchedItems.Columns.Add(btn)
        ElseIf txtFacilityName.Text = "" Then
            MsgBox("Please enter Facility search keyword!")
        End If

    End Sub
    'this sub will show open buttons to bind all openigs that fall to a perticular facility 
    'and provides us call to another form set to show all openings and when a 
    'user clicks on an opening btn, the form with opening details will be filled
    Public Sub showBind_Data_openings(ByVal pfacility As String, ByVal pCompanyName As String)
        Dim objFacility As New dalFacility()
        Dim objFacilityDa As New dalFacilityDA()
        Dim dt As New DataTable()
        If txtFacilityName.Text <> "" Then


            ' Clears the current cell and the columns for the same reasons as in
            ' showBind_Data_facility, so the Open and Delete buttons are not duplicated.
            dgvSearchedItems.CurrentCell = Nothing
            dgvSearchedItems.Columns.Clear()
            dt = objFacilityDa.GetAllTypicalDoorsByFacilityCompany(pfacility, pCompanyName)
            dgvSearchedItems.DataSource = dt
            dgvSearchedItems.Columns("Facility").Width = 50
            dgvSearchedItems.Columns("CompanyName").Width = 90
            dgvSearchedItems.Columns("FacilityName").Width = 80
            dgvSearchedItems.Columns("DoorName").Width = 120
            dgvSearchedItems.Columns("BuildingName").Width = 75
            ' FacilityId is hidden but still read by LoadSurveyDetail and by the delete branch of
            ' CellClick.
            dgvSearchedItems.Columns("FacilityId").Visible = False


            ' If the query returns only the six columns named above, Open lands at index 6 and
            ' Delete at index 7. Those are the indexes CellClick checks.
            Dim btn As New DataGridViewButtonColumn()
            btn.Name = "Open"
            btn.HeaderText = "Select"
            btn.Text = "View Opening"
            btn.Width = 90
            btn.UseColumnTextForButtonValue = True
            btn.ToolTipText = "Click Open To View the Facility Record"
            dgvSearchedItems.Columns.Add(btn)

            Dim facilityDeleteButton As New DataGridViewButtonColumn
            facilityDeleteButton.Name = "Delete"
            facilityDeleteButton.HeaderText = "Delete"
            facilityDeleteButton.Text = "Delete"
            facilityDeleteButton.Width = 40
            facilityDeleteButton.UseColumnTextForButtonValue = True
            facilityDeleteButton.ToolTipText = "Click To delete this Facilities Data"
            dgvSearchedItems.Columns.Add(facilityDeleteButton)


        End If
    End Sub

    Private Sub dgvSearchedItems_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSearchedItems.CellDoubleClick


        ' A double-click on the header row gives index -1, which is ignored. Any other cell in a
        ' data row opens that row's record.
        Dim intRowIndex = e.RowIndex

        If intRowIndex < 0 Then
        Else
            LoadSurveyDetail(intRowIndex)
        End If


    End Sub

    ''' <summary>
    ''' Reads FacilityId, Facility and FacilityName from the given row. If a column is missing or
    ''' FacilityId is not numeric, the exception is caught and shown in a message box.
    ''' </summary>
    Sub LoadSurveyDetail(ByVal RowIndex As Integer)



        Dim objFacility As New dalFacility()
        Dim objFacilityDa As New dalFacilityDA()
        Dim facilityId As Integer

        Try
            Dim selectedRow As Integer = RowIndex

            If (selectedRow < 0) Then

                Exit Sub
            Else

                facilityId = CInt(dgvSearchedItems.Rows(RowIndex).Cells("FacilityId").FormattedValue.ToString())
                dalFacilityShared.Facility = dgvSearchedItems.Rows(RowIndex).Cells("Facility").FormattedValue.ToString()

                dalFacilityShared.FacilityName = dgvSearchedItems.Rows(RowIndex).Cells("FacilityName").FormattedValue.ToString()
                facility = dalFacilityShared.Facility
                facilityName = dalFacilityShared.FacilityName
                ' When no facility is found, AppUtility and SearchLoad are left unchanged, but the
                ' flags are still set and CreateTypicalDoor is still shown.
                objFacility = objFacilityDa.GetById(facilityId)

                If (IsNothing(objFacility) = False) Then
                    AppUtility.FacilityId = objFacility.FacilityId
                    AppUtility.Facility = objFacility.Facility
                    SearchLoad.LoadData(objFacility.FacilityId)
                End If
                redirectFromSearchRecords = 1
                flag = 1
                dgvSearchedItems.Cursor = Cursors.WaitCursor
                ' Shows the default instance without blocking, so this form stays open behind it.
                CreateTypicalDoor.Show()
                dgvSearchedItems.Cursor = Cursors.Default

            End If
        Catch ex As Exception
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub
    Private Sub btnNewDoor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            ' Marks the next door as new rather than opened from the search grid, before showing
            ' the owned modal dialog.
            redirectFromSearchRecords = 0
            DoorExist.ShowDialog(Me)

        Catch ex As Exception
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Closes this form and shows the welcome form, the same as btnClose.
        Me.Close()
        frmWelcome.Show()

    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
        frmWelcome.Show()
    End Sub
    Private Sub txtFacilityName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFacilityName.Click


    End Sub

    Private Sub txtFacilityName_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFacilityName.Enter
        Try
            ' Clears the prompt text on entry only while it is still unchanged, so a real keyword
            ' is kept.
            If txtFacilityName.Text = "Type a Facility Code, Facility Name or Company Name to begin your search" Then
                txtFacilityName.Text = ""
            End If
        Catch ex As Exception
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Handles every grid click and chooses an action by the clicked column index: 4 drills down, 6
    ''' opens a record and 7 deletes.
    ''' </summary>
    Private Sub dgvSearchedItems_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSearchedItems.CellClick
        Dim obj As New dalFacilityDA
        Dim objDal As New dalFacility
        Dim objFrame As New dalFrame
        Dim objFrameDA As New dalFrameDA
        Dim objDoorDa As New dalDoorDA
        Dim objDoor As New dalDoor
        Dim objHardware As New dalHardware
        Dim objHardwareDa As New dalHardwareDA
        Dim objEXP As New dalExcessiveMarginPosition
        Dim objExpDa As New dalExcessiveMarginPositionDA
        Dim dgv As New DataGridView
        dgv = sender

        If e.ColumnIndex = 4 Then
            ' Passes the values of the first two selected cells as the facility and the company
            ' name.
            showBind_Data_openings(dgv.SelectedCells.Item(0).Value, dgv.SelectedCells.Item(1).Value)


        End If
        If e.ColumnIndex = 6 Then
            ' A header click gives RowIndex -1, and LoadSurveyDetail returns straight away for
            ' that.
            LoadSurveyDetail(e.RowIndex)
        End If

        If e.ColumnIndex = 7 Then
            Dim intFacilityId As Integer
            ' TryParse leaves intFacilityId at 0 on a header click or a non-numeric value, so the
            ' check below skips the delete.
            If e.RowIndex >= 0 Then Int32.TryParse(dgv.Rows(e.RowIndex).Cells("FacilityId").FormattedValue.ToString(), intFacilityId)
            If intFacilityId > 0 Then
                If MessageBox.Show("Are you sure to delete the Selected record?", "Delete Facility Opening", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    objDal.FacilityId = intFacilityId
                    objFrame.FacilityId = intFacilityId
                    objDoor.FacilityId = intFacilityId
                    objHardware.FacilityId = intFacilityId
                    objEXP.FacilityId = intFacilityId
                    ' Deletes the facility record first, then the frame, door, hardware and
                    ' excessive margin position rows that share its id, each through its own data
                    ' access call.
                    obj.Delete(objDal)
                    objFrameDA.DeleteByFacilityId(objFrame)
                    objDoorDa.DeleteByFacilityId(objDoor)
                    objHardwareDa.DeleteByFacilityId(objHardware)
                    objExpDa.DeleteByFacilityId(objEXP)
                    ' Rebinds the openings list with the same facility and company values so the
                    ' deleted row disappears.
                    showBind_Data_openings(dgv.SelectedCells.Item(0).Value, dgv.SelectedCells.Item(1).Value)
                End If
            End If
        End If

    End Sub

    Private Sub btnReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Opens the preview form without blocking this one.
            PreviewForm.Show()
        Catch ex As Exception
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub

    Private Sub txtFacilityName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFacilityName.TextChanged

    End Sub

    Private Sub dgvSearchedItems_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSearchedItems.CellContentClick

    End Sub
End Class
