' Lets the user search facility records by a keyword and open a selected one for editing or create
' a new one. A search binds the table returned by dalFacilityInfoDA.GetAllByFacilityOnly to the
' grid and appends a "View Data" button column after the data columns. A double-click on a data
' row, or a click in the fourth column, passes that row to LoadFacilityInfo. LoadFacilityInfo
' opens frmFacilityInfo modally and then searches again with the same keyword, so the grid shows
' any saved change. Closing the form brings frmWelcome back.
Imports AFDSLM

Public Class SearchFacilityInfo

    Private revisionDate As Date
    Private revisionNumber As Integer

    Private _ObjFacility As dalFacility = Nothing

    Private facility, door, floor, bldg, facilityName As Object

    Private Sub SearchFacilityInfo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Any close brings the welcome form back, including the one started by btnClose_Click.
        frmWelcome.Show()
    End Sub

    Private Sub SearchFacilityInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Puts the cursor in the keyword box so the user can type a search straight away.
            txtFacilityName.Focus()

        Catch ex As Exception
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            ' Only the button's cursor changes, and it is reset on both paths; if the search
            ' throws, the catch shows the error number and text.
            btnSearch.Cursor = Cursors.WaitCursor
            showBind_Data()
            btnSearch.Cursor = Cursors.Default

        Catch ex As Exception
            btnSearch.Cursor = Cursors.Default
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub

    'This function will display the facility info on the grid view that contains search text

    Public Sub showBind_Data()

        Dim objfacilityinfo As New dalFacilityInfo
        Dim objtableDA As New dalFacilityInfoDA
        Dim objtable As New DataTable

        If Not txtFacilityName.Text = "" Then

            ' The current cell is cleared before the columns are removed, and the button column is
            ' rebuilt on each search because Columns.Clear drops it.
            dgvSearchedItems.CurrentCell = Nothing
            dgvSearchedItems.Columns.Clear()

            ' The keyword is passed to the data layer unchanged; an empty box never gets here,
            ' because the Else branch shows a prompt and leaves the grid as it was.
            objtable = objtableDA.GetAllByFacilityOnly(txtFacilityName.Text)

            dgvSearchedItems.DataSource = objtable

            Dim TextBoxColumn As New DataGridViewButtonColumn()
            TextBoxColumn.Name = "Open"
            TextBoxColumn.HeaderText = "Select"
            TextBoxColumn.Text = "View Data"
            TextBoxColumn.Width = 80
            TextBoxColumn.UseColumnTextForButtonValue = True

            TextBoxColumn.ToolTipText = ("Click Open To View the Facility Info")
            ' Added after DataSource is set, so the button column comes after the columns
            ' generated from the table.
            dgvSearchedItems.Columns.Add(TextBoxColumn)

            If Not IsNothing(objtable) Then

                ' These lookups need the result to contain columns named Facility, FacilityName
                ' and CompanyName; a missing one throws, and btnSearch_Click reports it.
                dgvSearchedItems.Columns("Facility").Width = 60
                dgvSearchedItems.Columns("FacilityName").Width = 70
                dgvSearchedItems.Columns("CompanyName").Width = 90

            End If

        ElseIf txtFacilityName.Text = "" Then

            MsgBox("Please enter Facility search keyword!")

        End If

    End Sub

    Public Sub showBind_Data_facility()

        Dim objfacilityinfo As New dalFacilityInfo
        Dim objtableDA As New dalFacilityInfoDA
        Dim objtable As New DataTable

        If Not txtFacilityName.Text = "" Then

            dgvSearchedItems.Columns.Clear()

            objtable = objtableDA.GetAllByFacilityOnly(txtFacilityName.Text)

            dgvSearchedItems.DataSource = objtable

            Dim TextBoxColumn As New DataGridViewButtonColumn()
            TextBoxColumn.Name = "Open"
            TextBoxColumn.HeaderText = "Select"
            TextBoxColumn.Text = "View Data"
            TextBoxColumn.Width = 80
            TextBoxColumn.UseColumnTextForButtonValue = True

            TextBoxColumn.ToolTipText = ("Click Open To View the Facility Info")
            dgvSearchedItems.Columns.Add(TextBoxColumn)

            If Not IsNothing(objtable) Then

                ' Hides the first data column and sizes the seven named columns, so the result
                ' must contain all of them.
                dgvSearchedItems.Columns(0).Visible = False
                dgvSearchedItems.Columns("Facility").Width = 60
                dgvSearchedItems.Columns("FacilityName").Width = 70
                dgvSearchedItems.Columns("CompanyName").Width = 90
                dgvSearchedItems.Columns("ContactName").Width = 90
                dgvSearchedItems.Columns("State").Width = 50
                dgvSearchedItems.Columns("SupportPhone").Width = 90
                dgvSearchedItems.Columns("Email").Width = 100
            End If

        ElseIf txtFacilityName.Text = "" Then

            MsgBox("Please enter Facility search keyword!")


        End If

    End Sub


    'This function will display the facility info on the grid view that contains search text For building level info
    Public Sub showBind_Data_building()

        Dim objfacilityinfo As New dalFacilityInfo
        Dim objtableDA As New dalFacilityInfoDA
        Dim objtable As New DataTable

        If Not txtFacilityName.Text = "" Then

            dgvSearchedItems.Columns.Clear()

            objtable = objtableDA.GetAllByFacilityOnly(txtFacilityName.Text)

            dgvSearchedItems.DataSource = objtable

            Dim TextBoxColumn As New DataGridViewButtonColumn()
            TextBoxColumn.Name = "Open"
            TextBoxColumn.HeaderText = "Select"
            TextBoxColumn.Text = "View Data"
            TextBoxColumn.Width = 80
            TextBoxColumn.UseColumnTextForButtonValue = True

            TextBoxColumn.ToolTipText = ("Click Open To View the Facility Info")
            dgvSearchedItems.Columns.Add(TextBoxColumn)

            If Not IsNothing(objtable) Then

                dgvSearchedItems.Columns(0).Visible = False
                ' Same as showBind_Data_facility, but the code column is looked up as
                ' FacilityCode, not Facility.
                dgvSearchedItems.Columns("FacilityCode").Width = 60
                dgvSearchedItems.Columns("FacilityName").Width = 70
                dgvSearchedItems.Columns("CompanyName").Width = 90
                dgvSearchedItems.Columns("ContactName").Width = 90
                dgvSearchedItems.Columns("State").Width = 50
                dgvSearchedItems.Columns("SupportPhone").Width = 90
                dgvSearchedItems.Columns("Email").Width = 100
            End If

        ElseIf txtFacilityName.Text = "" Then

            MsgBox("Please enter Facility search keyword!")


        End If

    End Sub

    Private Sub dgvSearchedItems_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSearchedItems.CellDoubleClick

        Try
            ' A row index of -1 is the header row, which holds no record to open.
            If e.RowIndex = -1 Then Exit Sub

            LoadFacilityInfo(e.RowIndex)

        Catch ex As Exception
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub
    Public Sub LoadFacilityInfo(ByVal RowIndex As Integer)
        Try
            ' This reads the "Facility" column that showBind_Data binds, so this name must match
            ' whichever search filled the grid.
            Dim facilityCode As String = Me.dgvSearchedItems.Rows.Item(RowIndex).Cells("Facility").FormattedValue.ToString

            Dim frmfacility As New frmFacilityInfo("edit", facilityCode)
            frmfacility.Text = "Update Facility Info"
            ' ShowDialog blocks until the editor closes, so the search that follows sees whatever
            ' it saved.
            frmfacility.ShowDialog()

            ' Runs the search again with the current keyword; if the box has been emptied
            ' meanwhile, the user gets the keyword prompt instead of a refreshed grid.
            showBind_Data()

        Catch ex As Exception
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Close raises FormClosing, which already shows frmWelcome before the Show call here runs.
        Me.Close()
        frmWelcome.Show()
    End Sub


    'Delete operation
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Only checks that a keyword has been entered; no record is removed.
            If txtFacilityName.Text = "" Then
                MsgBox("Please Select the facility record that you would like to delete.")
                Exit Sub
            Else
            End If
        Catch ex As Exception
            MsgBox(Err.Number & " " & Err.Description & " btnDelete")
        End Try
    End Sub



    Private Sub btnNewFacilityInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewFacilityInfo.Click
        ' Opens the editor in "new" mode with 0 as the code, then searches again so a matching new
        ' record shows up.
        Dim frmfacility As New frmFacilityInfo("new", 0)
        frmfacility.Text = "Create New Facility Info"
        frmfacility.ShowDialog()
        showBind_Data()

    End Sub

    Private Sub txtFacilityName_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFacilityName.Enter

    End Sub


    Private Sub dgvSearchedItems_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSearchedItems.CellClick
        ' Column index 3 is a fixed position, so it is whichever column ends up fourth once the
        ' query's columns and the appended button column are in the grid.
        If e.ColumnIndex = 3 AndAlso e.RowIndex <> -1 Then
            LoadFacilityInfo(e.RowIndex)
        End If
    End Sub


End Class
