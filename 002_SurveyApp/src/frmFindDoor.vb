''' <summary>
''' Looks up a door number in the current facility and switches the detail form to it. On a match,
''' the shared facility id is updated and the detail form is closed, reloaded for that id, reopened
''' and rebound before this dialog closes.
''' </summary>
Public Class frmFindDoor


    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click

        ''--------------------------------------------------------
        '' Declaration
        ''--------------------------------------------------------
        Dim objFacility As New dalFacility
        Dim objFacilityDA As New dalFacilityDA
        ''--------------------------------------------------------

        If txtdoorNumber.Text.Trim.Equals(String.Empty) Then
            MsgBox("Please enter a door number.")
            Exit Sub
        End If

        Try
            objFacility = objFacilityDA.FindDoor(AppUtility.Facility, txtdoorNumber.Text)
            ' A Nothing result means no door matched, so the box is cleared and refocused.
            If Not IsNothing(objFacility) Then
                AppUtility.FacilityId = objFacility.FacilityId
                ' Closing saves the current opening, so the found one is loaded after it.
                Survey_Detail_Form.Close()
                ' Data must be loaded before Show and Bind_Data so that the reopened form binds
                ' the found door.
                SearchLoad.LoadData(objFacility.FacilityId)
                Survey_Detail_Form.Show()
                Survey_Detail_Form.Bind_Data()
                Me.Close()
            Else
                MsgBox("There is no data found for Door#" & txtdoorNumber.Text & ".")
                txtdoorNumber.Text = ""
                txtdoorNumber.Focus()
            End If
        Catch
            ' Any failure in the lookup or reload keeps this dialog open and shows the error
            ' number and description joined with no separator.
            MsgBox(Err.Number & Err.Description)
        Finally

        End Try


    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()

        Catch
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub

    Private Sub frmFindDoor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Cleared on every load so the dialog always opens with an empty door number.
            txtdoorNumber.Text = ""
            txtdoorNumber.Focus()
        Catch
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub
End Class
