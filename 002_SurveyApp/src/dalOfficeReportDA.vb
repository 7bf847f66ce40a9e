''' <summary>
''' Maps rows of tblOfficeReport to and from dalOfficeReport objects, one object per row, covering
''' location data plus frame, door and hardware fields. Reads run SQL through
''' dalConnectionHandler.ExecuteFetch, which yields a DataTable: GetAll returns that table as is,
''' while GetById hands its first row to mMakeRowCurrent to fill a new object. Insert and Update
''' build one SQL string per call by joining the dalUtility.Parse text of every member, and Delete
''' builds one from the ID alone; all three run through ExecuteNonQuery. Every public method catches
''' any exception, logs it through LogManager.CreateLog with the class name, message and stack
''' trace, and reports failure as Nothing or 0 instead of rethrowing. The column lists in
''' mMakeRowCurrent, Insert and Update name the same fields in the same order, so a new column has
''' to be added in all three places.
''' </summary>
Public Class dalOfficeReportDA
	''' <summary>
	''' Created in the constructor and read by GetById, which returns an object only while
	''' Status.IsOk is true. No other method here reads or writes it, so callers that share one
	''' instance share this status.
	''' </summary>
	Public Status As utlStatus

	''' <summary>
	''' Creates Status up front, so GetById can read Status.IsOk without a Nothing check.
	''' </summary>
	Public Sub New()
		Status = New utlStatus()
	End Sub

	''' <summary>
	''' Copies one tblOfficeReport row into the given object, field by field, converting each column
	''' with CInt, CStr, CBool or CDate to match the member's type. The row must contain every
	''' column named below, because the DataRow indexer throws when a name is missing; a SELECT *
	''' row from tblOfficeReport meets this. A column holding DBNull is skipped, so the member keeps
	''' whatever value the object already had. For a freshly built object from GetById, that is the
	''' constructor's default. The object's members are set directly, and nothing is rebound.
	''' </summary>
	Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pOfficeReport As dalOfficeReport)
		' ID is the only column read without an IsDBNull check. A DBNull ID would make CInt throw,
		' and the exception would reach GetById's caller, because this call sits outside GetById's
		' Try block.
		pOfficeReport.ID = CInt(pRow("ID"))
		If Not IsDBNull(pRow("FacilityId")) Then pOfficeReport.FacilityId = CInt(pRow("FacilityId"))
		If Not IsDBNull(pRow("Line")) Then pOfficeReport.Line = CInt(pRow("Line"))
		If Not IsDBNull(pRow("LPID")) Then pOfficeReport.LPID = CStr(pRow("LPID"))
		If Not IsDBNull(pRow("Facility")) Then pOfficeReport.Facility = CStr(pRow("Facility"))
		If Not IsDBNull(pRow("Building")) Then pOfficeReport.Building = CStr(pRow("Building"))
		If Not IsDBNull(pRow("Floor")) Then pOfficeReport.Floor = CStr(pRow("Floor"))
		If Not IsDBNull(pRow("Door")) Then pOfficeReport.Door = CStr(pRow("Door"))
		' CDate takes the stored date as is. A NULL CreatedDate leaves the member unchanged
		' instead of setting a placeholder date.
		If Not IsDBNull(pRow("CreatedDate")) Then pOfficeReport.CreatedDate = CDate(pRow("CreatedDate"))
		' The frame fields start here, marked by the frm prefix. Flags such as frmTransom and
		' frmDamage are read with CBool, while sizes, costs and labour go through CStr, so they
		' travel as text even when they hold numbers.
		If Not IsDBNull(pRow("frmType")) Then pOfficeReport.frmType = CStr(pRow("frmType"))
		If Not IsDBNull(pRow("frmMaterials")) Then pOfficeReport.frmMaterials = CStr(pRow("frmMaterials"))
		If Not IsDBNull(pRow("frmLabel")) Then pOfficeReport.frmLabel = CStr(pRow("frmLabel"))
		If Not IsDBNull(pRow("frmRecert")) Then pOfficeReport.frmRecert = CStr(pRow("frmRecert"))
		' The CBool reads assume a column whose value VB can convert to Boolean, such as a bit or
		' a number where 0 means False. A value that cannot be converted throws
		' InvalidCastException from here.
		If Not IsDBNull(pRow("frmTransom")) Then pOfficeReport.frmTransom = CBool(pRow("frmTransom"))
		If Not IsDBNull(pRow("frmTransomW")) Then pOfficeReport.frmTransomW = CStr(pRow("frmTransomW"))
		If Not IsDBNull(pRow("frmTransomH")) Then pOfficeReport.frmTransomH = CStr(pRow("frmTransomH"))
		If Not IsDBNull(pRow("frmTransomWireGlass")) Then pOfficeReport.frmTransomWireGlass = CStr(pRow("frmTransomWireGlass"))
		If Not IsDBNull(pRow("frmTransomLabel")) Then pOfficeReport.frmTransomLabel = CBool(pRow("frmTransomLabel"))
		If Not IsDBNull(pRow("frmSideLight")) Then pOfficeReport.frmSideLight = CBool(pRow("frmSideLight"))
		If Not IsDBNull(pRow("frmDamage")) Then pOfficeReport.frmDamage = CBool(pRow("frmDamage"))
		If Not IsDBNull(pRow("frmDamageDescr")) Then pOfficeReport.frmDamageDescr = CStr(pRow("frmDamageDescr"))
		If Not IsDBNull(pRow("frmDamageMaterial")) Then pOfficeReport.frmDamageMaterial = CStr(pRow("frmDamageMaterial"))
		If Not IsDBNull(pRow("frmDamageLabor")) Then pOfficeReport.frmDamageLabor = CStr(pRow("frmDamageLabor"))
		If Not IsDBNull(pRow("frmExtHoles")) Then pOfficeReport.frmExtHoles = CBool(pRow("frmExtHoles"))
		If Not IsDBNull(pRow("frmExtHolesDescr")) Then pOfficeReport.frmExtHolesDescr = CStr(pRow("frmExtHolesDescr"))
		If Not IsDBNull(pRow("frmExtHolesLabor")) Then pOfficeReport.frmExtHolesLabor = CStr(pRow("frmExtHolesLabor"))
		If Not IsDBNull(pRow("frmDW")) Then pOfficeReport.frmDW = CStr(pRow("frmDW"))
		If Not IsDBNull(pRow("frmDWExtW")) Then pOfficeReport.frmDWExtW = CStr(pRow("frmDWExtW"))
		If Not IsDBNull(pRow("frmDWExtH")) Then pOfficeReport.frmDWExtH = CStr(pRow("frmDWExtH"))
		If Not IsDBNull(pRow("frmDWExtR")) Then pOfficeReport.frmDWExtR = CStr(pRow("frmDWExtR"))
		If Not IsDBNull(pRow("frmDWExtDescr")) Then pOfficeReport.frmDWExtDescr = CStr(pRow("frmDWExtDescr"))
		If Not IsDBNull(pRow("frmDWExtMaterial")) Then pOfficeReport.frmDWExtMaterial = CStr(pRow("frmDWExtMaterial"))
		If Not IsDBNull(pRow("frmDWExtLabor")) Then pOfficeReport.frmDWExtLabor = CStr(pRow("frmDWExtLabor"))
		If Not IsDBNull(pRow("frmDWCusW")) Then pOfficeReport.frmDWCusW = CStr(pRow("frmDWCusW"))
		If Not IsDBNull(pRow("frmDWCusH")) Then pOfficeReport.frmDWCusH = CStr(pRow("frmDWCusH"))
		If Not IsDBNull(pRow("frmDWCusR")) Then pOfficeReport.frmDWCusR = CStr(pRow("frmDWCusR"))
		If Not IsDBNull(pRow("frmDWCusInstall")) Then pOfficeReport.frmDWCusInstall = CStr(pRow("frmDWCusInstall"))
		If Not IsDBNull(pRow("frmNotes")) Then pOfficeReport.frmNotes = CStr(pRow("frmNotes"))
		If Not IsDBNull(pRow("frmDWDescr")) Then pOfficeReport.frmDWDescr = CStr(pRow("frmDWDescr"))
		If Not IsDBNull(pRow("frmDWCost")) Then pOfficeReport.frmDWCost = CStr(pRow("frmDWCost"))
		If Not IsDBNull(pRow("frmExHolesMaterial")) Then pOfficeReport.frmExHolesMaterial = CStr(pRow("frmExHolesMaterial"))
		If Not IsDBNull(pRow("frmADA")) Then pOfficeReport.frmADA = CBool(pRow("frmADA"))
		' The door fields start here, marked by the dr prefix. drW and drH are read as text
		' through CStr, so, for example, a stored 36 ends up as the string "36" on the object.
		If Not IsDBNull(pRow("drW")) Then pOfficeReport.drW = CStr(pRow("drW"))
		If Not IsDBNull(pRow("drH")) Then pOfficeReport.drH = CStr(pRow("drH"))
		If Not IsDBNull(pRow("drMaterial")) Then pOfficeReport.drMaterial = CStr(pRow("drMaterial"))
		If Not IsDBNull(pRow("drHandling")) Then pOfficeReport.drHandling = CStr(pRow("drHandling"))
		If Not IsDBNull(pRow("drLabel")) Then pOfficeReport.drLabel = CStr(pRow("drLabel"))
		If Not IsDBNull(pRow("drRecert")) Then pOfficeReport.drRecert = CStr(pRow("drRecert"))
		If Not IsDBNull(pRow("drSmokeLabel")) Then pOfficeReport.drSmokeLabel = CBool(pRow("drSmokeLabel"))
		If Not IsDBNull(pRow("drPressureLabel")) Then pOfficeReport.drPressureLabel = CBool(pRow("drPressureLabel"))
		If Not IsDBNull(pRow("drVisionLight")) Then pOfficeReport.drVisionLight = CBool(pRow("drVisionLight"))
		If Not IsDBNull(pRow("drVisionCompl")) Then pOfficeReport.drVisionCompl = CStr(pRow("drVisionCompl"))
		If Not IsDBNull(pRow("drVisionMaterial")) Then pOfficeReport.drVisionMaterial = CStr(pRow("drVisionMaterial"))
		If Not IsDBNull(pRow("drVisionLabor")) Then pOfficeReport.drVisionLabor = CStr(pRow("drVisionLabor"))
		If Not IsDBNull(pRow("drVisionWireGlass")) Then pOfficeReport.drVisionWireGlass = CBool(pRow("drVisionWireGlass"))
		If Not IsDBNull(pRow("drExMargin")) Then pOfficeReport.drExMargin = CBool(pRow("drExMargin"))
		If Not IsDBNull(pRow("drExMarginSize")) Then pOfficeReport.drExMarginSize = CStr(pRow("drExMarginSize"))
		If Not IsDBNull(pRow("drExMarginDescr")) Then pOfficeReport.drExMarginDescr = CStr(pRow("drExMarginDescr"))
		If Not IsDBNull(pRow("drExMarginMaterial")) Then pOfficeReport.drExMarginMaterial = CStr(pRow("drExMarginMaterial"))
		If Not IsDBNull(pRow("drExMarginLabor")) Then pOfficeReport.drExMarginLabor = CStr(pRow("drExMarginLabor"))
		If Not IsDBNull(pRow("drExUnderCut")) Then pOfficeReport.drExUnderCut = CBool(pRow("drExUnderCut"))
		If Not IsDBNull(pRow("drExUnderCutSizeUnder")) Then pOfficeReport.drExUnderCutSizeUnder = CStr(pRow("drExUnderCutSizeUnder"))
		If Not IsDBNull(pRow("drExUnderCutBottom")) Then pOfficeReport.drExUnderCutBottom = CBool(pRow("drExUnderCutBottom"))
		If Not IsDBNull(pRow("drExUnderCutSizeBottom")) Then pOfficeReport.drExUnderCutSizeBottom = CStr(pRow("drExUnderCutSizeBottom"))
		If Not IsDBNull(pRow("drExUnderCutOther")) Then pOfficeReport.drExUnderCutOther = CStr(pRow("drExUnderCutOther"))
		If Not IsDBNull(pRow("drExUnderCutDescr")) Then pOfficeReport.drExUnderCutDescr = CStr(pRow("drExUnderCutDescr"))
		If Not IsDBNull(pRow("drExUnderCutMaterial")) Then pOfficeReport.drExUnderCutMaterial = CStr(pRow("drExUnderCutMaterial"))
		If Not IsDBNull(pRow("drExUnderCutLabor")) Then pOfficeReport.drExUnderCutLabor = CStr(pRow("drExUnderCutLabor"))
		If Not IsDBNull(pRow("drDamageDescr")) Then pOfficeReport.drDamageDescr = CStr(pRow("drDamageDescr"))
		If Not IsDBNull(pRow("drDamagematerial")) Then pOfficeReport.drDamagematerial = CStr(pRow("drDamagematerial"))
		If Not IsDBNull(pRow("drDamageLabor")) Then pOfficeReport.drDamageLabor = CStr(pRow("drDamageLabor"))
		If Not IsDBNull(pRow("drNotes")) Then pOfficeReport.drNotes = CStr(pRow("drNotes"))
		If Not IsDBNull(pRow("drVisionGlassCut")) Then pOfficeReport.drVisionGlassCut = CBool(pRow("drVisionGlassCut"))
		If Not IsDBNull(pRow("drDamageItem")) Then pOfficeReport.drDamageItem = CStr(pRow("drDamageItem"))
		' The hardware fields start here, marked by the hw prefix. Each item (hinge, closer,
		' locks, protection, door bottom, pair hardware, exit device, seal) follows the same
		' pattern: a CBool presence flag, followed by Finishes, Compl, Cost, Labor and Adj read as
		' text.
		If Not IsDBNull(pRow("hwHinge")) Then pOfficeReport.hwHinge = CBool(pRow("hwHinge"))
		If Not IsDBNull(pRow("hwHingeFinishes")) Then pOfficeReport.hwHingeFinishes = CStr(pRow("hwHingeFinishes"))
		If Not IsDBNull(pRow("hwHingeCompl")) Then pOfficeReport.hwHingeCompl = CStr(pRow("hwHingeCompl"))
		If Not IsDBNull(pRow("hwHingeCost")) Then pOfficeReport.hwHingeCost = CStr(pRow("hwHingeCost"))
		If Not IsDBNull(pRow("hwHingeLabor")) Then pOfficeReport.hwHingeLabor = CStr(pRow("hwHingeLabor"))
		' hwHingeQty is one of only two quantities read with CInt, the other being
		' hwExitDeviceQty. A non-numeric value stored there would throw during the conversion.
		If Not IsDBNull(pRow("hwHingeQty")) Then pOfficeReport.hwHingeQty = CInt(pRow("hwHingeQty"))
		If Not IsDBNull(pRow("hwHingeAdj")) Then pOfficeReport.hwHingeAdj = CStr(pRow("hwHingeAdj"))
		If Not IsDBNull(pRow("hwCloser")) Then pOfficeReport.hwCloser = CBool(pRow("hwCloser"))
		If Not IsDBNull(pRow("hwCloserFinishes")) Then pOfficeReport.hwCloserFinishes = CStr(pRow("hwCloserFinishes"))
		If Not IsDBNull(pRow("hwCloserCompl")) Then pOfficeReport.hwCloserCompl = CStr(pRow("hwCloserCompl"))
		If Not IsDBNull(pRow("hwCloserCost")) Then pOfficeReport.hwCloserCost = CStr(pRow("hwCloserCost"))
		If Not IsDBNull(pRow("hwCloserLabor")) Then pOfficeReport.hwCloserLabor = CStr(pRow("hwCloserLabor"))
		If Not IsDBNull(pRow("hwCloserAdj")) Then pOfficeReport.hwCloserAdj = CStr(pRow("hwCloserAdj"))
		If Not IsDBNull(pRow("hwLocks")) Then pOfficeReport.hwLocks = CBool(pRow("hwLocks"))
		If Not IsDBNull(pRow("hwLocksFinishes")) Then pOfficeReport.hwLocksFinishes = CStr(pRow("hwLocksFinishes"))
		If Not IsDBNull(pRow("hwLocksCompl")) Then pOfficeReport.hwLocksCompl = CStr(pRow("hwLocksCompl"))
		If Not IsDBNull(pRow("hwLocksCost")) Then pOfficeReport.hwLocksCost = CStr(pRow("hwLocksCost"))
		If Not IsDBNull(pRow("hwLocksLabor")) Then pOfficeReport.hwLocksLabor = CStr(pRow("hwLocksLabor"))
		If Not IsDBNull(pRow("hwLocksAdj")) Then pOfficeReport.hwLocksAdj = CStr(pRow("hwLocksAdj"))
		If Not IsDBNull(pRow("hwProtection")) Then pOfficeReport.hwProtection = CBool(pRow("hwProtection"))
		If Not IsDBNull(pRow("hwProtectionFinishes")) Then pOfficeReport.hwProtectionFinishes = CStr(pRow("hwProtectionFinishes"))
		If Not IsDBNull(pRow("hwProtectionCompl")) Then pOfficeReport.hwProtectionCompl = CStr(pRow("hwProtectionCompl"))
		If Not IsDBNull(pRow("hwProtectionCost")) Then pOfficeReport.hwProtectionCost = CStr(pRow("hwProtectionCost"))
		If Not IsDBNull(pRow("hwProtectionLabor")) Then pOfficeReport.hwProtectionLabor = CStr(pRow("hwProtectionLabor"))
		If Not IsDBNull(pRow("hwProtectionAdj")) Then pOfficeReport.hwProtectionAdj = CStr(pRow("hwProtectionAdj"))
		' hwStops breaks the hardware pattern: it is read with CStr rather than CBool, so its
		' member must be a String. Changing it to a flag means changing this conversion too.
		If Not IsDBNull(pRow("hwStops")) Then pOfficeReport.hwStops = CStr(pRow("hwStops"))
		If Not IsDBNull(pRow("hwStopsFinishes")) Then pOfficeReport.hwStopsFinishes = CStr(pRow("hwStopsFinishes"))
		If Not IsDBNull(pRow("hwStopsCompl")) Then pOfficeReport.hwStopsCompl = CStr(pRow("hwStopsCompl"))
		If Not IsDBNull(pRow("hwStopsCost")) Then pOfficeReport.hwStopsCost = CStr(pRow("hwStopsCost"))
		If Not IsDBNull(pRow("hwStopsLabor")) Then pOfficeReport.hwStopsLabor = CStr(pRow("hwStopsLabor"))
		If Not IsDBNull(pRow("hwStopsAdj")) Then pOfficeReport.hwStopsAdj = CStr(pRow("hwStopsAdj"))
		If Not IsDBNull(pRow("hwDrBottom")) Then pOfficeReport.hwDrBottom = CBool(pRow("hwDrBottom"))
		If Not IsDBNull(pRow("hwDrBottomFinishes")) Then pOfficeReport.hwDrBottomFinishes = CStr(pRow("hwDrBottomFinishes"))
		If Not IsDBNull(pRow("hwDrBottomCompl")) Then pOfficeReport.hwDrBottomCompl = CStr(pRow("hwDrBottomCompl"))
		If Not IsDBNull(pRow("hwDrBottomCost")) Then pOfficeReport.hwDrBottomCost = CStr(pRow("hwDrBottomCost"))
		If Not IsDBNull(pRow("hwDrBottomLabor")) Then pOfficeReport.hwDrBottomLabor = CStr(pRow("hwDrBottomLabor"))
		If Not IsDBNull(pRow("hwDrBottomW")) Then pOfficeReport.hwDrBottomW = CStr(pRow("hwDrBottomW"))
		If Not IsDBNull(pRow("hwDrBottomAdj")) Then pOfficeReport.hwDrBottomAdj = CStr(pRow("hwDrBottomAdj"))
		If Not IsDBNull(pRow("hwDrBottomLocation")) Then pOfficeReport.hwDrBottomLocation = CStr(pRow("hwDrBottomLocation"))
		If Not IsDBNull(pRow("hwPairHW")) Then pOfficeReport.hwPairHW = CBool(pRow("hwPairHW"))
		If Not IsDBNull(pRow("hwPairHWFinishes")) Then pOfficeReport.hwPairHWFinishes = CStr(pRow("hwPairHWFinishes"))
		If Not IsDBNull(pRow("hwPairHWCompl")) Then pOfficeReport.hwPairHWCompl = CStr(pRow("hwPairHWCompl"))
		If Not IsDBNull(pRow("hwPairHWCost")) Then pOfficeReport.hwPairHWCost = CStr(pRow("hwPairHWCost"))
		If Not IsDBNull(pRow("hwPairHWLabor")) Then pOfficeReport.hwPairHWLabor = CStr(pRow("hwPairHWLabor"))
		If Not IsDBNull(pRow("hwPairHWAdj")) Then pOfficeReport.hwPairHWAdj = CStr(pRow("hwPairHWAdj"))
		If Not IsDBNull(pRow("hwExitDevice")) Then pOfficeReport.hwExitDevice = CBool(pRow("hwExitDevice"))
		If Not IsDBNull(pRow("hwExitDeviceFinishes")) Then pOfficeReport.hwExitDeviceFinishes = CStr(pRow("hwExitDeviceFinishes"))
		If Not IsDBNull(pRow("hwExitDeviceCompl")) Then pOfficeReport.hwExitDeviceCompl = CStr(pRow("hwExitDeviceCompl"))
		If Not IsDBNull(pRow("hwExitDeviceCost")) Then pOfficeReport.hwExitDeviceCost = CStr(pRow("hwExitDeviceCost"))
		If Not IsDBNull(pRow("hwExitDeviceLabor")) Then pOfficeReport.hwExitDeviceLabor = CStr(pRow("hwExitDeviceLabor"))
		If Not IsDBNull(pRow("hwExitDeviceQty")) Then pOfficeReport.hwExitDeviceQty = CInt(pRow("hwExitDeviceQty"))
		If Not IsDBNull(pRow("hwExitDeviceAdj")) Then pOfficeReport.hwExitDeviceAdj = CStr(pRow("hwExitDeviceAdj"))
		If Not IsDBNull(pRow("hwExitDeviceULLabel")) Then pOfficeReport.hwExitDeviceULLabel = CBool(pRow("hwExitDeviceULLabel"))
		If Not IsDBNull(pRow("hwSmokeSeal")) Then pOfficeReport.hwSmokeSeal = CBool(pRow("hwSmokeSeal"))
		' The S88 and Inst groups hold plain Boolean flags with no cost or labour text, so each
		' needs one line only.
		If Not IsDBNull(pRow("hwS88Damaged")) Then pOfficeReport.hwS88Damaged = CBool(pRow("hwS88Damaged"))
		If Not IsDBNull(pRow("hwS88Replace")) Then pOfficeReport.hwS88Replace = CBool(pRow("hwS88Replace"))
		If Not IsDBNull(pRow("hwS88Missing")) Then pOfficeReport.hwS88Missing = CBool(pRow("hwS88Missing"))
		If Not IsDBNull(pRow("hwInstRequired")) Then pOfficeReport.hwInstRequired = CBool(pRow("hwInstRequired"))
		If Not IsDBNull(pRow("hwInstDamaged")) Then pOfficeReport.hwInstDamaged = CBool(pRow("hwInstDamaged"))
		If Not IsDBNull(pRow("hwInstReplace")) Then pOfficeReport.hwInstReplace = CBool(pRow("hwInstReplace"))
		If Not IsDBNull(pRow("hwInstMissing")) Then pOfficeReport.hwInstMissing = CBool(pRow("hwInstMissing"))
		If Not IsDBNull(pRow("hwSeal")) Then pOfficeReport.hwSeal = CBool(pRow("hwSeal"))
		If Not IsDBNull(pRow("hwSealFinishes")) Then pOfficeReport.hwSealFinishes = CStr(pRow("hwSealFinishes"))
		If Not IsDBNull(pRow("hwSealCompl")) Then pOfficeReport.hwSealCompl = CStr(pRow("hwSealCompl"))
		If Not IsDBNull(pRow("hwSealCost")) Then pOfficeReport.hwSealCost = CStr(pRow("hwSealCost"))
		If Not IsDBNull(pRow("hwSealLabor")) Then pOfficeReport.hwSealLabor = CStr(pRow("hwSealLabor"))
		If Not IsDBNull(pRow("hwSealAdj")) Then pOfficeReport.hwSealAdj = CStr(pRow("hwSealAdj"))
		' hwThruBolt is read as text, unlike the neighbouring self-closing and self-latching
		' flags.
		If Not IsDBNull(pRow("hwThruBolt")) Then pOfficeReport.hwThruBolt = CStr(pRow("hwThruBolt"))
		If Not IsDBNull(pRow("hwSelfClosing")) Then pOfficeReport.hwSelfClosing = CBool(pRow("hwSelfClosing"))
		If Not IsDBNull(pRow("hwSelfLatching")) Then pOfficeReport.hwSelfLatching = CBool(pRow("hwSelfLatching"))
		If Not IsDBNull(pRow("hwULLabel")) Then pOfficeReport.hwULLabel = CBool(pRow("hwULLabel"))
		If Not IsDBNull(pRow("hwMissingScrews")) Then pOfficeReport.hwMissingScrews = CBool(pRow("hwMissingScrews"))
		If Not IsDBNull(pRow("hwFirePen")) Then pOfficeReport.hwFirePen = CBool(pRow("hwFirePen"))
		If Not IsDBNull(pRow("hwNotes")) Then pOfficeReport.hwNotes = CStr(pRow("hwNotes"))
		If Not IsDBNull(pRow("hwAdj")) Then pOfficeReport.hwAdj = CStr(pRow("hwAdj"))
		' hwAdjCost is the last column mapped. Any column added to the table after it is ignored
		' on reads until a matching line is added here.
		If Not IsDBNull(pRow("hwAdjCost")) Then pOfficeReport.hwAdjCost = CStr(pRow("hwAdjCost"))
	End Sub

	''' <summary>
	''' Returns every row of tblOfficeReport as a raw DataTable, without building dalOfficeReport
	''' objects, so callers read the columns by name themselves.
	''' </summary>
	Public Function GetAll() As DataTable
		' Starts as Nothing, so a caller receives Nothing rather than an empty table when the
		' fetch throws. Callers must check for Nothing before reading Rows.
		Dim dtSurvey As DataTable = Nothing
		Dim sql As String

		sql = "SELECT * FROM tblOfficeReport"

		Try
			' The result of ExecuteFetch is returned unchanged. No filter or order is applied, so
			' the row order is whatever the database returns.
			dtSurvey = dalConnectionHandler.ExecuteFetch(sql)
		Catch ex As Exception
			' The log entry is the class name, the exception message and the stack trace,
			' separated by CR+LF. The exception is not rethrown, so it reaches the caller only as
			' a Nothing result.
			Call LogManager.CreateLog("dalOfficeReportDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
		End Try

		Return dtSurvey
	End Function

	''' <summary>
	''' Loads one report by its ID. It returns a filled dalOfficeReport when a row matches, and
	''' Nothing in three cases: when the fetch throws, when no row matches, or when Status.IsOk is
	''' false.
	''' </summary>
	Public Function GetById(ByVal pId As Integer) As dalOfficeReport
		Dim dtOfficeReport As DataTable = Nothing
		Dim dr As DataRow
		Dim sql As String
		' Created before the query runs, so mMakeRowCurrent fills an object whose members start at
		' their defaults. Any column that is NULL in the row keeps that default.
		Dim obj As New dalOfficeReport()

		' The integer is written straight into the SQL text. For example, pId = 42 gives "SELECT *
		' FROM tblOfficeReport WHERE ID=42".
		sql = "SELECT * FROM tblOfficeReport WHERE ID=" & pId

		Try
			dtOfficeReport = dalConnectionHandler.ExecuteFetch(sql)
		Catch ex As Exception
			Call LogManager.CreateLog("dalOfficeReportDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
			' Returns early on a fetch exception, so the Status checks below are never reached in
			' that case.
			Return Nothing
		End Try

		If Status.IsOk Then
			' Only the first row is mapped. If more than one row shared the same ID, the others
			' would be ignored.
			If dtOfficeReport.Rows.Count > 0 Then
				dr = dtOfficeReport.Rows(0)
				Call mMakeRowCurrent(dr, obj)
			Else
				' An unmatched ID clears obj, so the caller gets Nothing rather than a
				' default-filled object that could be mistaken for a stored report.
				obj = Nothing
			End If
		End If

		' Status is checked a second time, so even an object filled above is withheld when IsOk is
		' false at this point.
		If Status.IsOk Then
			Return obj
		Else
			Return Nothing
		End If
	End Function

	''' <summary>
	''' Adds one row built from every member of the object except ID. The result is whatever Integer
	''' ExecuteNonQuery returns, or 0 when the object is Nothing or the command throws; from the
	''' value alone a caller cannot tell that 0 from an ExecuteNonQuery result of 0.
	''' </summary>
	Public Function Insert(ByVal pOfficeReportObj As dalOfficeReport) As Integer
		Dim sql As String = ""
		' Starts at 0 and is only assigned on a successful ExecuteNonQuery, so both the Nothing
		' path and the exception path return 0.
		Dim result As Integer = 0

		' A Nothing object skips all SQL work and no database call is made.
		If Not pOfficeReportObj Is Nothing Then
			' The column list and the VALUES list are matched by position, so a member added in
			' the middle of one list must be added at the same spot in the other. Each value is
			' whatever text dalUtility.Parse produces for that member. Members are named here in
			' Pascal case (FrmType) and in mMakeRowCurrent in lower case (frmType); VB names are
			' case-insensitive, so both refer to the same member. ID is not in the column list, so
			' the object's ID plays no part in the insert.
			sql = _
			"INSERT INTO tblOfficeReport" & _
			"(FacilityId,Line,LPID,Facility,Building,Floor,Door,CreatedDate,frmType,frmMaterials,frmLabel,frmRecert,frmTransom,frmTransomW,frmTransomH,frmTransomWireGlass,frmTransomLabel,frmSideLight,frmDamage,frmDamageDescr,frmDamageMaterial,frmDamageLabor,frmExtHoles,frmExtHolesDescr,frmExtHolesLabor,frmDW,frmDWExtW,frmDWExtH,frmDWExtR,frmDWExtDescr,frmDWExtMaterial,frmDWExtLabor,frmDWCusW,frmDWCusH,frmDWCusR,frmDWCusInstall,frmNotes,frmDWDescr,frmDWCost,frmExHolesMaterial,frmADA,drW,drH,drMaterial,drHandling,drLabel,drRecert,drSmokeLabel,drPressureLabel,drVisionLight,drVisionCompl,drVisionMaterial,drVisionLabor,drVisionWireGlass,drExMargin,drExMarginSize,drExMarginDescr,drExMarginMaterial,drExMarginLabor,drExUnderCut,drExUnderCutSizeUnder,drExUnderCutBottom,drExUnderCutSizeBottom,drExUnderCutOther,drExUnderCutDescr,drExUnderCutMaterial,drExUnderCutLabor,drDamageDescr,drDamagematerial,drDamageLabor,drNotes,drVisionGlassCut,drDamageItem,hwHinge,hwHingeFinishes,hwHingeCompl,hwHingeCost,hwHingeLabor,hwHingeQty,hwHingeAdj,hwCloser,hwCloserFinishes,hwCloserCompl,hwCloserCost,hwCloserLabor,hwCloserAdj,hwLocks,hwLocksFinishes,hwLocksCompl,hwLocksCost,hwLocksLabor,hwLocksAdj,hwProtection,hwProtectionFinishes,hwProtectionCompl,hwProtectionCost,hwProtectionLabor,hwProtectionAdj,hwStops,hwStopsFinishes,hwStopsCompl,hwStopsCost,hwStopsLabor,hwStopsAdj,hwDrBottom,hwDrBottomFinishes,hwDrBottomCompl,hwDrBottomCost,hwDrBottomLabor,hwDrBottomW,hwDrBottomAdj,hwDrBottomLocation,hwPairHW,hwPairHWFinishes,hwPairHWCompl,hwPairHWCost,hwPairHWLabor,hwPairHWAdj,hwExitDevice,hwExitDeviceFinishes,hwExitDeviceCompl,hwExitDeviceCost,hwExitDeviceLabor,hwExitDeviceQty,hwExitDeviceAdj,hwExitDeviceULLabel,hwSmokeSeal,hwS88Damaged,hwS88Replace,hwS88Missing,hwInstRequired,hwInstDamaged,hwInstReplace,hwInstMissing,hwSeal,hwSealFinishes,hwSealCompl,hwSealCost,hwSealLabor,hwSealAdj,hwThruBolt,hwSelfClosing,hwSelfLatching,hwULLabel,hwMissingScrews,hwFirePen,hwNotes,hwAdj,hwAdjCost)" & _
			" VALUES (" & _
				dalUtility.Parse(pOfficeReportObj.FacilityId) & "," & _
				dalUtility.Parse(pOfficeReportObj.Line) & "," & _
				dalUtility.Parse(pOfficeReportObj.LPID) & "," & _
				dalUtility.Parse(pOfficeReportObj.Facility) & "," & _
				dalUtility.Parse(pOfficeReportObj.Building) & "," & _
				dalUtility.Parse(pOfficeReportObj.Floor) & "," & _
				dalUtility.Parse(pOfficeReportObj.Door) & "," & _
				dalUtility.Parse(pOfficeReportObj.CreatedDate) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmType) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmMaterials) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmLabel) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmRecert) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmTransom) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmTransomW) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmTransomH) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmTransomWireGlass) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmTransomLabel) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmSideLight) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmDamage) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmDamageDescr) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmDamageMaterial) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmDamageLabor) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmExtHoles) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmExtHolesDescr) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmExtHolesLabor) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmDW) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmDWExtW) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmDWExtH) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmDWExtR) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmDWExtDescr) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmDWExtMaterial) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmDWExtLabor) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmDWCusW) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmDWCusH) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmDWCusR) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmDWCusInstall) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmNotes) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmDWDescr) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmDWCost) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmExHolesMaterial) & "," & _
				dalUtility.Parse(pOfficeReportObj.FrmADA) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrW) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrH) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrMaterial) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrHandling) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrLabel) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrRecert) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrSmokeLabel) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrPressureLabel) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrVisionLight) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrVisionCompl) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrVisionMaterial) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrVisionLabor) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrVisionWireGlass) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrExMargin) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrExMarginSize) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrExMarginDescr) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrExMarginMaterial) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrExMarginLabor) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrExUnderCut) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrExUnderCutSizeUnder) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrExUnderCutBottom) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrExUnderCutSizeBottom) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrExUnderCutOther) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrExUnderCutDescr) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrExUnderCutMaterial) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrExUnderCutLabor) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrDamageDescr) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrDamagematerial) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrDamageLabor) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrNotes) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrVisionGlassCut) & "," & _
				dalUtility.Parse(pOfficeReportObj.DrDamageItem) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwHinge) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwHingeFinishes) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwHingeCompl) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwHingeCost) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwHingeLabor) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwHingeQty) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwHingeAdj) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwCloser) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwCloserFinishes) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwCloserCompl) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwCloserCost) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwCloserLabor) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwCloserAdj) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwLocks) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwLocksFinishes) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwLocksCompl) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwLocksCost) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwLocksLabor) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwLocksAdj) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwProtection) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwProtectionFinishes) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwProtectionCompl) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwProtectionCost) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwProtectionLabor) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwProtectionAdj) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwStops) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwStopsFinishes) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwStopsCompl) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwStopsCost) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwStopsLabor) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwStopsAdj) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwDrBottom) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwDrBottomFinishes) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwDrBottomCompl) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwDrBottomCost) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwDrBottomLabor) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwDrBottomW) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwDrBottomAdj) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwDrBottomLocation) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwPairHW) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwPairHWFinishes) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwPairHWCompl) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwPairHWCost) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwPairHWLabor) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwPairHWAdj) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwExitDevice) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwExitDeviceFinishes) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwExitDeviceCompl) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwExitDeviceCost) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwExitDeviceLabor) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwExitDeviceQty) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwExitDeviceAdj) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwExitDeviceULLabel) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwSmokeSeal) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwS88Damaged) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwS88Replace) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwS88Missing) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwInstRequired) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwInstDamaged) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwInstReplace) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwInstMissing) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwSeal) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwSealFinishes) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwSealCompl) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwSealCost) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwSealLabor) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwSealAdj) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwThruBolt) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwSelfClosing) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwSelfLatching) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwULLabel) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwMissingScrews) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwFirePen) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwNotes) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwAdj) & "," & _
				dalUtility.Parse(pOfficeReportObj.HwAdjCost) & ")"

			Try
				' The whole statement is sent as one string; the only value taken from the
				' database is the Integer that ExecuteNonQuery returns.
				result = dalConnectionHandler.ExecuteNonQuery(sql)
			Catch ex As Exception
				' The same logging path as the reads: the failure is written to the log and the
				' method falls through to return 0.
				Call LogManager.CreateLog("dalOfficeReportDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
			End Try
		End If
		' The ID of the new row is not returned or set on the object. A caller that needs it has
		' to read the row back, for example through GetAll.
		Return result
	End Function

	''' <summary>
	''' Overwrites every mapped column of the row whose ID equals the object's ID, with the same
	''' return rules as Insert. Because every column is written, the object should come from GetById
	''' first: a member left at its default would replace the stored value, while a column that was
	''' NULL and skipped during the read is written back as the object's default.
	''' </summary>
	Public Function Update(ByVal pOfficeReportObj As dalOfficeReport) As Integer
		Dim sql As String = ""
		Dim result As Integer = 0

		If Not pOfficeReportObj Is Nothing Then
			' The SET list is ordered like the column list in Insert and mMakeRowCurrent, and each
			' pair names its column next to the member it reads from. ID is only used in the WHERE
			' clause, so this method never changes a row's ID. For example, an object with ID 7
			' rewrites only the row with ID 7.
			sql = _
			"UPDATE tblOfficeReport" & _
			" SET FacilityId = " & dalUtility.Parse(pOfficeReportObj.FacilityId) & _
				", Line = " & dalUtility.Parse(pOfficeReportObj.Line) & _
				", LPID = " & dalUtility.Parse(pOfficeReportObj.LPID) & _
				", Facility = " & dalUtility.Parse(pOfficeReportObj.Facility) & _
				", Building = " & dalUtility.Parse(pOfficeReportObj.Building) & _
				", Floor = " & dalUtility.Parse(pOfficeReportObj.Floor) & _
				", Door = " & dalUtility.Parse(pOfficeReportObj.Door) & _
				", CreatedDate = " & dalUtility.Parse(pOfficeReportObj.CreatedDate) & _
				", frmType = " & dalUtility.Parse(pOfficeReportObj.FrmType) & _
				", frmMaterials = " & dalUtility.Parse(pOfficeReportObj.FrmMaterials) & _
				", frmLabel = " & dalUtility.Parse(pOfficeReportObj.FrmLabel) & _
				", frmRecert = " & dalUtility.Parse(pOfficeReportObj.FrmRecert) & _
				", frmTransom = " & dalUtility.Parse(pOfficeReportObj.FrmTransom) & _
				", frmTransomW = " & dalUtility.Parse(pOfficeReportObj.FrmTransomW) & _
				", frmTransomH = " & dalUtility.Parse(pOfficeReportObj.FrmTransomH) & _
				", frmTransomWireGlass = " & dalUtility.Parse(pOfficeReportObj.FrmTransomWireGlass) & _
				", frmTransomLabel = " & dalUtility.Parse(pOfficeReportObj.FrmTransomLabel) & _
				", frmSideLight = " & dalUtility.Parse(pOfficeReportObj.FrmSideLight) & _
				", frmDamage = " & dalUtility.Parse(pOfficeReportObj.FrmDamage) & _
				", frmDamageDescr = " & dalUtility.Parse(pOfficeReportObj.FrmDamageDescr) & _
				", frmDamageMaterial = " & dalUtility.Parse(pOfficeReportObj.FrmDamageMaterial) & _
				", frmDamageLabor = " & dalUtility.Parse(pOfficeReportObj.FrmDamageLabor) & _
				", frmExtHoles = " & dalUtility.Parse(pOfficeReportObj.FrmExtHoles) & _
				", frmExtHolesDescr = " & dalUtility.Parse(pOfficeReportObj.FrmExtHolesDescr) & _
				", frmExtHolesLabor = " & dalUtility.Parse(pOfficeReportObj.FrmExtHolesLabor) & _
				", frmDW = " & dalUtility.Parse(pOfficeReportObj.FrmDW) & _
				", frmDWExtW = " & dalUtility.Parse(pOfficeReportObj.FrmDWExtW) & _
				", frmDWExtH = " & dalUtility.Parse(pOfficeReportObj.FrmDWExtH) & _
				", frmDWExtR = " & dalUtility.Parse(pOfficeReportObj.FrmDWExtR) & _
				", frmDWExtDescr = " & dalUtility.Parse(pOfficeReportObj.FrmDWExtDescr) & _
				", frmDWExtMaterial = " & dalUtility.Parse(pOfficeReportObj.FrmDWExtMaterial) & _
				", frmDWExtLabor = " & dalUtility.Parse(pOfficeReportObj.FrmDWExtLabor) & _
				", frmDWCusW = " & dalUtility.Parse(pOfficeReportObj.FrmDWCusW) & _
				", frmDWCusH = " & dalUtility.Parse(pOfficeReportObj.FrmDWCusH) & _
				", frmDWCusR = " & dalUtility.Parse(pOfficeReportObj.FrmDWCusR) & _
				", frmDWCusInstall = " & dalUtility.Parse(pOfficeReportObj.FrmDWCusInstall) & _
				", frmNotes = " & dalUtility.Parse(pOfficeReportObj.FrmNotes) & _
				", frmDWDescr = " & dalUtility.Parse(pOfficeReportObj.FrmDWDescr) & _
				", frmDWCost = " & dalUtility.Parse(pOfficeReportObj.FrmDWCost) & _
				", frmExHolesMaterial = " & dalUtility.Parse(pOfficeReportObj.FrmExHolesMaterial) & _
				", frmADA = " & dalUtility.Parse(pOfficeReportObj.FrmADA) & _
				", drW = " & dalUtility.Parse(pOfficeReportObj.DrW) & _
				", drH = " & dalUtility.Parse(pOfficeReportObj.DrH) & _
				", drMaterial = " & dalUtility.Parse(pOfficeReportObj.DrMaterial) & _
				", drHandling = " & dalUtility.Parse(pOfficeReportObj.DrHandling) & _
				", drLabel = " & dalUtility.Parse(pOfficeReportObj.DrLabel) & _
				", drRecert = " & dalUtility.Parse(pOfficeReportObj.DrRecert) & _
				", drSmokeLabel = " & dalUtility.Parse(pOfficeReportObj.DrSmokeLabel) & _
				", drPressureLabel = " & dalUtility.Parse(pOfficeReportObj.DrPressureLabel) & _
				", drVisionLight = " & dalUtility.Parse(pOfficeReportObj.DrVisionLight) & _
				", drVisionCompl = " & dalUtility.Parse(pOfficeReportObj.DrVisionCompl) & _
				", drVisionMaterial = " & dalUtility.Parse(pOfficeReportObj.DrVisionMaterial) & _
				", drVisionLabor = " & dalUtility.Parse(pOfficeReportObj.DrVisionLabor) & _
				", drVisionWireGlass = " & dalUtility.Parse(pOfficeReportObj.DrVisionWireGlass) & _
				", drExMargin = " & dalUtility.Parse(pOfficeReportObj.DrExMargin) & _
				", drExMarginSize = " & dalUtility.Parse(pOfficeReportObj.DrExMarginSize) & _
				", drExMarginDescr = " & dalUtility.Parse(pOfficeReportObj.DrExMarginDescr) & _
				", drExMarginMaterial = " & dalUtility.Parse(pOfficeReportObj.DrExMarginMaterial) & _
				", drExMarginLabor = " & dalUtility.Parse(pOfficeReportObj.DrExMarginLabor) & _
				", drExUnderCut = " & dalUtility.Parse(pOfficeReportObj.DrExUnderCut) & _
				", drExUnderCutSizeUnder = " & dalUtility.Parse(pOfficeReportObj.DrExUnderCutSizeUnder) & _
				", drExUnderCutBottom = " & dalUtility.Parse(pOfficeReportObj.DrExUnderCutBottom) & _
				", drExUnderCutSizeBottom = " & dalUtility.Parse(pOfficeReportObj.DrExUnderCutSizeBottom) & _
				", drExUnderCutOther = " & dalUtility.Parse(pOfficeReportObj.DrExUnderCutOther) & _
				", drExUnderCutDescr = " & dalUtility.Parse(pOfficeReportObj.DrExUnderCutDescr) & _
				", drExUnderCutMaterial = " & dalUtility.Parse(pOfficeReportObj.DrExUnderCutMaterial) & _
				", drExUnderCutLabor = " & dalUtility.Parse(pOfficeReportObj.DrExUnderCutLabor) & _
				", drDamageDescr = " & dalUtility.Parse(pOfficeReportObj.DrDamageDescr) & _
				", drDamagematerial = " & dalUtility.Parse(pOfficeReportObj.DrDamagematerial) & _
				", drDamageLabor = " & dalUtility.Parse(pOfficeReportObj.DrDamageLabor) & _
				", drNotes = " & dalUtility.Parse(pOfficeReportObj.DrNotes) & _
				", drVisionGlassCut = " & dalUtility.Parse(pOfficeReportObj.DrVisionGlassCut) & _
				", drDamageItem = " & dalUtility.Parse(pOfficeReportObj.DrDamageItem) & _
				", hwHinge = " & dalUtility.Parse(pOfficeReportObj.HwHinge) & _
				", hwHingeFinishes = " & dalUtility.Parse(pOfficeReportObj.HwHingeFinishes) & _
				", hwHingeCompl = " & dalUtility.Parse(pOfficeReportObj.HwHingeCompl) & _
				", hwHingeCost = " & dalUtility.Parse(pOfficeReportObj.HwHingeCost) & _
				", hwHingeLabor = " & dalUtility.Parse(pOfficeReportObj.HwHingeLabor) & _
				", hwHingeQty = " & dalUtility.Parse(pOfficeReportObj.HwHingeQty) & _
				", hwHingeAdj = " & dalUtility.Parse(pOfficeReportObj.HwHingeAdj) & _
				", hwCloser = " & dalUtility.Parse(pOfficeReportObj.HwCloser) & _
				", hwCloserFinishes = " & dalUtility.Parse(pOfficeReportObj.HwCloserFinishes) & _
				", hwCloserCompl = " & dalUtility.Parse(pOfficeReportObj.HwCloserCompl) & _
				", hwCloserCost = " & dalUtility.Parse(pOfficeReportObj.HwCloserCost) & _
				", hwCloserLabor = " & dalUtility.Parse(pOfficeReportObj.HwCloserLabor) & _
				", hwCloserAdj = " & dalUtility.Parse(pOfficeReportObj.HwCloserAdj) & _
				", hwLocks = " & dalUtility.Parse(pOfficeReportObj.HwLocks) & _
				", hwLocksFinishes = " & dalUtility.Parse(pOfficeReportObj.HwLocksFinishes) & _
				", hwLocksCompl = " & dalUtility.Parse(pOfficeReportObj.HwLocksCompl) & _
				", hwLocksCost = " & dalUtility.Parse(pOfficeReportObj.HwLocksCost) & _
				", hwLocksLabor = " & dalUtility.Parse(pOfficeReportObj.HwLocksLabor) & _
				", hwLocksAdj = " & dalUtility.Parse(pOfficeReportObj.HwLocksAdj) & _
				", hwProtection = " & dalUtility.Parse(pOfficeReportObj.HwProtection) & _
				", hwProtectionFinishes = " & dalUtility.Parse(pOfficeReportObj.HwProtectionFinishes) & _
				", hwProtectionCompl = " & dalUtility.Parse(pOfficeReportObj.HwProtectionCompl) & _
				", hwProtectionCost = " & dalUtility.Parse(pOfficeReportObj.HwProtectionCost) & _
				", hwProtectionLabor = " & dalUtility.Parse(pOfficeReportObj.HwProtectionLabor) & _
				", hwProtectionAdj = " & dalUtility.Parse(pOfficeReportObj.HwProtectionAdj) & _
				", hwStops = " & dalUtility.Parse(pOfficeReportObj.HwStops) & _
				", hwStopsFinishes = " & dalUtility.Parse(pOfficeReportObj.HwStopsFinishes) & _
				", hwStopsCompl = " & dalUtility.Parse(pOfficeReportObj.HwStopsCompl) & _
				", hwStopsCost = " & dalUtility.Parse(pOfficeReportObj.HwStopsCost) & _
				", hwStopsLabor = " & dalUtility.Parse(pOfficeReportObj.HwStopsLabor) & _
				", hwStopsAdj = " & dalUtility.Parse(pOfficeReportObj.HwStopsAdj) & _
				", hwDrBottom = " & dalUtility.Parse(pOfficeReportObj.HwDrBottom) & _
				", hwDrBottomFinishes = " & dalUtility.Parse(pOfficeReportObj.HwDrBottomFinishes) & _
				", hwDrBottomCompl = " & dalUtility.Parse(pOfficeReportObj.HwDrBottomCompl) & _
				", hwDrBottomCost = " & dalUtility.Parse(pOfficeReportObj.HwDrBottomCost) & _
				", hwDrBottomLabor = " & dalUtility.Parse(pOfficeReportObj.HwDrBottomLabor) & _
				", hwDrBottomW = " & dalUtility.Parse(pOfficeReportObj.HwDrBottomW) & _
				", hwDrBottomAdj = " & dalUtility.Parse(pOfficeReportObj.HwDrBottomAdj) & _
				", hwDrBottomLocation = " & dalUtility.Parse(pOfficeReportObj.HwDrBottomLocation) & _
				", hwPairHW = " & dalUtility.Parse(pOfficeReportObj.HwPairHW) & _
				", hwPairHWFinishes = " & dalUtility.Parse(pOfficeReportObj.HwPairHWFinishes) & _
				", hwPairHWCompl = " & dalUtility.Parse(pOfficeReportObj.HwPairHWCompl) & _
				", hwPairHWCost = " & dalUtility.Parse(pOfficeReportObj.HwPairHWCost) & _
				", hwPairHWLabor = " & dalUtility.Parse(pOfficeReportObj.HwPairHWLabor) & _
				", hwPairHWAdj = " & dalUtility.Parse(pOfficeReportObj.HwPairHWAdj) & _
				", hwExitDevice = " & dalUtility.Parse(pOfficeReportObj.HwExitDevice) & _
				", hwExitDeviceFinishes = " & dalUtility.Parse(pOfficeReportObj.HwExitDeviceFinishes) & _
				", hwExitDeviceCompl = " & dalUtility.Parse(pOfficeReportObj.HwExitDeviceCompl) & _
				", hwExitDeviceCost = " & dalUtility.Parse(pOfficeReportObj.HwExitDeviceCost) & _
				", hwExitDeviceLabor = " & dalUtility.Parse(pOfficeReportObj.HwExitDeviceLabor) & _
				", hwExitDeviceQty = " & dalUtility.Parse(pOfficeReportObj.HwExitDeviceQty) & _
				", hwExitDeviceAdj = " & dalUtility.Parse(pOfficeReportObj.HwExitDeviceAdj) & _
				", hwExitDeviceULLabel = " & dalUtility.Parse(pOfficeReportObj.HwExitDeviceULLabel) & _
				", hwSmokeSeal = " & dalUtility.Parse(pOfficeReportObj.HwSmokeSeal) & _
				", hwS88Damaged = " & dalUtility.Parse(pOfficeReportObj.HwS88Damaged) & _
				", hwS88Replace = " & dalUtility.Parse(pOfficeReportObj.HwS88Replace) & _
				", hwS88Missing = " & dalUtility.Parse(pOfficeReportObj.HwS88Missing) & _
				", hwInstRequired = " & dalUtility.Parse(pOfficeReportObj.HwInstRequired) & _
				", hwInstDamaged = " & dalUtility.Parse(pOfficeReportObj.HwInstDamaged) & _
				", hwInstReplace = " & dalUtility.Parse(pOfficeReportObj.HwInstReplace) & _
				", hwInstMissing = " & dalUtility.Parse(pOfficeReportObj.HwInstMissing) & _
				", hwSeal = " & dalUtility.Parse(pOfficeReportObj.HwSeal) & _
				", hwSealFinishes = " & dalUtility.Parse(pOfficeReportObj.HwSealFinishes) & _
				", hwSealCompl = " & dalUtility.Parse(pOfficeReportObj.HwSealCompl) & _
				", hwSealCost = " & dalUtility.Parse(pOfficeReportObj.HwSealCost) & _
				", hwSealLabor = " & dalUtility.Parse(pOfficeReportObj.HwSealLabor) & _
				", hwSealAdj = " & dalUtility.Parse(pOfficeReportObj.HwSealAdj) & _
				", hwThruBolt = " & dalUtility.Parse(pOfficeReportObj.HwThruBolt) & _
				", hwSelfClosing = " & dalUtility.Parse(pOfficeReportObj.HwSelfClosing) & _
				", hwSelfLatching = " & dalUtility.Parse(pOfficeReportObj.HwSelfLatching) & _
				", hwULLabel = " & dalUtility.Parse(pOfficeReportObj.HwULLabel) & _
				", hwMissingScrews = " & dalUtility.Parse(pOfficeReportObj.HwMissingScrews) & _
				", hwFirePen = " & dalUtility.Parse(pOfficeReportObj.HwFirePen) & _
				", hwNotes = " & dalUtility.Parse(pOfficeReportObj.HwNotes) & _
				", hwAdj = " & dalUtility.Parse(pOfficeReportObj.HwAdj) & _
				", hwAdjCost = " & dalUtility.Parse(pOfficeReportObj.HwAdjCost) & _
			"WHERE ID = " & pOfficeReportObj.ID

			Try
				' The Integer returned by ExecuteNonQuery is passed back to the caller unchanged.
				result = dalConnectionHandler.ExecuteNonQuery(sql)
			Catch ex As Exception
				' Failures are logged and swallowed here, so the caller sees 0 and cannot rely on
				' an exception to stop further work.
				Call LogManager.CreateLog("dalOfficeReportDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
			End Try
		End If
		' 0 covers both a Nothing argument and a logged failure, so a caller that needs to tell
		' them apart must check the argument itself before calling.
		Return result
	End Function

	''' <summary>
	''' Removes the row whose ID matches the object's ID. Only ID is used, so an object carrying
	''' nothing but a valid ID is enough.
	''' </summary>
	Public Function Delete(ByVal pOfficeReportObj As dalOfficeReport) As Integer
		Dim sql As String = ""
		Dim result As Integer = 0

		' A Nothing object returns 0 without touching the database.
		If Not pOfficeReportObj Is Nothing Then
			' With an object whose ID is 7, the statement becomes "Delete From tblOfficeReport
			' where ID = 7". An ID that matches no row still runs the command.
			sql = "Delete From tblOfficeReport where ID = " & pOfficeReportObj.ID
			Try
				' The return value of ExecuteNonQuery is stored as the method's result. No other
				' table is touched here, so rows elsewhere that refer to this ID are not handled
				' by this method.
				result = dalConnectionHandler.ExecuteNonQuery(sql)
			Catch ex As Exception
				Call LogManager.CreateLog("dalOfficeReportDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
			End Try
		End If
		' As in Insert and Update, 0 is returned both for a Nothing argument and for a command
		' that threw and was logged.
		Return result
	End Function

End Class
