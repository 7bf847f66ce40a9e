Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class PreviewForm
    Inherits Form

    ''' <summary>
    ''' Rebuilds the report tables for every checked opening: hardware, adjustment and damage costs
    ''' per item, a recert count, protection labels, a single header row and a grand total. Then it
    ''' opens the cost report.
    ''' </summary>
    Private Sub btnFacCostReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFacCostReport.Click
        ' dal receives every SQL string assembled in this method by concatenation: the detail
        ' inserts, the protection label rows, the placeholder row, the GrandTotal delete and the
        ' GrandTotal insert. The statements that carry '?' placeholders go through
        ' ExecuteOpeningCommand instead, so the two routes must not be swapped.
        Dim dal As New dalQuery
        Dim dtFacility As DataTable = New DataTable
        Dim facilityDao As New dalFacilityDA
        ' DT1 is reassigned for each checked opening in the cost pass. After that pass it holds
        ' the survey data of the last checked opening, or Nothing if that lookup returned Nothing.
        Dim DT1 As DataTable = New DataTable
        ' dao supplies GetForPreviewFormReport. It is called once per checked opening with that
        ' row's raw Facility and Door cell values, so the lookup depends on those cells holding
        ' the same values the cost queries filter on.
        Dim dao As New dalFacilityDA
        ' version collects the header values: the phase label, the facility number, the two count
        ' labels and the version id. It is filled in full before the single UpdateFacility call,
        ' so every field must be set above that call.
        Dim version As New dalVersion
        ' versiondao is used once, to pass the filled version object to UpdateFacility. Nothing
        ' read back from it is used afterwards.
        Dim versiondao As New dalVersionDA
        ' strQuery is reused by every statement in the cost pass. Each block starts it with a
        ' plain assignment, and the '+=' lines that follow append only to the text that assignment
        ' just set.
        Dim strQuery As String
        ' strSql carries the four recert count queries and the statements of the totals step. It
        ' is separate from strQuery, but the same rule applies: each use sets it fresh before
        ' running it.
        Dim strSql As String
        Dim door1, door2 As Integer

        ' The outer Try catches anything the per-opening Try does not, such as a failure in the
        ' recert counts or the header inserts. It shows the error number and description, and its
        ' Finally closes the shared connection if it was left open.
        Try

            ' The wait cursor stays through RunNonBudgetedReport, the recert counts and the long
            ' cost pass. The explicit resets before each Exit Sub and at the end of the Try put
            ' the default cursor back.
            Me.Cursor = Cursors.WaitCursor

            ' An empty grid stops here before RunNonBudgetedReport, DeleteReportTables or any
            ' database write, so whatever the report tables held from an earlier run is left as it
            ' was.
            If Me.dgvDetails.Rows.Count = 0 Then

                MessageBox.Show("Please select an opening before proceeding!", "Error")
                ' The Finally block does not reset the cursor, so every early exit restores it
                ' itself.
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' This runs before the checked-row count is known. A grid with rows but no checked
            ' opening still reaches it.
            Call RunNonBudgetedReport()

            ' The row count was already checked as nonzero above. The whole report build, from the
            ' grid copy to showing Facility_Cost_Report, runs inside this block.
            If Me.dgvDetails.Rows.Count <> 0 Then


                ' facilitycostreportshow is set to 1 before the selection check below. It
                ' therefore keeps that value even when the handler exits because no opening is
                ' checked.
                facilitycostreportshow = 1

                ' intCount counts checked rows during the first pass only. It decides the
                ' no-selection exit below and supplies the number in the 'Total Selected' label.
                Dim intCount As Integer = 0
                Dim rd As New ReportDocument()
                '////////////////////////////////////////////////////////////
                '//////////Delete All Existing items from the Report table////
                ''/////////////////////////////////////////////////////////////

                Call DeleteReportTables()

                ' The first pass over the grid copies each checked opening into
                ' tblPreviewFormGrid. The recert pass and the cost pass do not read that table
                ' back; they test the same Checkbox cell again. All three passes therefore see the
                ' same openings only as long as the grid is not changed in between.
                For i As Object = 0 To Me.dgvDetails.Rows.Count - 1

                    ' Only rows whose Checkbox cell compares equal to True are copied. The same
                    ' test decides which rows the recert counts and the cost items cover further
                    ' down.
                    If Me.dgvDetails.Rows(i).Cells("Checkbox").Value = True Then

                        intCount = intCount + 1
                        ' If the shared connection is closed at this point, ExecuteOpeningCommand
                        ' opens and closes it around each insert. No connection state carries over
                        ' from this loop into the lookup below.
                        strQuery = "Insert Into tblPreviewFormGrid(Line,Facility,Door,Checkbox) values(?,?,?,?)"
                        ' Line, Facility, Door and Checkbox are bound in that order. Line is taken
                        ' from the Survey_Order cell.
                        ExecuteOpeningCommand(strQuery, Me.dgvDetails.Rows(i).Cells("Survey_Order").Value, Convert.ToString(Me.dgvDetails.Rows(i).Cells("Facility").Value), Convert.ToString(Me.dgvDetails.Rows(i).Cells("Door").Value), Me.dgvDetails.Rows(i).Cells("Checkbox").Value)

                    End If

                Next

                ' Rows exist but none is checked. This exit happens after RunNonBudgetedReport and
                ' DeleteReportTables have already run.
                If intCount = 0 Then

                    MessageBox.Show("Please select an opening before proceeding!", "Error")
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If

                Dim dq As New dalQuery
                Dim DTtemp As DataTable = New DataTable

                ' The placeholders here are Facility first, then the door key. The call below
                ' passes the values in that order.
                Dim query11 = "SELECT tblFacility.PhaseID, tblFacility.Facility, tblFacility.Door FROM tblFacility " _
                            & " WHERE tblFacility.Facility=? AND  " _
                          & "(Cstr(Door) & DoorAlpha)=?;"


                ' The phase and the facility number come from the first grid row, whether or not
                ' that row is checked.
                DTtemp = GetOpeningRows(query11, Convert.ToString(Me.dgvDetails.Rows(0).Cells("Facility").Value), Convert.ToString(Me.dgvDetails.Rows(0).Cells("Door").Value))

                If Not IsNothing(DTtemp) Then
                    If DTtemp.Rows.Count > 0 Then
                        ' PhaseID is joined with VB's '&', which treats DBNull as empty text. For
                        ' example, a PhaseID of 2 gives 'Phase 2', while a Null PhaseID gives
                        ' 'Phase ' with a trailing space rather than an error.
                        version.Phase = "Phase " & DTtemp.Rows(0)("PhaseID")
                    Else

                        ' If the lookup finds no row, or fails and returns Nothing, the label
                        ' falls back to plain 'Phase'.
                        version.Phase = "Phase"
                    End If


                Else

                    version.Phase = "Phase"

                End If
                ' FacilityNumber, like the phase, comes from the first grid row whether or not it
                ' is checked. The header row written later uses the last checked row's Facility
                ' instead, so the two can differ when the grid holds openings from more than one
                ' facility.
                version.FacilityNumber = Me.dgvDetails.Rows(0).Cells("Facility").Value
                ' The total counts every grid row; the selected count counts only checked rows.
                ' For example, 10 rows with 4 checked give 'Total Openings = 10' and 'Total
                ' Selected = 4'.
                version.TotalOpening = "Total Openings = " + Me.dgvDetails.Rows.Count().ToString()
                version.SelectedOpening = "Total Selected = " + intCount.ToString()
                ' versionid is copied from the shared dalSharedSupportInfo.Id. That value decides
                ' which stored record UpdateFacility receives.
                version.versionid = dalSharedSupportInfo.Id
                ' UpdateFacility runs before any detail row is built. The header values it stores
                ' are therefore in place even if a later step of the report build fails.
                versiondao.UpdateFacility(version)

                ' The connection stays open for the recert readers, because each command below
                ' uses it directly.
                con.Open()
                If con.State = ConnectionState.Closed Then
                    con.Open()
                End If

                ' FacilityNo starts empty, but the intCount check above means at least one row was
                ' checked. The recert loop below sets it from the grid, and both header inserts
                ' then read it.
                Dim FacilityNo As String = String.Empty

                ' recertcount and hwvalue have no initializer, so they start at VB's default of 0.
                ' Each accumulates across all checked openings and is never reset per opening.
                Dim recertcount As Integer
                ' hwvalue collects protection_label_qty from the cost pass. After that pass it
                ' decides how many 'Protection Label' rows are written, one per unit.
                Dim hwvalue As Integer
                ' The second pass runs four count queries per checked opening, all on the
                ' connection opened just above. Each result is closed before the next command runs
                ' on the same connection.
                For i As Object = 0 To Me.dgvDetails.Rows.Count - 1

                    If Me.dgvDetails.Rows(i).Cells("Checkbox").Value = True Then
                        ' FacilityNo ends up holding the Facility of the last checked row. The
                        ' header row further down is written with that value.
                        FacilityNo = Me.dgvDetails.Rows(i).Cells("Facility").Value

                        ' Door recert weighting works like this: a row whose Description is
                        ' neither 'Compliant' nor 'Recert 2' counts once, and a 'Recert 2' row
                        ' counts twice. For example, one ordinary row plus one 'Recert 2' row add
                        ' 1 + 2 = 3 to recertcount.
                        strSql = "Select count(*) From qryDoorRecert Where FacilityId=? and ((Description<>'Compliant' and Description <>'Recert 2')) and (Cstr(Door) " & _
                                    "& DoorAlpha)=?"
                        ' The recert key uses '&', so an opening whose DoorAlpha is Null still
                        ' matches on its door number alone.
                        cmd = New OleDbCommand(strSql, con)
                        ' OLE DB binds parameters by position, not by the '@' names. FacilityId
                        ' must therefore be added before Door to match the order of the two '?'
                        ' placeholders in the query text.
                        cmd.Parameters.AddWithValue("@FacilityId", Me.dgvDetails.Rows(i).Cells("FacilityId").Value)
                        ' The Door cell is passed as text, because the query compares it with
                        ' Cstr(Door) & DoorAlpha. For example, a cell holding '12A' matches Door
                        ' 12 with DoorAlpha 'A'.
                        cmd.Parameters.AddWithValue("@Door", Convert.ToString(Me.dgvDetails.Rows(i).Cells("Door").Value))
                        dr = cmd.ExecuteReader()
                        If dr.Read() Then

                            ' count(*) always returns one row, so Read succeeds whenever the query
                            ' runs. The value is added to a total that keeps growing across all
                            ' checked openings.
                            recertcount = recertcount + dr.Item(0)
                        End If
                        dr.Close()
                        ' The second door query counts only the 'Recert 2' rows that the first
                        ' query excluded. No door row is counted by both queries, and 'Compliant'
                        ' rows are counted by neither.
                        strSql = "Select count(*) From qryDoorRecert Where FacilityId=? and Description ='Recert 2' and (Cstr(Door) " & _
                                    "& DoorAlpha)=?"
                        cmd = New OleDbCommand(strSql, con)
                        cmd.Parameters.AddWithValue("@FacilityId", Me.dgvDetails.Rows(i).Cells("FacilityId").Value)
                        cmd.Parameters.AddWithValue("@Door", Convert.ToString(Me.dgvDetails.Rows(i).Cells("Door").Value))
                        dr = cmd.ExecuteReader()
                        If dr.Read() Then

                            recertcount = recertcount + (dr.Item(0) * 2)
                        End If
                        dr.Close()

                        ' The frame recert queries filter on FacilityId only; there is no door
                        ' term. Their weighting matches the door queries: other non-compliant rows
                        ' count 1, 'Recert 2' rows count 2.
                        strSql = "Select count(*) From qryFrameRecert Where Facilityid=? and Description<>'Compliant' and Description <>'Recert 2'"
                        cmd = New OleDbCommand(strSql, con)
                        ' The frame queries filter on the row's FacilityId cell. The cost queries
                        ' in the third pass filter on the Facility cell instead, so these are two
                        ' different columns of the same grid row.
                        cmd.Parameters.AddWithValue("@FacilityId", Me.dgvDetails.Rows(i).Cells("FacilityId").Value)
                        dr = cmd.ExecuteReader()
                        If dr.Read() Then

                            recertcount = recertcount + dr.Item(0)
                        End If
                        dr.Close()

                        ' The 'Recert 2' frame count mirrors the door split: each frame row falls
                        ' into at most one of the two frame queries.
                        strSql = "Select count(*) From qryFrameRecert Where Facilityid=? and ((Description ='Recert 2'))"
                        cmd = New OleDbCommand(strSql, con)
                        cmd.Parameters.AddWithValue("@FacilityId", Me.dgvDetails.Rows(i).Cells("FacilityId").Value)
                        dr = cmd.ExecuteReader()
                        If dr.Read() Then
                            ' Multiplication binds before addition, so this line adds twice the
                            ' 'Recert 2' frame count. For example, a count of 3 adds 6.
                            recertcount = recertcount + dr.Item(0) * 2
                        End If
                        dr.Close()
                    End If

                Next

                ' From here on, the shared connection is closed. GetOpeningRows and
                ' ExecuteOpeningCommand therefore open and close it on each call.
                con.Close()


                ' The third pass builds the report detail rows. For each checked opening, every
                ' item queries one budget view with that row's door key, Facility and Building,
                ' then writes one or more rows to the item's own report table.
                For r As Object = 0 To Me.dgvDetails.Rows.Count - 1
                    If Me.dgvDetails.Rows(r).Cells("Checkbox").Value = True Then

                        ' Each checked opening is handled inside its own Try. An exception is
                        ' shown and ends the remaining items for that opening, and the loop
                        ' continues with the next row.
                        Try
                            ' DTtemp1 is replaced by every GetOpeningRows call, including with
                            ' Nothing when a query fails. No item can read the rows left behind by
                            ' the previous item.
                            Dim DTtemp1 As DataTable = New DataTable

                            ' cnt has no initializer and is declared inside the loop body. Every
                            ' read of it comes right after a TryParse, which overwrites it with
                            ' the parsed value or with 0.
                            Dim cnt As Integer
                            ' drWidth and drHeight are set only in the frame-type branches of the
                            ' additional door replacement cost near the end of this opening's
                            ' block.
                            Dim drWidth As String
                            Dim drHeight As String
                            ' drReplaceQty is declared with an initializer, so it is reset to 0
                            ' for each opening. It changes only when drDamageDescr is 'Replace'
                            ' and the leaf quantity column has text.
                            Dim drReplaceQty As Integer = 0
                            ' doorReplaceCost is reset to 0 for each opening. If neither
                            ' frame-type branch runs, the 'Additional Door Replacement Cost' row
                            ' is still written, with a cost of 0.
                            Dim doorReplaceCost As Decimal = 0


                            ' DT1 supplies the per-opening quantity and survey columns. Only its
                            ' first row is read. If DT1 is Nothing or has no rows, every cost item
                            ' for this opening is skipped.
                            DT1 = dao.GetForPreviewFormReport(Me.dgvDetails.Rows(r).Cells("Facility").Value, Me.dgvDetails.Rows(r).Cells("Door").Value)


                            If Not IsNothing(DT1) Then

                                If DT1.Rows.Count > 0 Then
                                    'insert query for Hinge
                                    strQuery = " SELECT itemDescription,itemDescription,itemMaterialCost,itemLaborCost " _
                                  & " FROM (qryBudgetReportHingeCost) " _
                                  & " WHERE (cstr(Door)+DoorAlpha)=?  " _
                            & " AND qryBudgetReportHingeCost.Facility=? " _
                            & " AND qryBudgetReportHingeCost.Building=?"

                                    ' The door key is built as Cstr(Door) + DoorAlpha; for
                                    ' example, Door 12 with DoorAlpha 'A' gives '12A'. In Access
                                    ' SQL, '+' yields Null if DoorAlpha is Null, while the '&'
                                    ' used in the recert queries treats Null as empty text.
                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))

                                    ' GetOpeningRows returns Nothing on any error. Every item
                                    ' therefore checks for Nothing before reading Rows.
                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then


                                            ' TryParse sets cnt to 0 when the column is empty or
                                            ' not a whole number. That sends the item to the
                                            ' single-row branch, so the item is still reported
                                            ' once.
                                            Integer.TryParse(DT1.Rows(0)("hwHingeqty").ToString(), cnt)

                                            If cnt > 0 Then

                                                ' The quantity is expanded into repeated rows: each
                                                ' unit is one identical report row. For example,
                                                ' hwHingeqty 3 gives three rptHingeDetails rows.
                                                ' Only the first row returned by the query is used.
                                                For i = 0 To cnt - 1
                                                    ' Double.Parse is applied to the raw cost values. A
                                                    ' Null or non-numeric cost throws here, and the
                                                    ' per-opening Catch reports it. In that case every
                                                    ' item after the hinge for this opening, including
                                                    ' the door replacement rows, is skipped.
                                                    strQuery = " Insert into rptHingeDetails (HingeID,hingeFinishes,hingeMaterial,hingeLabor) Values(" _
                                                  & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                                  & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                                  & dalUtility.Parse(CType(Double.Parse(DTtemp1.Rows(0)("itemMaterialCost")), Double)) & "," _
                                                  & dalUtility.Parse(CType(Double.Parse(DTtemp1.Rows(0)("itemLaborCost")), Double)) & ")  "
                                                    ' dal.Insert receives finished SQL text; the values
                                                    ' come from dalUtility.Parse and are not bound as
                                                    ' parameters. Each loop pass writes one row, so
                                                    ' hwHingeqty 2 calls this twice with identical text.
                                                    dal.Insert(strQuery)
                                                Next
                                            Else

                                                ' With no usable quantity, one row is written from
                                                ' the raw column values, without the Double.Parse
                                                ' conversion used in the loop.
                                                strQuery = " Insert into rptHingeDetails (HingeID,hingeFinishes,hingeMaterial,hingeLabor) Values(" _
                                                  & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                                  & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                           & dalUtility.Parse((DTtemp1.Rows(0)("itemMaterialCost"))) & "," _
                                           & dalUtility.Parse((DTtemp1.Rows(0)("itemLaborCost"))) & ")  "
                                                dal.Insert(strQuery)

                                            End If


                                        End If
                                    End If
                                    'insert query for Closer
                                    strQuery = " SELECT itemDescription,itemDescription,itemMaterialCost,itemLaborCost "
                                    ' The query text grows with '+=' from the assignment just
                                    ' above. The three placeholders keep the door key, Facility,
                                    ' Building order that OpeningFilter supplies.
                                    strQuery += " FROM (qryBudgetReportCloserCost) "
                                    strQuery += " WHERE (cstr(Door)+DoorAlpha)=?  " _
                                    & " AND qryBudgetReportCloserCost.Facility=? " _
                                    & " AND qryBudgetReportCloserCost.Building=?"


                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))
                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then


                                            ' hwCloserQty drives both the closer detail rows here
                                            ' and the closer adjustment rows later. For example, 2
                                            ' closers give two rows in each table, provided both
                                            ' views return a row.
                                            Integer.TryParse(DT1.Rows(0)("hwCloserQty").ToString(), cnt)
                                            If cnt > 0 Then
                                                For i = 0 To cnt - 1
                                                    strQuery = " Insert into rptCloserDetails (CloserID,closerFinishes,closerMaterial,closerLabor) Values(" _
                                                      & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                                      & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                                      & dalUtility.Parse(CType(Double.Parse(DTtemp1.Rows(0)("itemMaterialCost")), Double)) & "," _
                                                      & dalUtility.Parse(CType(Double.Parse(DTtemp1.Rows(0)("itemLaborCost")), Double)) & ")  "
                                                    dal.Insert(strQuery)
                                                Next
                                            Else

                                                strQuery = " Insert into rptCloserDetails (CloserID,closerFinishes,closerMaterial,closerLabor) Values(" _
                                                 & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                                 & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                                 & dalUtility.Parse((DTtemp1.Rows(0)("itemMaterialCost"))) & "," _
                                                 & dalUtility.Parse((DTtemp1.Rows(0)("itemLaborCost"))) & ")  "
                                                dal.Insert(strQuery)
                                            End If


                                        End If
                                    End If
                                    'insert query for Locks
                                    strQuery = " SELECT itemDescription,itemDescription,itemMaterialCost,itemLaborCost "
                                    ' Facility and Building are unqualified here. With
                                    ' qryBudgetReportLockCost as the only source, they resolve to
                                    ' that view's columns, the same as the qualified names in the
                                    ' hinge and closer queries.
                                    strQuery += " FROM qryBudgetReportLockCost "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                    & " AND Facility=? " _
                                    & " AND Building=?"


                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))
                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then

                                            ' For example, hwLockQty 4 gives four rptLocksDetails
                                            ' rows, and a blank quantity gives one. The same
                                            ' quantity later sets the number of lock adjustment
                                            ' rows.
                                            Integer.TryParse(DT1.Rows(0)("hwLockQty").ToString(), cnt)


                                            If cnt > 0 Then
                                                For i = 0 To cnt - 1
                                                    strQuery = " Insert into rptLocksDetails (LocksID,locksFinishes,locksMaterial,locksLabor) " _
                                                      & " Values(" _
                                                      & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                                      & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                                      & dalUtility.Parse(CType(Double.Parse(DTtemp1.Rows(0)("itemMaterialCost")), Double)) & "," _
                                                      & dalUtility.Parse(CType(Double.Parse(DTtemp1.Rows(0)("itemLaborCost")), Double)) & ")  "
                                                    dal.Insert(strQuery)
                                                Next
                                            Else

                                                strQuery = " Insert into rptLocksDetails (LocksID,locksFinishes,locksMaterial,locksLabor) " _
                                                 & " Values(" _
                                                 & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                                 & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                                 & dalUtility.Parse((DTtemp1.Rows(0)("itemMaterialCost"))) & "," _
                                                 & dalUtility.Parse((DTtemp1.Rows(0)("itemLaborCost"))) & ")  "
                                                dal.Insert(strQuery)
                                            End If

                                        End If
                                    End If
                                    'insert query for Protection
                                    strQuery = " SELECT itemDescription,itemDescription,itemMaterialCost,itemLaborCost "
                                    ' The protection query has the same shape as the hardware
                                    ' queries. The amount written, however, never depends on a
                                    ' quantity.
                                    strQuery += " FROM qryBudgetReportProtectionCost"
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                    & " AND Facility=? " _
                                    & " AND Building=?"

                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))
                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then


                                            ' Both this protection row and the protection
                                            ' adjustment row below add protection_label_qty to
                                            ' hwvalue. For example, a quantity of 2 with both rows
                                            ' present adds 4.
                                            Integer.TryParse(DT1.Rows(0)("protection_label_qty").ToString(), cnt)
                                            ' Protection is written once per opening, whatever
                                            ' protection_label_qty holds. That quantity only feeds
                                            ' hwvalue, which becomes the separate 'Protection
                                            ' Label' rows after the loop.
                                            strQuery = "Insert into rptProtectionDetails (protectionID,protectionFinishes,protectionMaterial,protectionLabor) Values(" _
                                            & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                            & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                            & dalUtility.Parse(DTtemp1.Rows(0)("itemMaterialCost")) & "," _
                                            & dalUtility.Parse(DTtemp1.Rows(0)("itemLaborCost")) & ")  "
                                            dal.Insert(strQuery)
                                            ' The check skips negative quantities. A failed parse
                                            ' leaves cnt at 0, which adds nothing.
                                            If cnt >= 0 Then
                                                hwvalue = hwvalue + cnt

                                            End If
                                        End If
                                    End If

                                    'insert query for stops
                                    strQuery = " SELECT itemDescription,itemDescription,itemMaterialCost,itemLaborCost "
                                    ' The stops query follows the same door key, Facility,
                                    ' Building filter. Its parameters come from the same
                                    ' OpeningFilter call as every other item.
                                    strQuery += " FROM qryBudgetReportStopCost "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                    & " AND Facility=? " _
                                    & " AND Building=?"

                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))
                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then

                                            ' hwStopQty also sets the number of stops adjustment
                                            ' rows further down. For example, 3 stops give three
                                            ' detail rows here.
                                            Integer.TryParse(DT1.Rows(0)("hwStopQty").ToString(), cnt)
                                            If cnt > 0 Then

                                                For i = 0 To cnt - 1

                                                    strQuery = " Insert into rptStopsDetails (StopsID,stopsFinishes,stopsMaterial,stopsLabor) Values(" _
                                                              & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                                              & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                                     & dalUtility.Parse(CType(Double.Parse(DTtemp1.Rows(0)("itemMaterialCost")), Double)) & "," _
                                                     & dalUtility.Parse(CType(Double.Parse(DTtemp1.Rows(0)("itemLaborCost")), Double)) & ")  "
                                                    dal.Insert(strQuery)
                                                Next
                                            Else
                                                strQuery = " Insert into rptStopsDetails (StopsID,stopsFinishes,stopsMaterial,stopsLabor) Values(" _
                                                          & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                                          & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                                 & dalUtility.Parse((DTtemp1.Rows(0)("itemMaterialCost"))) & "," _
                                                 & dalUtility.Parse((DTtemp1.Rows(0)("itemLaborCost"))) & ")  "
                                                dal.Insert(strQuery)

                                            End If
                                        End If
                                    End If
                                    'insert query for seal
                                    strQuery = " SELECT (itemDescription+'(Smoke Seal Integrity)') as itemDescription1,itemDescription,itemMaterialCost,itemLaborCost "
                                    ' In Access SQL, joining text with '+' yields Null when
                                    ' itemDescription is Null. In that case the description column
                                    ' receives Null, while the qty column still receives the plain
                                    ' field.
                                    strQuery += " FROM qryBudgetReportSealCost "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                    & " AND Facility=? " _
                                    & " AND Building=?"

                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))
                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then
                                            ' The description column carries the item text with
                                            ' '(Smoke Seal Integrity)' appended, and qty carries
                                            ' the plain item text.
                                            strQuery = " Insert into rptSealDetails (SealID,sealFinishes,sealMaterial,sealLabor) Values(" _
                                         & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription1")) & "," _
                                         & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                         & dalUtility.Parse((DTtemp1.Rows(0)("itemMaterialCost"))) & "," _
                                         & dalUtility.Parse((DTtemp1.Rows(0)("itemLaborCost"))) & ")  "
                                            ' Seal is written once with the raw costs, and no
                                            ' quantity column is read. Its costs are therefore not
                                            ' converted with Double.Parse.
                                            dal.Insert(strQuery)

                                        End If
                                    End If
                                    'insert query for DoorBottom
                                    strQuery = " SELECT itemDescription,itemDescription,itemMaterialCost,itemLaborCost "
                                    ' Door bottom costs are looked up with the same three filter
                                    ' values as the other items.
                                    strQuery += " FROM  qryBudgetReportDoorBottomCost "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                    & " AND Facility=? " _
                                    & " AND Building=?"

                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))
                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then
                                            ' For example, hwDoorBottomQty 2 gives two door bottom
                                            ' rows here, and two more in the door bottom
                                            ' adjustment table when that view also returns a row.
                                            Integer.TryParse(DT1.Rows(0)("hwDoorBottomQty").ToString(), cnt)

                                            If cnt > 0 Then
                                                For i = 0 To cnt - 1
                                                    strQuery = " Insert into rptDoorBottomDetails (DoorBottomID,DoorBottomFinishes,DoorBottomMaterial,DoorBottomLabor) Values(" _
                                             & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                             & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                             & dalUtility.Parse((CType(Double.Parse(DTtemp1.Rows(0)("itemMaterialCost")), Double))) & "," _
                                             & dalUtility.Parse((CType(Double.Parse(DTtemp1.Rows(0)("itemLaborCost")), Double))) & ")  "
                                                    dal.Insert(strQuery)
                                                Next
                                            Else

                                                strQuery = " Insert into rptDoorBottomDetails (DoorBottomID,DoorBottomFinishes,DoorBottomMaterial,DoorBottomLabor) Values(" _
                                             & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                             & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                             & dalUtility.Parse((DTtemp1.Rows(0)("itemMaterialCost"))) & "," _
                                             & dalUtility.Parse((DTtemp1.Rows(0)("itemLaborCost"))) & ")  "
                                                dal.Insert(strQuery)
                                            End If

                                        End If
                                    End If
                                    'insert query for PairHardware
                                    strQuery = " SELECT itemDescription,itemDescription,itemMaterialCost,itemLaborCost "
                                    ' Pair hardware is looked up like the other items, but its
                                    ' insert below is written once, with no quantity.
                                    strQuery += " FROM  qryBudgetReportPairHardwareCost "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                          & " AND Facility=? " _
                           & " AND Building=?"

                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))
                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then
                                            ' No quantity column is read for pair hardware, so an
                                            ' opening with one matching view row always gets
                                            ' exactly one row in this table.
                                            strQuery = " Insert into rptPairhardwareDetails (PairhardwareID,PairhardwareFinishes,PairhardwareMaterial,PairhardwareLabor) Values(" _
                                               & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                        & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                          & dalUtility.Parse((DTtemp1.Rows(0)("itemMaterialCost"))) & "," _
                                          & dalUtility.Parse((DTtemp1.Rows(0)("itemLaborCost"))) & ")  "
                                            dal.Insert(strQuery)

                                        End If
                                    End If
                                    'insert query for ExitDevice
                                    strQuery = " SELECT itemDescription,itemDescription,itemMaterialCost,itemLaborCost "
                                    ' Exit device costs follow the hinge pattern: a quantity loop
                                    ' or a single raw-value row.
                                    strQuery += " FROM qryBudgetReportExitDeviceCost "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                    & " AND Facility=? " _
                           & " AND Building=?"

                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))
                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then
                                            ' hwExitDeviceQty is parsed as for the other items.
                                            ' For example, 2 devices give two detail rows here and
                                            ' two exit device adjustment rows later.
                                            Integer.TryParse(DT1.Rows(0)("hwExitDeviceQty").ToString(), cnt)

                                            If cnt > 0 Then

                                                For i = 0 To cnt - 1

                                                    strQuery = "  Insert into rptExitDeviceDetails (ExitDeviceID,ExitDeviceFinishes,ExitDeviceMaterial,ExitDeviceLabor) Values(" _
                                                   & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                                  & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                                  & dalUtility.Parse(CType(Double.Parse(DTtemp1.Rows(0)("itemMaterialCost")), Double)) & "," _
                                                  & dalUtility.Parse(CType(Double.Parse(DTtemp1.Rows(0)("itemLaborCost")), Double)) & ")  "
                                                    dal.Insert(strQuery)
                                                Next
                                            Else

                                                strQuery = "  Insert into rptExitDeviceDetails (ExitDeviceID,ExitDeviceFinishes,ExitDeviceMaterial,ExitDeviceLabor) Values(" _
                                                & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                               & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                               & dalUtility.Parse((DTtemp1.Rows(0)("itemMaterialCost"))) & "," _
                                               & dalUtility.Parse((DTtemp1.Rows(0)("itemLaborCost"))) & ")  "
                                                dal.Insert(strQuery)

                                            End If
                                        End If
                                    End If

                                    ' The thru-bolt query selects Description, MaterialCost and
                                    ' LaborCost, not the item* column names used by the hardware
                                    ' queries above.
                                    strQuery = " SELECT (Description + '(Thru Bolt)') as Description1,Description,MaterialCost,LaborCost "
                                    strQuery += " FROM qryBudgetReportThruBoltCost "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                    & " AND Facility=? " _
                           & " AND Building=?"

                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))
                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then


                                            ' Like the other labeled items, the suffixed
                                            ' Description1 goes into the description column and
                                            ' the plain Description into qty.
                                            strQuery = " Insert into rptThruBoltCost(Description,qty,MaterialCost,LaborCost) Values(" _
                                              & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                              & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                       & dalUtility.Parse(DTtemp1.Rows(0)("MaterialCost")) & "," _
                                       & dalUtility.Parse(DTtemp1.Rows(0)("LaborCost")) & ")  "
                                            dal.Insert(strQuery)

                                        End If
                                    End If

                                    ' The fire-pin row is written once when the view returns a
                                    ' row. The replacement check below is separate, so an opening
                                    ' can get both a fire-pin row and a 'Replace(Fire Pin)' row in
                                    ' rptFirePinCost.
                                    strQuery = " SELECT (itemDescription +'(Fire pin)') as itemDescription1 ,itemDescription,itemMaterialCost,itemLaborCost "
                                    strQuery += " FROM qryBudgetReportFirePinCost "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                    & " AND Facility=? " _
                           & " AND Building=?"

                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))
                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then

                                            strQuery = " Insert into rptFirePinCost(FirePinID,qty,MaterialCost,LaborCost) Values(" _
                                              & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription1")) & "," _
                                              & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                       & dalUtility.Parse(DTtemp1.Rows(0)("itemMaterialCost")) & "," _
                                       & dalUtility.Parse(DTtemp1.Rows(0)("itemLaborCost")) & ")  "
                                            dal.Insert(strQuery)

                                        End If
                                    End If

                                    ' A fire-pin replacement row is added only when hwFirePen
                                    ' reads 'REPLACE' after trimming and upper-casing, and the
                                    ' frame type matches one of two fixed identifiers.
                                    If DT1.Rows(0)("hwFirePen").ToString().ToUpper().Trim().Equals("REPLACE") Then


                                        ' frmType is compared as an Object against two fixed
                                        ' strings with Equals, which is exact and case-sensitive.
                                        ' A value stored in any other form, including other letter
                                        ' case, matches neither.
                                        If DT1.Rows(0)("frmType").Equals("3439b565-4d57-4369-a929-62cb2c92bc12") Or DT1.Rows(0)("frmType").Equals("3439b565-4d57-4369-a929-62cb2c92bc13") Then

                                            ' The new instance is replaced by GetMatetialCost's
                                            ' result on the next lines. Only MaterialCost and
                                            ' LaborCost of the returned object are used.
                                            Dim dataservice As dalFirepinMaterial = New dalFirepinMaterial
                                            Dim datadao = New dalFirepinMaterialDA
                                            ' Material and labor come from GetMatetialCost. If it
                                            ' returns Nothing, no replacement row is written.
                                            dataservice = datadao.GetMatetialCost()
                                            If Not IsNothing(dataservice) Then

                                                ' The description and qty columns both hold the
                                                ' fixed text 'Replace(Fire Pin)'.
                                                strQuery = " Insert into rptFirePinCost(FirePinID,qty,MaterialCost,LaborCost) Values('Replace(Fire Pin)','Replace(Fire Pin)'," _
                                       & dalUtility.Parse(dataservice.MaterialCost) & "," _
                                       & dalUtility.Parse(dataservice.LaborCost) & ")  "
                                                ' Both replacement costs are placed into the SQL
                                                ' text through dalUtility.Parse, the same way as the
                                                ' view-based rows.
                                                dal.Insert(strQuery)
                                            End If
                                        End If

                                    End If

                                    ' The '(Intumescent Integrity)' suffix is added in SQL, so
                                    ' Description1 differs from the plain itemDescription that
                                    ' goes into the qty column.
                                    strQuery = "SELECT (itemDescription + '(Intumescent Integrity)') as itemDescription1,itemDescription,itemMaterialCost,itemLaborCost "
                                    strQuery += " FROM qryBudgetReportIntumescentCost "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                        & " AND Facility=? " _
                               & " AND Building=?"


                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))
                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then

                                            strQuery = " Insert into rptThruBoltCost(Description,qty,MaterialCost,LaborCost) Values(" _
                                              & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription1")) & "," _
                                              & dalUtility.Parse(DTtemp1.Rows(0)("itemDescription")) & "," _
                                       & dalUtility.Parse(DTtemp1.Rows(0)("itemMaterialCost")) & "," _
                                       & dalUtility.Parse(DTtemp1.Rows(0)("itemLaborCost")) & ")  "
                                            dal.Insert(strQuery)

                                        End If
                                    End If

                                    ' Aux hardware reads its costs from columns named Cost and
                                    ' Labor. The insert must use those names, not the MaterialCost
                                    ' and LaborCost names used by the damage queries.
                                    strQuery = "SELECT (Description + '(Aux Hardware Item)') as Description1,Description,Cost,Labor "
                                    strQuery += " FROM qryBudgetReportAuxHardwareCost "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                    & " AND Facility=? " _
                           & " AND Building=?"


                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))
                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then


                                            strQuery = " Insert into rptAuxHardware(Description,qty,MaterialCost,LaborCost) Values(" _
                                              & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                              & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                       & dalUtility.Parse(DTtemp1.Rows(0)("Cost")) & "," _
                                       & dalUtility.Parse(DTtemp1.Rows(0)("Labor")) & ")  "
                                            dal.Insert(strQuery)

                                        End If
                                    End If


                                    ' Description is qualified in the label expression but not in
                                    ' the plain column. With one source view, both refer to the
                                    ' same field.
                                    strQuery = "SELECT (qryBudgetReportHingeAdjCost.Description + '(Hinge Adjustment)') as Description1,Description,Cost,LaborCost "
                                    strQuery += " FROM qryBudgetReportHingeAdjCost "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                    & " AND Facility=? " _
                           & " AND Building=?"


                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))
                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then
                                            ' The hinge adjustment reuses hwHingeqty. For example,
                                            ' 3 hinges give three detail rows and three adjustment
                                            ' rows.
                                            Integer.TryParse(DT1.Rows(0)("hwHingeqty").ToString(), cnt)
                                            If cnt > 0 Then


                                                For i = 0 To cnt - 1
                                                    ' The adjustment loop parses Cost and LaborCost with
                                                    ' Double.Parse, like the detail loops. A Null cost
                                                    ' here throws and ends this opening's remaining
                                                    ' items.
                                                    strQuery = " Insert into rptHingeAdjustment(Description,qty,MaterialCost,LaborCost) Values(" _
                                                      & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                                      & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                               & dalUtility.Parse(CType(Double.Parse(DTtemp1.Rows(0)("Cost")), Double)) & "," _
                                               & dalUtility.Parse(CType(Double.Parse(DTtemp1.Rows(0)("LaborCost")), Double)) & ")  "
                                                    dal.Insert(strQuery)

                                                Next
                                            Else

                                                ' With no usable quantity, the raw Cost and
                                                ' LaborCost values are written once.
                                                strQuery = " Insert into rptHingeAdjustment(Description,qty,MaterialCost,LaborCost) Values(" _
                                    & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                    & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                   & dalUtility.Parse(DTtemp1.Rows(0)("Cost")) & "," _
                                    & dalUtility.Parse(DTtemp1.Rows(0)("LaborCost")) & ")  "
                                                dal.Insert(strQuery)

                                            End If


                                        End If
                                    End If


                                    ' Closer adjustment rows come from a separate view, but their
                                    ' count follows the closer quantity read for the closer
                                    ' details.
                                    strQuery = " SELECT (qryBudgetReportCloserAdjCost.Description + '(Closer Adjustment)') as Description1,Description,Cost,LaborCost "
                                    strQuery += " FROM qryBudgetReportCloserAdjCost "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                    & " AND Facility=? " _
                           & " AND Building=?"


                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))
                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then

                                            ' As with the closer details, a blank or 0 hwCloserQty
                                            ' gives one adjustment row with raw costs.
                                            Integer.TryParse(DT1.Rows(0)("hwCloserQty").ToString(), cnt)

                                            If cnt > 0 Then

                                                For i = 0 To cnt - 1
                                                    strQuery = " Insert into rptCloserAdjustment(Description,qty,MaterialCost,LaborCost) Values(" _
                                                      & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                                      & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                               & dalUtility.Parse(CType(Double.Parse(DTtemp1.Rows(0)("Cost")), Double)) & "," _
                                               & dalUtility.Parse(CType(Double.Parse(DTtemp1.Rows(0)("LaborCost")), Double)) & ")  "
                                                    dal.Insert(strQuery)
                                                Next
                                            Else
                                                strQuery = " Insert into rptCloserAdjustment(Description,qty,MaterialCost,LaborCost) Values(" _
                                               & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                               & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                               & dalUtility.Parse(DTtemp1.Rows(0)("Cost")) & "," _
                                               & dalUtility.Parse(DTtemp1.Rows(0)("LaborCost")) & ")  "
                                                dal.Insert(strQuery)

                                            End If

                                        End If
                                    End If


                                    ' Lock adjustment rows follow the lock quantity, the same way
                                    ' hinge and closer adjustments follow theirs.
                                    strQuery = " SELECT (Description + '(Locks Adjustment)') as Description1,Description,Cost,LaborCost "
                                    strQuery += " FROM qryBudgetReportLockAdjCost "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                    & " AND Facility=? " _
                           & " AND Building=?"

                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))
                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then
                                            ' For example, hwLockQty 3 gives three lock adjustment
                                            ' rows, each with the same Description1, Description
                                            ' and parsed costs.
                                            Integer.TryParse(DT1.Rows(0)("hwLockQty").ToString(), cnt)

                                            If cnt > 0 Then

                                                For i = 0 To cnt - 1
                                                    strQuery = " Insert into rptLockAdjustment(Description,qty,MaterialCost,LaborCost) Values(" _
                                                      & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                                      & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                               & dalUtility.Parse(CType(Double.Parse(DTtemp1.Rows(0)("Cost")), Double)) & "," _
                                               & dalUtility.Parse(CType(Double.Parse(DTtemp1.Rows(0)("LaborCost")), Double)) & ")  "
                                                    dal.Insert(strQuery)
                                                Next
                                            Else
                                                strQuery = " Insert into rptLockAdjustment(Description,qty,MaterialCost,LaborCost) Values(" _
                                    & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                 & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                  & dalUtility.Parse(DTtemp1.Rows(0)("Cost")) & "," _
                                 & dalUtility.Parse(DTtemp1.Rows(0)("LaborCost")) & ")  "
                                                dal.Insert(strQuery)

                                            End If

                                        End If
                                    End If

                                    ' The protection adjustment label is built in SQL like the
                                    ' others. Its quantity handling differs: it adds to hwvalue
                                    ' rather than repeating rows.
                                    strQuery = " SELECT (Description + '(Protection Adjustment)') as Description1,Description,Cost,LaborCost "
                                    strQuery += " FROM qryBudgetReportProtectionAdjCost "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                    & " AND Facility=? " _
                           & " AND Building=?"

                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))
                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then

                                            ' This is the second addition of the same
                                            ' protection_label_qty to hwvalue for this opening.
                                            Integer.TryParse(DT1.Rows(0)("protection_label_qty").ToString(), cnt)
                                            If cnt >= 0 Then
                                                hwvalue = hwvalue + cnt
                                            End If
                                            ' The protection adjustment is written once, whatever
                                            ' protection_label_qty holds.
                                            strQuery = " Insert into rptProtectionAdjustment(Description,qty,MaterialCost,LaborCost) Values(" _
                                           & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                           & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                    & dalUtility.Parse(DTtemp1.Rows(0)("Cost")) & "," _
                                    & dalUtility.Parse(DTtemp1.Rows(0)("LaborCost")) & ")  "
                                            dal.Insert(strQuery)

                                        End If
                                    End If


                                    ' Stop adjustment rows repeat by hwStopQty, mirroring the stop
                                    ' details.
                                    strQuery = " SELECT (Description + '(Stops Adjustment)') as Description1,Description,Cost,LaborCost "
                                    strQuery += " FROM qryBudgetReportStopAdjCost "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                    & " AND Facility=? " _
                           & " AND Building=?"

                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))

                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then

                                            ' A blank or non-numeric hwStopQty gives cnt 0 and a
                                            ' single stops adjustment row.
                                            Integer.TryParse(DT1.Rows(0)("hwStopQty").ToString(), cnt)

                                            If cnt > 0 Then

                                                For i = 0 To cnt - 1

                                                    strQuery = " Insert into rptStopsAdjustment(Description,qty,MaterialCost,LaborCost) Values(" _
                                                              & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                                              & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                                       & dalUtility.Parse(CType(Double.Parse(DTtemp1.Rows(0)("Cost")), Double)) & "," _
                                                       & dalUtility.Parse(CType(Double.Parse(DTtemp1.Rows(0)("LaborCost")), Double)) & ")  "
                                                    dal.Insert(strQuery)
                                                Next
                                            Else
                                                strQuery = " Insert into rptStopsAdjustment(Description,qty,MaterialCost,LaborCost) Values(" _
                                                                                              & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                                                       & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                    & dalUtility.Parse(DTtemp1.Rows(0)("Cost")) & "," _
                                    & dalUtility.Parse(DTtemp1.Rows(0)("LaborCost")) & ")  "
                                                dal.Insert(strQuery)

                                            End If


                                        End If
                                    End If


                                    ' The view here is qryBudgetReportDrBottomAdjCost, while the
                                    ' label text reads '(Door Bottom Adjustment)'.
                                    strQuery = " SELECT (Description + '(Door Bottom Adjustment)') as Description1,Description,Cost,LaborCost "
                                    strQuery += " FROM qryBudgetReportDrBottomAdjCost "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                    & " AND Facility=? " _
                           & " AND Building=?"

                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))
                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then
                                            ' The same hwDoorBottomQty that repeated the door
                                            ' bottom detail rows repeats these adjustment rows.
                                            Integer.TryParse(DT1.Rows(0)("hwDoorBottomQty").ToString(), cnt)
                                            If cnt > 0 Then

                                                For i = 0 To cnt - 1
                                                    strQuery = " Insert into rptDoorBottomAdjustment(Description,qty,MaterialCost,LaborCost) Values(" _
                                                      & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                                      & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                               & dalUtility.Parse(CType(Double.Parse(DTtemp1.Rows(0)("Cost")), Double)) & "," _
                                               & dalUtility.Parse(CType(Double.Parse(DTtemp1.Rows(0)("LaborCost")), Double)) & ")  "
                                                    dal.Insert(strQuery)
                                                Next
                                            Else

                                                strQuery = " Insert into rptDoorBottomAdjustment(Description,qty,MaterialCost,LaborCost) Values(" _
                                & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                 & dalUtility.Parse(DTtemp1.Rows(0)("Cost")) & "," _
                                & dalUtility.Parse(DTtemp1.Rows(0)("LaborCost")) & ")  "
                                                dal.Insert(strQuery)

                                            End If


                                        End If
                                    End If


                                    ' Pair hardware adjustment, like the pair hardware detail, is
                                    ' written at most once per opening.
                                    strQuery = " SELECT (Description + '(Pair Hardware Adjustment)') as Description1,Description,Cost,LaborCost "
                                    strQuery += " FROM qryBudgetReportPairHwAdjCost "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                    & " AND Facility=? " _
                           & " AND Building=?"

                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))
                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then


                                            ' No quantity is read here, so the raw Cost and
                                            ' LaborCost go straight into the single row.
                                            strQuery = " Insert into rptPairHardwareAdjustment(Description,qty,MaterialCost,LaborCost) Values(" _
                                               & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                               & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                        & dalUtility.Parse(DTtemp1.Rows(0)("Cost")) & "," _
                                        & dalUtility.Parse(DTtemp1.Rows(0)("LaborCost")) & ")  "
                                            dal.Insert(strQuery)

                                        End If
                                    End If

                                    ' Exit device adjustments repeat by hwExitDeviceQty, like the
                                    ' exit device details.
                                    strQuery = " SELECT (Description + '(Exit Device Adjustment)') as Description1,Description,Cost,LaborCost "
                                    strQuery += " FROM qryBudgetReportExitDeviceAdjCost "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                    & " AND Facility=? " _
                           & " AND Building=?"

                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))
                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then
                                            ' For example, hwExitDeviceQty 0 or blank gives one
                                            ' adjustment row with raw costs.
                                            Integer.TryParse(DT1.Rows(0)("hwExitDeviceQty").ToString(), cnt)
                                            If cnt > 0 Then

                                                For i = 0 To cnt - 1
                                                    strQuery = " Insert into rptExitDeviceAdjustment(Description,qty,MaterialCost,LaborCost) Values(" _
                                                      & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                                      & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                               & dalUtility.Parse(CType(Double.Parse(DTtemp1.Rows(0)("Cost")), Double)) & "," _
                                               & dalUtility.Parse(CType(Double.Parse(DTtemp1.Rows(0)("LaborCost")), Double)) & ")  "
                                                    dal.Insert(strQuery)
                                                Next
                                            Else
                                                strQuery = " Insert into rptExitDeviceAdjustment(Description,qty,MaterialCost,LaborCost) Values(" _
                                                  & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                                  & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                           & dalUtility.Parse(DTtemp1.Rows(0)("Cost")) & "," _
                                           & dalUtility.Parse(DTtemp1.Rows(0)("LaborCost")) & ")  "
                                                dal.Insert(strQuery)

                                            End If

                                        End If
                                    End If


                                    ' Here the label is a prefix: 'Coordinator Cost(' +
                                    ' Description + ')'.
                                    strQuery = " SELECT ('Coordinator Cost('+Description+')') as Description1,Description,MaterialCost,LaborCost "
                                    ' The Coordinator label wraps Description, so a Null
                                    ' Description makes the whole label Null under Access '+'
                                    ' rules.
                                    strQuery += " FROM qryBudgetReportCoordinatorCost "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                    & " AND Facility=? " _
                                    & " AND Building=?"
                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))

                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then


                                            ' Coordinator cost is written once, with no quantity.
                                            strQuery = " Insert into rptCoordinatorCost(Description,qty,MaterialCost,LaborCost) Values(" _
                                              & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                              & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                       & dalUtility.Parse(DTtemp1.Rows(0)("MaterialCost")) & "," _
                                       & dalUtility.Parse(DTtemp1.Rows(0)("LaborCost")) & ")  "
                                            dal.Insert(strQuery)

                                        End If
                                    End If


                                    ' Frame damage is a single row per opening when the view
                                    ' returns one.
                                    strQuery = " SELECT (Description +'(Frame Damage)') as Description1,Description,MaterialCost,LaborCost "
                                    strQuery += " FROM qryBudgetReportFrameDamageCost "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                    & " AND Facility=? " _
                                    & " AND Building=?"
                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))

                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then


                                            ' The frame damage row uses the MaterialCost and
                                            ' LaborCost column names, as do all the damage and
                                            ' condition items that follow.
                                            strQuery = " Insert into rptFrameDamageCost(Description,qty,MaterialCost,LaborCost) Values(" _
                                              & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                              & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                       & dalUtility.Parse(DTtemp1.Rows(0)("MaterialCost")) & "," _
                                       & dalUtility.Parse(DTtemp1.Rows(0)("LaborCost")) & ")  "
                                            dal.Insert(strQuery)

                                        End If
                                    End If

                                    ' Excessive holes are written once, labeled with the '(Frame
                                    ' Excessive Holes)' suffix.
                                    strQuery = " SELECT (Description +'(Frame Excessive Holes)') as Description1,Description,MaterialCost,LaborCost "
                                    strQuery += " FROM qryBudgetReportFrameExcessiveHoles "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                    & " AND Facility=? " _
                                    & " AND Building=?"
                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))

                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then


                                            ' The plain Description goes into qty here too, so the
                                            ' qty column holds text rather than a number for all
                                            ' of these rows.
                                            strQuery = " Insert into rptFrameExcessiveHoles(Description,qty,MaterialCost,LaborCost) Values(" _
                                              & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                              & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                       & dalUtility.Parse(DTtemp1.Rows(0)("MaterialCost")) & "," _
                                       & dalUtility.Parse(DTtemp1.Rows(0)("LaborCost")) & ")  "
                                            dal.Insert(strQuery)

                                        End If
                                    End If

                                    ' Drywall rows are prefixed with 'Drywall Penetration ' rather
                                    ' than given a suffix.
                                    strQuery = " SELECT ('Drywall Penetration ' + Description) as Description1, Description,MaterialCost,LaborCost "
                                    ' The drywall query has the same filter as every other item.
                                    strQuery += " FROM qryBudgetReportDrywallCost "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                    & " AND Facility=? " _
                                    & " AND Building=?"
                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))

                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then


                                            ' Drywall is written once per opening when the view
                                            ' returns a row.
                                            strQuery = " Insert into rptDryWallCost(Description,qty,MaterialCost,LaborCost) " _
                                              & " Values(" _
                                              & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                              & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                       & dalUtility.Parse(DTtemp1.Rows(0)("MaterialCost")) & "," _
                                       & dalUtility.Parse(DTtemp1.Rows(0)("LaborCost")) & ")  "
                                            dal.Insert(strQuery)

                                        End If
                                    End If

                                    ' Vision rows repeat per drVisionLightQty. For example, 2
                                    ' lights give two rows.
                                    strQuery = " SELECT Description as Description1,Description,MaterialCost,LaborCost "
                                    ' The vision query selects Description twice, once aliased as
                                    ' Description1, so both text columns hold the same value.
                                    strQuery += " FROM qryBudgetReportDoorVisionCost "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                    & " AND Facility=? " _
                                    & " AND Building=?"
                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))

                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then

                                            ' A blank or 0 drVisionLightQty falls back to one
                                            ' vision row with the raw costs.
                                            Integer.TryParse(DT1.Rows(0)("drVisionLightQty").ToString(), cnt)


                                            If cnt > 0 Then

                                                For i = 0 To (cnt) - 1
                                                    strQuery = " Insert into rptDoorVisionCost(Description,qty,MaterialCost,LaborCost) " _
                                               & " Values(" _
                                              & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                              & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                               & dalUtility.Parse(CType(Double.Parse(DTtemp1.Rows(0)("MaterialCost")), Double)) & "," _
                                               & dalUtility.Parse(CType(Double.Parse(DTtemp1.Rows(0)("LaborCost")), Double)) & ")  "
                                                    dal.Insert(strQuery)
                                                Next
                                            Else
                                                strQuery = " Insert into rptDoorVisionCost(Description,qty,MaterialCost,LaborCost) " _
                                               & " Values(" _
                                              & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                              & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                               & dalUtility.Parse(DTtemp1.Rows(0)("MaterialCost")) & "," _
                                               & dalUtility.Parse(DTtemp1.Rows(0)("LaborCost")) & ")  "
                                                dal.Insert(strQuery)
                                            End If


                                        End If
                                    End If

                                    ' The margin label wraps the description as 'Adjustment ' +
                                    ' Description + '(Excessive Margin)'.
                                    strQuery = " SELECT ('Adjustment '+Description +'(Excessive Margin)') as Description1 ,Description,MaterialCost,LaborCost "
                                    ' Margin rows come from qryBudgetReportExcessiveMargin with
                                    ' the usual three filters.
                                    strQuery += " FROM qryBudgetReportExcessiveMargin "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                    & " AND Facility=? " _
                                    & " AND Building=?"
                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))

                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then


                                            ' The margin row is written once per opening.
                                            strQuery = " Insert into rptDoorExcessiveMargin(Description,qty,MaterialCost,LaborCost) " _
                                               & " Values(" _
                                              & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                              & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                       & dalUtility.Parse(DTtemp1.Rows(0)("MaterialCost")) & "," _
                                       & dalUtility.Parse(DTtemp1.Rows(0)("LaborCost")) & ")  "
                                            dal.Insert(strQuery)

                                        End If
                                    End If


                                    ' The undercut label uses the '(Excessive Under Cut)' suffix.
                                    strQuery = " SELECT (Description +'(Excessive Under Cut)') as  Description1,Description,MaterialCost,LaborCost "
                                    strQuery += " FROM qryBudgetReportExUnderCut "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                    & " AND Facility=? " _
                                    & " AND Building=?"
                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))

                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then
                                            ' Undercut rows repeat per drExcessiveUndercutQty,
                                            ' with a single row when that quantity is missing or
                                            ' 0.
                                            Integer.TryParse(DT1.Rows(0)("drExcessiveUndercutQty").ToString(), cnt)

                                            If cnt > 0 Then

                                                For i = 0 To cnt - 1
                                                    strQuery = " Insert into rptDoorSignage(Description,qty,MaterialCost,LaborCost) " _
                                   & " Values(" _
                                  & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                  & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                  & dalUtility.Parse(CType(Double.Parse(DTtemp1.Rows(0)("MaterialCost")), Double)) & "," _
                                  & dalUtility.Parse(CType(Double.Parse(DTtemp1.Rows(0)("LaborCost")), Double)) & ")  "
                                                    dal.Insert(strQuery)
                                                Next
                                            Else
                                                strQuery = " Insert into rptDoorSignage(Description,qty,MaterialCost,LaborCost) " _
                                   & " Values(" _
                                  & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                  & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                  & dalUtility.Parse(DTtemp1.Rows(0)("MaterialCost")) & "," _
                                  & dalUtility.Parse(DTtemp1.Rows(0)("LaborCost")) & ")  "
                                                dal.Insert(strQuery)
                                            End If
                                        End If
                                    End If

                                    ' Signage is looked up with the same filter and is written
                                    ' once.
                                    strQuery = " SELECT (Description +'(Signage)') as  Description1,Description,MaterialCost,LaborCost "
                                    strQuery += " FROM qryBudgetReportDoorSignage "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                    & " AND Facility=? " _
                                    & " AND Building=?"
                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))

                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then

                                            ' Signage is a single row, with no quantity read.
                                            strQuery = " Insert into rptDoorSignage(Description,qty,MaterialCost,LaborCost) " _
                                                & " Values(" _
                                              & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                              & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                       & dalUtility.Parse(DTtemp1.Rows(0)("MaterialCost")) & "," _
                                       & dalUtility.Parse(DTtemp1.Rows(0)("LaborCost")) & ")  "
                                            dal.Insert(strQuery)

                                        End If
                                    End If

                                    ' The door damage view is queried independently of the
                                    ' replacement logic below.
                                    strQuery = " SELECT (Description +'(Door Damage)') as  Description1,Description,MaterialCost,LaborCost "
                                    strQuery += " FROM qryBudgetReportDoorDamage "
                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                    & " AND Facility=? " _
                                    & " AND Building=?"
                                    DTtemp1 = GetOpeningRows(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))

                                    If Not IsNothing(DTtemp1) Then

                                        If DTtemp1.Rows.Count > 0 Then

                                            ' This row is written whenever the view returns one.
                                            ' The door replacement rows further down go into the
                                            ' same rptDoorDamage table in addition to it.
                                            strQuery = " Insert into rptDoorDamage(Description,qty,MaterialCost,LaborCost) " _
                                             & " Values(" _
                                              & dalUtility.Parse(DTtemp1.Rows(0)("Description1")) & "," _
                                              & dalUtility.Parse(DTtemp1.Rows(0)("Description")) & "," _
                                       & dalUtility.Parse(DTtemp1.Rows(0)("MaterialCost")) & "," _
                                       & dalUtility.Parse(DTtemp1.Rows(0)("LaborCost")) & ")  "
                                            dal.Insert(strQuery)

                                        End If
                                    End If

                                    ' drDamageDescr here holds the frame type's description, such
                                    ' as 'Pair' or 'Single'. It is not the drDamageDescr column of
                                    ' DT1 that is tested further down; the two share a name but
                                    ' are compared against different values.
                                    Dim drDamageDescr As String = ""

                                    If Not IsDBNull(DT1.Rows(0)("frmType").ToString()) Then

                                        ' The frame type is looked up only for a non-empty
                                        ' frmType. Otherwise drDamageDescr stays empty, and none
                                        ' of the Pair, Dual Egress, Dutch or Single branches below
                                        ' apply.
                                        If (Not DT1.Rows(0)("frmType").ToString = "") Then

                                            Dim dService As dalFrameType = New dalFrameType
                                            Dim dataService As dalFrameTypeDA = New dalFrameTypeDA
                                            ' frmType is passed as text. If the lookup returns
                                            ' Nothing, drDamageDescr stays empty.
                                            dService = dataService.GetByAssosiacId(DT1.Rows(0)("frmType").ToString)

                                            If Not IsNothing(dService) Then
                                                drDamageDescr = dService.Description
                                            End If
                                        End If


                                    End If
                                    ' This stays 0 unless a door label is found and its
                                    ' description parses as a whole number.
                                    Dim drdamageServey As Integer = 0
                                    Dim dlService As dalDoorLabel = New dalDoorLabel
                                    Dim dlataService As dalDoorLabelDA = New dalDoorLabelDA
                                    If Not IsDBNull(DT1.Rows(0)("drLabel").ToString) Then
                                        If DT1.Rows(0)("drLabel").ToString <> String.Empty Then
                                            ' drLabel is passed as its raw Object value, while
                                            ' frmType above is passed as text.
                                            dlService = dlataService.GetByAssosiacId(DT1.Rows(0)("drLabel"))

                                            If Not IsNothing(dlService) Then

                                                ' A non-numeric label description leaves the value
                                                ' at 0, which skips both replacement-cost branches.
                                                Integer.TryParse(dlService.Description, drdamageServey)

                                            End If
                                        End If

                                    End If

                                    If Not IsDBNull(DT1.Rows(0)("drDamageDescr").ToString) Then

                                        ' This comparison is exact and case-sensitive: only the
                                        ' text 'Replace' triggers door replacement. The fire-pin
                                        ' check above upper-cases and trims its value instead.
                                        If DT1.Rows(0)("drDamageDescr").ToString.Equals("Replace") Then

                                            ' drReplaceQty is parsed only when the column has
                                            ' text. TryParse writes 0 when the text is not a whole
                                            ' number.
                                            If Not DT1.Rows(0)("drReplaceLeafQty").ToString = String.Empty Then

                                                Integer.TryParse(DT1.Rows(0)("drReplaceLeafQty").ToString, drReplaceQty)

                                            End If
                                            ' drdamageServey comes from the door label
                                            ' description. Above 20, replacement costs are scaled
                                            ' by 1.5. At exactly 20, the base cost is used. Below
                                            ' 20, or for a non-numeric label (parsed as 0), no
                                            ' replace row comes from
                                            ' qryBudgetReportDoorDamageReplace.
                                            If drdamageServey > 20 Then

                                                ' Or and And are the non-short-circuit Boolean
                                                ' operators, and the parentheses group the two frame
                                                ' types. The multiplied form therefore needs both a
                                                ' Pair or Dual Egress frame and a leaf count above
                                                ' 0.
                                                If (drDamageDescr.Equals("Pair") Or drDamageDescr.Equals("Dual Egress")) And drReplaceQty > 0 Then
                                                    ' The insert has no VALUES list; its rows come from
                                                    ' the SELECT appended next.
                                                    strQuery = " Insert into rptDoorDamage(Description,qty,MaterialCost,LaborCost) "
                                                    ' For a Pair or Dual Egress opening with a leaf
                                                    ' count, the 1.5 factor is also multiplied by
                                                    ' drReplaceQty. For example, MaterialCost 800,
                                                    ' LaborCost 200 and 2 leaves give 800 × 1.5 × 2 =
                                                    ' 2400 material and 600 labor.
                                                    strQuery = strQuery & " SELECT Description +'(Door Replace)' ,Description,(MaterialCost*1.5*" & drReplaceQty & "),(LaborCost*1.5*" & drReplaceQty & ") "
                                                    strQuery += " FROM qryBudgetReportDoorDamageReplace "
                                                    ' drReplaceQty is placed into the SELECT as literal
                                                    ' text, while the door key, Facility and Building
                                                    ' stay as placeholders bound from OpeningFilter.
                                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                                    & " AND Facility=? " _
                                                    & " AND Building=?"
                                                    ' This is an INSERT ... SELECT. It writes one
                                                    ' rptDoorDamage row for each row the query returns,
                                                    ' not just the first.
                                                    ExecuteOpeningCommand(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))
                                                Else
                                                    strQuery = " Insert into rptDoorDamage(Description,qty,MaterialCost,LaborCost) "
                                                    ' This is the single-leaf form, also used when the
                                                    ' opening is a pair but drReplaceQty is 0. For
                                                    ' example, MaterialCost 800 becomes 1200.
                                                    strQuery += " SELECT Description +'(Door Replace)' ,Description,(MaterialCost*1.5),(LaborCost*1.5) "
                                                    ' Here only the fixed 1.5 factor is in the SQL text;
                                                    ' the three filter values are bound as parameters.
                                                    strQuery += " FROM qryBudgetReportDoorDamageReplace "
                                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                                    & " AND Facility=? " _
                                                    & " AND Building=?"
                                                    ' If qryBudgetReportDoorDamageReplace returns no
                                                    ' row, this statement writes nothing and raises no
                                                    ' error.
                                                    ExecuteOpeningCommand(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))
                                                End If

                                            ElseIf drdamageServey = 20 Then

                                                If (drDamageDescr.Equals("Pair") Or drDamageDescr.Equals("Dual Egress")) And drReplaceQty > 0 Then
                                                    strQuery = " Insert into rptDoorDamage(Description,qty,MaterialCost,LaborCost) "
                                                    ' At a label value of exactly 20, the cost is scaled
                                                    ' by the leaf count only. For example, MaterialCost
                                                    ' 800 with 2 leaves gives 1600.
                                                    strQuery = strQuery & " SELECT Description +'(Door Replace)' ,Description,(MaterialCost*" & drReplaceQty & "),(LaborCost*" & drReplaceQty & ") "
                                                    strQuery += " FROM qryBudgetReportDoorDamageReplace "
                                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                                    & " AND Facility=? " _
                                                    & " AND Building=?"
                                                    ExecuteOpeningCommand(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))
                                                Else
                                                    strQuery = " Insert into rptDoorDamage(Description,qty,MaterialCost,LaborCost) "
                                                    ' At exactly 20, with a single leaf or no leaf
                                                    ' count, the base cost is copied unchanged. For
                                                    ' example, MaterialCost 800 stays 800.
                                                    strQuery += " SELECT Description +'(Door Replace)' ,Description,(MaterialCost),(LaborCost) "
                                                    strQuery += " FROM qryBudgetReportDoorDamageReplace "
                                                    strQuery += " WHERE (cstr(Door) + DoorAlpha)=?  " _
                                                    & " AND Facility=? " _
                                                    & " AND Building=?"
                                                    ExecuteOpeningCommand(strQuery, OpeningFilter(Me.dgvDetails.Rows(r)))
                                                End If

                                            End If

                                            ' The additional replacement cost needs both a width
                                            ' and a height. It is written whenever drDamageDescr
                                            ' is 'Replace', independent of which label branch ran
                                            ' above.
                                            If Not DT1.Rows(0)("drW").ToString() = "" And Not DT1.Rows(0)("drH").ToString() = "" Then


                                                Dim doorhService As dalDoorHeight = New dalDoorHeight
                                                Dim doorHdataservice As dalDoorHeightDA = New dalDoorHeightDA
                                                ' Only drH goes through a lookup; drW is used as
                                                ' stored. If the lookup returns Nothing, neither
                                                ' branch runs and doorReplaceCost stays 0.
                                                doorhService = doorHdataservice.GetByAssosiacId(DT1.Rows(0)("drH"))

                                                ' Pair, Dual Egress and Dutch frames are costed as
                                                ' two standard doors. Note that the 1.5 and
                                                ' leaf-count scaling above only checks Pair and Dual
                                                ' Egress.
                                                If Not IsNothing(doorhService) AndAlso (drDamageDescr.Equals("Pair") Or drDamageDescr.Equals("Dual Egress") Or drDamageDescr.Equals("Dutch")) Then
                                                    drWidth = String.Empty
                                                    drHeight = String.Empty

                                                    ' The empty-text check above already excludes a Null
                                                    ' drW, because DBNull.ToString() gives an empty
                                                    ' string.
                                                    drWidth = DT1.Rows(0)("drW")

                                                    drHeight = doorhService.Description
                                                    ' falseCost is the one-leaf standard cost.
                                                    ' drdamageServey can be 0 here when no numeric label
                                                    ' was found, because this block does not depend on
                                                    ' the label branches above.
                                                    Dim falseCost As Decimal = GetDoorStandardCost(drHeight, drWidth, drdamageServey)

                                                    ' For example, a standard cost of 600 for one leaf
                                                    ' gives a doorReplaceCost of 1200.
                                                    doorReplaceCost = (falseCost * 2)
                                                ElseIf Not IsNothing(doorhService) AndAlso drDamageDescr.Equals("Single") Then
                                                    drWidth = String.Empty
                                                    drHeight = String.Empty

                                                    drWidth = DT1.Rows(0)("drW")

                                                    drHeight = doorhService.Description

                                                    ' A single door takes the standard cost once, with
                                                    ' no factor.
                                                    doorReplaceCost = GetDoorStandardCost(drHeight, drWidth, drdamageServey)

                                                End If
                                                ' The replacement row always carries 0 labor and an
                                                ' empty qty. The cost is placed into the SQL text
                                                ' directly, not passed as a parameter.
                                                strQuery = " Insert into rptDoorReplace(Description,qty,MaterialCost,LaborCost) "
                                                ' doorReplaceCost is a Decimal joined with '&', so
                                                ' its text follows the current culture's number
                                                ' format.
                                                strQuery += "Values('Additional Door Replacement Cost' ,''," & doorReplaceCost & ",0 )"
                                                ' One row is written per opening whose drDamageDescr
                                                ' is 'Replace' and that has both width and height,
                                                ' even when the cost is 0.
                                                dal.Insert(strQuery)


                                            End If

                                        End If

                                    End If
                                End If


                            End If
                        Catch ex As Exception
                            ' Err.Number and Err.Description reflect the caught exception. The
                            ' loop then moves to the next row, and any rows already written for
                            ' this opening stay in place.
                            MsgBox(Err.Number & Err.Description)
                        End Try
                    End If


                Next

                If Not recertcount = 0 Then
                    Dim facCode As Object

                    ' facCode is 'Recert', which matches the first-six-characters check in the
                    ' totals step and adds the flat charge.
                    facCode = "Recert"
                    ' The header's DoorCount column receives recertcount, which the grand total
                    ' later multiplies by 50.
                    strQuery = " Insert Into rptFinalDataHeader(Facility,Building,Door1,Door2,Recert,DoorCount) Values(?,?," + CType(door1, String) + "," + CType(door2, String) + ",'" & facCode & "'," & recertcount & ")"

                    ' Facility and Building are bound by position: FacilityNo, then the building
                    ' text box.
                    ExecuteOpeningCommand(strQuery, FacilityNo.ToString(), txtBldg.Text)


                End If

                If Not hwvalue = 0 Then
                    Dim facCode As Object

                    ' The same label text fills both the protectionID and protectionFinishes
                    ' columns of each row.
                    facCode = "Protection Label"

                    ' One 'Protection Label' row is written per counted label, each with material
                    ' 50 and labor 0. For example, hwvalue 4 gives four rows and 200 material.
                    For index As Object = 0 To hwvalue - 1
                        strQuery = "Insert into rptProtectionDetails (protectionID,protectionFinishes,protectionMaterial,protectionLabor) Values(" _
                                   & dalUtility.Parse(facCode) & "," _
                                   & dalUtility.Parse(facCode) & "," _
                                   & 50 & "," _
                                   & 0 & ")  "

                        dal.Insert(strQuery)

                    Next
                End If


                '''This code is used to insert the Values in our Final Data table
                Dim String1 As Object
                ' The 'NoRecert' header is written only when recertcount is 0, so DoorCount is 0
                ' and no recert charge is added.
                If recertcount = 0 Then
                    String1 = "NoRecert"
                    strQuery = "Insert Into rptFinalDataHeader(Facility,Building,Door1,Door2,Recert,DoorCount) Values(?,?," + CType(door1, String) + "," + CType(door2, String) + ",'" & String1 & "'," & recertcount & ")"

                    ' FacilityNo and txtBldg.Text fill the two placeholders in the same order as
                    ' in the Recert header.
                    ExecuteOpeningCommand(strQuery, FacilityNo.ToString(), txtBldg.Text)

                End If
                Dim dtInner As DataTable = New DataTable

                ' This runs after all detail rows and the single header row have been written.
                InsertAllRecordsToFinalDataTable()


                strQuery = ""
                ' The connection was closed after the recert loop, and the helper methods close
                ' what they open, so it is reopened here for the count and total readers.
                If con.State = ConnectionState.Closed Then
                    con.Open()
                End If
                ' Any exception in this block is dropped by the empty Catch below. Control then
                ' goes straight to Facility_Cost_Report.Show, skipping whatever totals steps had
                ' not run yet.
                Try
                    ' If nothing reached rptFinalData, a single 'N/A' row with Qty 0 is added. The
                    ' report then has at least one line, and the Sum queries below return 0
                    ' instead of Null. Assigning Null to the Integer totals would throw.
                    strQuery = "Select Count(*) From rptFinalData"
                    ' Counting first means the placeholder row is inserted only when the table is
                    ' empty.
                    Dim countCmd As OleDbCommand = New OleDbCommand(strQuery, con)
                    Dim countReader As OleDbDataReader = countCmd.ExecuteReader()
                    If countReader.Read() Then
                        ' test holds the count as an Object, so comparing it to 0 is a late-bound
                        ' numeric comparison.
                        Dim test = countReader(0)
                        If test = 0 Then
                            ' A Qty of 0 makes this row contribute nothing to either Sum.
                            strQuery = "Insert Into rptFinalData (Description,Qty,MaterialCost,LaborCost) Values('N/A',0,0,0)"
                            ' The placeholder row goes through dal, as the detail rows did, while
                            ' the count just read used the shared connection.
                            dal.Insert(strQuery)
                        End If

                    End If
                    countReader.Close()

                    'delete the record from GrandTotal table
                    Dim totalMaterialCost As Integer
                    ' The totals are Integers, so each Sum result is converted with Visual Basic's
                    ' implicit rounding, which is to nearest with ties to even. For example,
                    ' 1234.5 becomes 1234 and 1235.5 becomes 1236. Cents are gone before the grand
                    ' total is built.
                    Dim totalLaborCost As Integer
                    Dim totalChargeSheetcost As Integer

                    ' chargeSheetCalculation holds the header's DoorCount, which is this run's
                    ' recertcount.
                    Dim chargeSheetCalculation As Integer

                    ' GrandTotal is cleared before the insert below, so it holds only this run's
                    ' totals.
                    strSql = "Delete From GrandTotal"
                    ' The delete runs before the sums. If a sum fails afterwards, GrandTotal is
                    ' left empty rather than holding the previous run's row.
                    dal.Delete(strSql)
                    'calculate total material cost

                    strSql = "Select sum(Qty*materialcost) From rptFinalData"
                    ' These commands use the shared connection opened above, not the helper
                    ' methods.
                    cmd = New OleDbCommand(strSql, con)
                    dr = cmd.ExecuteReader()
                    If dr.Read() Then
                        ' With the placeholder row present, the Sum is never Null.
                        totalMaterialCost = dr(0)
                    End If
                    dr.Close()
                    'calculate total Labor Cost

                    strSql = "Select sum(Qty*laborcost) From rptFinalData"
                    cmd = New OleDbCommand(strSql, con)
                    dr = cmd.ExecuteReader()
                    If dr.Read() Then
                        ' Like the material total, the labor Sum is rounded to an Integer on
                        ' assignment.
                        totalLaborCost = dr(0)
                    End If
                    dr.Close()
                    'calculate total charge sheet cost
                    strSql = "Select DoorCount,Recert From rptFinalDataHeader"
                    ' Only the first header row is read. This run writes exactly one header row,
                    ' because the 'Recert' insert runs only when recertcount is not 0 and the
                    ' 'NoRecert' insert runs only when it is 0. DoorCount carries recertcount.
                    cmd = New OleDbCommand(strSql, con)
                    dr = cmd.ExecuteReader()
                    If dr.Read() Then
                        chargeSheetCalculation = dr(0)

                        ' Only the first six characters are checked. 'Recert' matches, but
                        ' 'NoRecert' starts with 'NoRece' and does not. A match adds the flat 22 ×
                        ' 50 = 1100 charge.
                        If Mid(dr(1), 1, 6) = "Recert" Then
                            totalChargeSheetcost = 22 * 50
                        Else
                            totalChargeSheetcost = 0
                        End If

                    End If
                    dr.Close()

                    ' The connection is closed before the GrandTotal insert, which goes through
                    ' dal rather than the shared connection.
                    con.Close()
                    'insert the total cost in GrandTotal table
                    strSql = "Insert Into GrandTotal(GrandTotal,MaterialTotal,LaborTotal) Values(" & totalMaterialCost + totalLaborCost + (chargeSheetCalculation * 50) + totalChargeSheetcost & "," & totalMaterialCost & "," & totalLaborCost & ")"

                    ' The grand total adds four parts: material, labor, DoorCount × 50, and the
                    ' fixed recert charge. For example, material 400, labor 300, DoorCount 3 and a
                    ' 'Recert' header give 400 + 300 + 150 + 1100 = 1950. With a 'NoRecert'
                    ' header, DoorCount is 0 and the charge is 0, so the same costs give 700.
                    dal.Insert(strSql)
                    ' This reset runs only when the totals block finishes without an exception.
                    ' The reset after the report is shown covers the other path.
                    Me.Cursor = Cursors.Default
                Catch ex As Exception
                End Try


                ' The report form is shown even when the totals step failed, because the inner
                ' Catch dropped the error.
                Facility_Cost_Report.Show()
            End If

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' Errors outside the per-opening Try end the handler here. Report rows written before
            ' the error stay in place, and the report form is not shown if the error came before
            ' the Show call.
            MsgBox(Err.Number & Err.Description)

        Finally

            ' The Finally block also runs on the Exit Sub returns above, so the shared connection
            ' is closed on every path out of the handler.
            If con.State = ConnectionState.Open Then
                con.Close()
            End If

        End Try


    End Sub

    ''' <summary>
    ''' The values come out in the order Door, Facility, Building. Every cost query below lists its
    ''' placeholders in that same order: door key first, then Facility, then Building. Reordering
    ''' either side breaks every lookup.
    ''' </summary>
    Private Function OpeningFilter(ByVal row As DataGridViewRow) As Object()
        ' Convert.ToString turns an empty cell into an empty string rather than Nothing, so these
        ' three parameters are never NULL.
        Return New Object() {Convert.ToString(row.Cells("Door").Value), Convert.ToString(row.Cells("Facility").Value), Convert.ToString(row.Cells("Building").Value)}
    End Function

    ''' <summary>
    ''' Returns the rows for a parameterised query, or Nothing if anything fails. The connection is
    ''' opened only if it was closed, and closed only if this call opened it, so an open connection
    ''' held by the caller stays open.
    ''' </summary>
    Private Function GetOpeningRows(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        ' A new table per call means callers get only this query's rows. An empty result gives a
        ' table with no rows, not Nothing.
        Dim table As New DataTable
        Dim opened As Boolean = False
        Try
            ' Only the Closed state triggers an Open. A connection that is already open is used as
            ' it is.
            If con.State = ConnectionState.Closed Then
                con.Open()
                opened = True
            End If
            ' Using disposes the command and the adapter even when Fill throws.
            Using command As New OleDbCommand(sql, con)
                AddPositionalParameters(command, values)
                Using adapter As New OleDbDataAdapter(command)
                    ' Fill leaves an already-open connection open, so closing it is left to the
                    ' Finally block and the opened flag.
                    adapter.Fill(table)
                End Using
            End Using
        Catch ex As Exception
            ' Returning from the Catch still runs the Finally block, so a connection this call
            ' opened is closed.
            Return Nothing
        Finally
            If opened Then con.Close()
        End Try
        ' The table is returned only when Fill completed; every failure path has already returned
        ' Nothing.
        Return table
    End Function

    ''' <summary>
    ''' Runs a parameterised non-query with the same open-and-close rule as GetOpeningRows. There is
    ''' no Catch here, so errors reach the caller.
    ''' </summary>
    Private Sub ExecuteOpeningCommand(ByVal sql As String, ByVal ParamArray values() As Object)
        Dim opened As Boolean = False
        ' Without a Catch, an exception skips the remaining statements of the caller's current
        ' step. The Finally still closes a connection this call opened.
        Try
            If con.State = ConnectionState.Closed Then
                con.Open()
                opened = True
            End If
            Using command As New OleDbCommand(sql, con)
                AddPositionalParameters(command, values)
                ' The affected-row count is discarded. An INSERT ... SELECT that matches nothing
                ' writes no rows and raises no error.
                command.ExecuteNonQuery()
            End Using
        Finally
            If opened Then con.Close()
        End Try
    End Sub

    Private Sub AddPositionalParameters(ByVal command As OleDbCommand, ByVal values() As Object)
        ' An empty array adds no parameters, which suits only SQL without placeholders.
        For index As Integer = 0 To values.Length - 1
            ' A Nothing value is sent as DBNull.Value, so a '=' comparison against it in Access
            ' SQL matches no row. OpeningFilter passes strings, so its three values bind as text.
            command.Parameters.AddWithValue("@p" & index.ToString(), If(values(index), DBNull.Value))
        Next
    End Sub


End Class
