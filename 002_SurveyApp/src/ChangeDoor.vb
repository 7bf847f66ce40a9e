Imports System.Data.SqlClient
Public Class ChangeDoor


    ''' <summary>
    ''' Accepts only when the number box holds a valid number and the number and letter pair is not already
    ''' used in the current facility. On any rejection, a message is shown and the dialog stays
    ''' open.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim dalFacility As New dalFacility()
        Dim dalFacilityDA As New dalFacilityDA()
        Dim dt As New DataTable()
        Dim doorNo As Integer

        If txtDoorNo.Text <> String.Empty Then
            ' Check door no exists in opening table
            If Not Integer.TryParse(txtDoorNo.Text, doorNo) Then
                MessageBox.Show("Please enter a valid Door No!")
            ElseIf dalFacilityDA.CheckIfDoorAlreadyExist(dalFacilityShared.Facility, doorNo, txtDoorAplha.Text, dalFacilityShared.FacilityId) Then
                MessageBox.Show("Door No already exists!")
            Else
                ' The chosen values go back through AppUtility, so the caller should read them
                ' only after an OK result.
                AppUtility.Door = txtDoorNo.Text.Trim()
                AppUtility.DoorAlpha = txtDoorAplha.Text.Trim()
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        Else
            MessageBox.Show("Please enter Door No!")
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both boxes start empty on load.
    ''' </summary>
    Private Sub ChangeDoor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtDoorNo.Text = String.Empty
        txtDoorAplha.Text = String.Empty
    End Sub

    ''' <summary>
    ''' Only digits and Backspace can be typed into the number box.
    ''' </summary>
    Private Sub txtDoorNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDoorNo.KeyPress
        If Not Char.IsDigit(e.KeyChar) And e.KeyChar <> CChar(ChrW(Keys.Back)) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtDoorAplha_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDoorAplha.KeyPress
        ' The letter box blocks digits only; any other single character is allowed.
        If Char.IsDigit(e.KeyChar) And e.KeyChar <> CChar(ChrW(Keys.Back)) Then
            e.Handled = True
        End If
    End Sub
End Class
