''' <summary>
''' Lists the openings of the current facility in a grid and lets the user switch the survey detail
''' form to the chosen one. On load, SearchDoorAndFacility fills the grid from AppUtility.Facility.
''' Clicking a row reads its hidden FacilityId, loads that facility record, copies its id, building
''' and facility name into AppUtility, reloads the data and rebinds a freshly shown detail form. The
''' close button instead sets redirectFromChooseDoor to 0, which the selection path never does.
''' </summary>
Public Class ChooseDoor

#Region "Declaration"
    Public bldg As Object
    Public floor As Object
    Public facility As Object
    Public door As Object
    Private index As Integer
    Public redirectFromChooseDoor As Object
#End Region

    Private Sub ChooseDoor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SearchDoorAndFacility()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Zero marks that the dialog was left without choosing an opening.
        redirectFromChooseDoor = 0
        Me.Close()
    End Sub

    ''' <summary>
    ''' Because content clicks are handled as well, a single click on cell content also makes the
    ''' switch.
    ''' </summary>
    Private Sub dgvSearchedItems_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSearchedItems.CellDoubleClick, _
                                                                                                                                          dgvSearchedItems.CellContentClick
        Dim facility As New dalFacility
        Dim facilityDA As New dalFacilityDA
        Dim i As Integer
        Try
            index = e.RowIndex
            ' A header click gives a negative row index, so nothing is loaded.
            If index < 0 Then Exit Sub
            ' The text is converted implicitly to an Integer, so a non-numeric value throws and is
            ' reported by the outer handler.
            i = dgvSearchedItems.Rows(index).Cells("FacilityId").FormattedValue.ToString()
            Try

                facility = facilityDA.GetById(CType(i, Integer))
                If Not IsNothing(facility) Then
                    AppUtility.FacilityId = facility.FacilityId
                    AppUtility.Building = facility.Building
                    AppUtility.Facility = facility.Facility
                    AppUtility.PopUpFormsEnabled = False
                    ' Closing saves the current opening and disposes the default instance, so the
                    ' other one is loaded after it, and Show brings up a fresh detail form.
                    Survey_Detail_Form.Close()
                    SearchLoad.LoadData(facility.FacilityId)
                    Survey_Detail_Form.Show()
                    Survey_Detail_Form.Bind_Data()
                    Me.Close()
                Else
                    ' The dialog stays open so another row can be picked.
                    MsgBox("There is no data found for selected record")
                End If
            Catch
                MsgBox(Err.Number & Err.Description)
            Finally

            End Try
        Catch
            MsgBox(Err.Description & "Choose Door Double Click")
        Finally

        End Try
    End Sub

    Private Sub dgvSearchedItems_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

#Region "General Methods"
    ''' <summary>
    ''' This is a common method that lists the openings of the current facility
    ''' </summary>
    Public Sub SearchDoorAndFacility()
        Dim tableFacility As New dalFacility
        Dim tableFacilityDA As New dalFacilityDA
        Dim dTable As New DataTable
        ' Clearing first drops the columns of an earlier binding, so the new table's columns are
        ' generated afresh.
        dgvSearchedItems.Columns.Clear()
        dTable = tableFacilityDA.FacilityOpeningList(AppUtility.Facility)
        dgvSearchedItems.DataSource = dTable
        ' The sizing runs only when a table came back, since the named columns exist only then.
        If Not IsNothing(dTable) Then
            dgvSearchedItems.Columns("Facility").Width = 80
            dgvSearchedItems.Columns("Phase").Width = 50
            dgvSearchedItems.Columns("Building").Width = 60
            dgvSearchedItems.Columns("Floor").Width = 60
            dgvSearchedItems.Columns("Door").Width = 60
            ' After this rename, the column can be reached only as "Opening", which the next line
            ' relies on.
            dgvSearchedItems.Columns("Door").Name = "Opening"
            dgvSearchedItems.Columns("Opening").HeaderText = "Opening"
            dgvSearchedItems.Columns("Wing").Width = 60
            ' The column is hidden but stays in the grid, because the row handler reads it by this
            ' name.
            dgvSearchedItems.Columns("FacilityId").Visible = False

        End If
    End Sub
#End Region

End Class
