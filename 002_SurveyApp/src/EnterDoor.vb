''' <summary>
''' Asked after the survey wizard's Finish: the next opening of the same facility, building and
''' floor. New Door copies the door just saved, Typical Door copies a chosen typical opening, as in
''' DoorExist. The flags tell the caller which one was made.
''' </summary>
Public Class EnterDoor

    Private Sub EnterDoor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AppUtility.IsNewDoor1 = False
        AppUtility.IsTypicalNewDoor = False
        txtDoor.Text = (dalFacilityShared.Door + 1).ToString()
        txtDoorAlpha.Text = String.Empty
    End Sub

    Private Sub btnNewDoor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewDoor.Click
        CreateDoor(dalFacilityShared.FacilityId, False)
    End Sub

    Private Sub btnTypical_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTypical.Click
        AppUtility.Facility = dalFacilityShared.Facility
        If TypicalDoor.ShowDialog() = DialogResult.OK And AppUtility.TypicalFacilityId > 0 Then
            CreateDoor(AppUtility.TypicalFacilityId, True)
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Inserts the facility row for the entered door (the current one re-keyed, as DoorExist does
    ''' with a typical), copies the frame, door and hardware rows of pSourceId to it and loads it
    ''' into the survey form.
    ''' </summary>
    Private Sub CreateDoor(ByVal pSourceId As Integer, ByVal pTypical As Boolean)
        Dim facilityDA As New dalFacilityDA
        Dim frameDA As New dalFrameDA
        Dim doorDA As New dalDoorDA
        Dim hwDA As New dalHardwareDA
        Try
            If txtDoor.Text = String.Empty Then
                MsgBox("Enter Door.")
                Return
            End If
            Dim fac As dalFacility = facilityDA.GetById(dalFacilityShared.FacilityId)
            If IsNothing(fac) Then Return
            If facilityDA.IsDoorExist(fac.Facility, txtDoor.Text, txtDoorAlpha.Text.Trim()) Then
                MsgBox("Data for this door has already been entered. Please choose a new door.")
                Return
            End If
            fac.Door = CInt(txtDoor.Text)
            fac.DoorAlpha = txtDoorAlpha.Text.Trim()
            fac.DoorName = String.Empty
            fac.LPID = Environment.MachineName.ToString()
            fac.CreatedDate = DateTime.Now
            fac.AssosiacId = System.Guid.NewGuid().ToString()
            fac.UserId = AppUtility.UserId
            fac.FirstName = AppUtility.FirstName
            fac.LastName = AppUtility.LastName
            fac.Line = Math.Max(facilityDA.GetMaxLineNumberForFacility(fac.Facility), 0) + 1

            If facilityDA.Insert(fac) > 0 Then
                Dim newFac As dalFacility = facilityDA.GetFacilityRecord(fac.Facility, fac.Door, fac.DoorAlpha)
                If IsNothing(newFac) Then Return
                Dim frame As dalFrame = frameDA.GetByFacility(pSourceId)
                If Not IsNothing(frame) Then
                    frame.FacilityId = newFac.FacilityId
                    frameDA.Insert(frame)
                End If
                Dim door As dalDoor = doorDA.GetByFacility(pSourceId)
                If Not IsNothing(door) Then
                    door.FacilityId = newFac.FacilityId
                    doorDA.Insert(door)
                End If
                Dim hw As dalHardware = hwDA.GetByFacility(pSourceId)
                If Not IsNothing(hw) Then
                    hw.FacilityId = newFac.FacilityId
                    hwDA.Insert(hw)
                End If

                ' Set before Bind_Data, which clears the per-door answers of a copied new door.
                AppUtility.IsNewDoor1 = Not pTypical
                AppUtility.IsNewDoor2 = True
                AppUtility.IsTypicalNewDoor = pTypical
                AppUtility.FacilityId = newFac.FacilityId
                AppUtility.Facility = newFac.Facility
                SearchLoad.LoadData(newFac.FacilityId)
                Survey_Detail_Form.ClearFormValues()
                Survey_Detail_Form.Bind_Data()
                Me.Close()
                Me.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub

    Private Sub txtDoor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDoor.KeyPress
        If Not (Char.IsDigit(e.KeyChar)) And e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub
End Class
