' Dialog that asks for a door name and accepts it only if it is non-blank and the facility lookup
' finds no record for it. The trimmed name goes into AppUtility.DoorName before the dialog closes
' with OK. Cancel closes without setting it.
Imports AFDSLM
Public Class SaveTypicalDoor

#Region "Button Events"

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim objfacility As New dalFacility
        Dim objdalfacility As New dalFacilityDA
        If txtDoorName.Text.Trim <> String.Empty Then
            objfacility = objdalfacility.GetFacilityByDoorName(txtDoorName.Text.Trim)
            ' Any returned record means the name is taken, so the dialog stays open for editing.
            If Not IsNothing(objfacility) Then
                MessageBox.Show("Door name already exists!")
            Else
                ' Stored before closing, so a caller that sees OK can read the name at once.
                AppUtility.DoorName = txtDoorName.Text.Trim
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Else
            MessageBox.Show("Please enter door name!")
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

End Class
