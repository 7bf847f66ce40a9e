''' <summary>
''' Lets the user search phases by facility number, pick one in a grid, and add, edit or delete it.
''' Search fills the grid through LoadPhase, and a cell click stores that row's PhaseId in phaseId,
''' which Edit and Delete read. LoadPhase resets phaseId to 0, so after each reload a row must be
''' clicked again before Edit or Delete act. Add, Edit and Delete each reload the grid with the
''' current search text afterwards, and Close returns to the welcome form.
''' </summary>
Public Class PhaseList
    ''' <summary>
    ''' Key of the selected phase; 0 means no selection, and Edit and Delete do nothing while it is
    ''' 0.
    ''' </summary>
    Dim phaseId As Integer = 0
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Any failure while loading is shown in a message box.
        Try
            If txtSearch.Text <> String.Empty Then
                LoadPhase(txtSearch.Text)
            End If
        Catch ex As Exception
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the grid's data with the phases returned for pVal, then hides the two key columns
    ''' and sizes the others; it does nothing when the search box is empty.
    ''' </summary>
    Sub LoadPhase(ByVal pVal As String)
        Dim oDtDoorExist As New DataTable

        Dim dalPhase As New dalPhaseDA
        Dim ovoFacility As New dalFacility
        Dim daoFacility As New dalFacilityDA
        Dim resultSet As New DataTable

        ' Cleared on every reload because the earlier selection may no longer match a row in the
        ' new data.
        phaseId = 0

        If txtSearch.Text <> "" Then
            ' Old columns are removed so the grid builds new ones from the returned table; the
            ' lookups below need columns named PhaseId, AssociacId, FacilityNumber, PhaseNumber
            ' and Description.
            dgvSearchedItems.Columns.Clear()
            oDtDoorExist = dalPhase.GetAllByFacility(pVal)
            dgvSearchedItems.DataSource = oDtDoorExist
            dgvSearchedItems.Columns("PhaseId").Visible = False
            dgvSearchedItems.Columns("AssociacId").Visible = False
            dgvSearchedItems.Columns("FacilityNumber").Width = 80
            dgvSearchedItems.Columns("PhaseNumber").Width = 80
            dgvSearchedItems.Columns("Description").Width = 350
        End If

    End Sub
    Private Sub dgvSearchedItems_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSearchedItems.CellDoubleClick

        Dim rowSelected As Integer = e.RowIndex

        ' A negative row index comes from a header double-click, which selects no row.
        If rowSelected < 0 Then
            Exit Sub
        End If


    End Sub

    Private Sub btnNewDoor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            DoorExist.ShowDialog(Me)
        Catch ex As Exception
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
        frmWelcome.Show()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
        frmWelcome.Show()
    End Sub

    Private Sub txtFacilityName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.Click

    End Sub

    Private Sub txtFacilityName_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.Enter
        Try
            ' Clears the placeholder prompt on focus, so the prompt itself is not searched.
            If txtSearch.Text = "Type a Facility Number to begin your search" Then
                txtSearch.Text = ""
            End If
        Catch ex As Exception
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub
    Private Sub dgvSearchedItems_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSearchedItems.CellClick
        If e.RowIndex >= 0 Then
            ' Header clicks give row -1 and are skipped, keeping the current selection.
            phaseId = dgvSearchedItems.Rows(e.RowIndex).Cells("PhaseId").Value
        End If
    End Sub
    Private Sub dgvSearchedItems_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSearchedItems.CellContentClick

    End Sub


    Private Sub btnAddNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNew.Click
        ' Passing 0 gives the dialog no existing phase id; the grid reloads only when the dialog
        ' returns OK.
        Dim NewForm As New SavePhase(0)

        If NewForm.ShowDialog = DialogResult.OK Then
            ' reload info 
            LoadPhase(txtSearch.Text)
        End If
        NewForm.Dispose()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If phaseId > 0 Then
            Dim NewForm As New SavePhase(phaseId)
            ' Unlike Add, the grid reloads whatever result the dialog returns.
            NewForm.ShowDialog()
            NewForm.Dispose()
            LoadPhase(txtSearch.Text)
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim daoPhase As New dalPhaseDA
        Dim ovoPhase As New dalPhase
        If phaseId > 0 Then
            ' Only the id is set on the phase passed to Delete.
            ovoPhase.PhaseId = phaseId
            daoPhase.Delete(ovoPhase)
            LoadPhase(txtSearch.Text)
        End If
    End Sub
End Class
