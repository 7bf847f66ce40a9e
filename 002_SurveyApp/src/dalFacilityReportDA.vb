Imports System.Data.OleDb

''' <summary>
''' Data-access class for the tblFacilityReport table. GetById turns one row into a
''' dalFacilityReport through mMakeRowCurrent, and GetAll hands back the raw rows. Insert, Update,
''' Delete and DeleteAll build SQL text and run it through dalConnectionHandler. Each public method
''' catches its own exceptions, writes them to LogManager and returns a fallback value (Nothing or
''' 0) instead of rethrowing. Callers learn of a failure only from that returned value, never from
''' an exception. Apart from Status, an instance holds no state between calls.
''' </summary>
Public Class dalFacilityReportDA
    ''' <summary>
    ''' GetById reads Status.IsOk twice to choose between returning the filled object and returning
    ''' Nothing. None of the methods in this class assign to Status, so its state comes from its own
    ''' construction or from code outside this class.
    ''' </summary>
    Public Status As New utlStatus 'Status object to communicate the status of any method called for this object

    ''' <summary>
    ''' Copies one tblFacilityReport row into the matching properties of pFacilityReport, one column
    ''' per property, changing the passed object in place. Each column named below must exist in the
    ''' row's table, because the DataRow indexer raises an exception for an unknown column name. A
    ''' query that selects fewer columns than SELECT * would therefore fail at the first missing
    ''' one. The order of the assignments does not matter, since each reads a different column.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pFacilityReport As dalFacilityReport)
        ' Id is copied without a DBNull check, unlike every other column. A row whose Id is DBNull
        ' raises on this assignment instead of being skipped.
        pFacilityReport.Id = pRow("Id")
        ' From here on, a DBNull column is skipped, so the property keeps the value it already
        ' had. For the fresh object that GetById builds, that is whatever dalFacilityReport sets
        ' by default. Non-null values arrive as Object and are converted to each property's type
        ' on assignment, which raises if a stored value cannot be converted.
        If Not IsDBNull(pRow("Line")) Then pFacilityReport.Line = pRow("Line")
        If Not IsDBNull(pRow("LPID")) Then pFacilityReport.LPID = pRow("LPID")
        ' drExUnderCutSizeUnder is read early here but appears late in the Insert and Update
        ' lists. The reading order here is independent of the statement order there.
        If Not IsDBNull(pRow("drExUnderCutSizeUnder")) Then pFacilityReport.drExUnderCutSizeUnder = pRow("drExUnderCutSizeUnder")
        ' Facility and FacilityName are separate columns. Insert writes both, but Update writes
        ' only Facility, so FacilityName keeps its inserted value.
        If Not IsDBNull(pRow("Facility")) Then pFacilityReport.Facility = pRow("Facility")
        If Not IsDBNull(pRow("FacilityName")) Then pFacilityReport.FacilityName = pRow("FacilityName")
        If Not IsDBNull(pRow("Building")) Then pFacilityReport.Building = pRow("Building")
        If Not IsDBNull(pRow("Floor")) Then pFacilityReport.Floor = pRow("Floor")

        ' Door and Wing follow the same null rule. Insert and Update both write them, so values
        ' saved there come back through these lines unchanged.
        If Not IsDBNull(pRow("Door")) Then pFacilityReport.Door = pRow("Door")
        If Not IsDBNull(pRow("Wing")) Then pFacilityReport.Wing = pRow("Wing")

        ' Update writes CreatedDate back from the object. An object filled here and then passed to
        ' Update keeps the stored date unless the caller changes the property in between.
        If Not IsDBNull(pRow("CreatedDate")) Then pFacilityReport.CreatedDate = pRow("CreatedDate")
        If Not IsDBNull(pRow("drW")) Then pFacilityReport.drW = pRow("drW")
        If Not IsDBNull(pRow("drH")) Then pFacilityReport.drH = pRow("drH")
        If Not IsDBNull(pRow("drVisionCompl")) Then pFacilityReport.drVisionCompl = pRow("drVisionCompl")
        If Not IsDBNull(pRow("drExMargin")) Then pFacilityReport.drExMargin = pRow("drExMargin")
        If Not IsDBNull(pRow("drExMarginDescr")) Then pFacilityReport.drExMarginDescr = pRow("drExMarginDescr")
        ' drExMarginSize is read and inserted, but Update does not list it, so a change to this
        ' property after loading is not stored by Update.
        If Not IsDBNull(pRow("drExMarginSize")) Then pFacilityReport.drExMarginSize = pRow("drExMarginSize")
        If Not IsDBNull(pRow("drExUnderCut")) Then pFacilityReport.drExUnderCut = pRow("drExUnderCut")
        If Not IsDBNull(pRow("drExUnderCutBottom")) Then pFacilityReport.drExUnderCutBottom = pRow("drExUnderCutBottom")
        If Not IsDBNull(pRow("drExUnderCutDescr")) Then pFacilityReport.drExUnderCutDescr = pRow("drExUnderCutDescr")
        If Not IsDBNull(pRow("drDamageDescr")) Then pFacilityReport.drDamageDescr = pRow("drDamageDescr")
        If Not IsDBNull(pRow("drSignageDescr")) Then pFacilityReport.drSignageDescr = pRow("drSignageDescr")
        If Not IsDBNull(pRow("drSignageComp")) Then pFacilityReport.drSignageComp = pRow("drSignageComp")
        If Not IsDBNull(pRow("drSignage")) Then pFacilityReport.drSignage = pRow("drSignage")
        If Not IsDBNull(pRow("drNotes")) Then pFacilityReport.drNotes = pRow("drNotes")
        If Not IsDBNull(pRow("drDamageItem")) Then pFacilityReport.drDamageItem = pRow("drDamageItem")
        ' The frm columns start here. Most of them are written by both Insert and Update, so they
        ' survive a load-change-update round trip.
        If Not IsDBNull(pRow("frmLabel")) Then pFacilityReport.frmLabel = pRow("frmLabel")

        If Not IsDBNull(pRow("frmTransomLabel")) Then pFacilityReport.frmTransomLabel = pRow("frmTransomLabel")
        ' frmTransomCompl and frmSideLightCompl are written by Insert only. Update leaves both
        ' columns as they are.
        If Not IsDBNull(pRow("frmTransomCompl")) Then pFacilityReport.frmTransomCompl = pRow("frmTransomCompl")
        If Not IsDBNull(pRow("frmSideLightCompl")) Then pFacilityReport.frmSideLightCompl = pRow("frmSideLightCompl")
        If Not IsDBNull(pRow("frmDamage")) Then pFacilityReport.frmDamage = pRow("frmDamage")
        If Not IsDBNull(pRow("frmDamageDescr")) Then pFacilityReport.frmDamageDescr = pRow("frmDamageDescr")
        If Not IsDBNull(pRow("frmExtHoles")) Then pFacilityReport.frmExtHoles = pRow("frmExtHoles")
        If Not IsDBNull(pRow("frmExtHolesDescr")) Then pFacilityReport.frmExtHolesDescr = pRow("frmExtHolesDescr")
        If Not IsDBNull(pRow("frmADA")) Then pFacilityReport.frmADA = pRow("frmADA")
        If Not IsDBNull(pRow("frmDW")) Then pFacilityReport.frmDW = pRow("frmDW")
        If Not IsDBNull(pRow("frmDWExtDescr")) Then pFacilityReport.frmDWExtDescr = pRow("frmDWExtDescr")
        ' frmType is filled here and written by Insert, but Update leaves the column as it is.
        ' Changing this property on a loaded report and calling Update does not store the new
        ' value.
        If Not IsDBNull(pRow("frmType")) Then pFacilityReport.frmType = pRow("frmType")

        If Not IsDBNull(pRow("frmNotes")) Then pFacilityReport.frmNotes = pRow("frmNotes")
        If Not IsDBNull(pRow("frmDWDescr")) Then pFacilityReport.frmDWDescr = pRow("frmDWDescr")
        ' The hw...Compl / hw...Adj pairs through hwSealAdj are written by both Insert and Update,
        ' so a report loaded here and passed to Update keeps all of them.
        If Not IsDBNull(pRow("hwHingeCompl")) Then pFacilityReport.hwHingeCompl = pRow("hwHingeCompl")
        If Not IsDBNull(pRow("hwHingeAdj")) Then pFacilityReport.hwHingeAdj = pRow("hwHingeAdj")
        If Not IsDBNull(pRow("hwCloserCompl")) Then pFacilityReport.hwCloserCompl = pRow("hwCloserCompl")
        If Not IsDBNull(pRow("hwCloserAdj")) Then pFacilityReport.hwCloserAdj = pRow("hwCloserAdj")
        If Not IsDBNull(pRow("hwLocksCompl")) Then pFacilityReport.hwLocksCompl = pRow("hwLocksCompl")
        If Not IsDBNull(pRow("hwLocksAdj")) Then pFacilityReport.hwLocksAdj = pRow("hwLocksAdj")
        If Not IsDBNull(pRow("hwProtectionCompl")) Then pFacilityReport.hwProtectionCompl = pRow("hwProtectionCompl")
        If Not IsDBNull(pRow("hwProtectionAdj")) Then pFacilityReport.hwProtectionAdj = pRow("hwProtectionAdj")
        If Not IsDBNull(pRow("hwStopsCompl")) Then pFacilityReport.hwStopsCompl = pRow("hwStopsCompl")
        If Not IsDBNull(pRow("hwStopsAdj")) Then pFacilityReport.hwStopsAdj = pRow("hwStopsAdj")
        If Not IsDBNull(pRow("hwDrBottomCompl")) Then pFacilityReport.hwDrBottomCompl = pRow("hwDrBottomCompl")
        If Not IsDBNull(pRow("hwDrBottomAdj")) Then pFacilityReport.hwDrBottomAdj = pRow("hwDrBottomAdj")
        If Not IsDBNull(pRow("hwPairHWCompl")) Then pFacilityReport.hwPairHWCompl = pRow("hwPairHWCompl")
        If Not IsDBNull(pRow("hwPairHWAdj")) Then pFacilityReport.hwPairHWAdj = pRow("hwPairHWAdj")
        If Not IsDBNull(pRow("hwExitDeviceCompl")) Then pFacilityReport.hwExitDeviceCompl = pRow("hwExitDeviceCompl")
        If Not IsDBNull(pRow("hwExitDeviceAdj")) Then pFacilityReport.hwExitDeviceAdj = pRow("hwExitDeviceAdj")
        If Not IsDBNull(pRow("hwSealCompl")) Then pFacilityReport.hwSealCompl = pRow("hwSealCompl")
        If Not IsDBNull(pRow("hwSealAdj")) Then pFacilityReport.hwSealAdj = pRow("hwSealAdj")
        If Not IsDBNull(pRow("hwNotes")) Then pFacilityReport.hwNotes = pRow("hwNotes")
        ' hwAdj and hwAdjCost, together with hwNotes, are the last columns of the hw group that
        ' Update writes before the later additions.
        If Not IsDBNull(pRow("hwAdj")) Then pFacilityReport.hwAdj = pRow("hwAdj")
        If Not IsDBNull(pRow("hwAdjCost")) Then pFacilityReport.hwAdjCost = pRow("hwAdjCost")
        ' CompanyName is written only by Insert. Update does not list it, so the value read here
        ' stays whatever was inserted.
        If Not IsDBNull(pRow("CompanyName")) Then pFacilityReport.CompanyName = pRow("CompanyName")
        ' frmRecert and drPressureLabel, like the hw...Compliance columns that follow through
        ' hwExitDeviceCompliance, are read and inserted but absent from Update.
        If Not IsDBNull(pRow("frmRecert")) Then pFacilityReport.frmRecert = pRow("frmRecert")
        If Not IsDBNull(pRow("drPressureLabel")) Then pFacilityReport.drPressureLabel = pRow("drPressureLabel")
        If Not IsDBNull(pRow("drVisionCompliance")) Then pFacilityReport.drVisionCompliance = pRow("drVisionCompliance")
        If Not IsDBNull(pRow("hwHingeCompliance")) Then pFacilityReport.hwHingeCompliance = pRow("hwHingeCompliance")
        If Not IsDBNull(pRow("hwCloserCompliance")) Then pFacilityReport.hwCloserCompliance = pRow("hwCloserCompliance")
        If Not IsDBNull(pRow("hwLockCompliance")) Then pFacilityReport.hwLockCompliance = pRow("hwLockCompliance")
        If Not IsDBNull(pRow("hwProtectionCompliance")) Then pFacilityReport.hwProtectionCompliance = pRow("hwProtectionCompliance")
        If Not IsDBNull(pRow("hwStopCompliance")) Then pFacilityReport.hwStopCompliance = pRow("hwStopCompliance")
        If Not IsDBNull(pRow("hwDoorBottomCompliance")) Then pFacilityReport.hwDoorBottomCompliance = pRow("hwDoorBottomCompliance")
        If Not IsDBNull(pRow("hwPairHardwareCompliance")) Then pFacilityReport.hwPairHardwareCompliance = pRow("hwPairHardwareCompliance")
        If Not IsDBNull(pRow("hwExitDeviceCompliance")) Then pFacilityReport.hwExitDeviceCompliance = pRow("hwExitDeviceCompliance")
        ' hwIntumescentMiss, hwIntumescentSeal, hwULLabel and hwThruBolt are inserted but not
        ' updated. Insert lists hwThruBolt before hwULLabel, in both its column list and its value
        ' list.
        If Not IsDBNull(pRow("hwIntumescentMiss")) Then pFacilityReport.hwIntumescentMiss = pRow("hwIntumescentMiss")
        If Not IsDBNull(pRow("hwIntumescentSeal")) Then pFacilityReport.hwIntumescentSeal = pRow("hwIntumescentSeal")
        If Not IsDBNull(pRow("hwULLabel")) Then pFacilityReport.hwULLabel = pRow("hwULLabel")

        If Not IsDBNull(pRow("hwThruBolt")) Then pFacilityReport.hwThruBolt = pRow("hwThruBolt")
        ' frmCoordinator, hwSelfClosing, hwSelfLatching and hwMissingScrews are also written only
        ' by Insert. frmCoordinatorCompl, read further down, is written by both Insert and Update.
        If Not IsDBNull(pRow("frmCoordinator")) Then pFacilityReport.frmCoordinator = pRow("frmCoordinator")
        If Not IsDBNull(pRow("hwSelfClosing")) Then pFacilityReport.hwSelfClosing = pRow("hwSelfClosing")
        If Not IsDBNull(pRow("hwSelfLatching")) Then pFacilityReport.hwSelfLatching = pRow("hwSelfLatching")
        If Not IsDBNull(pRow("hwMissingScrews")) Then pFacilityReport.hwMissingScrews = pRow("hwMissingScrews")
        ' The hwFirePin column lands in the property hwFirePen. Insert writes that same property
        ' back to the same column, so renaming either side means changing this line and the
        ' matching Insert pair together. Update does not touch hwFirePin.
        If Not IsDBNull(pRow("hwFirePin")) Then pFacilityReport.hwFirePen = pRow("hwFirePin")
        ' drRecert and hwFirePinIntegrity are written by both Insert and Update.
        If Not IsDBNull(pRow("drRecert")) Then pFacilityReport.drRecert = pRow("drRecert")
        If Not IsDBNull(pRow("hwFirePinIntegrity")) Then pFacilityReport.hwFirePinIntegrity = pRow("hwFirePinIntegrity")
        ' The hw...Type columns through hwProtectionType are read and inserted but not part of
        ' Update. The type recorded at insert time stays in the table even if the property changes
        ' later.
        If Not IsDBNull(pRow("hwHingeType")) Then pFacilityReport.hwHingeType = pRow("hwHingeType")
        If Not IsDBNull(pRow("hwCloserType")) Then pFacilityReport.hwCloserType = pRow("hwCloserType")
        If Not IsDBNull(pRow("hwLockType")) Then pFacilityReport.hwLockType = pRow("hwLockType")
        If Not IsDBNull(pRow("hwExitDeviceType")) Then pFacilityReport.hwExitDeviceType = pRow("hwExitDeviceType")
        If Not IsDBNull(pRow("hwStopType")) Then pFacilityReport.hwStopType = pRow("hwStopType")
        If Not IsDBNull(pRow("hwDoorBottomType")) Then pFacilityReport.hwDoorBottomType = pRow("hwDoorBottomType")
        If Not IsDBNull(pRow("hwPairHardwareType")) Then pFacilityReport.hwPairHardwareType = pRow("hwPairHardwareType")
        If Not IsDBNull(pRow("hwProtectionType")) Then pFacilityReport.hwProtectionType = pRow("hwProtectionType")
        ' UserId, FirstName and LastName are not in Update's SET list. The user stored with the
        ' report on insert stays attached to it when the report is later updated.
        If Not IsDBNull(pRow("UserId")) Then pFacilityReport.UserId = pRow("UserId")
        If Not IsDBNull(pRow("FirstName")) Then pFacilityReport.FirstName = pRow("FirstName")
        If Not IsDBNull(pRow("LastName")) Then pFacilityReport.LastName = pRow("LastName")

        ' The per-part hwMissingScrew... columns are written by both Insert and Update, in this
        ' same order.
        If Not IsDBNull(pRow("hwMissingScrewCloser")) Then pFacilityReport.hwMissingScrewCloser = pRow("hwMissingScrewCloser")
        If Not IsDBNull(pRow("hwMissingScrewDoorBottom")) Then pFacilityReport.hwMissingScrewDoorBottom = pRow("hwMissingScrewDoorBottom")
        If Not IsDBNull(pRow("hwMissingScrewHinge")) Then pFacilityReport.hwMissingScrewHinge = pRow("hwMissingScrewHinge")
        If Not IsDBNull(pRow("hwMissingScrewLock")) Then pFacilityReport.hwMissingScrewLock = pRow("hwMissingScrewLock")
        If Not IsDBNull(pRow("hwMissingScrewProtection")) Then pFacilityReport.hwMissingScrewProtection = pRow("hwMissingScrewProtection")
        If Not IsDBNull(pRow("hwMissingScrewSmokeSeal")) Then pFacilityReport.hwMissingScrewSmokeSeal = pRow("hwMissingScrewSmokeSeal")
        If Not IsDBNull(pRow("hwMissingScrewAstragal")) Then pFacilityReport.hwMissingScrewAstragal = pRow("hwMissingScrewAstragal")
        If Not IsDBNull(pRow("hwMissingScrewThreshold")) Then pFacilityReport.hwMissingScrewThreshold = pRow("hwMissingScrewThreshold")

        If Not IsDBNull(pRow("frmCoordinatorCompl")) Then pFacilityReport.frmCoordinatorCompl = pRow("frmCoordinatorCompl")
        ' Each quantity column follows the null rule above. A NULL hwHingeQty, for example, is not
        ' turned into 0 here; the property simply keeps its prior value.
        If Not IsDBNull(pRow("drReplaceLeafQty")) Then pFacilityReport.drReplaceLeafQty = pRow("drReplaceLeafQty")
        If Not IsDBNull(pRow("hwHingeQty")) Then pFacilityReport.hwHingeQty = pRow("hwHingeQty")
        If Not IsDBNull(pRow("hwExitDeviceQty")) Then pFacilityReport.hwExitDeviceQty = pRow("hwExitDeviceQty")
        If Not IsDBNull(pRow("hwCloserQty")) Then pFacilityReport.hwCloserQty = pRow("hwCloserQty")
        If Not IsDBNull(pRow("hwLockQty")) Then pFacilityReport.hwLockQty = pRow("hwLockQty")
        If Not IsDBNull(pRow("hwStopQty")) Then pFacilityReport.hwStopQty = pRow("hwStopQty")
        If Not IsDBNull(pRow("hwDoorBottomQty")) Then pFacilityReport.hwDoorBottomQty = pRow("hwDoorBottomQty")
        If Not IsDBNull(pRow("protection_label_qty")) Then pFacilityReport.protection_label_qty = pRow("protection_label_qty")
        If Not IsDBNull(pRow("drVisionLightQty")) Then pFacilityReport.drVisionLightQty = pRow("drVisionLightQty")
        If Not IsDBNull(pRow("drExcessiveUndercutQty")) Then pFacilityReport.drExcessiveUndercutQty = pRow("drExcessiveUndercutQty")

        ' Position1 to Position12 map one to one onto same-named properties. Insert and Update
        ' both write all twelve in this order.
        If Not IsDBNull(pRow("Position1")) Then pFacilityReport.Position1 = pRow("Position1")
        If Not IsDBNull(pRow("Position2")) Then pFacilityReport.Position2 = pRow("Position2")
        If Not IsDBNull(pRow("Position3")) Then pFacilityReport.Position3 = pRow("Position3")
        If Not IsDBNull(pRow("Position4")) Then pFacilityReport.Position4 = pRow("Position4")
        If Not IsDBNull(pRow("Position5")) Then pFacilityReport.Position5 = pRow("Position5")
        If Not IsDBNull(pRow("Position6")) Then pFacilityReport.Position6 = pRow("Position6")
        If Not IsDBNull(pRow("Position7")) Then pFacilityReport.Position7 = pRow("Position7")
        If Not IsDBNull(pRow("Position8")) Then pFacilityReport.Position8 = pRow("Position8")
        If Not IsDBNull(pRow("Position9")) Then pFacilityReport.Position9 = pRow("Position9")
        If Not IsDBNull(pRow("Position10")) Then pFacilityReport.Position10 = pRow("Position10")
        If Not IsDBNull(pRow("Position11")) Then pFacilityReport.Position11 = pRow("Position11")
        If Not IsDBNull(pRow("Position12")) Then pFacilityReport.Position12 = pRow("Position12")


        ' drHandling and drExcessiveMarginPosition are the last columns read. Both are also
        ' written by Insert and Update.
        If Not IsDBNull(pRow("drHandling")) Then pFacilityReport.drHandling = pRow("drHandling")
        If Not IsDBNull(pRow("drExcessiveMarginPosition")) Then pFacilityReport.drExcessiveMarginPosition = pRow("drExcessiveMarginPosition")

    End Sub

    ''' <summary>
    ''' Returns the whole table as a DataTable straight from dalConnectionHandler.ExecuteFetch,
    ''' without mapping rows through mMakeRowCurrent, so callers read columns by name themselves. If
    ''' the fetch throws, the error is logged and Nothing is returned. Callers must check for
    ''' Nothing before touching Rows.
    ''' </summary>
    Public Function GetAll() As DataTable
        Dim vDataTable As DataTable = Nothing
        ' With no WHERE or ORDER BY, every row is returned, in whatever order the database yields
        ' it.
        Dim vSql As String = "SELECT * FROM tblFacilityReport"
        Try
            vDataTable = dalConnectionHandler.ExecuteFetch(vSql)
        Catch ex As Exception
            ' The log text is the class name, the exception message and the stack trace, each on
            ' its own line. The exception goes no further than this handler.
            LogManager.CreateLog("dalFacilityReportDA" + vbNewLine + ex.Message + vbNewLine + ex.StackTrace)
        End Try
        Return vDataTable
    End Function

    ''' <summary>
    ''' Loads the report whose Id equals pId. A failed fetch returns Nothing. A matched row returns
    ''' a filled object. A query that finds no row returns an object that mapping never touched. The
    ''' last two cases apply only while Status.IsOk is true; otherwise the result is Nothing.
    ''' </summary>
    Public Function GetById(ByVal pId As Integer) As dalFacilityReport
        Dim vDataTable As DataTable = Nothing
        Dim vDataRow As DataRow
        ' The object is created before the query. When no row matches and Status.IsOk holds, this
        ' unfilled object is what comes back, so a non-Nothing result alone does not prove that
        ' the Id exists.
        Dim vFacilityReport As New dalFacilityReport
        ' pId is an Integer and is appended without quotes. For example, pId = 7 gives "SELECT *
        ' FROM tblFacilityReport WHERE Id=7", a numeric comparison against Id.
        Dim vSql As String = "SELECT * FROM tblFacilityReport WHERE Id=" & pId
        Try
            vDataTable = dalConnectionHandler.ExecuteFetch(vSql)
        Catch ex As Exception
            LogManager.CreateLog("dalFacilityReportDA" + vbNewLine + ex.Message + vbNewLine + ex.StackTrace)
            ' On a failed fetch the method leaves at once with Nothing, before either Status check
            ' below runs.
            Return Nothing
        End Try

        ' Only Rows(0) is mapped. If more than one row carried the same Id, the others would be
        ' ignored.
        If Status.IsOk Then
            If vDataTable.Rows.Count > 0 Then
                vDataRow = vDataTable.Rows(0)
                mMakeRowCurrent(vDataRow, vFacilityReport)
            Else
            End If
        End If
        ' This second check repeats the first, so Status decides between the object and Nothing
        ' even when no row was found.
        If Status.IsOk Then
            Return vFacilityReport
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Builds one INSERT statement covering almost every property and runs it. Returns the row
    ''' count from ExecuteNonQuery. It returns 0 when the object is Nothing or when the statement
    ''' throws, and a thrown error is logged. Id is not in the column list, so the object's Id plays
    ''' no part. This method also does not write the new row's key back into the object.
    ''' </summary>
    Public Function Insert(ByVal pFacilityReportObj As dalFacilityReport) As Integer
        Dim vRowsAffected As Integer
        Dim vSql As String = ""
        vRowsAffected = 0
        ' A Nothing argument returns 0 without contacting the database.
        If pFacilityReportObj Is Nothing Then
            'No need to do anything
        Else
            ' Columns and values are paired by position, not by name: the n-th name in the column
            ' list receives the n-th value after VALUES. For example, the hwFirePin column takes
            ' the hwFirePen property. Adding, removing or reordering a column needs the same
            ' change in both lists; otherwise values shift into neighbouring columns, or the
            ' counts differ and the statement fails. Each value is turned into SQL text by
            ' dalUtility.Parse and concatenated into the statement text, not passed as OleDb
            ' parameters.
            vSql = "INSERT INTO tblFacilityReport(" & _
            "Line" & _
            ",LPID" & _
            ",Facility" & _
            ",Building" & _
            ",Floor" & _
            ",Door" & _
            ",CreatedDate" & _
            ",drW" & _
            ",drH" & _
            ",drVisionCompl" & _
            ",drExMargin" & _
            ",drExMarginDescr" & _
            ",drExMarginSize" & _
            ",drExUnderCut" & _
            ",drExUnderCutBottom" & _
            ",drExUnderCutDescr" & _
            ",drDamageDescr" & _
            ",drNotes" & _
            ",drMaterial" & _
            ",drDamageItem" & _
            ",frmDescription" & _
            ",frmLabel" & _
            ",frmTransomLabel" & _
            ",frmDamage" & _
            ",frmDamageDescr" & _
            ",frmExtHoles" & _
            ",frmExtHolesDescr" & _
            ",frmADA" & _
            ",frmDW" & _
            ",frmDWExtDescr" & _
            ",frmType" & _
            ",frmNotes" & _
            ",frmDWDescr" & _
            ",hwHingeCompl" & _
            ",hwHingeAdj" & _
            ",hwCloserCompl" & _
            ",hwCloserAdj" & _
            ",hwLocksCompl" & _
            ",hwLocksAdj" & _
            ",hwProtectionCompl" & _
            ",hwProtectionAdj" & _
            ",hwStopsCompl" & _
            ",hwStopsAdj" & _
            ",hwDrBottomCompl" & _
            ",hwDrBottomAdj" & _
            ",hwPairHWCompl" & _
            ",hwPairHWAdj" & _
            ",hwExitDeviceCompl" & _
            ",hwExitDeviceAdj" & _
            ",hwSealCompl" & _
            ",hwSealAdj" & _
            ",hwNotes" & _
            ",hwAdj" & _
            ",hwAdjCost" & _
            ",CompanyName" & _
            ",frmRecert" & _
            ",drVisionCompliance" & _
            ",drPressureLabel" & _
            ",hwHingeCompliance" & _
            ",hwCloserCompliance" & _
            ",hwLockCompliance" & _
            ",hwProtectionCompliance" & _
            ",hwStopCompliance" & _
            ",hwDoorBottomCompliance" & _
            ",hwPairHardwareCompliance" & _
            ",hwExitDeviceCompliance" & _
            ",hwIntumescentMiss" & _
            ",hwIntumescentSeal" & _
            ",hwThruBolt" & _
            ",hwULLabel" & _
            ",frmCoordinator" & _
            ",hwSelfClosing" & _
            ",hwSelfLatching" & _
            ",hwMissingScrews" & _
            ",hwFirePin" & _
            ",drRecert" & _
            ",hwAuxHardwareCompliance" & _
            ",frmTransomCompl" & _
            ",frmSideLightCompl" & _
            ",drLabel" & _
            ",hwFirePinIntegrity" & _
            ",hwHingeType" & _
            ",hwCloserType" & _
            ",hwLockType" & _
            ",hwExitDeviceType" & _
            ",hwStopType" & _
            ",hwDoorBottomType" & _
            ",hwPairHardwareType" & _
            ",hwProtectionType" & _
            ",UserId" & _
            ",FirstName" & _
            ",LastName" & _
            ",Wing" & _
            ",drExUnderCutSizeUnder" & _
            ",hwMissingScrewCloser" & _
            ",hwMissingScrewDoorBottom" & _
            ",hwMissingScrewHinge" & _
            ",hwMissingScrewLock" & _
            ",hwMissingScrewProtection" & _
            ",hwMissingScrewSmokeSeal" & _
            ",hwMissingScrewAstragal" & _
            ",hwMissingScrewThreshold" & _
            ",frmCoordinatorCompl" & _
            ",drReplaceLeafQty" & _
            ",hwHingeQty" & _
            ",hwExitDeviceQty" & _
            ",hwCloserQty" & _
            ",hwLockQty" & _
            ",hwStopQty" & _
            ",hwDoorBottomQty" & _
            ",protection_label_qty" & _
            ",drVisionLightQty" & _
            ",drExcessiveUndercutQty" & _
            ",Position1" & _
            ",Position2" & _
            ",Position3" & _
            ",Position4" & _
            ",Position5" & _
            ",Position6" & _
            ",Position7" & _
            ",Position8" & _
            ",Position9" & _
            ",Position10" & _
            ",Position11" & _
            ",Position12" & _
            ",drHandling" & _
            ",drExcessiveMarginPosition" & _
            ",FacilityName" & _
            ",drSignage" & _
            ",drSignageComp" & _
            ",drSignageDescr" & _
            ") VALUES (" & _
            pFacilityReportObj.Line & _
            "," & dalUtility.Parse(pFacilityReportObj.LPID) & _
            "," & dalUtility.Parse(pFacilityReportObj.Facility) & _
            "," & dalUtility.Parse(pFacilityReportObj.Building) & _
            "," & dalUtility.Parse(pFacilityReportObj.Floor) & _
            "," & dalUtility.Parse(pFacilityReportObj.Door) & _
            "," & dalUtility.Parse(pFacilityReportObj.CreatedDate) & _
            "," & dalUtility.Parse(pFacilityReportObj.drW) & _
            "," & dalUtility.Parse(pFacilityReportObj.drH) & _
            "," & dalUtility.Parse(pFacilityReportObj.drVisionCompl) & _
            "," & dalUtility.Parse(pFacilityReportObj.drExMargin) & _
            "," & dalUtility.Parse(pFacilityReportObj.drExMarginDescr) & _
            "," & dalUtility.Parse(pFacilityReportObj.drExMarginSize) & _
            "," & dalUtility.Parse(pFacilityReportObj.drExUnderCut) & _
            "," & dalUtility.Parse(pFacilityReportObj.drExUnderCutBottom) & _
            "," & dalUtility.Parse(pFacilityReportObj.drExUnderCutDescr) & _
            "," & dalUtility.Parse(pFacilityReportObj.drDamageDescr) & _
            "," & dalUtility.Parse(pFacilityReportObj.drNotes) & _
            "," & dalUtility.Parse(pFacilityReportObj.drMaterial) & _
            "," & dalUtility.Parse(pFacilityReportObj.drDamageItem) & _
            "," & dalUtility.Parse(pFacilityReportObj.frmMaterial) & _
            "," & dalUtility.Parse(pFacilityReportObj.frmLabel) & _
            "," & dalUtility.Parse(pFacilityReportObj.frmTransomLabel) & _
            "," & dalUtility.Parse(pFacilityReportObj.frmDamage) & _
            "," & dalUtility.Parse(pFacilityReportObj.frmDamageDescr) & _
            "," & dalUtility.Parse(pFacilityReportObj.frmExtHoles) & _
            "," & dalUtility.Parse(pFacilityReportObj.frmExtHolesDescr) & _
            "," & dalUtility.Parse(pFacilityReportObj.frmADA) & _
            "," & dalUtility.Parse(pFacilityReportObj.frmDW) & _
            "," & dalUtility.Parse(pFacilityReportObj.frmDWExtDescr) & _
            "," & dalUtility.Parse(pFacilityReportObj.frmType) & _
            "," & dalUtility.Parse(pFacilityReportObj.frmNotes) & _
            "," & dalUtility.Parse(pFacilityReportObj.frmDWDescr) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwHingeCompl) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwHingeAdj) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwCloserCompl) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwCloserAdj) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwLocksCompl) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwLocksAdj) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwProtectionCompl) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwProtectionAdj) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwStopsCompl) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwStopsAdj) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwDrBottomCompl) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwDrBottomAdj) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwPairHWCompl) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwPairHWAdj) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwExitDeviceCompl) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwExitDeviceAdj) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwSealCompl) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwSealAdj) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwNotes) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwAdj) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwAdjCost) & _
            "," & dalUtility.Parse(pFacilityReportObj.CompanyName) & _
            "," & dalUtility.Parse(pFacilityReportObj.frmRecert) & _
            "," & dalUtility.Parse(pFacilityReportObj.drVisionCompliance) & _
            "," & dalUtility.Parse(pFacilityReportObj.drPressureLabel) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwHingeCompliance) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwCloserCompliance) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwLockCompliance) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwProtectionCompliance) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwStopCompliance) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwDoorBottomCompliance) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwPairHardwareCompliance) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwExitDeviceCompliance) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwIntumescentMiss) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwIntumescentSeal) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwThruBolt) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwULLabel) & _
            "," & dalUtility.Parse(pFacilityReportObj.frmCoordinator) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwSelfClosing) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwSelfLatching) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwMissingScrews) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwFirePen) & _
            "," & dalUtility.Parse(pFacilityReportObj.drRecert) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwAuxHardwareCompliance) & _
            "," & dalUtility.Parse(pFacilityReportObj.frmTransomCompl) & _
            "," & dalUtility.Parse(pFacilityReportObj.frmSideLightCompl) & _
            "," & dalUtility.Parse(pFacilityReportObj.drLabel) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwFirePinIntegrity) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwHingeType) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwCloserType) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwLockType) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwExitDeviceType) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwStopType) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwDoorBottomType) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwPairHardwareType) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwProtectionType) & _
            "," & dalUtility.Parse(pFacilityReportObj.UserId) & _
            "," & dalUtility.Parse(pFacilityReportObj.FirstName) & _
            "," & dalUtility.Parse(pFacilityReportObj.LastName) & _
            "," & dalUtility.Parse(pFacilityReportObj.Wing) & _
            "," & dalUtility.Parse(pFacilityReportObj.drExUnderCutSizeUnder) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwMissingScrewCloser) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwMissingScrewDoorBottom) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwMissingScrewHinge) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwMissingScrewLock) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwMissingScrewProtection) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwMissingScrewSmokeSeal) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwMissingScrewAstragal) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwMissingScrewThreshold) & _
            "," & dalUtility.Parse(pFacilityReportObj.frmCoordinatorCompl) & _
            "," & dalUtility.Parse(pFacilityReportObj.drReplaceLeafQty) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwHingeQty) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwExitDeviceQty) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwCloserQty) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwLockQty) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwStopQty) & _
            "," & dalUtility.Parse(pFacilityReportObj.hwDoorBottomQty) & _
            "," & dalUtility.Parse(pFacilityReportObj.protection_label_qty) & _
            "," & dalUtility.Parse(pFacilityReportObj.drVisionLightQty) & _
            "," & dalUtility.Parse(pFacilityReportObj.drExcessiveUndercutQty) & _
            "," & dalUtility.Parse(pFacilityReportObj.Position1) & _
            "," & dalUtility.Parse(pFacilityReportObj.Position2) & _
            "," & dalUtility.Parse(pFacilityReportObj.Position3) & _
            "," & dalUtility.Parse(pFacilityReportObj.Position4) & _
            "," & dalUtility.Parse(pFacilityReportObj.Position5) & _
            "," & dalUtility.Parse(pFacilityReportObj.Position6) & _
            "," & dalUtility.Parse(pFacilityReportObj.Position7) & _
            "," & dalUtility.Parse(pFacilityReportObj.Position8) & _
            "," & dalUtility.Parse(pFacilityReportObj.Position9) & _
            "," & dalUtility.Parse(pFacilityReportObj.Position10) & _
            "," & dalUtility.Parse(pFacilityReportObj.Position11) & _
            "," & dalUtility.Parse(pFacilityReportObj.Position12) & _
            "," & dalUtility.Parse(pFacilityReportObj.drHandling) & _
            "," & dalUtility.Parse(pFacilityReportObj.drExcessiveMarginPosition) & _
            "," & dalUtility.Parse(pFacilityReportObj.FacilityName) & _
            "," & dalUtility.Parse(pFacilityReportObj.drSignage) & _
            "," & dalUtility.Parse(pFacilityReportObj.drSignageComp) & _
            "," & dalUtility.Parse(pFacilityReportObj.drSignageDescr) & _
            ")"
            ' Any exception from the database call is logged and caught here, which leaves
            ' vRowsAffected at 0.
            Try
                ' When the statement succeeds, ExecuteNonQuery's count becomes the return value; a
                ' single-row INSERT gives 1.
                vRowsAffected = dalConnectionHandler.ExecuteNonQuery(vSql)
            Catch ex As Exception
                LogManager.CreateLog("dalFacilityReportDA" + vbNewLine + ex.Message + vbNewLine + ex.StackTrace)
            End Try
        End If
        ' 0 is returned both for a Nothing argument and for a failed statement. A caller that
        ' needs to tell these apart has to check the argument itself.
        Return vRowsAffected
    End Function

    ''' <summary>
    ''' Rewrites a subset of columns in every row whose Id equals pFacilityReportObj.Id. Columns
    ''' missing from the SET list keep their stored values. Among them are CompanyName,
    ''' FacilityName, UserId, FirstName, LastName, frmType, drExMarginSize, the hw...Type columns
    ''' and the ...Compliance columns other than hwAuxHardwareCompliance. Returns the number of
    ''' matched rows. It returns 0 when no row has that Id, when the object is Nothing, or when the
    ''' statement throws.
    ''' </summary>
    Public Function Update(ByVal pFacilityReportObj As dalFacilityReport) As Integer
        Dim vSql As String = ""
        Dim vRowsAffected As Integer = 0
        If pFacilityReportObj Is Nothing Then
            'No need to do anything
        Else
            ' Unlike in Insert, each value here sits right next to its column name, so the order
            ' of the pieces does not matter. Adding a column needs one new ", name = value" piece.
            ' Only the first piece (Line) starts without a comma, which keeps the SET list valid.
            ' The Id in the WHERE clause is appended as is, so an Id that matches no row updates
            ' nothing and returns 0.
            vSql = "UPDATE tblFacilityReport SET" & _
            " Line = " & dalUtility.Parse(pFacilityReportObj.Line) & _
            ", LPID = " & dalUtility.Parse(pFacilityReportObj.LPID) & _
            ", Facility = " & dalUtility.Parse(pFacilityReportObj.Facility) & _
            ", Building = " & dalUtility.Parse(pFacilityReportObj.Building) & _
            ", Floor = " & dalUtility.Parse(pFacilityReportObj.Floor) & _
            ", Door = " & dalUtility.Parse(pFacilityReportObj.Door) & _
            ", CreatedDate = " & dalUtility.Parse(pFacilityReportObj.CreatedDate) & _
            ", drW = " & dalUtility.Parse(pFacilityReportObj.drW) & _
            ", drH = " & dalUtility.Parse(pFacilityReportObj.drH) & _
            ", drVisionCompl = " & dalUtility.Parse(pFacilityReportObj.drVisionCompl) & _
            ", drExMargin = " & dalUtility.Parse(pFacilityReportObj.drExMargin) & _
            ", drExMarginDescr = " & dalUtility.Parse(pFacilityReportObj.drExMarginDescr) & _
            ", drExUnderCut = " & dalUtility.Parse(pFacilityReportObj.drExUnderCut) & _
            ", drExUnderCutBottom = " & dalUtility.Parse(pFacilityReportObj.drExUnderCutBottom) & _
            ", drExUnderCutDescr = " & dalUtility.Parse(pFacilityReportObj.drExUnderCutDescr) & _
            ", drDamageDescr = " & dalUtility.Parse(pFacilityReportObj.drDamageDescr) & _
            ", drNotes = " & dalUtility.Parse(pFacilityReportObj.drNotes) & _
            ", drDamageItem = " & dalUtility.Parse(pFacilityReportObj.drDamageItem) & _
            ", frmLabel = " & dalUtility.Parse(pFacilityReportObj.frmLabel) & _
            ", frmTransomLabel = " & dalUtility.Parse(pFacilityReportObj.frmTransomLabel) & _
            ", frmDamage = " & dalUtility.Parse(pFacilityReportObj.frmDamage) & _
            ", frmDamageDescr = " & dalUtility.Parse(pFacilityReportObj.frmDamageDescr) & _
            ", frmExtHoles = " & dalUtility.Parse(pFacilityReportObj.frmExtHoles) & _
            ", frmExtHolesDescr = " & dalUtility.Parse(pFacilityReportObj.frmExtHolesDescr) & _
            ", frmADA = " & dalUtility.Parse(pFacilityReportObj.frmADA) & _
            ", frmDW = " & dalUtility.Parse(pFacilityReportObj.frmDW) & _
            ", frmDWExtDescr = " & dalUtility.Parse(pFacilityReportObj.frmDWExtDescr) & _
            ", frmNotes = " & dalUtility.Parse(pFacilityReportObj.frmNotes) & _
            ", frmDWDescr = " & dalUtility.Parse(pFacilityReportObj.frmDWDescr) & _
            ", hwHingeCompl = " & dalUtility.Parse(pFacilityReportObj.hwHingeCompl) & _
            ", hwHingeAdj = " & dalUtility.Parse(pFacilityReportObj.hwHingeAdj) & _
            ", hwCloserCompl = " & dalUtility.Parse(pFacilityReportObj.hwCloserCompl) & _
            ", hwCloserAdj = " & dalUtility.Parse(pFacilityReportObj.hwCloserAdj) & _
            ", hwLocksCompl = " & dalUtility.Parse(pFacilityReportObj.hwLocksCompl) & _
            ", hwLocksAdj = " & dalUtility.Parse(pFacilityReportObj.hwLocksAdj) & _
            ", hwProtectionCompl = " & dalUtility.Parse(pFacilityReportObj.hwProtectionCompl) & _
            ", hwProtectionAdj = " & dalUtility.Parse(pFacilityReportObj.hwProtectionAdj) & _
            ", hwStopsCompl = " & dalUtility.Parse(pFacilityReportObj.hwStopsCompl) & _
            ", hwStopsAdj = " & dalUtility.Parse(pFacilityReportObj.hwStopsAdj) & _
            ", hwDrBottomCompl = " & dalUtility.Parse(pFacilityReportObj.hwDrBottomCompl) & _
            ", hwDrBottomAdj = " & dalUtility.Parse(pFacilityReportObj.hwDrBottomAdj) & _
            ", hwPairHWCompl = " & dalUtility.Parse(pFacilityReportObj.hwPairHWCompl) & _
            ", hwPairHWAdj = " & dalUtility.Parse(pFacilityReportObj.hwPairHWAdj) & _
            ", hwExitDeviceCompl = " & dalUtility.Parse(pFacilityReportObj.hwExitDeviceCompl) & _
            ", hwExitDeviceAdj = " & dalUtility.Parse(pFacilityReportObj.hwExitDeviceAdj) & _
            ", hwSealCompl = " & dalUtility.Parse(pFacilityReportObj.hwSealCompl) & _
            ", hwSealAdj = " & dalUtility.Parse(pFacilityReportObj.hwSealAdj) & _
            ", hwNotes = " & dalUtility.Parse(pFacilityReportObj.hwNotes) & _
            ", hwAdj = " & dalUtility.Parse(pFacilityReportObj.hwAdj) & _
            ", hwAdjCost = " & dalUtility.Parse(pFacilityReportObj.hwAdjCost) & _
            ", drRecert = " & dalUtility.Parse(pFacilityReportObj.drRecert) & _
            ", hwAuxHardwareCompliance = " & dalUtility.Parse(pFacilityReportObj.hwAuxHardwareCompliance) & _
            ", drLabel = " & dalUtility.Parse(pFacilityReportObj.drLabel) & _
            ", hwFirePinIntegrity = " & dalUtility.Parse(pFacilityReportObj.hwFirePinIntegrity) & _
            ",  Wing = " & dalUtility.Parse(pFacilityReportObj.Wing) & _
            ",  drExUnderCutSizeUnder = " & dalUtility.Parse(pFacilityReportObj.drExUnderCutSizeUnder) & _
            ",  hwMissingScrewCloser = " & dalUtility.Parse(pFacilityReportObj.hwMissingScrewCloser) & _
            ",  hwMissingScrewDoorBottom = " & dalUtility.Parse(pFacilityReportObj.hwMissingScrewDoorBottom) & _
            ",  hwMissingScrewHinge = " & dalUtility.Parse(pFacilityReportObj.hwMissingScrewHinge) & _
            ",  hwMissingScrewLock = " & dalUtility.Parse(pFacilityReportObj.hwMissingScrewLock) & _
            ",  hwMissingScrewProtection = " & dalUtility.Parse(pFacilityReportObj.hwMissingScrewProtection) & _
            ",  hwMissingScrewSmokeSeal = " & dalUtility.Parse(pFacilityReportObj.hwMissingScrewSmokeSeal) & _
            ",  hwMissingScrewAstragal = " & dalUtility.Parse(pFacilityReportObj.hwMissingScrewAstragal) & _
            ",  hwMissingScrewThreshold = " & dalUtility.Parse(pFacilityReportObj.hwMissingScrewThreshold) & _
            ",  frmCoordinatorCompl = " & dalUtility.Parse(pFacilityReportObj.frmCoordinatorCompl) & _
            ",  drReplaceLeafQty = " & dalUtility.Parse(pFacilityReportObj.drReplaceLeafQty) & _
            ",  hwHingeQty = " & dalUtility.Parse(pFacilityReportObj.hwHingeQty) & _
            ",  hwExitDeviceQty = " & dalUtility.Parse(pFacilityReportObj.hwExitDeviceQty) & _
            ",  hwCloserQty = " & dalUtility.Parse(pFacilityReportObj.hwCloserQty) & _
            ",  hwLockQty = " & dalUtility.Parse(pFacilityReportObj.hwLockQty) & _
            ",  hwStopQty = " & dalUtility.Parse(pFacilityReportObj.hwStopQty) & _
            ",  hwDoorBottomQty = " & dalUtility.Parse(pFacilityReportObj.hwDoorBottomQty) & _
            ",  protection_label_qty = " & dalUtility.Parse(pFacilityReportObj.protection_label_qty) & _
            ",  drVisionLightQty = " & dalUtility.Parse(pFacilityReportObj.drVisionLightQty) & _
            ",  drExcessiveUndercutQty = " & dalUtility.Parse(pFacilityReportObj.drExcessiveUndercutQty) & _
            ",  Position1 = " & dalUtility.Parse(pFacilityReportObj.Position1) & _
            ",  Position2 = " & dalUtility.Parse(pFacilityReportObj.Position2) & _
            ",  Position3 = " & dalUtility.Parse(pFacilityReportObj.Position3) & _
            ",  Position4 = " & dalUtility.Parse(pFacilityReportObj.Position4) & _
            ",  Position5 = " & dalUtility.Parse(pFacilityReportObj.Position5) & _
            ",  Position6 = " & dalUtility.Parse(pFacilityReportObj.Position6) & _
            ",  Position7 = " & dalUtility.Parse(pFacilityReportObj.Position7) & _
            ",  Position8 = " & dalUtility.Parse(pFacilityReportObj.Position8) & _
            ",  Position9 = " & dalUtility.Parse(pFacilityReportObj.Position9) & _
            ",  Position10 = " & dalUtility.Parse(pFacilityReportObj.Position10) & _
            ",  Position11 = " & dalUtility.Parse(pFacilityReportObj.Position11) & _
            ",  Position12 = " & dalUtility.Parse(pFacilityReportObj.Position12) & _
            ",  drExcessiveMarginPosition = " & dalUtility.Parse(pFacilityReportObj.drExcessiveMarginPosition) & _
            ",  drHandling = " & dalUtility.Parse(pFacilityReportObj.drHandling) & _
            ",  drSignage = " & dalUtility.Parse(pFacilityReportObj.drSignage) & _
            ",  drSignageComp = " & dalUtility.Parse(pFacilityReportObj.drSignageComp) & _
            ",  drSignageDescr = " & dalUtility.Parse(pFacilityReportObj.drSignageDescr) & _
            "  WHERE Id = " & pFacilityReportObj.Id
            ' Failures are logged and caught, as in Insert, leaving the count at 0.
            Try
                ' ExecuteNonQuery's result counts the rows that matched the WHERE clause. A count
                ' of 0 after a successful call means no row carried that Id.
                vRowsAffected = dalConnectionHandler.ExecuteNonQuery(vSql)
            Catch ex As Exception
                LogManager.CreateLog("dalFacilityReportDA" + vbNewLine + ex.Message + vbNewLine + ex.StackTrace)
            End Try
        End If
        ' 0 covers three cases with no way to tell them apart here: a Nothing argument, an unknown
        ' Id, and a logged failure.
        Return vRowsAffected
    End Function

    ''' <summary>
    ''' Removes the rows whose Id equals pFacilityReportObj.Id. Only Id is read from the object, so
    ''' an object holding just the key is enough. Returns the number of rows deleted, or 0 for
    ''' Nothing, an unknown Id or a logged failure.
    ''' </summary>
    Public Function Delete(ByVal pFacilityReportObj As dalFacilityReport) As Integer
        Dim vSql As String = ""
        Dim vRowsAffected As Integer = 0
        ' For a Nothing argument the method falls through to return 0 without running any SQL.
        If pFacilityReportObj Is Nothing Then
        Else
            ' For example, Id = 12 gives "Delete From tblFacilityReport where Id = 12".
            vSql = "Delete From tblFacilityReport where Id = " & pFacilityReportObj.Id

            Try
                ' The count that ExecuteNonQuery returns becomes the result. A caller can compare
                ' it with 1 to confirm that the row existed.
                vRowsAffected = dalConnectionHandler.ExecuteNonQuery(vSql)
            Catch ex As Exception
                LogManager.CreateLog("dalFacilityReportDA" + vbNewLine + ex.Message + vbNewLine + ex.StackTrace)
            End Try
        End If
        Return vRowsAffected
    End Function
    ''' <summary>
    ''' Empties the table in one statement with no WHERE clause, removing every row at once. Returns
    ''' the number of rows deleted. It returns 0 when the table was already empty or when the
    ''' statement throws, and a thrown error is logged.
    ''' </summary>
    Public Function DeleteAll() As Integer
        Dim vSql As String = ""
        Dim vRowsAffected As Integer = 0

        vSql = "Delete * From tblFacilityReport"

        ' As in the other methods, an exception is logged and caught rather than passed to the
        ' caller, so a failed DeleteAll shows up only as a 0 count.
        Try
            vRowsAffected = dalConnectionHandler.ExecuteNonQuery(vSql)
        Catch ex As Exception
            LogManager.CreateLog("dalFacilityReportDA" + vbNewLine + ex.Message + vbNewLine + ex.StackTrace)
        End Try

        ' A return of 0 cannot tell an already-empty table from a failed statement. Callers that
        ' need certainty can re-check with GetAll.
        Return vRowsAffected
    End Function

End Class
