' Collects a facility, building, floor, door number and optional door suffix, then creates a new
' door record from them, either with default child rows or copied from a typical door picked in a
' dialog. btnGo_Click rejects a duplicate door and inserts the facility row with the next line
' number for that facility. It then reads the row back to learn its id, inserts frame, door and
' hardware rows keyed to that id, and records the facility name in tblFacilityInfo.
' btnTypicalDoor_Click follows the same path but copies the child rows of the facility id that the
' TypicalDoor dialog leaves in AppUtility. Leaving the facility box looks up the stored name,
' company and building over the form's own OleDb connection, and both creation paths set flags and
' ids in AppUtility and reload Survey_Detail_Form before closing this form.
Imports System.Data.OleDb
Imports System.Windows.Forms.MessageBox
Imports System.Data
Imports System.Decimal

Public Class DoorExist

    ''' <summary>
    ''' Used only by txtFacility_Leave, which opens it when it is closed and closes it again in its
    ''' Finally block, so it is not held open between lookups.
    ''' </summary>
    Dim con As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.SurveyDataConnectionString)
    Dim cmd As System.Data.OleDb.OleDbCommand
    Dim dr As System.Data.OleDb.OleDbDataReader
    Dim str As String
    Dim dnoExist As Object = 0
    Public fac As Object
    Public bldg As Object
    Public floor As Object
    Public door As Object

    ''' <summary>
    ''' Creates a new door with default frame, door and hardware rows. The order matters: the
    ''' facility row must be inserted and read back before the child rows, because they need the
    ''' FacilityId the database assigns.
    ''' </summary>
    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click
        Dim objFacilityExist As New dalFacility
        Dim objFacility As New dalFacility
        Dim objFacilityNew As New dalFacility
        Dim objFrame As New dalFrame
        Dim objDoor As New dalDoor
        Dim objHW As New dalHardware

        Dim objFacilityDA As New dalFacilityDA
        Dim objFrameDA As New dalFrameDA
        Dim objDoorDA As New dalDoorDA
        Dim objHWDA As New dalHardwareDA

        Dim currentMaxLine As Integer = 0
        Dim index As Integer


        Try
            btnGo.Cursor = Cursors.WaitCursor
            ' Facility and door number are required because, with the suffix, they form the key
            ' for the duplicate check below.
            If (Me.txtFacility.Text = String.Empty Or Me.txtDoor.Text = String.Empty) Then
                MsgBox("Enter Facility and Door.")
                Return
            End If

            ' Duplicate check on facility, door number and trimmed suffix; when that combination
            ' already exists nothing is written and the Else branch reports it.
            If (objFacilityDA.IsDoorExist(Me.txtFacility.Text, Me.txtDoor.Text, txtDoorAplha.Text.Trim()) = False) Then
                objFacilityExist.DoorName = String.Empty
                objFacilityExist.Wing = Me.txtWing.Text
                ' Records the machine that created the row, together with the creation time on the
                ' next line.
                objFacilityExist.LPID = Environment.MachineName.ToString()
                objFacilityExist.CreatedDate = DateTime.Now
                objFacilityExist.Facility = Me.txtFacility.Text
                objFacilityExist.Building = Me.txtBldg.Text
                objFacilityExist.BuildingName = Me.txtBuildingName.Text
                objFacilityExist.Floor = Me.txtFloor.Text
                ' CInt throws on text that is not a whole number, which lands in the outer Catch
                ' before anything has been inserted.
                objFacilityExist.Door = CInt(Me.txtDoor.Text)
                objFacilityExist.DoorAlpha = txtDoorAplha.Text.Trim()
                objFacilityExist.FacilityName = Me.txtFacilityName.Text
                objFacilityExist.CompanyName = Me.txtCompanyName.Text
                ' A fresh GUID string gives the row an identifier of its own, separate from the
                ' database id.
                objFacilityExist.AssosiacId = System.Guid.NewGuid().ToString()

                objFacilityExist.UserId = AppUtility.UserId
                objFacilityExist.FirstName = AppUtility.FirstName
                objFacilityExist.LastName = AppUtility.LastName
                ' An empty phase box is stored as phase 0.
                If Me.txtPhase.Text = String.Empty Then
                    objFacilityExist.PhaseId = 0
                Else
                    objFacilityExist.PhaseId = CInt(Me.txtPhase.Text)
                End If

                ' Line numbers run per facility: if the highest line for the facility is 7, the
                ' new door gets 8, and a facility with no rows yet (maximum 0) starts at 1.
                currentMaxLine = objFacilityDA.GetMaxLineNumberForFacility(Me.txtFacility.Text)
                If currentMaxLine > 0 Then
                    objFacilityExist.Line = currentMaxLine + 1
                Else
                    objFacilityExist.Line = 1
                End If


                ' Only a result greater than zero counts as success; otherwise no child rows are
                ' created and the form stays open without a message.
                If (objFacilityDA.Insert(objFacilityExist) > 0) Then

                    ' Flags kept in AppUtility for the rest of the program; this path marks a new,
                    ' non-typical door through IsNewDoor2.
                    AppUtility.PopUpFormsEnabled = True
                    AppUtility.IsNewDoor = False
                    AppUtility.IsNewDoor1 = False
                    AppUtility.IsNewDoor2 = True
                    AppUtility.IsTypicalNewDoor = False
                    ' Re-reads the row by facility, door and suffix, the same key the duplicate
                    ' check uses, to get the FacilityId assigned on insert.
                    objFacilityNew = objFacilityDA.GetFacilityRecord(objFacilityExist.Facility, objFacilityExist.Door, objFacilityExist.DoorAlpha)
                    If (Not IsNothing(objFacilityNew)) Then
                        AppUtility.FacilityId = objFacilityNew.FacilityId
                        AppUtility.Facility = objFacilityNew.Facility

                        objFrame.FacilityId = objFacilityNew.FacilityId
                        ' A new frame starts with frmDW set to Yes, and new hardware starts with
                        ' zero exit devices and zero hinges.
                        objFrame.frmDW = "Yes"
                        objDoor.FacilityId = objFacilityNew.FacilityId

                        objHW.FacilityId = objFacilityNew.FacilityId
                        objHW.hwExitDeviceQty = 0
                        objHW.hwHingeQty = 0

                        Dim objItem As New dalItem
                        Dim objItemDA As New dalItemDA
                        Dim objFinishes As New dalFinishes
                        Dim objFinishesDA As New dalFinishesDA
                        ' The default closer is the item described as Closer Combo Pack of type 2;
                        ' if no such item is found, hwCloserAdj is left as the new dalHardware
                        ' holds it.
                        objItem = objItemDA.GetItemByDescriptionAndType("Closer Combo Pack", 2)
                        If (Not IsNothing(objItem)) Then

                            objHW.hwCloserAdj = objItem.AssosiacId

                        End If


                        ' The closer finish uses the N/A entry of type 2, while the other hardware
                        ' finishes use the N/A entry of type 1; each is stored as the entry's
                        ' AssosiacId, not its text.
                        objFinishes = objFinishesDA.GetFinishesByDescriptionAndType("N/A", 2)
                        If (Not IsNothing(objFinishes)) Then
                            objHW.hwCloserFinishes = objFinishes.AssosiacId

                        End If

                        objFinishes = objFinishesDA.GetFinishesByDescriptionAndType("N/A", 1)
                        If (Not IsNothing(objFinishes)) Then
                            objHW.hwHingeFinishes = objFinishes.AssosiacId
                            objHW.hwExitDeviceFinishes = objFinishes.AssosiacId
                            objHW.hwLocksFinishes = objFinishes.AssosiacId
                            objHW.hwStopsFinishes = objFinishes.AssosiacId
                            objHW.hwDrBottomFinishes = objFinishes.AssosiacId
                            objHW.hwPairHWFinishes = objFinishes.AssosiacId
                            objHW.hwProtectionFinishes = objFinishes.AssosiacId

                        End If
                        objHW.hwCloserCompliance = "Comp"

                        ' The results of these Insert calls are not acted on, so the three child
                        ' inserts run whatever each other's outcome.
                        If (objFrameDA.Insert(objFrame) > 0) Then

                        End If

                        If (objDoorDA.Insert(objDoor) > 0) Then

                        End If

                        If (objHWDA.Insert(objHW) > 0) Then

                        End If

                        Dim objFacilityInfoDA As New dalFacilityInfoDA
                        Dim oFacilityInfo As New dalFacilityInfo
                        Dim objQuery As New dalQuery
                        Dim objfacilityCode As New dalFacilityInfo
                        ' Keeps tblFacilityInfo in step with the names typed here. An existing
                        ' facility code gets its name and company overwritten, with single quotes
                        ' doubled for the SQL literals; otherwise a new info row is added.
                        objfacilityCode = objFacilityInfoDA.GetByfacilityCode(objFacilityNew.Facility)
                        If (Not IsNothing(objfacilityCode)) Then
                            objQuery.Update("update tblFacilityInfo  SET FacilityName='" & Replace(objFacilityExist.FacilityName, "'", "''") & "',CompanyName='" & Replace(objFacilityExist.CompanyName, "'", "''") & "'  where FacilityCode='" & Replace(objFacilityExist.Facility, "'", "''") & "'")
                        Else
                            oFacilityInfo.FacilityName = Me.txtFacilityName.Text
                            oFacilityInfo.CompanyName = Me.txtCompanyName.Text
                            oFacilityInfo.FacilityCode = Me.txtFacility.Text
                            objFacilityInfoDA.Insert(oFacilityInfo)
                        End If
                        ' The detail form is shown first, then cleared and rebound with the new
                        ' FacilityId's data, after which the search form and this form close.
                        Survey_Detail_Form.Show()
                        SearchLoad.ClearAll()
                        SearchLoad.LoadData(objFacilityNew.FacilityId)
                        Survey_Detail_Form.ClearFormValues()
                        Survey_Detail_Form.Bind_Data()
                        Search_Records.Close()
                        Me.Close()
                    End If

                End If
            Else
                MsgBox("Data for this door has already been entered. Please choose a new door.")
            End If


            btnGo.Cursor = Cursors.Default
        Catch ex As Exception
            btnGo.Cursor = Cursors.Default
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Closes without saving; FormClosing still clears the building, floor and door boxes.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            Me.Close()

        Catch
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' On each load, sets AppUtility.IsDoorExist and resets the facility fields, re-enabling the
    ''' name and company boxes that an earlier lookup may have locked.
    ''' </summary>
    Private Sub DoorExist_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        AppUtility.IsDoorExist = True


        Me.txtFacilityName.Text = String.Empty
        Me.txtCompanyName.Text = String.Empty
        Me.txtBuildingName.Text = String.Empty
        Me.txtFacilityName.Enabled = True
        Me.txtCompanyName.Enabled = True
        Me.txtFacility.Text = String.Empty

    End Sub




    ''' <summary>
    ''' Runs when focus leaves the facility box, and fills the name, company and building from
    ''' stored data.
    ''' </summary>
    Private Sub txtFacility_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFacility.Leave

        Dim cmd As OleDbCommand
        Dim thidFocus As New dalPhase
        Dim thisFocusDA As New dalPhaseDA
        Dim str As String

        Try
            ' ActiveControl is already the control receiving focus, so these checks let Cancel
            ' close the form and the facility buttons act without first going through the numeric
            ' check below.
            If (ActiveControl Is btnCancel) Then
                Me.Close()
                Exit Sub
            End If
            If (ActiveControl Is btnFacility) Then
                Exit Sub
            End If
            If (ActiveControl Is btnFacilityInfo) Then
                Exit Sub
            End If
            ' If the phase button took focus, its click handler runs here and the lookup is
            ' skipped.
            If (btnPhase.Focused = True) Then
                btnPhase_Click(Nothing, Nothing)
                Exit Sub
            End If
            ' An empty or non-numeric facility is rejected and focus goes back to the box; the
            ' empty case happens when the user tabs out without typing.
            If Not (IsNumeric(Me.txtFacility.Text)) Then
                MsgBox("Please enter a facility number with numbers only.")
                Me.txtFacility.Text = ""
                Me.txtFacility.Select()
                Exit Sub
            End If
            If (con.State = ConnectionState.Closed) Then
                con.Open()
            End If
            ' The filter is on f.Facility, so only codes that also have tblFacility rows match; a
            ' code present only in tblFacilityInfo returns no row and the boxes are cleared. Only
            ' the first row read is used.
            str = "Select distinct(f.facility) ,fi.FacilityName,fi.CompanyName,f.BuildingName From tblFacilityInfo " & _
                " fi left join tblFacility f on f.Facility=fi.FacilityCode Where f.Facility=" & dalUtility.Parse(Me.txtFacility.Text)
            cmd = New OleDbCommand(str, con)
            dr = cmd.ExecuteReader
            ' A match locks the name and company boxes so the stored values are kept. No match
            ' clears and unlocks them for a new facility, whose names btnGo_Click then inserts
            ' into tblFacilityInfo.
            If dr.Read = True Then
                txtFacilityName.Text = dr("facilityName").ToString()
                txtCompanyName.Text = dr("CompanyName").ToString()
                txtBuildingName.Text = dr("BuildingName").ToString()
                txtFacilityName.Enabled = False
                txtCompanyName.Enabled = False
            Else
                Me.txtFacilityName.Text = String.Empty
                Me.txtCompanyName.Text = String.Empty
                Me.txtBuildingName.Text = String.Empty
                Me.txtFacilityName.Enabled = True
                Me.txtCompanyName.Enabled = True
            End If
            LoadPhase()

        Catch
            MsgBox("Err in Facility lookup routine " & Err.Description, MsgBoxStyle.Critical, "AFDS")

        Finally
            ' Runs on every path, including the early exits above, so the next lookup finds the
            ' connection closed and can open it again.
            If (con.State = ConnectionState.Open) Then
                con.Close()
            End If

        End Try

    End Sub
    Private Sub LoadPhase()
        Dim dt As New DataTable
        Dim phaseDA As dalPhaseDA = New dalPhaseDA


        If (Me.txtFacility.Text <> String.Empty) Then

        End If

    End Sub
    ''' <summary>
    ''' Creates the door as a copy of a typical door chosen in the TypicalDoor dialog, using the
    ''' facility id that dialog leaves in AppUtility.TypicalFacilityId; zero or less means no door
    ''' was chosen.
    ''' </summary>
    Private Sub btnTypicalDoor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTypicalDoor.Click
        Dim result As New DialogResult

        ' Set before validation and before the dialog opens, so it changes even when the entry is
        ' then rejected.
        AppUtility.Facility = Me.txtFacility.Text

        If (Me.txtFacility.Text = String.Empty Or Me.txtDoor.Text = String.Empty) Then
            MessageBox.Show("Please enter Facility and Door!")
        Else
            result = TypicalDoor.ShowDialog()
            If (result = DialogResult.OK) Then

                If (AppUtility.TypicalFacilityId > 0) Then
                    Dim objFacility As New dalFacility
                    Dim objFacilityNew As New dalFacility
                    Dim objFacilityTypical As New dalFacility
                    Dim objFacilityExist As New dalFacility
                    Dim objFrame As New dalFrame
                    Dim objDoor As New dalDoor
                    Dim objHW As New dalHardware

                    Dim objFacilityDA As New dalFacilityDA
                    Dim objFrameDA As New dalFrameDA
                    Dim objDoorDA As New dalDoorDA
                    Dim objHWDA As New dalHardwareDA

                    Dim currentMaxLine As Integer = 0
                    Dim index As Integer

                    ' The new row starts from the typical door's facility row, and fields not set
                    ' below keep the typical door's values.
                    objFacility = objFacilityDA.GetById(AppUtility.TypicalFacilityId)
                    If (Not IsNothing(objFacility)) Then
                        objFacilityNew = objFacility
                        If (objFacilityDA.IsDoorExist(Me.txtFacility.Text, Me.txtDoor.Text, txtDoorAplha.Text.Trim()) = False) Then
                            objFacilityNew.DoorName = String.Empty
                            objFacilityNew.Wing = Me.txtWing.Text
                            objFacilityNew.LPID = Environment.MachineName.ToString()
                            objFacilityNew.CreatedDate = DateTime.Now
                            ' BuildingName, FacilityName and CompanyName are not assigned here, so
                            ' the copy keeps the typical door's values, and this path never writes
                            ' tblFacilityInfo.
                            objFacilityNew.Facility = Me.txtFacility.Text.Trim()
                            objFacilityNew.Building = Me.txtBldg.Text.Trim()
                            objFacilityNew.Floor = Me.txtFloor.Text.Trim()
                            ' Unlike in btnGo_Click, a bad door number is caught right here and
                            ' ends the handler with a message before anything is written.
                            Try
                                objFacilityNew.Door = CInt(Me.txtDoor.Text.Trim())
                            Catch ex As Exception
                                MsgBox(Err.Number & " " & Err.Description)
                                Exit Sub
                            End Try
                            objFacilityNew.DoorAlpha = txtDoorAplha.Text.Trim()
                            objFacilityNew.AssosiacId = System.Guid.NewGuid().ToString()

                            objFacilityNew.UserId = AppUtility.UserId
                            objFacilityNew.FirstName = AppUtility.FirstName
                            objFacilityNew.LastName = AppUtility.LastName

                            If Me.txtPhase.Text = String.Empty Then
                                objFacilityNew.PhaseId = 0
                            Else
                                objFacilityNew.PhaseId = CInt(Me.txtPhase.Text)
                            End If
                            ' Uses the same per-facility numbering as btnGo_Click, taking the
                            ' maximum for the facility typed here rather than for the typical
                            ' door's facility.
                            currentMaxLine = objFacilityDA.GetMaxLineNumberForFacility(objFacilityNew.Facility)

                            If currentMaxLine > 0 Then
                                objFacility.Line = currentMaxLine + 1
                            Else
                                objFacility.Line = 1
                            End If


                            If (objFacilityDA.Insert(objFacilityNew) > 0) Then
                                AppUtility.PopUpFormsEnabled = True
                                ' Same flags as in btnGo_Click except IsTypicalNewDoor, which is
                                ' set True to mark a copied door.
                                AppUtility.IsTypicalNewDoor = True
                                AppUtility.IsNewDoor = False
                                AppUtility.IsNewDoor1 = False
                                AppUtility.IsNewDoor2 = True

                                objFacilityExist = objFacilityDA.GetFacilityRecord(objFacilityNew.Facility, objFacilityNew.Door, objFacilityNew.DoorAlpha)
                                If (Not IsNothing(objFacilityExist)) Then
                                    AppUtility.FacilityId = objFacilityExist.FacilityId
                                    AppUtility.Facility = objFacilityExist.Facility

                                    ' Each child row of the typical door is fetched, re-pointed to
                                    ' the new FacilityId and inserted as a new row; a child the
                                    ' typical door lacks is not created.
                                    objFrame = objFrameDA.GetByFacility(AppUtility.TypicalFacilityId)
                                    If (Not IsNothing(objFrame)) Then
                                        objFrame.FacilityId = objFacilityExist.FacilityId
                                        objFrameDA.Insert(objFrame)
                                    End If
                                    objDoor = objDoorDA.GetByFacility(AppUtility.TypicalFacilityId)
                                    If (Not IsNothing(objDoor)) Then
                                        objDoor.FacilityId = objFacilityExist.FacilityId
                                        objDoorDA.Insert(objDoor)
                                    End If


                                    objHW = objHWDA.GetByFacility(AppUtility.TypicalFacilityId)
                                    If (Not IsNothing(objHW)) Then
                                        objHW.FacilityId = objFacilityExist.FacilityId
                                        objHWDA.Insert(objHW)
                                    End If

                                    ' Shown last: Mono raises Shown (the typical prompts) within Show, so it must see the new opening.
                                    Survey_Detail_Form.Close()
                                    Survey_Detail_Form.ClearFormValues()
                                    SearchLoad.LoadData(objFacilityExist.FacilityId)
                                    Survey_Detail_Form.Bind_Data()
                                    Survey_Detail_Form.Show()
                                    Me.Close()
                                End If
                            End If
                        Else
                            MsgBox("Door already exists!")
                        End If
                    End If
                Else
                    ' Reached when the dialog returns OK without a typical door id having been
                    ' set.
                    MsgBox("Please select a record from the list!")
                End If
            ElseIf (result = DialogResult.Cancel) Then
            End If
        End If
    End Sub
    Private Sub txtFacility_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFacility.Click

    End Sub

    ''' <summary>
    ''' Clears building, floor and door on every close, leaving suffix, wing and phase for the next
    ''' opening; the load handler clears the facility separately.
    ''' </summary>
    Private Sub DoorExist_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.txtBldg.Text = String.Empty
        Me.txtFloor.Text = String.Empty
        Me.txtDoor.Text = String.Empty
    End Sub

    Private Sub txtDoor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDoor.TextChanged

    End Sub

    ''' <summary>
    ''' Only digits and backspace get through; any other typed key, including minus or a decimal
    ''' point, is swallowed by setting Handled.
    ''' </summary>
    Private Sub txtFacility_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFacility.KeyPress
        If Not (Char.IsDigit(e.KeyChar)) And e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Also called from txtFacility_Leave with Nothing arguments when focus moves to the phase
    ''' button.
    ''' </summary>
    Private Sub btnPhase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPhase.Click
        PhaseList.ShowDialog()
        LoadPhase()
    End Sub

    Private Sub cmbPhase_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Fills the facility box with the value GetMaxFacilityNumber returns; txtFacility_Leave skips
    ''' its lookup when focus moves to this button.
    ''' </summary>
    Private Sub btnFacility_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFacility.Click
        Dim _facilityDA As New dalFacilityDA
        Me.txtFacility.Text = _facilityDA.GetMaxFacilityNumber().ToString()
    End Sub

    ''' <summary>
    ''' The phase accepts digits and backspace only, which matches the CInt conversion of the phase
    ''' in both create handlers.
    ''' </summary>
    Private Sub txtPhase_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPhase.KeyPress
        If Not (Char.IsDigit(e.KeyChar)) And e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub


    Private Sub txtFacility_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFacility.TextChanged

    End Sub

    ''' <summary>
    ''' Opens the facility-info search modally; txtFacility_Leave skips its lookup when focus moves
    ''' to this button.
    ''' </summary>
    Private Sub btnFacilityInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFacilityInfo.Click
        SearchFacilityInfo.ShowDialog()
    End Sub

    ''' <summary>
    ''' Door numbers accept digits and backspace only, so typed input suits the CInt conversions in
    ''' both create handlers.
    ''' </summary>
    Private Sub txtDoor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDoor.KeyPress
        If Not (Char.IsDigit(e.KeyChar)) And e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The reverse of the other filters: digits are rejected, so the suffix holds letters or
    ''' symbols and stays apart from the numeric door number, as in door 12 with suffix A.
    ''' </summary>
    Private Sub txtDoorAplha_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDoorAplha.KeyPress
        If (Char.IsDigit(e.KeyChar)) And e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtDoorAplha_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDoorAplha.TextChanged

    End Sub
End Class
