' Builds the office report data from the doors listed in the preview grid, then opens the report
' form. On click, the handler empties tblOfficeReport and tblPreviewFormGrid over the connection
' con and copies every grid row into tblPreviewFormGrid. Then, for each checked row, it runs five
' lookups keyed on facility, building, floor and door, and merges their first rows into one
' dalOfficeReport record that dalOfficeReportDA inserts. QuoteSqlValue escapes each grid value
' placed into those lookup strings. The clear, copy and insert steps run in that order, so the
' report table holds only the checked doors from the latest click.
Imports System.Data.OleDb

Partial Public Class PreviewForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does nothing at all when the grid has no rows: the tables are not cleared and the report
    ''' form is not opened. Any exception in the work below is caught once, so a failure on one door
    ''' stops the loop for all later doors. Records already inserted for earlier doors stay in
    ''' tblOfficeReport, and the report form is not shown.
    ''' </summary>
    Private Sub btnOffReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOffReport.Click


        Dim dtOffReport As DataTable = Nothing
        Dim dtOfficeItemChild As DataTable = Nothing
        Dim dtOfficeItem As DataTable = Nothing
        Dim dtHardWareDoorItem As DataTable = Nothing
        Dim dtHardwareFinished As DataTable = Nothing

        ' One query helper serves all five per-door lookups. Each GetAll call returns a fresh
        ' table that replaces the one assigned just before it in the loop.
        Dim dalQuery As New dalQuery
        ' A new record object is created for every checked door. A field is only set when its
        ' query returns a row, so any field not set for the current door keeps its default value.
        Dim OffReportDal As New dalOfficeReport
        ' Writes each finished record with Insert. It is created once and reused for every checked
        ' door, while the record it receives is rebuilt for each door.
        Dim OffReportDalDA As New dalOfficeReportDA
        ' Holds the result of the transom wire glass lookup. It is reassigned on every door whose
        ' facility row has that column set, and the lookup object below performs the search.
        Dim frmTransWirGlsDal As New dalFrameGlassType
        Dim frmTranswiregDalDA As New dalFrameGlassTypeDA
        ' Declared as Object and used as the counter of both loops, so it is passed to the Rows
        ' and Cells indexers as an Object rather than as an Integer.
        Dim i As Object

        Try
            ' Only the button's cursor changes, not the form's. It is restored on both the success
            ' path and the error path.
            btnOffReport.Cursor = Cursors.WaitCursor
            If Me.dgvDetails.Rows.Count <> 0 Then

                ' The flag is set to 1 as soon as the grid has rows, before any database work. It
                ' therefore stays set even if a later step throws and the report is never shown.
                officereportshow = 1
                ' Both deletes and the grid copy run on this one open connection through the
                ' shared cmd and cSQL members. Opening it again while it is already open would
                ' raise an error that the catch block reports.
                Call con.Open()

                ' Del tblOfficeReport
                cSQL = "Delete From tblOfficeReport"
                ' The delete has no WHERE clause, so every earlier report row is removed. After
                ' this click the table contains only the records inserted by the loop below.
                cmd = New OleDbCommand(cSQL, con)
                cmd.ExecuteNonQuery()

                ' Del tblPreviewFormGrid
                cSQL = "Delete From tblPreviewFormGrid"
                ' Clearing before the copy keeps tblPreviewFormGrid a one-to-one image of the
                ' grid. Without the delete, each click would append duplicate rows.
                cmd = New OleDbCommand(cSQL, con)
                cmd.ExecuteNonQuery()

                ' Every row is copied, checked or not, together with its checkbox state. Only the
                ' per-door report loop further down filters on the checkbox.
                For i = 0 To dgvDetails.Rows.Count - 1
                    ' OleDb binds ? placeholders by position, not by name. The four AddWithValue
                    ' calls must stay in the same order as the column list, and the "@" names are
                    ' only labels.
                    cSQL = "Insert Into tblPreviewFormGrid(Line,Facility,Door,Checkbox) values(?,?,?,?)"
                    cmd = New OleDbCommand(cSQL, con)
                    ' The grid's Survey_Order cell is stored in the Line column. For example, a
                    ' row showing order 3 is written with Line = 3.
                    cmd.Parameters.AddWithValue("@Line", dgvDetails.Rows(i).Cells("Survey_Order").Value)
                    cmd.Parameters.AddWithValue("@Facility", dgvDetails.Rows(i).Cells("Facility").Value)
                    cmd.Parameters.AddWithValue("@Door", dgvDetails.Rows(i).Cells("Door").Value)
                    cmd.Parameters.AddWithValue("@Checkbox", dgvDetails.Rows(i).Cells("Checkbox").Value)
                    cmd.ExecuteNonQuery()
                Next

                ' The connection is closed once the grid copy finishes. If anything above throws,
                ' the catch block closes it instead.
                Call con.Close()


                For i = 0 To Me.dgvDetails.Rows.Count - 1
                    ' Only checked rows produce a report record. Unchecked rows were still copied
                    ' above, but they are skipped here.
                    If Me.dgvDetails.Rows(i).Cells("Checkbox").Value = True Then

                        dtOffReport = New DataTable
                        dtOfficeItemChild = New DataTable
                        dtOfficeItem = New DataTable
                        dtHardWareDoorItem = New DataTable
                        dtHardwareFinished = New DataTable
                        ' A new record per door guarantees that fields left unset for this door
                        ' cannot inherit values from the previous door.
                        OffReportDal = New dalOfficeReport


                        ' All five lookups filter on the same four grid cells: Facility, Building,
                        ' Floor and Door. Each value goes through QuoteSqlValue first, so a
                        ' facility such as St. Mary's becomes 'St. Mary''s' inside the query.
                        dtOffReport = dalQuery.GetAll("Select * From qryFacility WHERE Facility='" & QuoteSqlValue(dgvDetails.Rows(i).Cells("Facility").Value) & "' and Building='" & QuoteSqlValue(dgvDetails.Rows(i).Cells("Building").Value) & "' and Floor='" & QuoteSqlValue(dgvDetails.Rows(i).Cells("Floor").Value) & "' and Door='" & QuoteSqlValue(dgvDetails.Rows(i).Cells("Door").Value) & "'")

                        ' A null table and an empty table are handled the same way: the facility
                        ' fields are skipped, but the frame, door and hardware lookups below still
                        ' run. Only Rows(0) is read, so when several rows match, the extra rows
                        ' are ignored.
                        If Not IsNothing(dtOffReport) Then

                            If dtOffReport.Rows.Count > 0 Then

                                OffReportDal.Facility = dtOffReport.Rows(0)("Facility")
                                ' FacilityId is read by column position, not by name. It is the
                                ' first column of qryFacility, so reordering that query's columns
                                ' changes the value stored here.
                                OffReportDal.FacilityId = dtOffReport.Rows(0).Item(0)
                                OffReportDal.Line = dtOffReport.Rows(0)("Line")
                                OffReportDal.LPID = dtOffReport.Rows(0)("LPID")

                                OffReportDal.Building = dtOffReport.Rows(0)("Building")
                                OffReportDal.CreatedDate = dtOffReport.Rows(0)("CreatedDate")
                                OffReportDal.Door = dtOffReport.Rows(0)("Door")
                                OffReportDal.Floor = dtOffReport.Rows(0)("Floor")

                                OffReportDal.drDamageDescr = dtOffReport.Rows(0)("drDamageDescr")
                                OffReportDal.drDamageLabor = dtOffReport.Rows(0)("drDamageLabor")
                                OffReportDal.drDamagematerial = dtOffReport.Rows(0)("drDamagematerial")

                                ' CBool turns the stored flag into a Boolean. A DBNull in any of
                                ' these CBool columns raises InvalidCastException, which jumps to
                                ' the catch block and ends the whole run.
                                OffReportDal.drExMargin = CBool(dtOffReport.Rows(0)("drExMargin"))
                                OffReportDal.drExMarginLabor = dtOffReport.Rows(0)("drExMarginLabor")
                                OffReportDal.drExMarginMaterial = dtOffReport.Rows(0)("drExMarginMaterial")
                                OffReportDal.drExMarginSize = dtOffReport.Rows(0)("drExMarginSize")
                                OffReportDal.drExUnderCut = CBool(dtOffReport.Rows(0)("drExUnderCut"))
                                OffReportDal.drExUnderCutBottom = CBool(dtOffReport.Rows(0)("drExUnderCutBottom"))
                                OffReportDal.drExUnderCutLabor = dtOffReport.Rows(0)("drExUnderCutLabor")
                                OffReportDal.drExUnderCutMaterial = dtOffReport.Rows(0)("drExUnderCutMaterial")
                                OffReportDal.drExUnderCutOther = dtOffReport.Rows(0)("drExUnderCutOther")
                                OffReportDal.drExUnderCutSizeBottom = dtOffReport.Rows(0)("drExUnderCutSizeBottom")
                                OffReportDal.drExUnderCutSizeUnder = dtOffReport.Rows(0)("drExUnderCutSizeUnder")

                                OffReportDal.drH = dtOffReport.Rows(0)("drH")
                                OffReportDal.drNotes = dtOffReport.Rows(0)("drNotes")

                                OffReportDal.drPressureLabel = CBool(dtOffReport.Rows(0)("drPressureLabel"))
                                OffReportDal.drSmokeLabel = CBool(dtOffReport.Rows(0)("drSmokeLabel"))
                                OffReportDal.drVisionCompl = dtOffReport.Rows(0)("drVisionCompl")
                                OffReportDal.drVisionGlassCut = CBool(dtOffReport.Rows(0)("drVisionGlassCut"))
                                OffReportDal.drVisionLabor = dtOffReport.Rows(0)("drVisionLabor")
                                OffReportDal.drVisionLight = CBool(dtOffReport.Rows(0)("drVisionLight"))
                                OffReportDal.drVisionMaterial = dtOffReport.Rows(0)("drVisionMaterial")
                                OffReportDal.drVisionWireGlass = CBool(dtOffReport.Rows(0)("drVisionWireGlass"))
                                OffReportDal.drW = dtOffReport.Rows(0)("drW")

                                OffReportDal.frmADA = CBool(dtOffReport.Rows(0)("frmADA"))
                                OffReportDal.frmDamage = CBool(dtOffReport.Rows(0)("frmDamage"))
                                OffReportDal.frmDamageLabor = dtOffReport.Rows(0)("frmDamageLabor")
                                OffReportDal.frmDamageMaterial = dtOffReport.Rows(0)("frmDamageMaterial")
                                OffReportDal.frmDW = dtOffReport.Rows(0)("frmDW")

                                OffReportDal.frmDWCost = dtOffReport.Rows(0)("frmDWCost")
                                OffReportDal.frmDWCusH = dtOffReport.Rows(0)("frmDWCusH")
                                OffReportDal.frmDWCusR = dtOffReport.Rows(0)("frmDWCusR")
                                OffReportDal.frmDWCusW = dtOffReport.Rows(0)("frmDWCusW")
                                OffReportDal.frmDWExtH = dtOffReport.Rows(0)("frmDWExtH")
                                OffReportDal.frmDWExtLabor = dtOffReport.Rows(0)("frmDWExtLabor")
                                OffReportDal.frmDWExtMaterial = dtOffReport.Rows(0)("frmDWExtMaterial")

                                OffReportDal.frmDWExtR = dtOffReport.Rows(0)("frmDWExtR")
                                OffReportDal.frmDWExtW = dtOffReport.Rows(0)("frmDWExtW")

                                OffReportDal.frmExtHoles = CBool(dtOffReport.Rows(0)("frmExtHoles"))
                                OffReportDal.frmExHolesMaterial = dtOffReport.Rows(0)("frmExHolesMaterial")
                                OffReportDal.frmExtHolesLabor = dtOffReport.Rows(0)("frmExtHolesLabor")
                                OffReportDal.frmNotes = dtOffReport.Rows(0)("frmNotes")
                                OffReportDal.frmSideLight = CBool(dtOffReport.Rows(0)("frmSideLight"))
                                OffReportDal.frmTransom = CBool(dtOffReport.Rows(0)("frmTransom"))
                                OffReportDal.frmTransomH = dtOffReport.Rows(0)("frmTransomH")
                                OffReportDal.frmTransomLabel = CBool(dtOffReport.Rows(0)("frmTransomLabel"))
                                OffReportDal.frmTransomW = dtOffReport.Rows(0)("frmTransomW")

                                ' A DataRow cell holding DBNull is not Nothing, so this check
                                ' passes for empty cells too. In that case ToString yields an
                                ' empty string, and that empty string is what gets passed to the
                                ' lookup.
                                If Not IsNothing(dtOffReport.Rows(0)("frmTransomWireGlass")) Then
                                    ' The record receives the glass type's Description text, not
                                    ' the id stored in the facility row. The id is passed in its
                                    ' string form.
                                    frmTransWirGlsDal = frmTranswiregDalDA.GetByAssosiacId(dtOffReport.Rows(0)("frmTransomWireGlass").ToString)
                                    If Not IsNothing(frmTransWirGlsDal) Then
                                        ' If the lookup finds nothing, frmTransomWireGlass is left
                                        ' at its default value.
                                        OffReportDal.frmTransomWireGlass = frmTransWirGlsDal.Description
                                    End If
                                End If

                                ' The hardware columns of qryFacility supply flags, completion
                                ' values, costs and labor for each hardware group. The item,
                                ' adjustment and finish text for those groups comes from the two
                                ' hardware queries further down.
                                OffReportDal.hwAdjCost = dtOffReport.Rows(0)("hwAdjCost")
                                OffReportDal.hwCloser = dtOffReport.Rows(0)("hwCloser")
                                OffReportDal.hwCloserCompl = dtOffReport.Rows(0)("hwCloserCompl")
                                OffReportDal.hwCloserCost = dtOffReport.Rows(0)("hwCloserCost")
                                OffReportDal.hwCloserLabor = dtOffReport.Rows(0)("hwCloserLabor")
                                OffReportDal.hwDrBottom = CBool(dtOffReport.Rows(0)("hwDrBottom"))
                                OffReportDal.hwDrBottomCompl = dtOffReport.Rows(0)("hwDrBottomCompl")
                                OffReportDal.hwDrBottomCost = dtOffReport.Rows(0)("hwDrBottomCost")
                                OffReportDal.hwDrBottomLabor = dtOffReport.Rows(0)("hwDrBottomLabor")
                                OffReportDal.hwDrBottomLocation = dtOffReport.Rows(0)("hwDrBottomLocation")
                                OffReportDal.hwDrBottomW = dtOffReport.Rows(0)("hwDrBottomW")

                                OffReportDal.hwExitDevice = CBool(dtOffReport.Rows(0)("hwExitDevice"))
                                OffReportDal.hwExitDeviceCompl = dtOffReport.Rows(0)("hwExitDeviceCompl")

                                OffReportDal.hwExitDeviceCost = dtOffReport.Rows(0)("hwExitDeviceCost")
                                OffReportDal.hwExitDeviceLabor = dtOffReport.Rows(0)("hwExitDeviceLabor")
                                OffReportDal.hwExitDeviceQty = dtOffReport.Rows(0)("hwExitDeviceQty")
                                OffReportDal.hwExitDeviceULLabel = CBool(dtOffReport.Rows(0)("hwExitDeviceULLabel"))
                                OffReportDal.hwFirePen = CBool(dtOffReport.Rows(0)("hwFirePen"))
                                OffReportDal.hwHinge = CBool(dtOffReport.Rows(0)("hwHinge"))
                                OffReportDal.hwHingeCompl = dtOffReport.Rows(0)("hwHingeCompl")
                                OffReportDal.hwHingeCost = dtOffReport.Rows(0)("hwHingeCost")
                                OffReportDal.hwHingeLabor = dtOffReport.Rows(0)("hwHingeLabor")
                                OffReportDal.hwHingeQty = dtOffReport.Rows(0)("hwHingeQty")
                                OffReportDal.hwInstDamaged = CBool(dtOffReport.Rows(0)("hwInstDamaged"))
                                OffReportDal.hwInstMissing = CBool(dtOffReport.Rows(0)("hwInstMissing"))
                                OffReportDal.hwInstReplace = CBool(dtOffReport.Rows(0)("hwInstReplace"))
                                OffReportDal.hwInstRequired = CBool(dtOffReport.Rows(0)("hwInstRequired"))
                                OffReportDal.hwLocks = CBool(dtOffReport.Rows(0)("hwLocks"))
                                OffReportDal.hwLocksCompl = dtOffReport.Rows(0)("hwLocksCompl")
                                OffReportDal.hwLocksCost = dtOffReport.Rows(0)("hwLocksCost")
                                OffReportDal.hwLocksLabor = dtOffReport.Rows(0)("hwLocksLabor")
                                OffReportDal.hwMissingScrews = CBool(dtOffReport.Rows(0)("hwMissingScrews"))
                                OffReportDal.hwNotes = dtOffReport.Rows(0)("hwNotes")
                                OffReportDal.hwPairHW = CBool(dtOffReport.Rows(0)("hwPairHW"))
                                OffReportDal.hwPairHWCompl = dtOffReport.Rows(0)("hwPairHWCompl")
                                OffReportDal.hwPairHWCost = dtOffReport.Rows(0)("hwPairHWCost")
                                OffReportDal.hwPairHWLabor = dtOffReport.Rows(0)("hwPairHWLabor")
                                OffReportDal.hwProtection = CBool(dtOffReport.Rows(0)("hwProtection"))
                                OffReportDal.hwProtectionCompl = dtOffReport.Rows(0)("hwProtectionCompl")
                                OffReportDal.hwProtectionCost = dtOffReport.Rows(0)("hwProtectionCost")
                                OffReportDal.hwProtectionLabor = dtOffReport.Rows(0)("hwProtectionLabor")
                                OffReportDal.hwS88Damaged = CBool(dtOffReport.Rows(0)("hwS88Damaged"))
                                OffReportDal.hwS88Missing = CBool(dtOffReport.Rows(0)("hwS88Missing"))
                                OffReportDal.hwS88Replace = CBool(dtOffReport.Rows(0)("hwS88Replace"))
                                OffReportDal.hwSeal = CBool(dtOffReport.Rows(0)("hwSeal"))
                                OffReportDal.hwSealCompl = dtOffReport.Rows(0)("hwSealCompl")
                                OffReportDal.hwSealCost = dtOffReport.Rows(0)("hwSealCost")
                                OffReportDal.hwSealLabor = dtOffReport.Rows(0)("hwSealLabor")
                                OffReportDal.hwSelfClosing = CBool(dtOffReport.Rows(0)("hwSelfClosing"))
                                OffReportDal.hwSelfLatching = CBool(dtOffReport.Rows(0)("hwSelfLatching"))
                                OffReportDal.hwSmokeSeal = CBool(dtOffReport.Rows(0)("hwSmokeSeal"))
                                OffReportDal.hwStops = dtOffReport.Rows(0)("hwStops")
                                OffReportDal.hwStopsCompl = dtOffReport.Rows(0)("hwStopsCompl")
                                OffReportDal.hwStopsCost = dtOffReport.Rows(0)("hwStopsCost")
                                OffReportDal.hwStopsLabor = dtOffReport.Rows(0)("hwStopsLabor")
                                OffReportDal.hwThruBolt = dtOffReport.Rows(0)("hwThruBolt")
                                OffReportDal.hwULLabel = CBool(dtOffReport.Rows(0)("hwULLabel"))
                            End If
                        End If


                        ' This lookup runs whether or not the facility query matched. A door can
                        ' therefore get frame descriptions even when its facility fields stayed at
                        ' their defaults.
                        dtOfficeItemChild = dalQuery.GetAll("Select * From qryFrame WHERE Facility='" & QuoteSqlValue(dgvDetails.Rows(i).Cells("Facility").Value) & "' and Building='" & QuoteSqlValue(dgvDetails.Rows(i).Cells("Building").Value) & "' and Floor='" & QuoteSqlValue(dgvDetails.Rows(i).Cells("Floor").Value) & "' and Door='" & QuoteSqlValue(dgvDetails.Rows(i).Cells("Door").Value) & "'")
                        If Not IsNothing(dtOfficeItemChild) Then
                            If dtOfficeItemChild.Rows.Count > 0 Then
                                ' The frame query supplies the descriptive text that complements
                                ' the numeric frame fields read from qryFacility, such as drywall,
                                ' extension and excessive-hole descriptions.
                                OffReportDal.frmDWCusInstall = dtOfficeItemChild.Rows(0)("FrameInstallation")

                                OffReportDal.frmDamageDescr = dtOfficeItemChild.Rows(0)("FrameDamage")
                                OffReportDal.frmDWDescr = dtOfficeItemChild.Rows(0)("DryWall")
                                OffReportDal.frmDWExtDescr = dtOfficeItemChild.Rows(0)("FrameExtension")
                                OffReportDal.frmExtHolesDescr = dtOfficeItemChild.Rows(0)("FrameExcessiveHoles")
                                OffReportDal.frmLabel = dtOfficeItemChild.Rows(0)("FrameLabel")
                                OffReportDal.frmMaterials = dtOfficeItemChild.Rows(0)("FrameMaterial")
                                OffReportDal.frmRecert = dtOfficeItemChild.Rows(0)("FrameRecert")
                                OffReportDal.frmType = dtOfficeItemChild.Rows(0)("FrameType")
                            End If
                        End If
                        ' The door query adds the descriptive fields for damage, margin, bottom
                        ' (stored as the undercut description), handling, label, material and
                        ' recert to the dr fields read earlier.
                        dtOfficeItem = dalQuery.GetAll("Select * From qryDoor WHERE Facility='" & QuoteSqlValue(dgvDetails.Rows(i).Cells("Facility").Value) & "' and Building='" & QuoteSqlValue(dgvDetails.Rows(i).Cells("Building").Value) & "' and Floor='" & QuoteSqlValue(dgvDetails.Rows(i).Cells("Floor").Value) & "' and Door='" & QuoteSqlValue(dgvDetails.Rows(i).Cells("Door").Value) & "'")
                        If Not IsNothing(dtOfficeItem) Then
                            If dtOfficeItem.Rows.Count > 0 Then
                                OffReportDal.drDamageItem = dtOfficeItem.Rows(0)("DoorDamage")
                                OffReportDal.drExMarginDescr = dtOfficeItem.Rows(0)("DoorMargin")
                                OffReportDal.drExUnderCutDescr = dtOfficeItem.Rows(0)("DoorBottom")
                                OffReportDal.drHandling = dtOfficeItem.Rows(0)("DoorHandling")
                                OffReportDal.drLabel = dtOfficeItem.Rows(0)("DoorLabel")
                                OffReportDal.drMaterial = dtOfficeItem.Rows(0)("DoorMaterial")
                                OffReportDal.drRecert = dtOfficeItem.Rows(0)("DoorRecert")
                            End If
                        End If
                        ' Fills the adjustment item for each hardware group plus the overall
                        ' Adjustment value. These complement the hwAdjCost and per-group cost
                        ' fields taken from qryFacility.
                        dtHardWareDoorItem = dalQuery.GetAll("Select * From qryHardwareItem WHERE Facility='" & QuoteSqlValue(dgvDetails.Rows(i).Cells("Facility").Value) & "' and Building='" & QuoteSqlValue(dgvDetails.Rows(i).Cells("Building").Value) & "' and Floor='" & QuoteSqlValue(dgvDetails.Rows(i).Cells("Floor").Value) & "' and Door='" & QuoteSqlValue(dgvDetails.Rows(i).Cells("Door").Value) & "'")
                        If Not IsNothing(dtHardWareDoorItem) Then
                            If dtHardWareDoorItem.Rows.Count > 0 Then

                                OffReportDal.hwCloserAdj = dtHardWareDoorItem.Rows(0)("CloserItem")
                                OffReportDal.hwDrBottomAdj = dtHardWareDoorItem.Rows(0)("DoorBottomItem")
                                OffReportDal.hwExitDeviceAdj = dtHardWareDoorItem.Rows(0)("ExitDeviceItem")
                                OffReportDal.hwHingeAdj = dtHardWareDoorItem.Rows(0)("HingeItem")
                                OffReportDal.hwLocksAdj = dtHardWareDoorItem.Rows(0)("LocksItem")
                                OffReportDal.hwPairHWAdj = dtHardWareDoorItem.Rows(0)("PairHardwareItem")
                                OffReportDal.hwProtectionAdj = dtHardWareDoorItem.Rows(0)("ProtectionItem")
                                OffReportDal.hwSealAdj = dtHardWareDoorItem.Rows(0)("SealItem")
                                OffReportDal.hwStopsAdj = dtHardWareDoorItem.Rows(0)("StopsItem")
                                OffReportDal.hwAdj = dtHardWareDoorItem.Rows(0)("Adjustment")
                            End If
                        End If
                        ' The finishes query adds one finish value for each of the nine hardware
                        ' groups that also receive an adjustment item above.
                        dtHardwareFinished = dalQuery.GetAll("Select * From qryHardwareFinishes WHERE Facility='" & QuoteSqlValue(dgvDetails.Rows(i).Cells("Facility").Value) & "' and Building='" & QuoteSqlValue(dgvDetails.Rows(i).Cells("Building").Value) & "' and Floor='" & QuoteSqlValue(dgvDetails.Rows(i).Cells("Floor").Value) & "' and Door='" & QuoteSqlValue(dgvDetails.Rows(i).Cells("Door").Value) & "'")
                        If Not IsNothing(dtHardwareFinished) Then
                            If dtHardwareFinished.Rows.Count > 0 Then

                                OffReportDal.hwCloserFinishes = dtHardwareFinished.Rows(0)("CloserFinishes")
                                OffReportDal.hwDrBottomFinishes = dtHardwareFinished.Rows(0)("DoorBottomFinishes")
                                OffReportDal.hwExitDeviceFinishes = dtHardwareFinished.Rows(0)("ExitDeviceFinishes")
                                OffReportDal.hwHingeFinishes = dtHardwareFinished.Rows(0)("HingeFinishes")
                                OffReportDal.hwLocksFinishes = dtHardwareFinished.Rows(0)("LocksFinishes")
                                OffReportDal.hwPairHWFinishes = dtHardwareFinished.Rows(0)("PairHardwareFinishes")
                                OffReportDal.hwProtectionFinishes = dtHardwareFinished.Rows(0)("ProtectionFinishes")
                                OffReportDal.hwSealFinishes = dtHardwareFinished.Rows(0)("SealFinishes")
                                OffReportDal.hwStopsFinishes = dtHardwareFinished.Rows(0)("StopsFinishes")

                            End If
                        End If
                        ' Insert runs for every checked door, even when none of the five lookups
                        ' matched. Such a door is stored as a record that carries only default
                        ' field values.
                        OffReportDalDA.Insert(OffReportDal)

                    End If
                Next




                ' The report form opens only after every checked door has been inserted, so it
                ' reads the complete tblOfficeReport contents of this click.
                Call Office_Report.Show()
            End If
            ' Reached only when no exception occurred. The error path below resets the cursor on
            ' its own.
            btnOffReport.Cursor = Cursors.Default
        Catch ex As Exception
            ' The message joins the error number and description with no separator between them.
            ' For example, error number 13 followed by its description appears as one run-on
            ' string starting with "13".
            MsgBox(Err.Number & Err.Description)
            ' If the failure happened after the grid copy, the connection is already closed.
            ' Calling Close again on a closed OleDbConnection has no effect.
            Call con.Close()
            btnOffReport.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Prepares a grid cell value for use inside a single-quoted SQL literal. Concatenating with ""
    ''' turns Nothing into an empty string, and each single quote is then doubled, so O'Hara becomes
    ''' O''Hara. The result carries no surrounding quotes; the caller supplies them.
    ''' </summary>
    Private Shared Function QuoteSqlValue(ByVal value As Object) As String
        Return Replace(value & "", "'", "''")
    End Function

End Class
