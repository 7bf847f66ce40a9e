' Builds the facility report from the openings checked in the dgvDetails grid. The click handler
' checks that the grid has rows and that at least one row is checked. It copies the checked rows
' into tblPreviewFormGrid and writes the header counts and phase through oDBVersion. It then loads
' each checked opening's survey row, turns stored lookup ids into descriptions, and decides from
' many field values whether the opening is non compliant. Each opening becomes a report record, is
' listed in the compliant or non compliant table, and is passed to UpdateFacilityCost;
' Facility_Report is shown only after every row is written.
Partial Public Class PreviewForm
    Inherits System.Windows.Forms.Form

#Region " Facility Report "
    ''' <summary>
    ''' The work runs in a fixed order: reset the door-type flags, check the grid, run the non
    ''' budgeted report, empty the report tables, copy the selection, write the header, then
    ''' classify each checked opening. The form-level con, cmd and cSQL are reused for the grid
    ''' copy. OleDbConnection.Open throws if the connection is already open, so con must be closed
    ''' when this handler starts.
    ''' </summary>
    Private Sub btnFacReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFacReport.Click
        Dim dr As DataRow
        Dim dt As New DataTable
        ' Supplies the per-opening survey row, looked up by the facility and door text of each
        ' checked grid row.
        Dim oDBFacility As New dalFacilityDA
        ' A single report record object is filled for every checked opening in turn. Each pass
        ' overwrites its fields before the insert, and only the fields assigned on every path
        ' start fresh for the next opening.
        Dim facilityreportrecord As New dalFacilityReport
        Dim facilityreportrecordDA As New dalFacilityReportDA
        Dim oDoorCost As New dalDoorDamageCost
        Dim oDoorCostDA As New dalDoorDamageCostDA
        Dim oDoorCostRecert As New dalRecert
        Dim objdalRecertDA As New dalRecertDA
        Dim oDoorRecert As New dalRecert
        Dim oVersion As New dalVersion
        Dim oDBVersion As New dalVersionDA
        ' Shared holder for item lookups through objdalitem. It is replaced by New dalItem before
        ' the seal and intumescent groups, and reassigned by each later lookup.
        Dim oitem As dalItem = Nothing
        Dim objdalitem As New dalItemDA
        Dim oFacility_Report As New Facility_Report

        'Clearing out compliant table so we don't duplicate records.
        Dim dalCompliantFacilityRecords As New dalCompliantFacilityRecords
        Dim dalCompliantFacilityRecordsDA As New dalCompliantFacilityRecordsDA
        Dim dalNonCompliantFacilityRecords As New dalNonCompliantFacilityRecords
        Dim dalNonCompliantFacilityRecordsDA As New dalNonCompliantFacilityRecordsDA

        'Reset found dutch door status
        Cursor = Cursors.WaitCursor
        ' These shared door-type flags start every run as False, so values left by an earlier
        ' report run do not carry into this one.
        AppUtility.HasDutchDoor = False
        AppUtility.HasPairDualDoor = False
        AppUtility.HasSingleLHDoor = False
        AppUtility.HasSingleRHDoor = False

        ' An empty grid ends the handler before any table is cleared, so the previous report's
        ' data stays in place. The wait cursor set above is restored before returning.
        If dgvDetails.Rows.Count = 0 Then
            MessageBox.Show("Please select an opening befaore proceeding!", "Error")
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        End If

        ' Runs after the empty-grid check but before the checked-row count is known, so it also
        ' runs when the grid has rows and none of them is checked.
        RunNonBudgetedReport()

        If dgvDetails.Rows.Count <> 0 Then

            ' The flag is set before the selection is counted, so it stays 1 even when the handler
            ' later exits because no opening is checked.
            faclityreportshow = 1

            ' Counted in the first pass over the grid. It feeds both the zero-selection exit and
            ' the Total Selected header text.
            Dim TotalSelectedCount As Integer = 0

            'Clean CFR's
            dalCompliantFacilityRecordsDA.DeleteAll()
            dalNonCompliantFacilityRecordsDA.DeleteAll()
            ' The report record table is emptied along with the two lists. After the loop, all
            ' three tables hold only the openings from this run.
            facilityreportrecordDA.DeleteAll()

            ' IsNonComp collects the result of every compliance check for one opening, and any
            ' single failing check is enough to set it. IsPositive is read only at the intumescent
            ' step near the end of the pass.
            Dim IsPositive As Boolean
            Dim IsNonComp As Boolean
            Dim rCount As Object

            ' The copy table is wiped first so it holds only the rows checked in this run, one
            ' insert per checked row on the same open connection.
            con.Open()
            cSQL = "Delete From tblPreviewFormGrid"
            cmd = New OleDb.OleDbCommand(cSQL, con)
            cmd.ExecuteNonQuery()

            ' rCount is declared as Object, so the row index is late bound. The loop visits every
            ' grid row and copies only rows whose Checkbox cell equals True.
            For rCount = 0 To dgvDetails.Rows.Count - 1
                If dgvDetails.Rows(rCount).Cells("Checkbox").Value = True Then
                    TotalSelectedCount += 1
                    ' OleDb matches ? markers by position, not by name, so the four AddWithValue
                    ' calls must stay in the column order Line, Facility, Door, Checkbox.
                    cSQL = "Insert Into tblPreviewFormGrid(Line,Facility,Door,Checkbox) values(?,?,?,?)"
                    cmd = New OleDb.OleDbCommand(cSQL, con)
                    ' The grid's Survey_Order cell supplies the Line column. Facility and Door are
                    ' stored as text through Convert.ToString.
                    cmd.Parameters.AddWithValue("@Line", dgvDetails.Rows(rCount).Cells("Survey_Order").Value)
                    cmd.Parameters.AddWithValue("@Facility", Convert.ToString(dgvDetails.Rows(rCount).Cells("Facility").Value))
                    cmd.Parameters.AddWithValue("@Door", Convert.ToString(dgvDetails.Rows(rCount).Cells("Door").Value))
                    cmd.Parameters.AddWithValue("@Checkbox", dgvDetails.Rows(rCount).Cells("Checkbox").Value)
                    cmd.ExecuteNonQuery()

                End If

            Next
            con.Close()

            ' Reaching this point with a zero count means the grid has rows but none is checked.
            ' The three report tables and tblPreviewFormGrid have already been emptied, so they
            ' are left empty when the handler exits.
            If TotalSelectedCount = 0 Then
                MessageBox.Show("Please select an opening before proceeding!", "Error")
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If


            Dim ods As New dalQuery
            Dim dtPhase As New DataTable
            ' The phase is read for the first grid row whether or not that row is checked. Single
            ' quotes in the facility and door text are doubled before being placed in the literal,
            ' so a value such as 2'A becomes 2''A.
            Dim Query As Object = "SELECT tblFacility.PhaseID, tblFacility.Facility, tblFacility.Door FROM tblFacility " & _
                  " WHERE tblFacility.Facility='" & Convert.ToString(dgvDetails.Rows(0).Cells("Facility").Value).Replace("'", "''") & "' AND " & _
                  " tblFacility.Door='" & Convert.ToString(dgvDetails.Rows(0).Cells("Door").Value).Replace("'", "''") & "';"
            dtPhase = ods.GetAll(Query)
            ' A missing table or an empty result gives the bare text Phase. A matching row with
            ' PhaseID 3 gives Phase 3.
            If (Not IsNothing(dtPhase)) Then
                If dtPhase.Rows.Count > 0 Then
                    oVersion.Phase = "Phase " & dtPhase.Rows(0).Item("PhaseID")
                Else
                    oVersion.Phase = "Phase"
                End If
            Else
                oVersion.Phase = "Phase"
            End If

            ' The facility number also comes from the first grid row, matching the row used for
            ' the phase lookup.
            oVersion.FacilityNumber = dgvDetails.Rows(0).Cells("Facility").Value
            ' The total counts every grid row, and the selected count counts only checked rows.
            ' For example, 12 rows with 5 checked give Total Openings = 12 and Total Selected = 5.
            oVersion.TotalOpening = "Total Openings = " & dgvDetails.Rows.Count.ToString()
            oVersion.SelectedOpening = "Total Selected = " & TotalSelectedCount.ToString()
            ' The header is written under the id held in dalSharedSupportInfo.Id, before any
            ' opening is processed.
            oVersion.versionid = dalSharedSupportInfo.Id
            oDBVersion.UpdateFacility(oVersion)

            IsNonComp = False
            IsPositive = False
            ' Second pass over the grid. Both flags are cleared on every row so one opening's
            ' findings never carry into the next.
            For rCount = 0 To dgvDetails.Rows.Count - 1
                IsNonComp = False
                IsPositive = False
                If dgvDetails.Rows(rCount).Cells("Checkbox").Value = True Then
                    ' Only the first returned row is used. A missing or empty result skips the
                    ' opening entirely: no report record, no list entry and no cost update.
                    dt = oDBFacility.GetForPreviewFormReport(dgvDetails.Rows(rCount).Cells("Facility").Value.ToString, dgvDetails.Rows(rCount).Cells("Door").Value.ToString)

                    If (Not IsNothing(dt)) Then
                        If dt.Rows.Count > 0 Then
                            dr = dt.Rows(0)
                            ' Cleared on every pass before the record is refilled.
                            facilityreportrecord.hwProtectionAdj = Nothing
                            facilityreportrecord.Building = dr("Building")
                            facilityreportrecord.CreatedDate = dr("CreatedDate")
                            facilityreportrecord.Line = dr("Line")
                            ' The door number and its alpha suffix are joined, so 104 and A give
                            ' 104A. This combined value is what the compliant and non compliant
                            ' lists receive.
                            facilityreportrecord.Door = dr("Door") & dr("DoorAlpha")
                            facilityreportrecord.Facility = dr("Facility")
                            facilityreportrecord.Floor = dr("Floor")
                            facilityreportrecord.LPID = dr("LPID")
                            ' The company and facility names come from the grid cells, not from
                            ' the survey row.
                            facilityreportrecord.CompanyName = dgvDetails.Rows(rCount).Cells("CompanyName").Value.ToString
                            facilityreportrecord.FacilityName = dgvDetails.Rows(rCount).Cells("FacilityName").Value.ToString

                            ' Wing, UserId, FirstName and LastName are assigned only when their
                            ' column holds a value.
                            If Not IsDBNull(dr("Wing")) Then
                                facilityreportrecord.Wing = dr("Wing")
                            End If

                            If Not IsDBNull(dr("UserId")) Then
                                facilityreportrecord.UserId = dr("UserId")
                            End If

                            If Not IsDBNull(dr("FirstName")) Then
                                facilityreportrecord.FirstName = dr("FirstName")
                            End If

                            If Not IsDBNull(dr("LastName")) Then
                                facilityreportrecord.LastName = dr("LastName")
                            End If

                            ' The stored frame type id is resolved to its description, and a
                            ' failed lookup stores an empty string. The resulting text drives the
                            ' later Single, Dutch, Pair and Dual Egress rules and prefixes the
                            ' excessive margin summary.
                            If Not IsNothing(dr("frmType").ToString) Then
                                Dim oFrameType As New dalFrameType
                                Dim oframeType1 As New dalFrameTypeDA
                                oFrameType = oframeType1.GetByAssosiacId(dr("frmType").ToString)
                                If Not IsNothing(oFrameType) Then
                                    facilityreportrecord.frmType = oFrameType.Description
                                Else
                                    facilityreportrecord.frmType = String.Empty
                                End If
                            End If

                            ' A later step calls frmType.ToString, so frmType must not be Nothing.
                            ' It can still be Nothing when the lookup returns no description.
                            If IsNothing(facilityreportrecord.frmType) Then
                                facilityreportrecord.frmType = String.Empty
                            End If

                            ' The label sets IsPositive, which matters only at the intumescent
                            ' step. Neutral Pressure sets it True, and that step then blanks
                            ' hwIntumescentMiss. Positive Pressure sets it False, and any other
                            ' label keeps the False set at the top of the pass.
                            If Not IsNothing(dr("drPressureLabel")) Then
                                facilityreportrecord.drPressureLabel = dr("drPressureLabel").ToString
                                If facilityreportrecord.drPressureLabel.Equals("Positive Pressure", StringComparison.OrdinalIgnoreCase) Then
                                    IsPositive = False
                                ElseIf facilityreportrecord.drPressureLabel.Equals("Neutral Pressure", StringComparison.OrdinalIgnoreCase) Then
                                    IsPositive = True
                                End If
                            End If

                            ' Vision compliance is read only when a vision light value is present.
                            ' Without one the field is blanked and cannot flag the opening. Non
                            ' Comp in any letter case marks the opening non compliant.
                            If Not IsDBNull(dr("drVisionLight")) Then
                                If Not IsNothing(dr("drVisionCompliance")) And Not IsDBNull(dr("drVisionCompliance")) Then
                                    facilityreportrecord.drVisionCompliance = dr("drVisionCompliance")
                                    If facilityreportrecord.drVisionCompliance.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                                        IsNonComp = True
                                    End If
                                End If
                            Else
                                facilityreportrecord.drVisionCompliance = ""
                            End If

                            ' The handling id is resolved to its description, and a null id gives
                            ' an empty string. The handling text is later passed to
                            ' ExcessiveMarginDoors with the frame type.
                            If Not IsDBNull(dr("drHandling")) Then
                                Dim oDoorHandle As New dalDoorHandling
                                Dim oDoorHandleDA As New dalDoorHandlingDA
                                oDoorHandle = oDoorHandleDA.GetByAssosiacId(dr("drHandling"))
                                If Not IsNothing(oDoorHandle) Then
                                    facilityreportrecord.drHandling = oDoorHandle.Description
                                End If
                            Else
                                facilityreportrecord.drHandling = String.Empty
                            End If

                            ' Door material follows the same pattern: the stored id is resolved
                            ' through its lookup table, and a null column gives an empty string.
                            If Not IsDBNull(dr("drMaterial")) Then
                                Dim Oobj As New dalDoorMaterial
                                Dim OobjDA As New dalDoorMaterialDA
                                Oobj = OobjDA.GetByAssosiacId(dr("drMaterial"))
                                If Not IsNothing(Oobj) Then
                                    facilityreportrecord.drMaterial = Oobj.Description
                                End If
                            Else
                                facilityreportrecord.drMaterial = String.Empty
                            End If

                            If Not IsNothing(dr("drW")) Then
                                facilityreportrecord.drW = dr("drW").ToString
                            Else
                                facilityreportrecord.drW = String.Empty
                            End If

                            ' drH holds an id into the door height table rather than a
                            ' measurement, so the report receives the height description.
                            If Not IsDBNull(dr("drH")) Then
                                Dim Oobj As New dalDoorHeight
                                Dim OobjDA As New dalDoorHeightDA
                                Oobj = OobjDA.GetByAssosiacId(dr("drH"))
                                If Not IsNothing(Oobj) Then
                                    facilityreportrecord.drH = Oobj.Description
                                End If
                            Else
                                facilityreportrecord.drH = String.Empty
                            End If
                            ' Transom and sidelight compliance each flag the opening when their
                            ' text equals Non Comp, ignoring letter case.
                            If Not IsNothing(dr("frmTransomCompl")) Then
                                facilityreportrecord.frmTransomCompl = dr("frmTransomCompl").ToString

                                If facilityreportrecord.frmTransomCompl.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                                    IsNonComp = True
                                End If

                            End If

                            If Not IsNothing(dr("frmsidelightCompl")) Then
                                facilityreportrecord.frmSideLightCompl = dr("frmSideLightCompl").ToString
                                If facilityreportrecord.frmSideLightCompl.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                                    IsNonComp = True
                                End If

                            End If

                            ' Excessive margin output is reset on every pass: all twelve position
                            ' flags become False and the summary text becomes empty. An opening
                            ' without a margin entry therefore reports no positions.
                            facilityreportrecord.drExcessiveMarginPosition = String.Empty
                            facilityreportrecord.Position1 = False
                            facilityreportrecord.Position2 = False
                            facilityreportrecord.Position3 = False
                            facilityreportrecord.Position4 = False
                            facilityreportrecord.Position5 = False
                            facilityreportrecord.Position6 = False
                            facilityreportrecord.Position7 = False
                            facilityreportrecord.Position8 = False
                            facilityreportrecord.Position9 = False
                            facilityreportrecord.Position10 = False
                            facilityreportrecord.Position11 = False
                            facilityreportrecord.Position12 = False
                            ' A drExMargin value of yes in any letter case (Yes, YES) marks the
                            ' opening non compliant and loads the saved margin positions for its
                            ' FacilityId.
                            If Not IsDBNull(dr("drExMargin")) Then
                                Dim ExcessiveMarginPosition As String = ""
                                facilityreportrecord.drExMargin = dr("drExMargin")


                                If facilityreportrecord.drExMargin.ToLower = "yes" Then
                                    ' Receives the frame type and handling descriptions resolved
                                    ' above, so it must stay after those lookups.
                                    dalUtility.ExcessiveMarginDoors(facilityreportrecord.frmType, facilityreportrecord.drHandling)
                                    IsNonComp = True
                                    Dim oExcessiveMargin As New dalExcessiveMarginPosition
                                    Dim facilityDA As New dalExcessiveMarginPositionDA

                                    ' When no position record exists for the facility, the flags
                                    ' stay False and the summary stays empty, although the opening
                                    ' is still non compliant.
                                    oExcessiveMargin = facilityDA.GetByFacilityId(dr("FacilityId"))
                                    If Not IsNothing(oExcessiveMargin) Then
                                        facilityreportrecord.Position1 = oExcessiveMargin.Position1
                                        facilityreportrecord.Position2 = oExcessiveMargin.Position2
                                        facilityreportrecord.Position3 = oExcessiveMargin.Position3
                                        facilityreportrecord.Position4 = oExcessiveMargin.Position4
                                        facilityreportrecord.Position5 = oExcessiveMargin.Position5
                                        facilityreportrecord.Position6 = oExcessiveMargin.Position6
                                        facilityreportrecord.Position7 = oExcessiveMargin.Position7
                                        facilityreportrecord.Position8 = oExcessiveMargin.Position8
                                        facilityreportrecord.Position9 = oExcessiveMargin.Position9
                                        facilityreportrecord.Position10 = oExcessiveMargin.Position10
                                        facilityreportrecord.Position11 = oExcessiveMargin.Position11
                                        facilityreportrecord.Position12 = oExcessiveMargin.Position12

                                        ' Positions are appended in order from 1 to 12, with a
                                        ' comma before every entry except the first. For example,
                                        ' flags 2, 5 and 11 give 2,5,11.
                                        If oExcessiveMargin.Position1 Then
                                            ExcessiveMarginPosition = "1"
                                        End If
                                        If oExcessiveMargin.Position2 Then
                                            If ExcessiveMarginPosition <> String.Empty Then
                                                ExcessiveMarginPosition = ExcessiveMarginPosition & ",2"
                                            Else
                                                ExcessiveMarginPosition = "2"
                                            End If
                                        End If

                                        If oExcessiveMargin.Position3 Then
                                            If ExcessiveMarginPosition <> String.Empty Then
                                                ExcessiveMarginPosition = ExcessiveMarginPosition & ",3"
                                            Else
                                                ExcessiveMarginPosition = "3"
                                            End If
                                        End If

                                        If oExcessiveMargin.Position4 Then
                                            If ExcessiveMarginPosition <> String.Empty Then
                                                ExcessiveMarginPosition = ExcessiveMarginPosition & ",4"
                                            Else
                                                ExcessiveMarginPosition = "4"
                                            End If
                                        End If

                                        If oExcessiveMargin.Position5 Then
                                            If ExcessiveMarginPosition <> String.Empty Then
                                                ExcessiveMarginPosition = ExcessiveMarginPosition & ",5"
                                            Else
                                                ExcessiveMarginPosition = "5"
                                            End If
                                        End If

                                        If oExcessiveMargin.Position6 Then
                                            If ExcessiveMarginPosition <> String.Empty Then
                                                ExcessiveMarginPosition = ExcessiveMarginPosition & ",6"
                                            Else
                                                ExcessiveMarginPosition = "6"
                                            End If
                                        End If

                                        If oExcessiveMargin.Position7 Then
                                            If ExcessiveMarginPosition <> String.Empty Then
                                                ExcessiveMarginPosition = ExcessiveMarginPosition & ",7"
                                            Else
                                                ExcessiveMarginPosition = "7"
                                            End If
                                        End If

                                        If oExcessiveMargin.Position8 Then
                                            If ExcessiveMarginPosition <> String.Empty Then
                                                ExcessiveMarginPosition = ExcessiveMarginPosition & ",8"
                                            Else
                                                ExcessiveMarginPosition = "8"
                                            End If
                                        End If

                                        If oExcessiveMargin.Position9 Then
                                            If ExcessiveMarginPosition <> String.Empty Then
                                                ExcessiveMarginPosition = ExcessiveMarginPosition & ",9"
                                            Else
                                                ExcessiveMarginPosition = "9"
                                            End If
                                        End If

                                        If oExcessiveMargin.Position10 Then
                                            If ExcessiveMarginPosition <> String.Empty Then
                                                ExcessiveMarginPosition = ExcessiveMarginPosition & ",10"
                                            Else
                                                ExcessiveMarginPosition = "10"
                                            End If
                                        End If

                                        If oExcessiveMargin.Position11 Then
                                            If ExcessiveMarginPosition <> String.Empty Then
                                                ExcessiveMarginPosition = ExcessiveMarginPosition & ",11"
                                            Else
                                                ExcessiveMarginPosition = "11"
                                            End If
                                        End If

                                        If oExcessiveMargin.Position12 Then
                                            If ExcessiveMarginPosition <> String.Empty Then
                                                ExcessiveMarginPosition = ExcessiveMarginPosition & ",12"
                                            Else
                                                ExcessiveMarginPosition = "12"
                                            End If
                                        End If

                                        ' The frame type prefixes the list. Pair with positions
                                        ' 2,5,11 gives * Pair 2,5,11. A position record with no
                                        ' flag set gives * Pair followed by a single space.
                                        ExcessiveMarginPosition = "* " & facilityreportrecord.frmType & " " & ExcessiveMarginPosition

                                        facilityreportrecord.drExcessiveMarginPosition = ExcessiveMarginPosition

                                    End If


                                End If
                            End If
                            ' The margin size is copied only when present.
                            If Not IsDBNull(dr("drExMarginSize")) Then
                                facilityreportrecord.drExMarginSize = dr("drExMarginSize")
                            End If

                            ' An undercut value of yes in any letter case flags the opening.
                            If Not IsDBNull(dr("drExUnderCut")) Then
                                facilityreportrecord.drExUnderCut = dr("drExUnderCut")
                                If facilityreportrecord.drExUnderCut.ToLower = "yes" Then
                                    IsNonComp = True
                                End If
                            End If

                            ' The undercut description id is resolved through the door bottom cost
                            ' table, and the field is set only when that lookup succeeds.
                            If Not IsDBNull(dr("drExUnderCutDescr")) Then
                                Dim oDoorBottom As New dalDoorBottomCost
                                Dim oDoorBottomDa As New dalDoorBottomCostDA
                                oDoorBottom = oDoorBottomDa.GetByAssosiacId(dr("drExUnderCutDescr"))
                                If Not IsNothing(oDoorBottom) Then
                                    facilityreportrecord.drExUnderCutDescr = oDoorBottom.Description
                                End If
                            End If

                            If Not IsDBNull(dr("drExUnderCutSizeUnder")) Then
                                facilityreportrecord.drExUnderCutSizeUnder = dr("drExUnderCutSizeUnder")
                            End If

                            ' Door damage flags the opening when it is Yes or Replace, ignoring
                            ' letter case.
                            If Not IsNothing(dr("drDamageDescr")) Then
                                facilityreportrecord.drDamageDescr = dr("drDamageDescr").ToString()

                                If (facilityreportrecord.drDamageDescr.Equals("Yes", StringComparison.OrdinalIgnoreCase)) Or _
                                    (facilityreportrecord.drDamageDescr.Equals("Replace", StringComparison.OrdinalIgnoreCase)) Then
                                    IsNonComp = True
                                End If
                            End If


                            If Not IsNothing(dr("drSignage")) Then
                                facilityreportrecord.drSignage = dr("drSignage").ToString
                            End If

                            ' Signage compliance flags the opening only for Non Comp. The signage
                            ' text and description are stored for display only.
                            If Not IsNothing(dr("drSignageComp")) Then
                                facilityreportrecord.drSignageComp = dr("drSignageComp").ToString()
                                If facilityreportrecord.drSignageComp.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                                    IsNonComp = True
                                End If
                            End If
                            ' A failed signage lookup stores an empty string, and a null id leaves
                            ' the field as it is.
                            If Not IsDBNull(dr("drSignageDescr")) Then
                                Dim oDoorSignage1 As New dalDoorSignage
                                Dim oDoorSignage1DA As New dalDoorSignageDA
                                oDoorSignage1 = oDoorSignage1DA.GetByAssosiacId(dr("drSignageDescr"))
                                If Not IsNothing(oDoorSignage1) Then
                                    facilityreportrecord.drSignageDescr = oDoorSignage1.Description
                                Else
                                    facilityreportrecord.drSignageDescr = String.Empty
                                End If

                            End If
                            ' DBNull.ToString returns an empty string, so a null note becomes
                            ' blank instead of failing. The frame and hardware notes below follow
                            ' the same pattern.
                            facilityreportrecord.drNotes = dr("drNotes").ToString()

                            ' The vision compliance id is resolved through the vision cost table,
                            ' and a failed lookup stores an empty string.
                            If Not IsDBNull(dr("drVisionCompl")) Then
                                Dim oDoorVisionCost As New dalDoorVisionCost
                                Dim oDoorVisionCostDA As New dalDoorVisionCostDA
                                oDoorVisionCost = oDoorVisionCostDA.GetByAssosiacId(dr("drVisionCompl"))
                                If Not IsNothing(oDoorVisionCost) Then
                                    facilityreportrecord.drVisionCompl = oDoorVisionCost.Description
                                Else
                                    facilityreportrecord.drVisionCompl = String.Empty
                                End If


                            End If

                            ' Door and frame label ids are resolved to descriptions. frmLabel must
                            ' be set before the recert step because the N/R rule below reads it.
                            If Not IsNothing(dr("drLabel").ToString) Then
                                Dim oLabel1 As New dalDoorLabel
                                Dim oDoorLabel1DA As New dalDoorLabelDA
                                oLabel1 = oDoorLabel1DA.GetByAssosiacId(dr("drLabel").ToString)
                                If Not IsNothing(oLabel1) Then
                                    facilityreportrecord.drLabel = oLabel1.Description
                                End If
                            End If

                            If Not IsNothing(dr("frmLabel").ToString) Then
                                Dim oframeLabel As New dalFrameLabel
                                Dim oframeLabelDA As New dalFrameLabelDA
                                oframeLabel = oframeLabelDA.GetByAssosiacId(dr("frmLabel").ToString)
                                If Not IsNothing(oframeLabel) Then
                                    facilityreportrecord.frmLabel = oframeLabel.Description
                                End If
                            End If

                            ' Recertification passes when its description is Compliant in any
                            ' letter case, or when the frame label is exactly N/R (case
                            ' sensitive). An N/R label also blanks the recert text. For example,
                            ' label N/R with recert Replace gives an empty frmRecert and no flag,
                            ' while any other label with Replace flags the opening.
                            If Not IsNothing(dr("frmRecert")) Then
                                oDoorCostRecert = objdalRecertDA.GetByAssosiacId(dr("frmRecert").ToString())
                                If Not IsNothing(oDoorCostRecert) Then
                                    facilityreportrecord.frmRecert = oDoorCostRecert.Description
                                    If facilityreportrecord.frmRecert.Equals("Compliant", StringComparison.OrdinalIgnoreCase) Or _
                                        String.Equals(facilityreportrecord.frmLabel, "N/R") Then
                                        If String.Equals(facilityreportrecord.frmLabel, "N/R") Then
                                            facilityreportrecord.frmRecert = ""
                                        End If
                                    Else
                                        IsNonComp = True
                                    End If

                                End If
                            End If

                            ' The drawing field flags the opening when it is No or Drawing
                            ' Required, ignoring letter case.
                            If Not IsNothing(dr("frmdw")) Then
                                facilityreportrecord.frmDW = dr("frmDW").ToString
                                If facilityreportrecord.frmDW.Equals("No", StringComparison.OrdinalIgnoreCase) Or _
                                    facilityreportrecord.frmDW.Equals("Drawing Required", StringComparison.OrdinalIgnoreCase) Then
                                    IsNonComp = True
                                End If
                            End If
                            ' Frame material requires a real value before the lookup. A null
                            ' column stores an empty string.
                            If Not IsNothing(dr("frmMaterials")) And Not IsDBNull(dr("frmMaterials")) Then
                                Dim oFrameMaterial As New dalFrameMaterial
                                Dim oFrameMaterialDA As New dalFrameMaterialDA
                                oFrameMaterial = oFrameMaterialDA.GetByAssosiacId(dr("frmMaterials"))
                                If Not IsNothing(oFrameMaterial) Then
                                    facilityreportrecord.frmMaterial = oFrameMaterial.Description
                                End If
                            Else
                                facilityreportrecord.frmMaterial = String.Empty
                            End If

                            ' This check, and the later self closing, self latching and missing
                            ' screws checks, compare with =. Their letter-case handling therefore
                            ' follows the project's Option Compare setting, unlike the
                            ' OrdinalIgnoreCase checks elsewhere in this method.
                            If Not IsDBNull(dr("frmDamage")) Then
                                facilityreportrecord.frmDamage = dr("frmDamage")
                                If facilityreportrecord.frmDamage = "Yes" Or facilityreportrecord.frmDamage = "Replace" Then
                                    IsNonComp = True
                                End If
                            End If

                            If Not IsDBNull(dr("frmExtHoles")) Then
                                facilityreportrecord.frmExtHoles = dr("frmExtHoles")
                            Else
                                facilityreportrecord.frmExtHoles = False
                            End If

                            ' A null frmExtHoles column counts as no extra holes.
                            If facilityreportrecord.frmExtHoles Then
                                IsNonComp = True
                            End If

                            facilityreportrecord.frmNotes = dr("frmNotes").ToString()
                            facilityreportrecord.hwNotes = dr("hwNotes").ToString()

                            ' The item holder is replaced before the seal lookup, which then
                            ' reassigns it from objdalitem.
                            oitem = New dalItem

                            ' The seal passes only when its item description is Comp, ignoring
                            ' letter case, and any other description flags the opening. A failed
                            ' item lookup stores an empty string and does not flag.
                            If Not IsNothing(dr("hwSealCompl")) Then
                                oitem = objdalitem.GetByAssosiacId(dr("hwSealCompl").ToString())
                                If Not IsNothing(oitem) Then
                                    facilityreportrecord.hwSealCompl = oitem.itemDescription
                                    If facilityreportrecord.hwSealCompl.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                                        'ok
                                    Else
                                        IsNonComp = True
                                    End If
                                Else
                                    facilityreportrecord.hwSealCompl = String.Empty
                                End If

                            End If

                            ' The quantity columns from here to drExcessiveUndercutQty are copied
                            ' as found. DBNull becomes an empty string, so the report shows a
                            ' blank rather than zero.
                            If Not IsDBNull(dr("drReplaceLeafQty")) Then
                                facilityreportrecord.drReplaceLeafQty = dr("drReplaceLeafQty")
                            Else
                                facilityreportrecord.drReplaceLeafQty = String.Empty
                            End If


                            If Not IsDBNull(dr("hwHingeQty")) Then
                                facilityreportrecord.hwHingeQty = dr("hwHingeQty")
                            Else
                                facilityreportrecord.hwHingeQty = String.Empty
                            End If

                            If Not IsDBNull(dr("hwExitDeviceQty")) Then
                                facilityreportrecord.hwExitDeviceQty = dr("hwExitDeviceQty")
                            Else
                                facilityreportrecord.hwExitDeviceQty = String.Empty
                            End If

                            If Not IsDBNull(dr("hwCloserQty")) Then
                                facilityreportrecord.hwCloserQty = dr("hwCloserQty")
                            Else
                                facilityreportrecord.hwCloserQty = String.Empty
                            End If

                            If Not IsDBNull(dr("hwLockQty")) Then
                                facilityreportrecord.hwLockQty = dr("hwLockQty")
                            Else
                                facilityreportrecord.hwLockQty = String.Empty
                            End If

                            If Not IsDBNull(dr("hwStopQty")) Then
                                facilityreportrecord.hwStopQty = dr("hwStopQty")
                            Else
                                facilityreportrecord.hwStopQty = String.Empty
                            End If

                            If Not IsDBNull(dr("hwDoorBottomQty")) Then
                                facilityreportrecord.hwDoorBottomQty = dr("hwDoorBottomQty")
                            Else
                                facilityreportrecord.hwDoorBottomQty = String.Empty
                            End If

                            If Not IsDBNull(dr("protection_label_qty")) Then
                                facilityreportrecord.protection_label_qty = dr("protection_label_qty")
                            Else
                                facilityreportrecord.protection_label_qty = String.Empty
                            End If

                            If Not IsDBNull(dr("drVisionLightQty")) Then
                                facilityreportrecord.drVisionLightQty = dr("drVisionLightQty")
                            Else
                                facilityreportrecord.drVisionLightQty = String.Empty
                            End If

                            If Not IsDBNull(dr("drExcessiveUndercutQty")) Then
                                facilityreportrecord.drExcessiveUndercutQty = dr("drExcessiveUndercutQty")
                            Else
                                facilityreportrecord.drExcessiveUndercutQty = String.Empty
                            End If

                            ' Each missing-screw flag becomes a fixed label when True and an empty
                            ' string otherwise; for example, a True hwMissingScrewHinge gives
                            ' Hinge. These values are display text only and do not affect
                            ' compliance.
                            If dr("hwMissingScrewCloser") = True Then
                                facilityreportrecord.hwMissingScrewCloser = "Closer"
                            Else
                                facilityreportrecord.hwMissingScrewCloser = String.Empty
                            End If

                            If dr("hwMissingScrewDoorBottom") = True Then
                                facilityreportrecord.hwMissingScrewDoorBottom = "Door Bottom"
                            Else
                                facilityreportrecord.hwMissingScrewDoorBottom = String.Empty
                            End If

                            If dr("hwMissingScrewHinge") = True Then
                                facilityreportrecord.hwMissingScrewHinge = "Hinge"
                            Else
                                facilityreportrecord.hwMissingScrewHinge = String.Empty
                            End If

                            If dr("hwMissingScrewLock") = True Then
                                facilityreportrecord.hwMissingScrewLock = "Lock"
                            Else
                                facilityreportrecord.hwMissingScrewLock = String.Empty
                            End If

                            If dr("hwMissingScrewProtection") = True Then
                                facilityreportrecord.hwMissingScrewProtection = "Protection"
                            Else
                                facilityreportrecord.hwMissingScrewProtection = String.Empty
                            End If

                            If dr("hwMissingScrewSmokeSeal") = True Then
                                facilityreportrecord.hwMissingScrewSmokeSeal = "Smoke Seal"
                            Else
                                facilityreportrecord.hwMissingScrewSmokeSeal = String.Empty
                            End If

                            If dr("hwMissingScrewAstragal") = True Then
                                facilityreportrecord.hwMissingScrewAstragal = "Astragal"
                            Else
                                facilityreportrecord.hwMissingScrewAstragal = String.Empty
                            End If

                            If dr("hwMissingScrewThreshold") = True Then
                                facilityreportrecord.hwMissingScrewThreshold = "Threshold"
                            Else
                                facilityreportrecord.hwMissingScrewThreshold = String.Empty
                            End If

                            ' The hardware compliance group for hinge, closer, lock, protection,
                            ' stop, door bottom and exit device treats both Non Comp and Adjust,
                            ' in any letter case, as non compliant.
                            If Not IsNothing(dr("hwHingeCompliance")) Then
                                facilityreportrecord.hwHingeCompliance = dr("hwHingeCompliance").ToString
                                If facilityreportrecord.hwHingeCompliance.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Or _
                                    facilityreportrecord.hwHingeCompliance.Equals("Adjust", StringComparison.OrdinalIgnoreCase) Then

                                    IsNonComp = True

                                End If
                            End If

                            If Not IsNothing(dr("hwCloserCompliance")) Then
                                facilityreportrecord.hwCloserCompliance = dr("hwCloserCompliance").ToString
                                If facilityreportrecord.hwCloserCompliance.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Or _
                                   facilityreportrecord.hwCloserCompliance.Equals("Adjust", StringComparison.OrdinalIgnoreCase) Then
                                    IsNonComp = True
                                End If
                            End If

                            If Not IsNothing(dr("hwLockCompliance")) Then
                                facilityreportrecord.hwLockCompliance = dr("hwLockCompliance").ToString
                                If facilityreportrecord.hwLockCompliance.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Or _
                                 facilityreportrecord.hwLockCompliance.Equals("Adjust", StringComparison.OrdinalIgnoreCase) Then
                                    IsNonComp = True
                                End If
                            End If

                            If Not IsNothing(dr("hwProtectionCompliance")) Then
                                facilityreportrecord.hwProtectionCompliance = dr("hwProtectionCompliance").ToString
                                If facilityreportrecord.hwProtectionCompliance.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Or _
                                facilityreportrecord.hwProtectionCompliance.Equals("Adjust", StringComparison.OrdinalIgnoreCase) Then
                                    IsNonComp = True
                                End If

                            End If

                            If Not IsNothing(dr("hwStopCompliance")) Then
                                facilityreportrecord.hwStopCompliance = dr("hwStopCompliance").ToString
                                If facilityreportrecord.hwStopCompliance.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Or _
                                facilityreportrecord.hwStopCompliance.Equals("Adjust", StringComparison.OrdinalIgnoreCase) Then
                                    IsNonComp = True
                                End If
                            End If

                            If Not IsNothing(dr("hwDoorBottomCompliance")) Then
                                facilityreportrecord.hwDoorBottomCompliance = dr("hwDoorBottomCompliance").ToString
                                If facilityreportrecord.hwDoorBottomCompliance.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Or _
                                   facilityreportrecord.hwDoorBottomCompliance.Equals("Adjust", StringComparison.OrdinalIgnoreCase) Then
                                    IsNonComp = True
                                End If
                            End If

                            ' Pair hardware is not judged for Single or Dutch frames, whose field
                            ' is blanked. Every other frame type, including an empty one, reads
                            ' the column and flags Non Comp or Adjust.
                            If facilityreportrecord.frmType.ToString.Equals("Single", StringComparison.OrdinalIgnoreCase) Or _
                                facilityreportrecord.frmType.ToString.Equals("Dutch", StringComparison.OrdinalIgnoreCase) Then
                                facilityreportrecord.hwPairHardwareCompliance = ""
                            Else
                                If Not IsNothing(dr("hwPairHardwareCompliance")) Then
                                    facilityreportrecord.hwPairHardwareCompliance = dr("hwPairHardwareCompliance").ToString
                                    If facilityreportrecord.hwPairHardwareCompliance.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Or _
                                       facilityreportrecord.hwPairHardwareCompliance.Equals("Adjust", StringComparison.OrdinalIgnoreCase) Then
                                        IsNonComp = True
                                    End If
                                End If
                            End If

                            If Not IsNothing(dr("hwExitDeviceCompliance")) Then
                                facilityreportrecord.hwExitDeviceCompliance = dr("hwExitDeviceCompliance").ToString
                                If facilityreportrecord.hwExitDeviceCompliance.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Or _
                                   facilityreportrecord.hwExitDeviceCompliance.Equals("Adjust", StringComparison.OrdinalIgnoreCase) Then
                                    IsNonComp = True
                                End If
                            End If

                            ' The intumescent seal flags the opening when it is Damaged or
                            ' Missing, in any letter case.
                            If Not IsNothing(dr("hwIntumescentSeal")) Then

                                facilityreportrecord.hwIntumescentSeal = dr("hwIntumescentSeal").ToString

                                If facilityreportrecord.hwIntumescentSeal.Equals("Damaged", StringComparison.OrdinalIgnoreCase) Or _
                                    facilityreportrecord.hwIntumescentSeal.Equals("Missing", StringComparison.OrdinalIgnoreCase) Then
                                    IsNonComp = True
                                End If
                            Else
                                facilityreportrecord.hwIntumescentSeal = String.Empty
                            End If

                            oitem = New dalItem

                            ' The missing-intumescent field is decided in order: IsPositive blanks
                            ' it, then a Cat A seal blanks it, then a Cat B seal looks up
                            ' hwHss2000 and flags any description other than Comp or blank. Any
                            ' other seal value leaves the field as it is.
                            If IsPositive Then
                                facilityreportrecord.hwIntumescentMiss = String.Empty

                            ElseIf facilityreportrecord.hwIntumescentSeal.Equals("Cat A", StringComparison.OrdinalIgnoreCase) Then
                                facilityreportrecord.hwIntumescentMiss = String.Empty
                            ElseIf facilityreportrecord.hwIntumescentSeal.Equals("Cat B", StringComparison.OrdinalIgnoreCase) Then
                                If Not IsNothing(dr("hwHss2000")) Then
                                    oitem = objdalitem.GetByAssosiacId(dr("hwHss2000"))
                                    If Not IsNothing(oitem) Then
                                        facilityreportrecord.hwIntumescentMiss = oitem.itemDescription
                                        If facilityreportrecord.hwIntumescentMiss.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                                            'ok
                                        ElseIf facilityreportrecord.hwIntumescentMiss.Equals(String.Empty) Or IsNothing(facilityreportrecord.hwIntumescentMiss) Then
                                            'Blank values may have been saved for this value; they are not treated as non compliant.
                                        Else
                                            IsNonComp = True
                                        End If

                                    End If

                                End If

                            End If

                            ' The thru bolt id is resolved to a description. None or Replace, in
                            ' any letter case, flags the opening.
                            If Not IsNothing(dr("hwThruBolt")) Then
                                Dim oThruBolt1 As New dalThruBoltCost
                                Dim oThruBolt1DA As New dalThruBoltCostDA
                                oThruBolt1 = oThruBolt1DA.GetByAssosiacId(dr("hwThruBolt").ToString)
                                If Not IsNothing(oThruBolt1) Then
                                    facilityreportrecord.hwThruBolt = oThruBolt1.Description
                                    If facilityreportrecord.hwThruBolt.Equals("None", StringComparison.OrdinalIgnoreCase) Or _
                                       facilityreportrecord.hwThruBolt.Equals("Replace", StringComparison.OrdinalIgnoreCase) Then
                                        IsNonComp = True
                                    Else
                                    End If

                                End If
                            End If

                            ' The hardware UL label flags the opening only for Non Comp, ignoring
                            ' letter case.
                            If Not IsNothing(dr("hwULLabel")) Then
                                facilityreportrecord.hwULLabel = dr("hwULLabel").ToString
                                If facilityreportrecord.hwULLabel.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                                    IsNonComp = True
                                End If
                            End If

                            ' The stored coordinator flag is read by the coordinator compliance
                            ' check that follows, so this assignment must come first.
                            If Not IsDBNull(dr("frmCoordinator")) Then
                                facilityreportrecord.frmCoordinator = dr("frmCoordinator")
                                If facilityreportrecord.frmCoordinator = False Then
                                    If facilityreportrecord.frmType.ToString.Equals("Pair", StringComparison.OrdinalIgnoreCase) Or
                                        facilityreportrecord.frmType.ToString.Equals("Dual Egress", StringComparison.OrdinalIgnoreCase) Then

                                    End If
                                End If

                            End If

                            ' Coordinator non compliance counts only when a coordinator is
                            ' present, the text equals Non Comp exactly (case sensitive), and the
                            ' frame is Pair or Dual Egress.
                            If Not IsDBNull(dr("frmCoordinatorCompl")) Then
                                facilityreportrecord.frmCoordinatorCompl = dr("frmCoordinatorCompl")
                                If facilityreportrecord.frmCoordinator = True And facilityreportrecord.frmCoordinatorCompl.Equals("Non Comp") Then
                                    If facilityreportrecord.frmType.ToString.Equals("Pair", StringComparison.OrdinalIgnoreCase) Or _
                                        facilityreportrecord.frmType.ToString.Equals("Dual Egress", StringComparison.OrdinalIgnoreCase) Then
                                        IsNonComp = True
                                    End If
                                End If

                            End If


                            ' Self closing and self latching flag the opening when their value is
                            ' No. Missing screws flags it when its value is Yes.
                            If Not IsDBNull(dr("hwSelfClosing")) Then
                                facilityreportrecord.hwSelfClosing = dr("hwSelfClosing")
                                If facilityreportrecord.hwSelfClosing = "No" Then
                                    IsNonComp = True
                                End If
                            End If

                            If Not IsDBNull(dr("hwSelfLatching")) Then
                                facilityreportrecord.hwSelfLatching = dr("hwSelfLatching")
                                If facilityreportrecord.hwSelfLatching = "No" Then
                                    IsNonComp = True
                                End If
                            End If

                            If Not IsDBNull(dr("hwMissingScrews")) Then
                                facilityreportrecord.hwMissingScrews = dr("hwMissingScrews")
                                If facilityreportrecord.hwMissingScrews = "Yes" Then
                                    IsNonComp = True
                                End If
                            End If

                            ' Each adjust column holds an item id. The id is resolved through
                            ' objdalitem and its description stored in the matching type field,
                            ' which does not affect compliance.
                            If Not IsNothing(dr("hwHingeAdj")) Then
                                oitem = objdalitem.GetByAssosiacId(dr("hwHingeAdj").ToString)
                                If Not IsNothing(oitem) Then
                                    facilityreportrecord.hwHingeType = oitem.itemDescription
                                End If
                            End If

                            If Not IsNothing(dr("hwCloserAdj")) Then
                                oitem = objdalitem.GetByAssosiacId(dr("hwCloserAdj").ToString)
                                If Not IsNothing(oitem) Then
                                    facilityreportrecord.hwCloserType = oitem.itemDescription
                                End If
                            End If

                            If Not IsNothing(dr("hwLocksAdj")) Then
                                oitem = objdalitem.GetByAssosiacId(dr("hwLocksAdj").ToString)
                                If Not IsNothing(oitem) Then
                                    facilityreportrecord.hwLockType = oitem.itemDescription
                                End If
                            End If

                            If Not IsNothing(dr("hwExitDeviceAdj")) Then
                                oitem = objdalitem.GetByAssosiacId(dr("hwExitDeviceAdj").ToString)
                                If Not IsNothing(oitem) Then
                                    facilityreportrecord.hwExitDeviceType = oitem.itemDescription
                                End If
                            End If

                            If Not IsNothing(dr("hwStopsAdj")) Then
                                oitem = objdalitem.GetByAssosiacId(dr("hwStopsAdj").ToString)
                                If Not IsNothing(oitem) Then
                                    facilityreportrecord.hwStopType = oitem.itemDescription
                                End If
                            End If

                            If Not IsNothing(dr("hwDrBottomAdj")) Then
                                oitem = objdalitem.GetByAssosiacId(dr("hwDrBottomAdj").ToString)
                                If Not IsNothing(oitem) Then
                                    facilityreportrecord.hwDoorBottomType = oitem.itemDescription
                                End If
                            End If

                            If Not IsNothing(dr("hwPairHWAdj")) Then
                                oitem = objdalitem.GetByAssosiacId(dr("hwPairHWAdj").ToString)
                                If Not IsNothing(oitem) Then
                                    facilityreportrecord.hwPairHardwareType = oitem.itemDescription
                                End If
                            End If

                            If Not IsNothing(dr("hwProtectionAdj")) Then
                                oitem = objdalitem.GetByAssosiacId(dr("hwProtectionAdj").ToString)
                                If Not IsNothing(oitem) Then
                                    facilityreportrecord.hwProtectionType = oitem.itemDescription
                                End If
                            End If

                            ' When the protection table has rows for this FacilityId, they replace
                            ' the protection type set above with all item descriptions joined by "
                            ' - " in table order. For example, items A then B give A - B. Items
                            ' whose lookup fails are skipped.
                            Dim IODatatable As New DataTable
                            Dim Assos As New dalProtectionDA
                            IODatatable = Assos.GetAllForFacilityId(dr("FacilityId"))
                            If Not IsNothing(IODatatable) Then
                                If IODatatable.Rows.Count > 0 Then
                                    facilityreportrecord.hwProtectionType = ""
                                    For Each dRow As DataRow In IODatatable.Rows
                                        oitem = objdalitem.GetByAssosiacId(dRow("proItem"))
                                        If Not IsNothing(oitem) Then
                                            If facilityreportrecord.hwProtectionType = String.Empty Then
                                                facilityreportrecord.hwProtectionType = oitem.itemDescription
                                            Else
                                                facilityreportrecord.hwProtectionType = facilityreportrecord.hwProtectionType & " - " & oitem.itemDescription
                                            End If
                                        End If

                                    Next
                                End If
                            End If

                            ' A fire pen value of Replace, matched case sensitively, flags the
                            ' opening only for Pair or Dual Egress frames. Other frame types store
                            ' the value without judging it.
                            If Not IsDBNull(dr("hwFirePen")) Then
                                facilityreportrecord.hwFirePen = dr("hwFirePen")
                                If facilityreportrecord.frmType.ToString.Equals("Pair", StringComparison.OrdinalIgnoreCase) Or _
                                    facilityreportrecord.frmType.ToString.Equals("Dual Egress", StringComparison.OrdinalIgnoreCase) Then
                                    If facilityreportrecord.hwFirePen.Equals("Replace") Then
                                        IsNonComp = True
                                    End If
                                End If
                            End If

                            ' Fire pin integrity is resolved through objdalitem. Damaged or
                            ' Missing flags only Pair or Dual Egress frames, and a failed lookup
                            ' stores an empty string.
                            If Not IsDBNull(dr("hwFirePinIntegrity")) Then
                                Dim oItemFirePin As New dalItem
                                oItemFirePin = objdalitem.GetByAssosiacId(dr("hwFirePinIntegrity"))
                                If Not IsNothing(oItemFirePin) Then
                                    facilityreportrecord.hwFirePinIntegrity = oItemFirePin.itemDescription
                                    If facilityreportrecord.frmType.ToString.Equals("Pair", StringComparison.OrdinalIgnoreCase) Or _
                                        facilityreportrecord.frmType.ToString.Equals("Dual Egress", StringComparison.OrdinalIgnoreCase) Then
                                        If facilityreportrecord.hwFirePinIntegrity.ToString.Equals("Damaged", StringComparison.OrdinalIgnoreCase) Or _
                                           facilityreportrecord.hwFirePinIntegrity.ToString.Equals("Missing", StringComparison.OrdinalIgnoreCase) Then
                                            IsNonComp = True
                                        End If
                                    End If
                                Else
                                    facilityreportrecord.hwFirePinIntegrity = String.Empty
                                End If

                            End If

                            ' The exit device UL label is stored in the aux hardware compliance
                            ' field. Non Comp, in any letter case, flags the opening.
                            If Not IsDBNull(dr("hwExitDeviceULLabel")) Then
                                facilityreportrecord.hwAuxHardwareCompliance = dr("hwExitDeviceULLabel")
                                If facilityreportrecord.hwAuxHardwareCompliance.ToString.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                                    IsNonComp = True
                                End If

                            End If


                            ' A door label of exactly N/R blanks the door recert text, mirroring
                            ' the frame label rule above.
                            If Not IsNothing(facilityreportrecord.drLabel) Then
                                If facilityreportrecord.drLabel.Equals("N/R") Then
                                    facilityreportrecord.drRecert = ""
                                End If
                            End If

                            ' The alpha suffix is kept separately because UpdateFacilityCost takes
                            ' the raw door number and suffix as two arguments, not the combined
                            ' value stored in Door.
                            Dim sDoorAlpha As String
                            If Not IsDBNull(dr("DoorAlpha")) Then
                                sDoorAlpha = dr("DoorAlpha")
                            Else
                                sDoorAlpha = String.Empty
                            End If

                            ' The report record is inserted first. Only when Insert returns a
                            ' count above zero is the opening's Line and Door added to the non
                            ' compliant list and its cost updated; a failed insert leaves the
                            ' opening out of both.
                            If IsNonComp Then
                                If facilityreportrecordDA.Insert(facilityreportrecord) > 0 Then
                                    dalNonCompliantFacilityRecords.Line = facilityreportrecord.Line
                                    dalNonCompliantFacilityRecords.Door = facilityreportrecord.Door
                                    dalNonCompliantFacilityRecordsDA.Insert(dalNonCompliantFacilityRecords)

                                    ' The cost update receives floor, raw door number, suffix,
                                    ' building and facility taken straight from the survey row.
                                    UpdateFacilityCost(dr("floor"), dr("Door"), sDoorAlpha, dr("Building"), dr("Facility"))
                                End If
                            Else
                                ' The compliant branch follows the same steps: insert the report
                                ' record, list the opening only after a successful insert, then
                                ' update its cost.
                                If facilityreportrecordDA.Insert(facilityreportrecord) > 0 Then

                                    dalCompliantFacilityRecords.Line = facilityreportrecord.Line
                                    dalCompliantFacilityRecords.Door = facilityreportrecord.Door
                                    dalCompliantFacilityRecordsDA.Insert(dalCompliantFacilityRecords)

                                    UpdateFacilityCost(dr("floor"), dr("Door"), sDoorAlpha, dr("Building"), dr("Facility"))

                                End If
                            End If

                        End If
                    End If
                End If
            Next
            ' Shows the default Facility_Report instance only after every checked opening has been
            ' written to the three tables.
            Facility_Report.Show()
        End If

        ' Restores the normal cursor on the path that completes the report.
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

#End Region

End Class
