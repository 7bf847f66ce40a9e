' Builds the all-openings facility report from the checked rows of the dgvDetails grid. The Click
' handler first resets shared counters and door flags and calls RunNonBudgetedReport. It then
' empties the report work tables, saves the checked rows into tblPreviewFormGrid and writes a
' version header with the phase and the opening counts. Next it loads each checked opening's
' survey row and turns coded columns into descriptions through the lookup DA classes. Any failing
' item marks the opening, which then goes into the facility report table and into either the
' compliant or the non-compliant record table before UpdateFacilityCost runs for it. The handler
' relies on form-level state: the grid, the OleDb con and cmd fields, cSQL and the counters it
' zeros.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource


Partial Public Class PreviewForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The steps run in a fixed order: reset state, check the grid, call RunNonBudgetedReport,
    ''' clear the tables, snapshot the selection, update the header, then process each checked
    ''' opening. The wait cursor is set before any check, so every early exit restores the default
    ''' cursor itself. The DA objects are created once here and reused for every opening in the
    ''' loop.
    ''' </summary>
    Private Sub btnFacilityReport_All_Click(sender As System.Object, e As System.EventArgs) Handles btnFacilityReport_All.Click
        ' Holds the survey rows for the current opening and is replaced on each iteration of the
        ' second loop; only its first row is ever read.
        Dim dt As New DataTable
        Dim daFacility As New dalFacilityDA
        ' One record object is filled for every checked opening and passed to daFR.Insert each
        ' time, so a property that is not reassigned for an opening keeps the value the previous
        ' opening left in it.
        Dim dalfr As New dalFacilityReport
        Dim daFR As New dalFacilityReportDA
        Dim dddc As New dalDoorDamageCost
        Dim daddc As New dalDoorDamageCostDA
        Dim dar As New dalRecert
        Dim daRC As New dalRecertDA
        Dim dalRC As New dalRecert
        ' Reassigned by each item lookup below; a lookup that finds nothing leaves it Nothing, and
        ' every use checks for that before reading itemDescription.
        Dim dalIT As dalItem = Nothing
        Dim daIT As New dalItemDA
        Dim frmReport As New Facility_Report
        Dim dalVer As New dalVersion
        Dim daVer As New dalVersionDA
        ' car and ncar are also reused for every opening; only their Line and Door are set before
        ' each insert.
        Dim car As New dalCompliantFacilityRecords
        Dim cardr As New dalCompliantFacilityRecordsDA
        Dim ncar As New dalNonCompliantFacilityRecords
        Dim nar As New dalNonCompliantFacilityRecordsDA
        ' Declared as Object but used as the row index in both grid loops.
        Dim counter As Object
        ' Set before the first validation, which is why each Exit Sub path below resets the cursor
        ' to Default.
        Me.Cursor = Cursors.WaitCursor
        ' Cleared on every click so that this run starts from False rather than from whatever an
        ' earlier run left.
        AppUtility.HasDutchDoor = False
        AppUtility.HasPairDualDoor = False
        AppUtility.HasSingleLHDoor = False
        AppUtility.HasSingleRHDoor = False
        ' These form-level counters are zeroed at the start of each run so no totals carry over
        ' from a previous click.
        hwHinge = 0
        hwHingeAdj = 0
        hwLocksAdj = 0
        hwStops = 0
        hwStopsAdj = 0
        hwSmokeSeal = 0
        hwDrBottm = 0
        hwDrBottmAdj = 0
        frameDamage = 0
        drExMargin = 0
        drExUnderCut = 0
        drDamage = 0
        ' Guards the empty grid before any table is touched; the cursor is restored on the same
        ' line because the handler exits here.
        If dgvDetails.Rows.Count = 0 Then MessageBox.Show("Please select an opening before proceeding!", "Error") : Me.Cursor = Cursors.Default : Exit Sub
        ' Runs before the report tables are cleared and before the checked-row count is known, so
        ' it runs even when the later selection check fails.
        RunNonBudgetedReport()
        If dgvDetails.Rows.Count <> 0 Then
            '' Lock Change -- first page display selected Faciltiy Records
            faclityreportshow = 1

            ' Counts the checked rows written to tblPreviewFormGrid; zero aborts the run and a
            ' non-zero value becomes the "Total Selected" text.
            Dim cId As Integer
            cId = 0
            ' The three report tables are emptied before the selection check at cId, so a click
            ' with nothing checked still leaves them empty.
            cardr.DeleteAll()
            nar.DeleteAll()
            daFR.DeleteAll()

            'dataset creation for previewformgrid
            Me.con.Open()
            ' The snapshot table is cleared through the shared connection, which stays open for
            ' the whole insert loop and is closed after it.
            cSQL = "Delete From tblPreviewFormGrid"
            Me.cmd = New System.Data.OleDb.OleDbCommand(cSQL, Me.con)
            Me.cmd.ExecuteNonQuery()
            ' Walks every grid row but writes only the checked ones; the Line value comes from the
            ' Survey_Order column.
            For counter = 0 To Me.dgvDetails.Rows.Count - 1
                ' Rows whose checkbox value does not compare equal to True, including empty cells,
                ' are skipped and not counted.
                If Me.dgvDetails.Rows(counter).Cells("Checkbox").Value = True Then
                    cId = cId + 1
                    ' OleDb binds "?" placeholders by position, so the AddWithValue calls below
                    ' must stay in the same order as the column list; their names are not used for
                    ' matching.
                    cSQL = "Insert Into tblPreviewFormGrid(Line,Facility,Door,Checkbox,CompanyName,FacilityName) values(?,?,?,?,?,?)"
                    Me.cmd = New System.Data.OleDb.OleDbCommand(cSQL, Me.con)
                    ' The two-argument If returns the cell value unless it is Nothing, in which
                    ' case DBNull.Value is sent so the column gets a database null.
                    Me.cmd.Parameters.AddWithValue("@Line", If(Me.dgvDetails.Rows(counter).Cells("Survey_Order").Value, DBNull.Value))
                    ' Convert.ToString turns both Nothing and DBNull into an empty string, so
                    ' these text columns never receive null.
                    Me.cmd.Parameters.AddWithValue("@Facility", Convert.ToString(Me.dgvDetails.Rows(counter).Cells("Facility").Value))
                    Me.cmd.Parameters.AddWithValue("@Door", Convert.ToString(Me.dgvDetails.Rows(counter).Cells("Door").Value))
                    ' The raw checkbox value is stored; every row reaching this line compared
                    ' equal to True.
                    Me.cmd.Parameters.AddWithValue("@Checkbox", Me.dgvDetails.Rows(counter).Cells("Checkbox").Value)
                    Me.cmd.Parameters.AddWithValue("@CompanyName", Convert.ToString(Me.dgvDetails.Rows(counter).Cells("CompanyName").Value))
                    Me.cmd.Parameters.AddWithValue("@FacilityName", Convert.ToString(Me.dgvDetails.Rows(counter).Cells("FacilityName").Value))
                    Me.cmd.ExecuteNonQuery()
                End If
            Next


            ' Closed before the remaining work, which goes through the DA classes rather than this
            ' connection.
            Me.con.Close()
            ' No checked rows: the user sees the same message as for an empty grid and nothing
            ' further is written, though the tables cleared above stay empty.
            If cId = 0 Then
                MessageBox.Show("Please select an opening before proceeding!", "Error")
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' Runs the literal SQL text built below and returns the result as a DataTable.
            Dim dalSq As New dalQuery

            Dim dtPhaseId As New DataTable
            Dim pId As Object
            ' Looks up the phase for the first grid row whether or not that row is checked; single
            ' quotes are doubled, so a value A'1 becomes A''1 inside the literal.
            pId = "SELECT tblFacility.PhaseID, tblFacility.Facility, tblFacility.Door FROM tblFacility  WHERE tblFacility.Facility='" & Convert.ToString(dgvDetails.Rows(0).Cells("Facility").Value).Replace("'", "''") & "' AND  tblFacility.Door='" & Convert.ToString(dgvDetails.Rows(0).Cells("Door").Value).Replace("'", "''") & "';"
            ' The result is checked for Nothing and for zero rows below before it is read.
            dtPhaseId = dalSq.GetAll(pId)

            If Not IsNothing(dtPhaseId) Then
                If dtPhaseId.Rows.Count > 0 Then
                    ' Only the first matching row is used; a PhaseID of 2 gives "Phase 2".
                    dalVer.Phase = "Phase " & dtPhaseId.Rows(0)("PhaseID")
                Else
                    ' No matching facility row gives the bare label "Phase" without a number.
                    dalVer.Phase = "Phase"
                End If
            Else
                ' Same fallback when the query returns no table at all.
                dalVer.Phase = "Phase"
            End If


            ' The facility number in the header also comes from the first grid row, whether or not
            ' it is checked.
            dalVer.FacilityNumber = CType(dgvDetails.Rows(0).Cells("Facility").Value, String)
            ' Counts every grid row, checked or not: 40 rows with 5 checked give "Total Openings =
            ' 40" and "Total Selected = 5".
            dalVer.TotalOpening = "Total Openings = " + dgvDetails.Rows.Count.ToString
            dalVer.SelectedOpening = "Total Selected = " + cId.ToString
            ' The header record to update is chosen by dalSharedSupportInfo.Id; UpdateFacility
            ' writes the four fields set above.
            dalVer.versionid = dalSharedSupportInfo.Id
            daVer.UpdateFacility(dalVer)


            ' Per-opening flags reset at the top of each iteration. Once a check below sets
            ' arrType to True, nothing later in the iteration sets it back, so any one failing
            ' item sends the opening to the non-compliant table.
            Dim arrType As Boolean = False
            Dim drRemovedType As Boolean = False
            For counter = 0 To Me.dgvDetails.Rows.Count - 1
                arrType = False
                drRemovedType = False
                ' Uses the same checkbox test as the snapshot loop, so it processes the same rows
                ' that were counted in cId.
                If Me.dgvDetails.Rows(counter).Cells("Checkbox").Value = True Then
                    ' Facility and door text from the grid row select the survey data; if several
                    ' rows come back, only the first is used.
                    dt = daFacility.GetForPreviewFormReport(CType(Me.dgvDetails.Rows(counter).Cells("Facility").Value.ToString(), String), CType(Me.dgvDetails.Rows(counter).Cells("Door").Value.ToString(), String))
                    ' An opening with no data is skipped: no report record, no compliant or
                    ' non-compliant entry and no cost update.
                    If Not IsNothing(dt) Then
                        If dt.Rows.Count > 0 Then
                            ' hwProtectionAdj is cleared for each opening before the report fields
                            ' are filled.
                            dalfr.hwProtectionAdj = Nothing
                            ' Building, CreatedDate, Line, Floor and LPID are cast without a
                            ' DBNull check, so the query must return values for them; the columns
                            ' further down are guarded one by one.
                            dalfr.Building = CType(dt.Rows(0)("Building"), String)
                            dalfr.CreatedDate = CDate(dt.Rows(0)("CreatedDate"))
                            dalfr.Line = CType(dt.Rows(0)("Line"), Integer)
                            ' The alpha suffix is appended to the door number, so 105 and "B" give
                            ' "105B"; this joined value goes onto the Line/Door records, while
                            ' UpdateFacilityCost receives number and suffix separately.
                            dalfr.Door = CType(dt.Rows(0)("Door") & dt.Rows(0)("DoorAlpha"), String)
                            dalfr.Facility = CType(dt.Rows(0)("Facility"), String)
                            dalfr.Floor = CType(dt.Rows(0)("Floor"), String)
                            dalfr.LPID = CType(dt.Rows(0)("LPID"), String)
                            ' Company and facility names come from the grid row, not from the
                            ' survey query.
                            dalfr.CompanyName = Me.dgvDetails.Rows(counter).Cells("CompanyName").Value.ToString()
                            dalfr.FacilityName = Me.dgvDetails.Rows(counter).Cells("FacilityName").Value.ToString()

                            ' Nullable text columns fall back to an empty string so the report
                            ' record never holds DBNull.
                            If Not IsDBNull(dt.Rows(0)("Wing")) Then
                                dalfr.Wing = CType(dt.Rows(0)("Wing"), String)
                            Else
                                dalfr.Wing = String.Empty
                            End If

                            ' A database null UserId is stored as Nothing on the record.
                            If Not IsDBNull(dt.Rows(0)("UserId")) Then
                                dalfr.UserId = CType(dt.Rows(0)("UserId"), Integer)
                            Else
                                dalfr.UserId = Nothing
                            End If
                            If Not IsDBNull(dt.Rows(0)("FirstName")) Then
                                dalfr.FirstName = CType(dt.Rows(0)("FirstName"), String)
                            Else
                                dalfr.FirstName = String.Empty
                            End If
                            If Not IsDBNull(dt.Rows(0)("LastName")) Then
                                dalfr.LastName = CType(dt.Rows(0)("LastName"), String)
                            Else
                                dalfr.LastName = String.Empty
                            End If
                            ' The stored frame type code is turned into its description; if the
                            ' lookup finds no entry, the frame type becomes empty.
                            If Not IsNothing(dt.Rows(0)("frmType").ToString()) Then
                                Dim dalft As New dalFrameType
                                Dim daft As New dalFrameTypeDA
                                dalft = daft.GetByAssosiacId(CType(dt.Rows(0)("frmType").ToString(), String))
                                If Not IsNothing(dalft) Then
                                    dalfr.frmType = dalft.Description
                                Else
                                    dalfr.frmType = String.Empty
                                End If
                            End If
                            ' frmType must not be Nothing because it is concatenated into the
                            ' margin text and compared with Equals in several checks further down.
                            If IsNothing(dalfr.frmType) Then
                                dalfr.frmType = String.Empty
                            End If
                            ' "Positive Pressure" keeps drRemovedType False and "Neutral Pressure"
                            ' sets it True, case-insensitively; any other label leaves the False
                            ' set at the top of the loop. The flag is read only by the intumescent
                            ' block below.
                            If Not IsNothing(dt.Rows(0)("drPressureLabel")) Then
                                dalfr.drPressureLabel = dt.Rows(0)("drPressureLabel").ToString
                                If dalfr.drPressureLabel.Equals("Positive Pressure", StringComparison.OrdinalIgnoreCase) Then
                                    drRemovedType = False
                                ElseIf dalfr.drPressureLabel.Equals("Neutral Pressure", StringComparison.OrdinalIgnoreCase) Then
                                    drRemovedType = True
                                End If
                            End If


                            ' Vision compliance is read only when a vision light value exists; a
                            ' "Non Comp" value (any case) fails the opening, and with no vision
                            ' light the field is emptied.
                            If Not IsDBNull(dt.Rows(0)("drVisionLight")) Then
                                If Not IsNothing(dt.Rows(0)("drVisionCompliance")) And Not IsDBNull(dt.Rows(0)("drVisionCompliance")) Then
                                    dalfr.drVisionCompliance = CType(dt.Rows(0)("drVisionCompliance"), String)
                                    If dalfr.drVisionCompliance.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                                        arrType = True
                                    End If

                                End If

                            Else
                                dalfr.drVisionCompliance = ""
                            End If

                            ' The handling description is resolved before the margin check because
                            ' dalUtility.ExcessiveMarginDoors receives it along with the frame
                            ' type.
                            If Not IsDBNull(dt.Rows(0)("drHandling")) Then
                                Dim daDM As New dalDoorHandling
                                Dim daDMDA As New dalDoorHandlingDA
                                daDM = daDMDA.GetByAssosiacId(CType(dt.Rows(0)("drHandling"), String))
                                If Not IsNothing(daDM) Then
                                    dalfr.drHandling = daDM.Description
                                End If
                            Else
                                dalfr.drHandling = String.Empty
                            End If


                            ' Coded material is turned into its description; a null column gives
                            ' an empty string.
                            If Not IsDBNull(dt.Rows(0)("drMaterial")) Then
                                Dim daDM As New dalDoorMaterial
                                Dim daDMDA As New dalDoorMaterialDA
                                daDM = daDMDA.GetByAssosiacId(CType(dt.Rows(0)("drMaterial"), String))
                                If Not IsNothing(daDM) Then
                                    dalfr.drMaterial = daDM.Description
                                End If
                            Else
                                dalfr.drMaterial = String.Empty
                            End If

                            ' The width is stored as text; a database null converts to an empty
                            ' string through ToString.
                            If Not IsNothing(dt.Rows(0)("drW")) Then
                                dalfr.drW = dt.Rows(0)("drW").ToString
                            Else
                                dalfr.drW = String.Empty
                            End If

                            ' The height code is resolved through the door-height lookup, and a
                            ' null column gives an empty string.
                            If Not IsDBNull(dt.Rows(0)("drH")) Then
                                Dim daDH As New dalDoorHeight
                                Dim daDHDA As New dalDoorHeightDA
                                daDH = daDHDA.GetByAssosiacId(CType(dt.Rows(0)("drH"), String))
                                If Not IsNothing(daDH) Then
                                    dalfr.drH = daDH.Description
                                End If
                            Else
                                dalfr.drH = String.Empty
                            End If

                            ' A transom marked "Non Comp" in any case fails the opening.
                            If Not IsNothing(dt.Rows(0)("frmTransomCompl")) Then
                                dalfr.frmTransomCompl = dt.Rows(0)("frmTransomCompl").ToString
                                If dalfr.frmTransomCompl.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                                    arrType = True
                                End If
                            End If

                            ' DataRow lookup by name falls back to case-insensitive matching, so
                            ' the differently cased names in the test and the read refer to the
                            ' same column; "Non Comp" fails the opening.
                            If Not IsNothing(dt.Rows(0)("frmsidelightCompl")) Then
                                dalfr.frmSideLightCompl = dt.Rows(0)("frmSideLightCompl").ToString
                                If dalfr.frmSideLightCompl.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                                    arrType = True
                                End If
                            End If

                            ' The margin text and all twelve position flags are cleared first, so
                            ' an opening without an excessive margin shows none.
                            dalfr.drExcessiveMarginPosition = String.Empty
                            dalfr.Position1 = False
                            dalfr.Position2 = False
                            dalfr.Position3 = False
                            dalfr.Position4 = False
                            dalfr.Position5 = False
                            dalfr.Position6 = False
                            dalfr.Position7 = False
                            dalfr.Position8 = False
                            dalfr.Position9 = False
                            dalfr.Position10 = False
                            dalfr.Position11 = False
                            dalfr.Position12 = False
                            ' Only a non-null margin value is examined, and it fails the opening
                            ' when it reads "yes" in any case.
                            If Not IsDBNull(dt.Rows(0)("drExMargin")) Then
                                Dim drPosition As String
                                drPosition = ""
                                dalfr.drExMargin = CType(dt.Rows(0)("drExMargin"), String)
                                ' ToLower makes "Yes", "YES" and "yes" all match.
                                If dalfr.drExMargin.ToLower = "yes" Then
                                    ' Called with the frame type and handling resolved above; its
                                    ' return value is not used here.
                                    dalUtility.ExcessiveMarginDoors(dalfr.frmType, dalfr.drHandling)
                                    arrType = True
                                    Dim DalEMP As New dalExcessiveMarginPosition
                                    Dim daEMP As New dalExcessiveMarginPositionDA
                                    ' The position flags are read by FacilityId and copied onto
                                    ' the record; if no position row exists, the flags stay False
                                    ' and the text stays empty.
                                    DalEMP = daEMP.GetByFacilityId(CType(dt.Rows(0)("FacilityId"), String))
                                    If Not IsNothing(DalEMP) Then
                                        dalfr.Position1 = DalEMP.Position1
                                        dalfr.Position2 = DalEMP.Position2
                                        dalfr.Position3 = DalEMP.Position3
                                        dalfr.Position4 = DalEMP.Position4
                                        dalfr.Position5 = DalEMP.Position5
                                        dalfr.Position6 = DalEMP.Position6
                                        dalfr.Position7 = DalEMP.Position7
                                        dalfr.Position8 = DalEMP.Position8
                                        dalfr.Position9 = DalEMP.Position9
                                        dalfr.Position10 = DalEMP.Position10
                                        dalfr.Position11 = DalEMP.Position11
                                        dalfr.Position12 = DalEMP.Position12

                                        ' Builds a comma-separated list of the set positions in
                                        ' ascending order, adding a comma only once the list is
                                        ' non-empty; positions 2, 5 and 11 give "2,5,11".
                                        If DalEMP.Position1 Then
                                            drPosition = "1"
                                        End If

                                        If DalEMP.Position2 Then
                                            If Not drPosition = String.Empty Then
                                                drPosition += ",2"
                                            Else
                                                drPosition = "2"
                                            End If
                                        End If

                                        If DalEMP.Position3 Then
                                            If Not drPosition = String.Empty Then
                                                drPosition += ",3"
                                            Else
                                                drPosition = "3"
                                            End If
                                        End If

                                        If DalEMP.Position4 Then
                                            If Not drPosition = String.Empty Then
                                                drPosition += ",4"
                                            Else
                                                drPosition = "4"
                                            End If
                                        End If

                                        If DalEMP.Position5 Then
                                            If Not drPosition = String.Empty Then
                                                drPosition += ",5"
                                            Else
                                                drPosition = "5"
                                            End If
                                        End If

                                        If DalEMP.Position6 Then
                                            If Not drPosition = String.Empty Then
                                                drPosition += ",6"
                                            Else
                                                drPosition = "6"
                                            End If
                                        End If

                                        If DalEMP.Position7 Then
                                            If Not drPosition = String.Empty Then
                                                drPosition += ",7"
                                            Else
                                                drPosition = "7"
                                            End If

                                        End If

                                        If DalEMP.Position8 Then
                                            If Not drPosition = String.Empty Then
                                                drPosition += ",8"
                                            Else
                                                drPosition = "8"
                                            End If
                                        End If

                                        If DalEMP.Position9 Then
                                            If Not drPosition = String.Empty Then
                                                drPosition += ",9"
                                            Else
                                                drPosition = "9"
                                            End If
                                        End If

                                        If DalEMP.Position10 Then
                                            If Not drPosition = String.Empty Then
                                                drPosition += ",10"
                                            Else
                                                drPosition = "10"
                                            End If
                                        End If

                                        If DalEMP.Position11 Then
                                            If Not drPosition = String.Empty Then
                                                drPosition += ",11"
                                            Else
                                                drPosition = "11"
                                            End If
                                        End If

                                        If DalEMP.Position12 Then
                                            If Not drPosition = String.Empty Then
                                                drPosition += ",12"
                                            Else
                                                drPosition = "12"
                                            End If

                                        End If
                                        ' The frame type is put in front of the list: "Pair" with
                                        ' "2,5,11" gives "* Pair 2,5,11", and with no set
                                        ' positions the result is "* Pair ".
                                        drPosition = "* " + dalfr.frmType + " " + drPosition
                                        dalfr.drExcessiveMarginPosition = drPosition
                                    End If

                                End If
                            End If

                            ' Size is copied only when present; otherwise the record keeps its
                            ' earlier value.
                            If Not IsDBNull(dt.Rows(0)("drExMarginSize")) Then
                                dalfr.drExMarginSize = CType(dt.Rows(0)("drExMarginSize"), String)
                            End If
                            ' An undercut marked "yes" in any case fails the opening.
                            If Not IsDBNull(dt.Rows(0)("drExUnderCut")) Then
                                dalfr.drExUnderCut = CType(dt.Rows(0)("drExUnderCut"), String)
                                If dalfr.drExUnderCut.ToLower = "yes" Then
                                    arrType = True
                                End If
                            End If
                            ' The undercut description code is turned into text through the
                            ' door-bottom cost lookup.
                            If Not IsDBNull(dt.Rows(0)("drExUnderCutDescr")) Then
                                Dim daDBC As New dalDoorBottomCost
                                Dim daDBCDA As New dalDoorBottomCostDA
                                daDBC = daDBCDA.GetByAssosiacId(CType(dt.Rows(0)("drExUnderCutDescr"), String))
                                If Not IsNothing(daDBC) Then
                                    dalfr.drExUnderCutDescr = daDBC.Description
                                End If
                            End If

                            If Not IsDBNull(dt.Rows(0)("drExUnderCutSizeUnder")) Then
                                dalfr.drExUnderCutSizeUnder = CType(dt.Rows(0)("drExUnderCutSizeUnder"), String)
                            End If

                            ' Damage marked "Yes" or "Replace", in any case, fails the opening.
                            If Not IsNothing(dt.Rows(0)("drDamageDescr")) Then
                                dalfr.drDamageDescr = dt.Rows(0)("drDamageDescr").ToString
                                If dalfr.drDamageDescr.Equals("Yes", StringComparison.OrdinalIgnoreCase) Or dalfr.drDamageDescr.Equals("Replace", StringComparison.OrdinalIgnoreCase) Then
                                    arrType = True
                                End If
                            End If
                            'door
                            If Not IsNothing(dt.Rows(0)("drSignage")) Then
                                dalfr.drSignage = dt.Rows(0)("drSignage").ToString
                            End If


                            ' Signage compliance of "Non Comp" fails the opening; the signage
                            ' description is resolved separately below.
                            If Not IsNothing(dt.Rows(0)("drSignageComp")) Then
                                dalfr.drSignageComp = dt.Rows(0)("drSignageComp").ToString
                                If dalfr.drSignageComp.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                                    arrType = True
                                End If
                            End If

                            If Not IsDBNull(dt.Rows(0)("drSignageDescr")) Then
                                Dim daDS As New dalDoorSignage
                                Dim daDSda As New dalDoorSignageDA
                                daDS = daDSda.GetByAssosiacId(CType(dt.Rows(0)("drSignageDescr"), String))
                                If Not IsNothing(daDS) Then
                                    dalfr.drSignageDescr = daDS.Description
                                Else
                                    dalfr.drSignageDescr = String.Empty
                                End If
                            End If
                            ' A null note converts to an empty string through ToString.
                            dalfr.drNotes = dt.Rows(0)("drNotes").ToString

                            ' The vision compliance code is turned into its description, or an
                            ' empty string when the lookup finds nothing.
                            If Not IsDBNull(dt.Rows(0)("drVisionCompl")) Then
                                Dim daDV As New dalDoorVisionCost
                                Dim daDVda As New dalDoorVisionCostDA
                                daDV = daDVda.GetByAssosiacId(CType(dt.Rows(0)("drVisionCompl"), String))
                                If Not IsNothing(daDV) Then
                                    dalfr.drVisionCompl = daDV.Description
                                Else
                                    dalfr.drVisionCompl = String.Empty
                                End If
                            End If
                            'FRM



                            If Not IsNothing(dt.Rows(0)("drLabel").ToString()) Then
                                ' The door label description is needed later to blank drRecert
                                ' when it reads "N/R".
                                Dim dalSV As New dalDoorLabel
                                Dim daSV As New dalDoorLabelDA
                                dalSV = daSV.GetByAssosiacId(CType(dt.Rows(0)("drLabel").ToString(), String))
                                If Not IsNothing(dalSV) Then
                                    dalfr.drLabel = dalSV.Description
                                End If
                            End If

                            ' frmLabel must be filled before the recert block below, which tests
                            ' it for "N/R".
                            If Not IsNothing(dt.Rows(0)("frmLabel").ToString()) Then
                                Dim dalSV As New dalFrameLabel
                                Dim daSV As New dalFrameLabelDA
                                dalSV = daSV.GetByAssosiacId(CType(dt.Rows(0)("frmLabel").ToString(), String))
                                If Not IsNothing(dalSV) Then
                                    dalfr.frmLabel = dalSV.Description
                                End If
                            End If
                            ' A recert of "Compliant", or a frame label of exactly "N/R", passes;
                            ' with "N/R" the recert text is also blanked. Any other recert
                            ' description fails the opening.
                            If Not IsNothing(dt.Rows(0)("frmRecert")) Then
                                dar = daRC.GetByAssosiacId(dt.Rows(0)("frmRecert").ToString())
                                If Not IsNothing(dar) Then
                                    dalfr.frmRecert = dar.Description
                                    If dalfr.frmRecert.Equals("Compliant", StringComparison.OrdinalIgnoreCase) Or String.Equals(dalfr.frmLabel, "N/R") Then
                                        If String.Equals(dalfr.frmLabel, "N/R") Then
                                            dalfr.frmRecert = ""
                                        End If
                                    Else
                                        arrType = True
                                    End If
                                End If

                            End If

                            ' A frame drawing value of "No" or "Drawing Required", in any case,
                            ' fails the opening.
                            If Not IsNothing(dt.Rows(0)("frmdw")) And Not IsDBNull(dt.Rows(0)("frmdw")) Then
                                dalfr.frmDW = dt.Rows(0)("frmDW").ToString
                                If dalfr.frmDW.Equals("No", StringComparison.OrdinalIgnoreCase) Or dalfr.frmDW.Equals("Drawing Required", StringComparison.OrdinalIgnoreCase) Then
                                    arrType = True
                                End If
                            End If
                            'FRM
                            If Not IsNothing(dt.Rows(0)("frmMaterials")) And Not IsDBNull(dt.Rows(0)("frmMaterials")) Then
                                Dim dalFM As New dalFrameMaterial
                                Dim daFM As New dalFrameMaterialDA
                                dalFM = daFM.GetByAssosiacId(CType(dt.Rows(0)("frmMaterials"), String))
                                If Not IsNothing(dalFM) Then
                                    dalfr.frmMaterial = dalFM.Description
                                End If
                            Else
                                dalfr.frmMaterial = String.Empty
                            End If
                            ' This comparison is case-sensitive, unlike the door damage check:
                            ' only "Yes" or "Replace" exactly fails the opening.
                            If Not IsDBNull(dt.Rows(0)("frmDamage")) Then
                                dalfr.frmDamage = CType(dt.Rows(0)("frmDamage"), String)
                                If dalfr.frmDamage = "Yes" Or dalfr.frmDamage = "Replace" Then
                                    arrType = True
                                End If
                            End If


                            ' Null is treated as False; a True value fails the opening in the next
                            ' step.
                            If Not IsDBNull(dt.Rows(0)("frmExtHoles")) Then
                                dalfr.frmExtHoles = CType(dt.Rows(0)("frmExtHoles"), Boolean)
                            Else
                                dalfr.frmExtHoles = False
                            End If

                            If dalfr.frmExtHoles Then
                                arrType = True
                            End If

                            ' Frame and hardware notes take empty strings for nulls through
                            ' ToString.
                            dalfr.frmNotes = dt.Rows(0)("frmNotes").ToString
                            dalfr.hwNotes = dt.Rows(0)("hwNotes").ToString

                            ' A fresh item object is created before the hardware lookups.
                            dalIT = New dalItem
                            ' The seal compliance code is turned into its description; anything
                            ' other than "Comp" in any case, including an empty description, fails
                            ' the opening.
                            If Not IsNothing(dt.Rows(0)("hwSealCompl")) Then
                                dalIT = daIT.GetByAssosiacId(dt.Rows(0)("hwSealCompl").ToString())
                                If Not IsNothing(dalIT) Then
                                    dalfr.hwSealCompl = dalIT.itemDescription
                                    If dalfr.hwSealCompl.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                                    Else
                                        arrType = True
                                    End If
                                Else
                                    dalfr.hwSealCompl = String.Empty
                                End If

                            End If


                            ' Quantities are stored as text, and a database null gives an empty
                            ' string.
                            If Not IsDBNull(dt.Rows(0)("drReplaceLeafQty")) Then
                                dalfr.drReplaceLeafQty = CType(dt.Rows(0)("drReplaceLeafQty"), String)
                            Else
                                dalfr.drReplaceLeafQty = String.Empty
                            End If


                            If Not IsDBNull(dt.Rows(0)("hwHingeQty")) Then
                                dalfr.hwHingeQty = CType(dt.Rows(0)("hwHingeQty"), String)
                            Else
                                dalfr.hwHingeQty = String.Empty
                            End If

                            If Not IsDBNull(dt.Rows(0)("hwExitDeviceQty")) Then
                                dalfr.hwExitDeviceQty = CType(dt.Rows(0)("hwExitDeviceQty"), String)
                            Else
                                dalfr.hwExitDeviceQty = String.Empty
                            End If

                            If Not IsDBNull(dt.Rows(0)("hwCloserQty")) Then
                                dalfr.hwCloserQty = CType(dt.Rows(0)("hwCloserQty"), String)
                            Else
                                dalfr.hwCloserQty = String.Empty
                            End If

                            If Not IsDBNull(dt.Rows(0)("hwLockQty")) Then
                                dalfr.hwLockQty = CType(dt.Rows(0)("hwLockQty"), String)
                            Else
                                dalfr.hwLockQty = String.Empty
                            End If

                            If Not IsDBNull(dt.Rows(0)("hwStopQty")) Then
                                dalfr.hwStopQty = CType(dt.Rows(0)("hwStopQty"), String)
                            Else
                                dalfr.hwStopQty = String.Empty
                            End If

                            If Not IsDBNull(dt.Rows(0)("hwDoorBottomQty")) Then
                                dalfr.hwDoorBottomQty = CType(dt.Rows(0)("hwDoorBottomQty"), String)
                            Else
                                dalfr.hwDoorBottomQty = String.Empty
                            End If

                            If Not IsDBNull(dt.Rows(0)("protection_label_qty")) Then
                                dalfr.protection_label_qty = CType(dt.Rows(0)("protection_label_qty"), String)
                            Else
                                dalfr.protection_label_qty = String.Empty
                            End If

                            If Not IsDBNull(dt.Rows(0)("drVisionLightQty")) Then
                                dalfr.drVisionLightQty = CType(dt.Rows(0)("drVisionLightQty"), String)
                            Else
                                dalfr.drVisionLightQty = String.Empty
                            End If

                            If Not IsDBNull(dt.Rows(0)("drExcessiveUndercutQty")) Then
                                dalfr.drExcessiveUndercutQty = CType(dt.Rows(0)("drExcessiveUndercutQty"), String)
                            Else

                                dalfr.drExcessiveUndercutQty = String.Empty
                            End If

                            ' Each missing-screw flag that is True becomes a component label such
                            ' as "Closer"; otherwise the field is emptied. These columns are
                            ' compared without a DBNull check.
                            If dt.Rows(0)("hwMissingScrewCloser") = True Then
                                dalfr.hwMissingScrewCloser = "Closer"
                            Else
                                dalfr.hwMissingScrewCloser = String.Empty
                            End If

                            If dt.Rows(0)("hwMissingScrewDoorBottom") = True Then
                                dalfr.hwMissingScrewDoorBottom = "Door Bottom"

                            Else
                                dalfr.hwMissingScrewDoorBottom = String.Empty
                            End If

                            If dt.Rows(0)("hwMissingScrewHinge") = True Then
                                dalfr.hwMissingScrewHinge = "Hinge"
                            Else
                                dalfr.hwMissingScrewHinge = String.Empty
                            End If

                            If dt.Rows(0)("hwMissingScrewLock") = True Then
                                dalfr.hwMissingScrewLock = "Lock"
                            Else
                                dalfr.hwMissingScrewLock = String.Empty
                            End If

                            If dt.Rows(0)("hwMissingScrewProtection") = True Then
                                dalfr.hwMissingScrewProtection = "Protection"
                            Else
                                dalfr.hwMissingScrewProtection = String.Empty
                            End If

                            If dt.Rows(0)("hwMissingScrewSmokeSeal") = True Then
                                dalfr.hwMissingScrewSmokeSeal = "Smoke Seal"
                            Else
                                dalfr.hwMissingScrewSmokeSeal = String.Empty
                            End If

                            If dt.Rows(0)("hwMissingScrewAstragal") = True Then
                                dalfr.hwMissingScrewAstragal = "Astragal"
                            Else
                                dalfr.hwMissingScrewAstragal = String.Empty
                            End If

                            If dt.Rows(0)("hwMissingScrewThreshold") = True Then
                                dalfr.hwMissingScrewThreshold = "Threshold"
                            Else
                                dalfr.hwMissingScrewThreshold = String.Empty
                            End If
                            'hinge
                            If Not IsNothing(dt.Rows(0)("hwHingeCompliance")) Then
                                dalfr.hwHingeCompliance = dt.Rows(0)("hwHingeCompliance").ToString

                                If dalfr.hwHingeCompliance.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Or dalfr.hwHingeCompliance.Equals("Adjust", StringComparison.OrdinalIgnoreCase) Then
                                    arrType = True
                                End If
                            End If
                            'closer
                            If Not IsNothing(dt.Rows(0)("hwCloserCompliance")) Then
                                dalfr.hwCloserCompliance = dt.Rows(0)("hwCloserCompliance").ToString

                                If dalfr.hwCloserCompliance.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Or dalfr.hwCloserCompliance.Equals("Adjust", StringComparison.OrdinalIgnoreCase) Then
                                    arrType = True
                                End If
                            End If

                            If Not IsNothing(dt.Rows(0)("hwLockCompliance")) Then
                                dalfr.hwLockCompliance = dt.Rows(0)("hwLockCompliance").ToString
                                If dalfr.hwLockCompliance.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Or dalfr.hwLockCompliance.Equals("Adjust", StringComparison.OrdinalIgnoreCase) Then
                                    arrType = True
                                End If
                            End If

                            If Not IsNothing(dt.Rows(0)("hwProtectionCompliance")) Then
                                dalfr.hwProtectionCompliance = dt.Rows(0)("hwProtectionCompliance").ToString
                                If dalfr.hwProtectionCompliance.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Or dalfr.hwProtectionCompliance.Equals("Adjust", StringComparison.OrdinalIgnoreCase) Then
                                    arrType = True
                                End If
                            End If

                            If Not IsNothing(dt.Rows(0)("hwStopCompliance")) Then
                                dalfr.hwStopCompliance = dt.Rows(0)("hwStopCompliance").ToString

                                If dalfr.hwStopCompliance.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Or dalfr.hwStopCompliance.Equals("Adjust", StringComparison.OrdinalIgnoreCase) Then
                                    arrType = True
                                End If
                            End If

                            If Not IsNothing(dt.Rows(0)("hwDoorBottomCompliance")) Then
                                dalfr.hwDoorBottomCompliance = dt.Rows(0)("hwDoorBottomCompliance").ToString

                                If dalfr.hwDoorBottomCompliance.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Or dalfr.hwDoorBottomCompliance.Equals("Adjust", StringComparison.OrdinalIgnoreCase) Then
                                    arrType = True
                                End If
                            End If

                            ' Single and Dutch frames never report pair hardware, so that field is
                            ' blanked and cannot fail; any other frame type uses the same "Non
                            ' Comp" or "Adjust" rule.
                            If dalfr.frmType.ToString.Equals("Single", StringComparison.OrdinalIgnoreCase) Or dalfr.frmType.ToString.Equals("Dutch", StringComparison.OrdinalIgnoreCase) Then
                                dalfr.hwPairHardwareCompliance = ""
                            Else
                                If Not IsNothing(dt.Rows(0)("hwPairHardwareCompliance")) Then
                                    dalfr.hwPairHardwareCompliance = dt.Rows(0)("hwPairHardwareCompliance").ToString
                                    If dalfr.hwPairHardwareCompliance.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Or dalfr.hwPairHardwareCompliance.Equals("Adjust", StringComparison.OrdinalIgnoreCase) Then
                                        arrType = True
                                    End If
                                End If
                            End If

                            ' Exit device compliance follows the "Non Comp" or "Adjust" failure
                            ' rule.
                            If Not IsNothing(dt.Rows(0)("hwExitDeviceCompliance")) Then
                                dalfr.hwExitDeviceCompliance = dt.Rows(0)("hwExitDeviceCompliance").ToString

                                If dalfr.hwExitDeviceCompliance.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Or dalfr.hwExitDeviceCompliance.Equals("Adjust", StringComparison.OrdinalIgnoreCase) Then
                                    arrType = True
                                End If
                            End If

                            ' An intumescent seal marked "Damaged" or "Missing" fails the opening;
                            ' the stored seal text also chooses the branch in the HSS block below.
                            If Not IsNothing(dt.Rows(0)("hwIntumescentSeal")) Then
                                dalfr.hwIntumescentSeal = dt.Rows(0)("hwIntumescentSeal").ToString
                                If dalfr.hwIntumescentSeal.Equals("Damaged", StringComparison.OrdinalIgnoreCase) Or dalfr.hwIntumescentSeal.Equals("Missing", StringComparison.OrdinalIgnoreCase) Then
                                    arrType = True
                                End If
                            Else
                                dalfr.hwIntumescentSeal = String.Empty
                            End If
                            dalIT = New dalItem
                            ' Neutral Pressure openings never get an HSS entry. Otherwise "Cat A"
                            ' leaves it blank and cannot fail. "Cat B" looks up hwHss2000, and
                            ' that fails unless its description is "Comp" or empty. Any other seal
                            ' category leaves hwIntumescentMiss blank.
                            dalfr.hwIntumescentMiss = String.Empty
                            If drRemovedType Then
                                dalfr.hwIntumescentMiss = String.Empty

                            Else
                                If dalfr.hwIntumescentSeal.Equals("Cat A", StringComparison.OrdinalIgnoreCase) Then
                                    dalfr.hwIntumescentMiss = String.Empty
                                ElseIf dalfr.hwIntumescentSeal.Equals("Cat B", StringComparison.OrdinalIgnoreCase) Then
                                    If Not IsDBNull(dt.Rows(0)("hwHss2000")) Then
                                        ' When the lookup finds no item, hwIntumescentMiss keeps
                                        ' the empty string assigned before the branch.
                                        dalIT = daIT.GetByAssosiacId(CType(dt.Rows(0)("hwHss2000"), String))
                                        If Not IsNothing(dalIT) Then
                                            dalfr.hwIntumescentMiss = dalIT.itemDescription
                                            If dalfr.hwIntumescentMiss.Equals("Comp", StringComparison.OrdinalIgnoreCase) Then
                                            Else
                                                If Not (dalfr.hwIntumescentMiss.Equals(String.Empty) Or IsNothing(dalfr.hwIntumescentMiss)) Then
                                                    arrType = True
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If


                            ' A thru-bolt description of "None" or "Replace", in any case, fails
                            ' the opening.
                            If Not IsNothing(dt.Rows(0)("hwThruBolt")) Then
                                Dim dalDBC As New dalThruBoltCost
                                Dim daDBCDA As New dalThruBoltCostDA
                                dalDBC = daDBCDA.GetByAssosiacId(dt.Rows(0)("hwThruBolt").ToString())
                                If Not IsNothing(dalDBC) Then
                                    dalfr.hwThruBolt = dalDBC.Description
                                    If dalfr.hwThruBolt.Equals("None", StringComparison.OrdinalIgnoreCase) Or dalfr.hwThruBolt.Equals("Replace", StringComparison.OrdinalIgnoreCase) Then
                                        arrType = True
                                    Else
                                    End If
                                End If
                            End If

                            ' A UL label of "Non Comp" fails the opening.
                            If Not IsNothing(dt.Rows(0)("hwULLabel")) Then
                                dalfr.hwULLabel = dt.Rows(0)("hwULLabel").ToString
                                If dalfr.hwULLabel.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                                    arrType = True
                                End If
                            End If


                            ' The coordinator Boolean is stored because the next block fails the
                            ' opening only when a coordinator is present.
                            If Not IsDBNull(dt.Rows(0)("frmCoordinator")) Then
                                dalfr.frmCoordinator = CType(dt.Rows(0)("frmCoordinator"), Boolean)

                                If Not dalfr.frmCoordinator Then
                                    If dalfr.frmType.ToString.Equals("Pair", StringComparison.OrdinalIgnoreCase) Or dalfr.frmType.ToString.Equals("Dual Egress", StringComparison.OrdinalIgnoreCase) Then

                                    End If
                                End If
                            End If
                            If Not IsDBNull(dt.Rows(0)("frmCoordinatorCompl")) Then
                                dalfr.frmCoordinatorCompl = CType(dt.Rows(0)("frmCoordinatorCompl"), String)
                                ' The opening fails only when a coordinator is present, its
                                ' compliance is exactly "Non Comp" (case-sensitive) and the frame
                                ' is Pair or Dual Egress.
                                If dalfr.frmCoordinator And dalfr.frmCoordinatorCompl.Equals("Non Comp") Then
                                    If dalfr.frmType.ToString.Equals("Pair", StringComparison.OrdinalIgnoreCase) Or dalfr.frmType.ToString.Equals("Dual Egress", StringComparison.OrdinalIgnoreCase) Then

                                        arrType = True
                                    End If
                                End If
                            End If

                            ' Self-closing and self-latching values of exactly "No" fail the
                            ' opening.
                            If Not IsDBNull(dt.Rows(0)("hwSelfClosing")) Then
                                dalfr.hwSelfClosing = CType(dt.Rows(0)("hwSelfClosing"), String)
                                If dalfr.hwSelfClosing = "No" Then
                                    arrType = True
                                End If
                            End If

                            If Not IsDBNull(dt.Rows(0)("hwSelfLatching")) Then
                                dalfr.hwSelfLatching = CType(dt.Rows(0)("hwSelfLatching"), String)
                                If dalfr.hwSelfLatching = "No" Then
                                    arrType = True
                                End If
                            End If

                            ' A missing-screws value of exactly "Yes" fails the opening.
                            If Not IsDBNull(dt.Rows(0)("hwMissingScrews")) Then
                                dalfr.hwMissingScrews = CType(dt.Rows(0)("hwMissingScrews"), String)
                                If dalfr.hwMissingScrews = "Yes" Then
                                    arrType = True
                                End If
                            End If

                            ' The adjustment columns only supply type descriptions for the report
                            ' and never change the pass/fail result.
                            If Not IsNothing(dt.Rows(0)("hwHingeAdj")) Then
                                dalIT = daIT.GetByAssosiacId(dt.Rows(0)("hwHingeAdj").ToString())
                                If Not IsNothing(dalIT) Then
                                    dalfr.hwHingeType = dalIT.itemDescription
                                End If
                            End If


                            If Not IsNothing(dt.Rows(0)("hwCloserAdj")) Then
                                dalIT = daIT.GetByAssosiacId(dt.Rows(0)("hwCloserAdj").ToString())
                                If Not IsNothing(dalIT) Then
                                    dalfr.hwCloserType = dalIT.itemDescription
                                End If
                            End If

                            If Not IsNothing(dt.Rows(0)("hwLocksAdj")) Then
                                dalIT = daIT.GetByAssosiacId(dt.Rows(0)("hwLocksAdj").ToString())
                                If Not IsNothing(dalIT) Then
                                    dalfr.hwLockType = dalIT.itemDescription
                                End If
                            End If

                            If Not IsNothing(dt.Rows(0)("hwExitDeviceAdj")) Then
                                dalIT = daIT.GetByAssosiacId(dt.Rows(0)("hwExitDeviceAdj").ToString())
                                If Not IsNothing(dalIT) Then
                                    dalfr.hwExitDeviceType = dalIT.itemDescription
                                End If
                            End If

                            If Not IsNothing(dt.Rows(0)("hwStopsAdj")) Then
                                dalIT = daIT.GetByAssosiacId(dt.Rows(0)("hwStopsAdj").ToString())
                                If Not IsNothing(dalIT) Then
                                    dalfr.hwStopType = dalIT.itemDescription
                                End If
                            End If
                            'door
                            If Not IsNothing(dt.Rows(0)("hwDrBottomAdj")) Then
                                dalIT = daIT.GetByAssosiacId(dt.Rows(0)("hwDrBottomAdj").ToString())
                                If Not IsNothing(dalIT) Then
                                    dalfr.hwDoorBottomType = dalIT.itemDescription
                                End If
                            End If
                            If Not IsNothing(dt.Rows(0)("hwPairHWAdj")) Then
                                dalIT = daIT.GetByAssosiacId(dt.Rows(0)("hwPairHWAdj").ToString())
                                If Not IsNothing(dalIT) Then
                                    dalfr.hwPairHardwareType = dalIT.itemDescription
                                End If
                            End If

                            If Not IsNothing(dt.Rows(0)("hwProtectionAdj")) Then
                                dalIT = daIT.GetByAssosiacId(dt.Rows(0)("hwProtectionAdj").ToString())
                                If Not IsNothing(dalIT) Then
                                    dalfr.hwProtectionType = dalIT.itemDescription
                                End If
                            End If
                            ' Protection items for this FacilityId override the hwProtectionAdj
                            ' description above when any rows exist.
                            Dim dt1 As New DataTable
                            Dim daPRO As New dalProtectionDA
                            dt1 = daPRO.GetAllForFacilityId(CType(dt.Rows(0)("FacilityId"), Integer))

                            If Not IsNothing(dt1) Then
                                If dt1.Rows.Count > 0 Then
                                    dalfr.hwProtectionType = ""

                                    ' Item descriptions are joined with " - " in row order, so two
                                    ' items A and B give "A - B"; rows whose lookup finds nothing
                                    ' are skipped.
                                    For Each row As DataRow In dt1.Rows
                                        dalIT = daIT.GetByAssosiacId(CType(row("proItem"), String))
                                        If Not IsNothing(dalIT) Then
                                            If dalfr.hwProtectionType = String.Empty Then
                                                dalfr.hwProtectionType = dalIT.itemDescription
                                            Else
                                                dalfr.hwProtectionType = dalfr.hwProtectionType + " - " + dalIT.itemDescription
                                            End If

                                        End If
                                    Next
                                End If

                            End If

                            ' A fire-pen value of exactly "Replace" fails the opening only on Pair
                            ' or Dual Egress frames; on other frames the value is just recorded.
                            If Not IsDBNull(dt.Rows(0)("hwFirePen")) Then
                                dalfr.hwFirePen = CType(dt.Rows(0)("hwFirePen"), String)
                                If dalfr.frmType.ToString.Equals("Pair", StringComparison.OrdinalIgnoreCase) Or dalfr.frmType.ToString.Equals("Dual Egress", StringComparison.OrdinalIgnoreCase) Then
                                    If dalfr.hwFirePen.Equals("Replace") Then
                                        arrType = True
                                    End If
                                End If
                            End If


                            ' Fire-pin integrity of "Damaged" or "Missing" fails the opening only
                            ' on Pair or Dual Egress frames; an unknown code gives an empty
                            ' string.
                            If Not IsDBNull(dt.Rows(0)("hwFirePinIntegrity")) Then
                                Dim dalHW As New dalItem
                                dalHW = daIT.GetByAssosiacId(CType(dt.Rows(0)("hwFirePinIntegrity"), String))
                                If Not IsNothing(dalHW) Then
                                    dalfr.hwFirePinIntegrity = dalHW.itemDescription
                                    If dalfr.frmType.ToString.Equals("Pair", StringComparison.OrdinalIgnoreCase) Or dalfr.frmType.ToString.Equals("Dual Egress", StringComparison.OrdinalIgnoreCase) Then
                                        If dalfr.hwFirePinIntegrity.ToString.Equals("Damaged", StringComparison.OrdinalIgnoreCase) Or dalfr.hwFirePinIntegrity.ToString.Equals("Missing", StringComparison.OrdinalIgnoreCase) Then
                                            arrType = True
                                        End If
                                    End If

                                Else
                                    dalfr.hwFirePinIntegrity = String.Empty

                                End If
                            End If


                            ' The exit device UL label is stored as the auxiliary hardware
                            ' compliance, and "Non Comp" fails the opening.
                            If Not IsDBNull(dt.Rows(0)("hwExitDeviceULLabel")) Then
                                dalfr.hwAuxHardwareCompliance = CType(dt.Rows(0)("hwExitDeviceULLabel"), String)
                                If dalfr.hwAuxHardwareCompliance.ToString.Equals("Non Comp", StringComparison.OrdinalIgnoreCase) Then
                                    arrType = True
                                End If
                            End If

                            Dim AlphaDoor As String
                            ' A door label of exactly "N/R" clears the door recert text.
                            If Not IsNothing(dalfr.drLabel) Then
                                If dalfr.drLabel.Equals("N/R") Then
                                    dalfr.drRecert = ""
                                End If
                            End If
                            ' The suffix is kept separately because UpdateFacilityCost takes the
                            ' door number and its suffix as distinct arguments.
                            If Not IsDBNull(dt.Rows(0)("DoorAlpha")) Then
                                AlphaDoor = CType(dt.Rows(0)("DoorAlpha"), String)
                            Else
                                AlphaDoor = String.Empty
                            End If



                            ' Both branches insert the same report record; only when daFR.Insert
                            ' returns a positive count are Line and Door added to the
                            ' non-compliant (arrType True) or compliant table and
                            ' UpdateFacilityCost run. A failed insert skips both steps.
                            If arrType Then
                                If daFR.Insert(dalfr) > 0 Then
                                    ncar.Line = (dalfr.Line)
                                    ncar.Door = (dalfr.Door)
                                    nar.Insert(ncar)
                                    ' Floor, door number, door suffix, building and facility
                                    ' identify the opening for the cost update.
                                    UpdateFacilityCost(CType(dt.Rows(0)("floor"), String), CType(dt.Rows(0)("Door"), String), CType(AlphaDoor, String), CType(dt.Rows(0)("Building"), String), CType(dt.Rows(0)("Facility"), String))
                                End If
                            Else
                                If daFR.Insert(dalfr) > 0 Then

                                    car.Line = (dalfr.Line)
                                    car.Door = (dalfr.Door)
                                    cardr.Insert(car)
                                    UpdateFacilityCost(CType(dt.Rows(0)("floor"), String), CType(dt.Rows(0)("Door"), String), CType(AlphaDoor, String), CType(dt.Rows(0)("Building"), String), CType(dt.Rows(0)("Facility"), String))
                                End If
                            End If
                        End If
                    End If

                End If

            Next
            ' Shown once after every checked opening has been processed and inserted.
            Facility_Report_All.Show()
        End If
        ' The normal exit restores the cursor set at the start of the handler.
        Me.Cursor = Cursors.Default
    End Sub

End Class
