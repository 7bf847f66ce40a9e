' Dialog that lists the doors of the current facility so the user can pick one as the typical
' door. Clicking a row records its FacilityId. Save needs such a selection: it publishes the id in
' the shared TypicalFacilityId and closes with OK. Delete removes the facility record and its
' frames, doors and hardware by the same id, then reloads the list.
Imports WizardBase
Imports System.Data
Imports System.Data.OleDb
Imports AFDSLM

Public Class TypicalDoor

    Dim blSaved As Boolean = False
    ''' <summary>
    ''' 0 means no row is chosen; Save and Delete both refuse to act on it.
    ''' </summary>
    Dim FacilityId As Integer = 0

    Private Sub TypicalDoor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FacilityId = 0
        ' Reset on load, so closing without Save leaves TypicalFacilityId at 0.
        TypicalFacilityId = 0
        LoadDoors()

    End Sub

    Private Sub LoadDoors()
        Dim facilityInfo As New dalFacility
        Dim facilityDA As New dalFacilityDA
        Dim dt As New DataTable
        ' Columns are cleared so the grid builds them afresh from the new table. The table must
        ' contain FacilityId, Facility and DoorName for the lines below.
        dgvDoorList.Columns.Clear()
        dt = facilityDA.GetAllForTypicalDoors(AppUtility.Facility)
        dgvDoorList.DataSource = dt
        dgvDoorList.Columns("FacilityId").Visible = False
        dgvDoorList.Columns("Facility").Width = 60
        dgvDoorList.Columns("DoorName").Width = 200

    End Sub


    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If (FacilityId > 0) Then
            TypicalFacilityId = FacilityId
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            MsgBox("Please select a record from the list!")
        End If
    End Sub

    Private Sub dgvDoorList_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDoorList.CellClick
        ' Clicks on the header row (RowIndex -1) are ignored.
        If (e.RowIndex >= 0) Then
            FacilityId = CInt(dgvDoorList.Rows(e.RowIndex).Cells("FacilityId").Value)
        End If
    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        blSaved = False
        Me.Close()
    End Sub

    Private Sub TypicalDoor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim facilityDA As New dalFacilityDA
        Dim facility As New dalFacility

        Dim frame As New dalFrame
        Dim frameDA As New dalFrameDA

        Dim door As New dalDoor
        Dim doorDA As New dalDoorDA

        Dim hardware As New dalHardware
        Dim hardwareDA As New dalHardwareDA

        If (FacilityId > 0) Then
            If (MessageBox.Show("Are you sure to delete the Selected record?", "Delete Typical doors", _
             MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then

                facility.FacilityId = FacilityId
                frame.FacilityId = FacilityId
                door.FacilityId = FacilityId

                hardware.FacilityId = FacilityId

                facilityDA.Delete(facility)
                frameDA.DeleteByFacilityId(frame)
                doorDA.DeleteByFacilityId(door)
                hardwareDA.DeleteByFacilityId(hardware)
                ' After a delete the selection is dropped, so the user must pick another row
                ' before Save or Delete.
                FacilityId = 0
                LoadDoors()
            End If


        Else
            MsgBox("Please select a record from the list!")
        End If
    End Sub

End Class
