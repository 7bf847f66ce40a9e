' Copies survey data read through the CysaTro.DAL data-access classes into records kept by the
' CysaTro.Controller classes. Each source row either updates the matching target record or becomes
' a new one. Facilities are matched by AssosiacId. Once a facility is written, its target id
' drives the door, frame, hardware, pair-hardware and protection writes for that facility: mode 0
' looks up existing children and updates them, and mode 1 inserts fresh ones. The other routines
' run the same AssosiacId upsert for each lookup table in turn, and Flag turns text findings into
' Boolean fields. The class holds no fields, so no state is shared between calls.
Imports CysaTro.DAL

Public Class SyncHandheld


    ''' <summary>
    ''' Runs the full pass: every facility with its child records first, then each lookup table in
    ''' the order listed. Nothing here is wrapped in a Try, and neither SyncFacility nor any lookup
    ''' routine guards its row loop. An exception in one step therefore ends the whole pass and
    ''' leaves every later table unsynced. Typical causes are CStr or CDec meeting a DBNull, or New
    ''' Guid meeting a malformed AssosiacId. Rows written before the exception stay written.
    ''' </summary>
    Public Shared Sub Synchronize()
        ' Mode 0 reads every source facility, and the empty string is never looked at in that
        ' mode.
        SyncFacility(0, String.Empty)
        SyncFinishes()
        SyncItems()
        SyncAdjustment()
        SyncDamageCost()
        SyncDoorBottomCost()
        SyncDoorDamageCost()
        SyncDoorHandling()
        SyncDoorLabel()
        SyncDoorMaterial()
        SyncDryWallCost()
        SyncExcessiveCost()
        SyncExcessiveMarginCost()
        SyncFrameExtension()
        SyncFrameLabel()
        SyncFrameMaterial()
        SyncFrameType()
        SyncInstallationCost()
        SyncRecert()
    End Sub
    ''' <summary>
    ''' Runs only the facility step of Synchronize: all facilities with their child records, but
    ''' none of the lookup tables.
    ''' </summary>
    Public Shared Sub SynchronizeAllFacility()
        SyncFacility(0, String.Empty)
    End Sub
    ''' <summary>
    ''' Mode 1 limits the facility read to the rows GetForNavigation returns for pFacilityCode. Each
    ''' selected facility still gets its door, frame, hardware, pair-hardware and protection records
    ''' written. If GetForNavigation returns no rows, nothing is written.
    ''' </summary>
    Public Shared Sub SynchronizeSelectedFacility(ByVal pFacilityCode As String)
        SyncFacility(1, pFacilityCode)
    End Sub

    ''' <summary>The desktop keeps these findings as the text picked ("Yes", "Comp"...), the handheld as a flag.</summary>
    Private Shared Function Flag(ByVal pValue As String) As Boolean
        ' The test is exact and case-sensitive. "Yes", "Comp" and "True" give True. "yes", "YES",
        ' "True " with a trailing space, "No" or Nothing give False, because VB string equality
        ' compares Nothing as an empty string and matches none of the three.
        Return pValue = "Yes" OrElse pValue = "Comp" OrElse pValue = "True"
    End Function

#Region " Facililty Data "
    ''' <summary>
    ''' pMode 0 reads all source facilities, and pMode 1 reads the ones GetForNavigation returns for
    ''' pValue. Any other mode leaves _dataTable as the new empty DataTable, so the loop does
    ''' nothing. For each listed row, the full source record is fetched again by AssosiacId and
    ''' looked up in the target by the same AssosiacId. It is then updated or inserted. Child
    ''' records are written only when that facility write reports Success, and for an insert only
    ''' when the new record can be found again.
    ''' </summary>
    Private Shared Function SyncFacility(ByVal pMode As Integer, ByVal pValue As String) As Integer
        Dim message As Integer = 0

        Dim collection As New CysaTro.BLL.Collection.tblFacilityCollection
        Dim _dalFacilityRow As New dalFacility
        Dim _tblFacility As New CysaTro.BLL.tblFacility
        ' One _facility object serves every row. Each copied field is overwritten per row, and
        ' FacilityId is set on every path before a write, so no target id carries over from the
        ' previous facility.
        Dim _facility As New CysaTro.BLL.tblFacility
        Dim _dalfacility As New dalFacilityDA
        Dim _errors As New CysaTro.Common.Errors
        Dim _dataTable As New DataTable

        If pMode = 0 Then
            _dataTable = _dalfacility.GetAll
        ElseIf pMode = 1 Then
            _dataTable = _dalfacility.GetForNavigation(pValue)
        End If

        ' The listed row supplies only AssosiacId. Every value copied below comes from the full
        ' record fetched by that key.
        For Each dr As DataRow In _dataTable.Rows
            ' CStr throws on a DBNull AssosiacId. With no Try in this routine, that ends the
            ' facility step and, under Synchronize, the whole pass.
            _dalFacilityRow = _dalfacility.GetByAssosiacId(CStr(dr("AssosiacId")))
            ' A missing full record skips the row: the GoTo jumps to the label just before Next,
            ' so no target write or child write happens for it.
            If Not IsNothing(_dalFacilityRow) Then
                ' The target lookup takes the text form of the id. A result of Nothing, or a
                ' record whose FacilityId is 0, both lead to an insert below.
                _tblFacility = CysaTro.Controller.tblFacilityController.GetByAssosiacId(_dalFacilityRow.AssosiacId.ToString)
            Else
                GoTo n
            End If

            _facility.Facility = _dalFacilityRow.Facility
            _facility.FacilityName = _dalFacilityRow.FacilityName
            _facility.CompanyName = _dalFacilityRow.CompanyName
            _facility.Building = _dalFacilityRow.Building
            _facility.Floor = _dalFacilityRow.Floor
            ' Door is converted to text for the target record. The other location fields are
            ' assigned as they stand.
            _facility.Door = CStr(_dalFacilityRow.Door)
            _facility.Line = _dalFacilityRow.Line
            _facility.LPID = _dalFacilityRow.LPID
            _facility.CreatedDate = _dalFacilityRow.CreatedDate

            ' New Guid throws FormatException when AssosiacId is not valid GUID text. Nothing
            ' catches it here, so the remaining facilities are not processed.
            Dim facilityguid As Guid = New Guid(_dalFacilityRow.AssosiacId)
            _facility.AssosiacId = facilityguid

            If Not IsNothing(_tblFacility) Then
                ' Example: the source facility has FacilityId 17, and the target lookup returns a
                ' record with FacilityId 5. The record is updated under id 5, and the children are
                ' written as SaveDoor(17, 5, 0) and so on. If the lookup returns FacilityId 0
                ' instead, the insert branch runs.
                If _tblFacility.FacilityId > 0 Then
                    _facility.FacilityId = _tblFacility.FacilityId
                    _errors = CysaTro.Controller.tblFacilityController.Update(_facility)
                    If _errors.Success = True Then
                        ' Children are read by the source FacilityId and written under the target
                        ' FacilityId in mode 0, so a child that already exists in the target is
                        ' updated rather than duplicated. Each Save routine catches its own
                        ' exceptions, so a failing door write does not stop the frame, hardware,
                        ' pair-hardware or protection writes that follow.
                        SaveDoor(_dalFacilityRow.FacilityId, CInt(_facility.FacilityId), 0)
                        SaveFrame(_dalFacilityRow.FacilityId, CInt(_facility.FacilityId), 0)
                        SaveHardware(_dalFacilityRow.FacilityId, CInt(_facility.FacilityId), 0)
                        SavePairHardware(_dalFacilityRow.FacilityId, CInt(_facility.FacilityId), 0)
                        SaveProtection(_dalFacilityRow.FacilityId, CInt(_facility.FacilityId), 0)
                    End If
                Else
                    ' Zero marks the record as new for the controller. The code does not take the
                    ' new id from Insert's result; it finds the record again below.
                    _facility.FacilityId = 0
                    _errors = CysaTro.Controller.tblFacilityController.Insert(_facility)
                    If _errors.Success = True Then
                        Dim _FacilityReturn As New CysaTro.BLL.tblFacility
                        ' The new facility is found again by Facility, Building, Door and Floor,
                        ' not by AssosiacId. The FacilityId of whatever record comes back is the
                        ' one its children are written under.
                        _FacilityReturn = CysaTro.Controller.tblFacilityController.GetForFacility(_facility.Facility, _facility.Building, _facility.Door, _facility.Floor)
                        If Not IsNothing(_FacilityReturn) Then
                            ' If the re-read returns Nothing or FacilityId 0, the facility stays
                            ' inserted but none of its children are written.
                            If _FacilityReturn.FacilityId > 0 Then
                                ' Mode 1 inserts every child without a lookup, because the
                                ' facility record was created just above and cannot have target
                                ' children yet. Example: source FacilityId 17 is inserted, and the
                                ' re-read returns FacilityId 9, so the calls become SaveDoor(17,
                                ' 9, 1) and so on.
                                SaveDoor(_dalFacilityRow.FacilityId, CInt(_FacilityReturn.FacilityId), 1)
                                SaveFrame(_dalFacilityRow.FacilityId, CInt(_FacilityReturn.FacilityId), 1)
                                SaveHardware(_dalFacilityRow.FacilityId, CInt(_FacilityReturn.FacilityId), 1)
                                SavePairHardware(_dalFacilityRow.FacilityId, CInt(_FacilityReturn.FacilityId), 1)
                                SaveProtection(_dalFacilityRow.FacilityId, CInt(_FacilityReturn.FacilityId), 1)
                            End If
                        End If
                    End If
                End If
            Else
                ' Reached when no target facility has this AssosiacId at all. It follows the same
                ' insert, re-read and mode-1 child path as the branch for a record with id 0.
                _facility.FacilityId = 0
                _errors = CysaTro.Controller.tblFacilityController.Insert(_facility)
                If _errors.Success = True Then
                    Dim _FacilityReturn As New CysaTro.BLL.tblFacility
                    _FacilityReturn = CysaTro.Controller.tblFacilityController.GetForFacility(_facility.Facility, _facility.Building, _facility.Door, _facility.Floor)
                    If Not IsNothing(_FacilityReturn) Then
                        If _FacilityReturn.FacilityId > 0 Then
                            SaveDoor(_dalFacilityRow.FacilityId, CInt(_FacilityReturn.FacilityId), 1)
                            SaveFrame(_dalFacilityRow.FacilityId, CInt(_FacilityReturn.FacilityId), 1)
                            SaveHardware(_dalFacilityRow.FacilityId, CInt(_FacilityReturn.FacilityId), 1)
                            SavePairHardware(_dalFacilityRow.FacilityId, CInt(_FacilityReturn.FacilityId), 1)
                            SaveProtection(_dalFacilityRow.FacilityId, CInt(_FacilityReturn.FacilityId), 1)
                        End If
                    End If
                End If
            End If
' Target of the GoTo for rows whose full source record was not found; the loop moves on to the
' next listed facility.
n:
        Next
        Return message
    End Function


#End Region
#Region " Frame Table "
    ''' <summary>
    ''' pId is the source facility id used to read the frame, and pSqlceID is the target facility id
    ''' it is written under. Mode 0 looks up the target frame for that facility: FrameId above 0
    ''' means update, anything else means insert. Mode 1 always inserts, and any other mode builds
    ''' the record but writes nothing. The result is 1 only when the final controller write reports
    ''' Success; an exception, a failed write, a missing source frame or an unknown mode all give 0.
    ''' </summary>
    Private Shared Function SaveFrame(ByVal pId As Integer, ByVal pSqlceID As Integer, ByVal pMode As Integer) As Integer
        Dim message As Integer = 0
        Dim _dalframe As New dalFrame
        Dim _frame As New CysaTro.BLL.tblFrame
        Dim _dalframeda As New dalFrameDA
        ' _Framereturn is the record sent to the target. It is built entirely from the single
        ' source frame, plus the target facility id.
        Dim _Framereturn As New CysaTro.BLL.tblFrame
        Dim _errors As New CysaTro.Common.Errors

        Try
            _dalframe = _dalframeda.GetByFacility(pId)
            If Not IsNothing(_dalframe) Then

                _Framereturn.FacilityId = pSqlceID
                ' Yes/no findings pass through Flag, so only "Yes", "Comp" or "True" become True.
                ' Text, size and cost fields are copied as they stand.
                _Framereturn.frmDamage = Flag(_dalframe.frmDamage)
                _Framereturn.frmDamageDescr = _dalframe.frmDamageDescr
                _Framereturn.frmDamageLabor = _dalframe.frmDamageLabor
                _Framereturn.frmDamageMaterial = _dalframe.frmDamageMaterial
                _Framereturn.frmDW = Flag(_dalframe.frmDW)
                _Framereturn.frmDWCost = _dalframe.frmDWCost
                _Framereturn.frmDWCusH = _dalframe.frmDWCusH
                _Framereturn.frmDWCusInstall = _dalframe.frmDWCusInstall
                _Framereturn.frmDWCusR = _dalframe.frmDWCusR
                _Framereturn.frmDWCusW = _dalframe.frmDWCusW
                _Framereturn.frmDWDescr = _dalframe.frmDWDescr
                _Framereturn.frmDWExtDescr = _dalframe.frmDWExtDescr
                _Framereturn.frmDWExtH = _dalframe.frmDWExtH
                _Framereturn.frmDWExtLabor = _dalframe.frmDWExtLabor
                _Framereturn.frmDWExtMaterial = _dalframe.frmDWExtMaterial
                _Framereturn.frmDWExtR = _dalframe.frmDWExtR
                _Framereturn.frmDWExtW = _dalframe.frmDWExtW
                _Framereturn.frmExHoles = _dalframe.frmExHoles
                _Framereturn.frmExHolesDescr = _dalframe.frmExHolesDescr
                _Framereturn.frmExHolesLabor = _dalframe.frmExHolesLabor
                _Framereturn.frmExHolesMaterial = _dalframe.frmExHolesMaterial
                _Framereturn.frmLabel = _dalframe.frmLabel
                _Framereturn.frmMaterials = _dalframe.frmMaterials
                _Framereturn.frmNotes = _dalframe.frmNotes
                _Framereturn.frmRecert = _dalframe.frmRecert
                _Framereturn.frmSideLight = _dalframe.frmSideLight
                _Framereturn.frmSideLightH = _dalframe.frmSideLightH
                _Framereturn.frmSideLightLabel = _dalframe.frmSideLightLabel
                _Framereturn.frmSideLightW = _dalframe.frmSideLightW
                ' The target's side-light wire-glass flag is fed from the source's
                ' frmSideLightType text. It is True only when that type text is one of the values
                ' Flag accepts.
                _Framereturn.frmSideLightWireGlass = Flag(_dalframe.frmSideLightType)
                _Framereturn.frmTransom = _dalframe.frmTransom
                _Framereturn.frmTransomH = _dalframe.frmTransomH
                _Framereturn.frmTransomLabel = _dalframe.frmTransomLabel
                _Framereturn.frmTransomW = _dalframe.frmTransomW
                _Framereturn.frmTransomWireGlass = Flag(_dalframe.frmTransomWireGlass)
                _Framereturn.frmType = _dalframe.frmType
                ' FrameId is left unset here. It is filled in only on the update path, once the
                ' existing target frame is known.
                _Framereturn.frmADA = _dalframe.frmADA

                If pMode = 0 Then
                    ' pSqlceID is an Integer, so it reaches Long.Parse as its text and is parsed
                    ' back. For example, 42 becomes "42" and then 42L.
                    _frame = CysaTro.Controller.tblFrameController.GetByFacilityId(Long.Parse(pSqlceID))
                    If Not IsNothing(_frame) Then
                        ' A target frame whose FrameId is 0 counts as absent and gets an insert,
                        ' the same as a lookup that returns Nothing.
                        If _frame.FrameId > 0 Then
                            _Framereturn.FrameId = _frame.FrameId
                            _errors = CysaTro.Controller.tblFrameController.Update(_Framereturn)
                            If _errors.Success = True Then
                                message = 1
                            Else
                                message = 0
                            End If
                        Else
                            _errors = CysaTro.Controller.tblFrameController.Insert(_Framereturn)
                            If _errors.Success = True Then
                                message = 1
                            Else
                                message = 0
                            End If
                        End If
                    Else
                        _errors = CysaTro.Controller.tblFrameController.Insert(_Framereturn)
                        If _errors.Success = True Then
                            message = 1
                        Else
                            message = 0
                        End If
                    End If
                ElseIf pMode = 1 Then
                    ' Mode 1 is used right after a new target facility is created, so no lookup is
                    ' made before inserting.
                    _errors = CysaTro.Controller.tblFrameController.Insert(_Framereturn)
                    If _errors.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                End If

            Else
                ' When the source has no frame for this facility, two records are inserted. The
                ' source gets a blank frame carrying only pId, and the target gets a blank frame
                ' carrying only pSqlceID. Later syncs then find a frame on both sides, but message
                ' stays 0 on this path.
                _dalframe = New dalFrame
                _dalframe.FacilityId = pId
                _Framereturn.FacilityId = pSqlceID
                _dalframeda.Insert(_dalframe)
                CysaTro.Controller.tblFrameController.Insert(_Framereturn)
            End If
        Catch ex As Exception
            ' Any exception from the read, a Flag or property conversion, or a controller call
            ' ends up here and is reported only as 0.
            message = 0
        End Try
        Return message
    End Function


#End Region
#Region " Door Table "
    ''' <summary>
    ''' Mirrors SaveFrame for the single door record of a facility. It reads the door by the source
    ''' facility id pId and writes it under the target facility id pSqlceID. Mode 0 updates the
    ''' target door when its DoorId is above 0 and inserts otherwise, mode 1 always inserts, and
    ''' other modes write nothing. The result is 1 only when the final write reports Success.
    ''' </summary>
    Private Shared Function SaveDoor(ByVal pId As Integer, ByVal pSqlceID As Integer, ByVal pMode As Integer) As Integer
        Dim message As Integer = 0
        Dim _tblDoor As New CysaTro.BLL.tblDoor
        Dim _dalDoorDA As New dalDoorDA
        Dim _dalDoor As New dalDoor
        Dim _door As New CysaTro.BLL.tblDoor
        Dim _errors As New CysaTro.Common.Errors
        Try
            _dalDoor = _dalDoorDA.GetByFacility(pId)
            If Not IsNothing(_dalDoor) Then

                ' The target's drDamateItem property takes the source's drDamageItem value.
                _door.FacilityId = pSqlceID
                _door.drDamageDescr = _dalDoor.drDamageDescr
                _door.drDamateItem = _dalDoor.drDamageItem
                _door.drDamageLabor = _dalDoor.drDamageLabor
                _door.drDamageMaterial = _dalDoor.drDamageMaterial
                ' Five findings go through Flag: drExMargin, drExUnderCut, drExUnderCutBottom,
                ' drPressureLabel and drVisionLight. drSmokeLabel, drVisionWireGlass,
                ' drVisionCompl and the other fields are copied unconverted.
                _door.drExMargin = Flag(_dalDoor.drExMargin)
                _door.drExMarginDescr = _dalDoor.drExMarginDescr
                _door.drExMarginLabor = _dalDoor.drExMarginLabor
                _door.drExMarginMaterial = _dalDoor.drExMarginMaterial
                _door.drExMarginSize = _dalDoor.drExMarginSize
                _door.drExUnderCut = Flag(_dalDoor.drExUnderCut)

                _door.drExUnderCutBottom = Flag(_dalDoor.drExUnderCutBottom)
                _door.drExUnderCutDescr = _dalDoor.drExUnderCutDescr
                _door.drExUnderCutLabor = _dalDoor.drExUnderCutLabor
                _door.drExUnderCutMaterial = _dalDoor.drExUnderCutMaterial
                _door.drExUnderCutOther = _dalDoor.drExUnderCutOther
                _door.drExUnderCutSizeBottom = _dalDoor.drExUnderCutSizeBottom
                _door.drExUnderCutSizeUnder = _dalDoor.drExUnderCutSizeUnder
                _door.drH = _dalDoor.drH
                _door.drHandling = _dalDoor.drHandling
                _door.drLabel = _dalDoor.drLabel
                _door.drMaterial = _dalDoor.drMaterial
                _door.drNotes = _dalDoor.drNotes
                _door.drPressureLabel = Flag(_dalDoor.drPressureLabel)
                _door.drRecert = _dalDoor.drRecert
                _door.drSmokeLabel = _dalDoor.drSmokeLabel
                _door.drVisionCompl = _dalDoor.drVisionCompl
                _door.drVisionGlassCut = _dalDoor.drVisionGlassCut
                _door.drVisionLabor = _dalDoor.drVisionLabor
                _door.drVisionLight = Flag(_dalDoor.drVisionLight)
                _door.drVisionMaterial = _dalDoor.drVisionMaterial
                _door.drVisionWireGlass = _dalDoor.drVisionWireGlass
                _door.drW = _dalDoor.drW


                If pMode = 0 Then
                    ' The door lookup is by target facility id, using the same
                    ' Integer-to-text-to-Long round trip as the frame lookup, so 42 becomes 42L.
                    _tblDoor = CysaTro.Controller.tblDoorController.GetDoorObjectByFacilityId(Long.Parse(pSqlceID))
                    If Not IsNothing(_tblDoor) Then
                        ' DoorId 0 counts as no existing door, so the record is inserted instead
                        ' of updated.
                        If _tblDoor.DoorId > 0 Then
                            _door.DoorId = _tblDoor.DoorId
                            _errors = CysaTro.Controller.tblDoorController.Update(_door)
                            If _errors.Success = True Then
                                message = 1
                            Else
                                message = 0
                            End If
                        Else
                            _errors = CysaTro.Controller.tblDoorController.Insert(_door)
                            If _errors.Success = True Then
                                message = 1
                            Else
                                message = 0
                            End If
                        End If

                    Else
                        _errors = CysaTro.Controller.tblDoorController.Insert(_door)
                        If _errors.Success = True Then
                            message = 1
                        Else
                            message = 0
                        End If
                    End If
                ElseIf pMode = 1 Then
                    ' Mode 1 inserts directly, because the target facility was just created.
                    _errors = CysaTro.Controller.tblDoorController.Insert(_door)
                    If _errors.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                End If
            Else
                ' When the source has no door for this facility, a blank door linked to pId is
                ' inserted in the source and a blank door linked to pSqlceID is inserted in the
                ' target. message stays 0 here.
                _dalDoor = New dalDoor
                _dalDoor.FacilityId = pId
                _door.FacilityId = pSqlceID
                _dalDoorDA.Insert(_dalDoor)
                CysaTro.Controller.tblDoorController.Insert(_door)
            End If

        Catch ex As Exception
            ' Every exception in the read, the mapping or the write is reported only as 0.
            message = 0
        End Try
        Return message
    End Function


#End Region
#Region " Hardware Table "
    ''' <summary>
    ''' Mirrors SaveFrame for the facility's single hardware record. It reads by the source facility
    ''' id pId and writes under the target facility id pSqlceID. In mode 0, HardwareId above 0 means
    ''' update and anything else means insert; mode 1 always inserts, and other modes write nothing.
    ''' The result is 1 only when the final write reports Success.
    ''' </summary>
    Private Shared Function SaveHardware(ByVal pId As Integer, ByVal pSqlceID As Integer, ByVal pMode As Integer) As Integer
        Dim message As Integer = 0
        Dim _dalHardware As New dalHardware
        Dim _tblHardware As New CysaTro.BLL.tblHardware
        Dim _dalHardwareDA As New dalHardwareDA
        Dim _hardware As New CysaTro.BLL.tblHardware
        Dim _errors As New CysaTro.Common.Errors
        Try
            _dalHardware = _dalHardwareDA.GetByFacility(pId)
            If Not IsNothing(_dalHardware) Then

                _hardware.FacilityId = pSqlceID
                ' Most hardware fields, including the Adj, Compl, Cost, Finishes, Labor and Qty
                ' values, are copied unconverted. Only the label, fire, screw and self-closing or
                ' self-latching findings go through Flag.
                _hardware.hwAdj = _dalHardware.hwAdj
                _hardware.hwAdjCost = _dalHardware.hwAdjCost
                _hardware.hwCloser = _dalHardware.hwCloser
                _hardware.hwCloserAdj = _dalHardware.hwCloserAdj
                _hardware.hwCloserCompl = _dalHardware.hwCloserCompl
                _hardware.hwCloserCost = _dalHardware.hwCloserCost
                _hardware.hwCloserFinishes = _dalHardware.hwCloserFinishes
                _hardware.hwCloserLabor = _dalHardware.hwCloserLabor
                _hardware.hwDrBottom = _dalHardware.hwDrBottom
                _hardware.hwDrBottomAdj = _dalHardware.hwDrBottomAdj
                _hardware.hwDrBottomCompl = _dalHardware.hwDrBottomCompl
                _hardware.hwDrBottomCost = _dalHardware.hwDrBottomCost
                _hardware.hwDrBottomFinishes = _dalHardware.hwDrBottomFinishes
                _hardware.hwDrBottomLabor = _dalHardware.hwDrBottomLabor
                _hardware.hwDrBottomLocation = _dalHardware.hwDrBottomLocation
                _hardware.hwDrBottomW = _dalHardware.hwDrBottomW
                _hardware.hwExitDevice = _dalHardware.hwExitDevice
                _hardware.hwExitDeviceAdj = _dalHardware.hwExitDeviceAdj
                _hardware.hwExitDeviceCompl = _dalHardware.hwExitDeviceCompl
                _hardware.hwExitDeviceCost = _dalHardware.hwExitDeviceCost
                _hardware.hwExitDeviceFinishes = _dalHardware.hwExitDeviceFinishes
                _hardware.hwExitDeviceLabor = _dalHardware.hwExitDeviceLabor
                _hardware.hwExitDeviceQty = _dalHardware.hwExitDeviceQty
                ' Six fields go through Flag: hwExitDeviceULLabel, hwFirePen, hwMissingScrews,
                ' hwSelfClosing, hwSelfLatching and hwULLabel.
                _hardware.hwExitDeviceULLabel = Flag(_dalHardware.hwExitDeviceULLabel)
                _hardware.hwFirePen = Flag(_dalHardware.hwFirePen)
                _hardware.hwHinge = _dalHardware.hwHinge
                _hardware.hwHingeAdj = _dalHardware.hwHingeAdj
                _hardware.hwHingeCompl = _dalHardware.hwHingeCompl
                _hardware.hwHingeCost = _dalHardware.hwHingeCost
                _hardware.hwHingeFinishes = _dalHardware.hwHingeFinishes
                _hardware.hwHingeLabor = _dalHardware.hwHingeLabor
                _hardware.hwHingeQty = _dalHardware.hwHingeQty
                _hardware.hwInstDamaged = _dalHardware.hwInstDamaged
                _hardware.hwInstMissing = _dalHardware.hwInstMissing
                _hardware.hwInstReplace = _dalHardware.hwInstReplace
                _hardware.hwInstRequired = _dalHardware.hwInstRequired
                _hardware.hwLocks = _dalHardware.hwLocks
                _hardware.hwLocksAdj = _dalHardware.hwLocksAdj
                _hardware.hwLocksCompl = _dalHardware.hwLocksCompl
                _hardware.hwLocksCost = _dalHardware.hwLocksCost
                _hardware.hwLocksFinishes = _dalHardware.hwLocksFinishes
                _hardware.hwLocksLabor = _dalHardware.hwLocksLabor
                _hardware.hwMissingScrews = Flag(_dalHardware.hwMissingScrews)
                _hardware.hwNotes = _dalHardware.hwNotes
                _hardware.hwPairHW = _dalHardware.hwPairHW
                _hardware.hwPairHWAdj = _dalHardware.hwPairHWAdj
                _hardware.hwPairHWCompl = _dalHardware.hwPairHWCompl
                _hardware.hwPairHWCost = _dalHardware.hwPairHWCost
                _hardware.hwPairHWFinishes = _dalHardware.hwPairHWFinishes
                _hardware.hwPairHWLabor = _dalHardware.hwPairHWLabor
                _hardware.hwProtection = _dalHardware.hwProtection
                _hardware.hwProtectionAdj = _dalHardware.hwProtectionAdj
                _hardware.hwProtectionCompl = _dalHardware.hwProtectionCompl
                _hardware.hwProtectionCost = _dalHardware.hwProtectionCost
                _hardware.hwProtectionFinishes = _dalHardware.hwProtectionFinishes
                _hardware.hwProtectionLabor = _dalHardware.hwProtectionLabor
                _hardware.hwS88Damaged = _dalHardware.hwS88Damaged
                _hardware.hwS88Missing = _dalHardware.hwS88Missing
                _hardware.hwS88Replace = _dalHardware.hwS88Replace
                _hardware.hwSeal = _dalHardware.hwSeal
                _hardware.hwSealAdj = _dalHardware.hwSealAdj
                ' The target's seal completion, material cost and labor fields come from
                ' differently named source fields: hwSealIntegrityCompl, hwIntegrityMaterialCost
                ' and hwIntegrityLaborCost. hwSealAdj and hwSealFinishes are copied by their own
                ' names.
                _hardware.hwSealCompl = _dalHardware.hwSealIntegrityCompl
                _hardware.hwSealCost = _dalHardware.hwIntegrityMaterialCost
                _hardware.hwSealFinishes = _dalHardware.hwSealFinishes
                _hardware.hwSealLabor = _dalHardware.hwIntegrityLaborCost
                _hardware.hwSelfClosing = Flag(_dalHardware.hwSelfClosing)
                _hardware.hwSelfLatching = Flag(_dalHardware.hwSelfLatching)
                _hardware.hwSmokeSeal = _dalHardware.hwSmokeSeal
                _hardware.hwStops = _dalHardware.hwStops
                _hardware.hwStopsAdj = _dalHardware.hwStopsAdj
                _hardware.hwStopsCompl = _dalHardware.hwStopsCompl
                _hardware.hwStopsCost = _dalHardware.hwStopsCost
                _hardware.hwStopsFinishes = _dalHardware.hwStopsFinishes
                _hardware.hwStopsLabor = _dalHardware.hwStopsLabor
                _hardware.hwThruBolt = _dalHardware.hwThruBolt
                _hardware.hwULLabel = Flag(_dalHardware.hwULLabel)

                If pMode = 0 Then
                    ' Unlike the door and frame lookups, the target facility id is passed here
                    ' without Long.Parse.
                    _tblHardware = CysaTro.Controller.tblHardwareController.GetByFacilityId(pSqlceID)
                    If Not IsNothing(_tblHardware) Then
                        ' HardwareId 0 counts as absent and leads to an insert.
                        If _tblHardware.HardwareId > 0 Then
                            _hardware.HardwareId = _tblHardware.HardwareId
                            _errors = CysaTro.Controller.tblHardwareController.Update(_hardware)
                            If _errors.Success = True Then
                                message = 1
                            Else
                                message = 0
                            End If
                        Else
                            _errors = CysaTro.Controller.tblHardwareController.Insert(_hardware)
                            If _errors.Success = True Then
                                message = 1
                            Else
                                message = 0
                            End If
                        End If
                    Else
                        _errors = CysaTro.Controller.tblHardwareController.Insert(_hardware)
                        If _errors.Success = True Then
                            message = 1
                        Else
                            message = 0
                        End If
                    End If
                ElseIf pMode = 1 Then
                    ' Mode 1 inserts without a lookup, because the target facility was created
                    ' just before this call.
                    _errors = CysaTro.Controller.tblHardwareController.Insert(_hardware)
                    If _errors.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                End If
            Else
                ' When the source has no hardware record, a blank one linked to pId is inserted in
                ' the source and a blank one linked to pSqlceID in the target. message stays 0.
                _dalHardware = New dalHardware
                _dalHardware.FacilityId = pId
                _hardware.FacilityId = pSqlceID
                _dalHardwareDA.Insert(_dalHardware)
                CysaTro.Controller.tblHardwareController.Insert(_hardware)
            End If
        Catch ex As Exception
            ' Any exception is reported as 0.
            message = 0
        End Try
        Return message
    End Function


#End Region
#Region " PairHardware Table "
    ''' <summary>
    ''' Pair hardware is multi-row. Every source row for the facility pId is written under the
    ''' target facility pSqlceID. In mode 0, each row is matched in the target by its own
    ''' AssosiacId: PairHardwareId above 0 means update, and Nothing or 0 means insert. Mode 1
    ''' inserts every row, and other modes write nothing. The Update and Insert results are not used
    ''' to set the return value.
    ''' </summary>
    Private Shared Function SavePairHardware(ByVal pId As Integer, ByVal pSqlceID As Integer, ByVal pMode As Integer) As Integer
        Dim message As Integer = 0
        Dim _dalPairHardware As New dalPairHardware
        Dim _tblPairHardware As New CysaTro.BLL.tblPairHardware
        Dim _dalPairHardwareDA As New dalPairHardwareDA
        Dim _dataTable As New DataTable
        Dim _pairHW As New CysaTro.BLL.tblPairHardware
        Dim _errors As New CysaTro.Common.Errors

        ' Each row has its own Try. An exception on one row, such as CBool on a DBNull
        ' phFirePin or a malformed AssosiacId, skips only that row, and the remaining rows for
        ' this facility still run. Rows already written stay written.
        Try

            ' A Nothing table skips the loop entirely, and an empty table writes nothing.
            _dataTable = _dalPairHardwareDA.GetAllForFacilityId(pId)
            If Not IsNothing(_dataTable) Then
                For Each dr As DataRow In _dataTable.Rows
                  Try
                    _pairHW.FacilityId = pSqlceID
                    ' The row's AssosiacId text is parsed here and stored on the target record, so
                    ' the target keeps the same key that the mode-0 lookup uses.
                    Dim pairhwguid As Guid = New Guid(dr("AssosiacId").ToString)
                    _pairHW.AssosiacId = pairhwguid
                    ' CBool accepts a Boolean, a number (nonzero gives True) or the text "True" or
                    ' "False". Other text such as "Yes" throws, which ends only this row.
                    _pairHW.phFirePin = CBool(dr("phFirePin"))
                    ' Every other pair-hardware column is copied as text through ToString. Only
                    ' the Guid and CBool conversions on this row can throw.
                    _pairHW.phHWPairCompl = dr("phHWPairCompl").ToString
                    _pairHW.phHWPairFinishes = dr("phHWPairFinishes").ToString
                    _pairHW.phHWPairItem = dr("phHWPairItem").ToString
                    _pairHW.phLabor = dr("phLabor").ToString
                    _pairHW.phMaterial = dr("phMaterial").ToString

                    If pMode = 0 Then
                        ' Matching is by the row's AssosiacId alone. FacilityId is written onto
                        ' the record but plays no part in finding the existing target row.
                        _tblPairHardware = CysaTro.Controller.tblPairHardwareController.GetByAssosiacId(dr("AssosiacId").ToString)
                        If Not IsNothing(_tblPairHardware) Then
                            If _tblPairHardware.PairHardwareId > 0 Then
                                _pairHW.PairHardwareId = _tblPairHardware.PairHardwareId
                                CysaTro.Controller.tblPairHardwareController.Update(_pairHW)
                            Else
                                CysaTro.Controller.tblPairHardwareController.Insert(_pairHW)
                            End If
                        Else
                            CysaTro.Controller.tblPairHardwareController.Insert(_pairHW)
                        End If
                    ElseIf pMode = 1 Then
                        ' Mode 1 follows the insertion of a new target facility, so every row is
                        ' inserted without a lookup.
                        CysaTro.Controller.tblPairHardwareController.Insert(_pairHW)
                    End If
                  Catch rowEx As Exception
                    ' Catching per row lets the loop continue with the next source row for this
                    ' facility.
                    message = 0
                  End Try
                Next
            End If
        Catch ex As Exception
            ' Reached only when the table read itself throws, before any row has been handled.
            message = 0
        End Try
        Return message
    End Function


#End Region
#Region " Protection Table "
    ''' <summary>
    ''' Protection is multi-row like pair hardware. Every source protection row for facility pId is
    ''' written under target facility pSqlceID. In mode 0, each row is matched by its own
    ''' AssosiacId: ProtectionId above 0 means update, and Nothing or 0 means insert. Mode 1 inserts
    ''' every row, and other modes write nothing. There are no Boolean fields: every value column is
    ''' copied through ToString, which does not throw on DBNull. Only a malformed AssosiacId or a
    ''' controller exception can end the loop early.
    ''' </summary>
    Private Shared Function SaveProtection(ByVal pId As Integer, ByVal pSqlceID As Integer, ByVal pMode As Integer) As Integer
        Dim message As Integer = 0
        Dim _dalProtection As New dalProtection
        Dim _tblProtection As New CysaTro.BLL.tblProtection
        Dim _dalProtectionDA As New dalProtectionDA
        Dim _dataTable As New DataTable
        Dim _protection As New CysaTro.BLL.tblProtection
        Dim _errors As New CysaTro.Common.Errors

        ' One failing row stops the remaining rows for this facility.
        ' Earlier rows stay written.
        Try
            _dataTable = _dalProtectionDA.GetAllForFacilityId(pId)
            If Not IsNothing(_dataTable) Then
                For Each dr As DataRow In _dataTable.Rows
                    _protection.FacilityId = pSqlceID
                    ' New Guid throws FormatException on AssosiacId text that is not a GUID. That
                    ' exception leaves the loop through the outer Catch.
                    Dim protectionguid As Guid = New Guid(dr("AssosiacId").ToString)
                    _protection.AssosiacId = protectionguid
                    _protection.proCompl = dr("proCompl").ToString
                    _protection.proFinishes = dr("proFinishes").ToString
                    _protection.proItem = dr("proItem").ToString
                    _protection.proLabor = dr("proLabor").ToString
                    _protection.proMaterial = dr("proMaterial").ToString

                    If pMode = 0 Then
                        ' The lookup uses the row's AssosiacId text, the same key stored on the
                        ' record above, so a second sync finds the row written by the first one.
                        _tblProtection = CysaTro.Controller.tblProtectionController.GetByAssosiacId(dr("AssosiacId").ToString)
                        If Not IsNothing(_tblProtection) Then
                            If _tblProtection.ProtectionId > 0 Then
                                _protection.ProtectionId = _tblProtection.ProtectionId
                                CysaTro.Controller.tblProtectionController.Update(_protection)
                            Else
                                CysaTro.Controller.tblProtectionController.Insert(_protection)
                            End If
                        Else
                            CysaTro.Controller.tblProtectionController.Insert(_protection)
                        End If
                    ElseIf pMode = 1 Then
                        ' Mode 1 inserts every row without a lookup, because the target facility
                        ' is new.
                        CysaTro.Controller.tblProtectionController.Insert(_protection)
                    End If
                Next
            End If
        Catch ex As Exception
            message = 0
        End Try
        Return message
    End Function


#End Region

#Region " Finishes Table "
    ''' <summary>
    ''' Upserts every source finish into the target, matched by AssosiacId through
    ''' GetAllByAssosiacId. A match with FinishesId above 0 is updated under that id; Nothing or 0
    ''' leads to an insert. message is overwritten on every row, so it reports only the last row: 1
    ''' if that write reported Success, 0 if it did not, and 0 when the table is empty.
    ''' </summary>
    Private Shared Function SyncFinishes() As Integer
        Dim message As Integer = 0
        Dim collection As New CysaTro.BLL.Collection.tblFinishesCollection
        Dim _DALfinishes As New dalFinishes
        Dim _tblFinishes As New CysaTro.BLL.tblFinishes
        Dim _finishes As New CysaTro.BLL.tblFinishes
        Dim _dalfinishesda As New dalFinishesDA
        Dim _dataTable As New DataTable
        Dim _errors As New CysaTro.Common.Errors

        _dataTable = _dalfinishesda.GetAll

        For Each dr As DataRow In _dataTable.Rows
            ' The target lookup runs before the row's values are converted, so a row that throws
            ' in CStr, CInt or New Guid has been looked up but not written.
            _tblFinishes = CysaTro.Controller.tblFinishesController.GetAllByAssosiacId(CStr(dr("AssosiacId")))
            ' CStr throws on a DBNull description. CInt throws on DBNull or non-numeric text, and
            ' it rounds a fractional value, so 2.6 becomes 3. With no Try, this ends the table and
            ' the rest of Synchronize.
            _finishes.finishesDescr = CStr(dr("finishesDescr"))
            _finishes.finishesType = CInt(dr("finishesType"))
            Dim finishesguid As Guid = New Guid(dr("AssosiacId").ToString)
            _finishes.AssosiacId = finishesguid
            If Not IsNothing(_tblFinishes) Then
                If _tblFinishes.FinishesId > 0 Then
                    _finishes.FinishesId = _tblFinishes.FinishesId
                    _errors = CysaTro.Controller.tblFinishesController.Update(_finishes)
                    If _errors.Success = True Then
                        ' A later row overwrites this value, so only the final row's outcome is
                        ' returned.
                        message = 1
                    Else
                        message = 0
                    End If
                Else
                    _errors = CysaTro.Controller.tblFinishesController.Insert(_finishes)
                    If _errors.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                End If
            Else
                _errors = CysaTro.Controller.tblFinishesController.Insert(_finishes)
                If _errors.Success = True Then
                    message = 1
                Else
                    message = 0
                End If
            End If

        Next
        Return message
    End Function


#End Region
#Region " Item Table "
    ''' <summary>
    ''' The same AssosiacId upsert as SyncFinishes, applied to items and keyed on ItemId. It uses
    ''' GetByAssosiacId for the lookup and returns only the last row's outcome.
    ''' </summary>
    Private Shared Function SyncItems() As Integer
        Dim message As Integer = 0
        Dim collection As New CysaTro.BLL.Collection.tblItemCollection
        Dim _DALitems As New dalItem
        Dim _tblItem As New CysaTro.BLL.tblItem
        Dim _item As New CysaTro.BLL.tblItem
        Dim _dalItemDA As New dalItemDA
        Dim _dataTable As New DataTable
        Dim _errors As New CysaTro.Common.Errors

        _dataTable = _dalItemDA.GetAll

        For Each dr As DataRow In _dataTable.Rows
            _tblItem = CysaTro.Controller.tblItemController.GetByAssosiacId(dr("AssosiacId").ToString)
            ' Labor cost, material cost and product number are stored as text through CStr, and
            ' itemType as an Integer. A DBNull in any of the five columns throws and ends the
            ' sync.
            _item.itemDescription = CStr(dr("itemDescription"))
            _item.itemType = CInt(dr("itemType"))
            _item.itemLaborCost = CStr(dr("itemLaborCost"))
            _item.itemMaterialCost = CStr(dr("itemMaterialCost"))
            _item.itemProductNumber = CStr(dr("itemProductNumber"))
            Dim itemguid As Guid = New Guid(dr("AssosiacId").ToString)
            ' The Guid goes into assosiacId, written here with a lower-case first letter.
            _item.assosiacId = itemguid
            If Not IsNothing(_tblItem) Then
                ' An ItemId of 0 on the looked-up record is treated the same as no match: the item
                ' is inserted.
                If _tblItem.ItemId > 0 Then
                    _item.ItemId = _tblItem.ItemId
                    _errors = CysaTro.Controller.tblItemController.Update(_item)
                    If _errors.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                Else
                    _errors = CysaTro.Controller.tblItemController.Insert(_item)
                    If _errors.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                End If
            Else
                _errors = CysaTro.Controller.tblItemController.Insert(_item)
                If _errors.Success = True Then
                    message = 1
                Else
                    message = 0
                End If
            End If

        Next
        Return message
    End Function


#End Region
#Region " Adjustment Table "
    ''' <summary>
    ''' The same AssosiacId upsert as SyncFinishes, applied to adjustments and keyed on id. It
    ''' returns only the last row's outcome, and an empty table returns 0.
    ''' </summary>
    Private Shared Function SyncAdjustment() As Integer
        Dim message As Integer = 0
        Dim collection As New CysaTro.BLL.Collection.tblAdjustmentCollection
        Dim _DALadjustment As New dalAdjustment
        Dim _tblAdjustment As New CysaTro.BLL.tblAdjustment
        Dim _adjustment As New CysaTro.BLL.tblAdjustment
        Dim _dalAdjustmentda As New dalAdjustmentDA
        Dim _dataTable As New DataTable
        Dim _error As New CysaTro.Common.Errors

        _dataTable = _dalAdjustmentda.GetAll

        For Each dr As DataRow In _dataTable.Rows
            _tblAdjustment = CysaTro.Controller.tblAdjustmentController.GetByAssosiacId(dr("AssosiacId").ToString)
            ' CInt turns Cost into an Integer, rounding to the nearest whole number with ties
            ' going to the even one. So 2.5 becomes 2, 3.5 becomes 4 and 7.4 becomes 7. A DBNull
            ' Cost throws.
            _adjustment.Cost = CInt(dr("Cost"))
            _adjustment.Description = CStr(dr("Description"))
            Dim adjustmentguid As Guid = New Guid(dr("AssosiacId").ToString)
            _adjustment.AssosiacId = adjustmentguid

            If Not IsNothing(_tblAdjustment) Then
                ' An id of 0 on the looked-up record counts as no match, so the adjustment is
                ' inserted.
                If _tblAdjustment.id > 0 Then
                    _adjustment.id = _tblAdjustment.id
                    _error = CysaTro.Controller.tblAdjustmentController.Update(_adjustment)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                Else
                    _error = CysaTro.Controller.tblAdjustmentController.Insert(_adjustment)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                End If
            Else
                _error = CysaTro.Controller.tblAdjustmentController.Insert(_adjustment)
                If _error.Success = True Then
                    message = 1
                Else
                    message = 0
                End If
            End If

        Next
        Return message
    End Function


#End Region
#Region " DamageCost Table "
    ''' <summary>
    ''' The same AssosiacId upsert as SyncFinishes, applied to damage costs and keyed on
    ''' DamageCostId. It returns only the last row's outcome.
    ''' </summary>
    Private Shared Function SyncDamageCost() As Integer
        Dim message As Integer = 0
        Dim collection As New CysaTro.BLL.Collection.tblDamageCostCollection
        Dim _DALdamageCost As New dalDamageCost
        Dim _tblDamageCost As New CysaTro.BLL.tblDamageCost
        Dim _damageCost As New CysaTro.BLL.tblDamageCost
        Dim _dalDamageCostda As New dalDamageCostDA
        Dim _dataTable As New DataTable
        Dim _error As New CysaTro.Common.Errors

        _dataTable = _dalDamageCostda.GetAll

        For Each dr As DataRow In _dataTable.Rows
            _tblDamageCost = CysaTro.Controller.tblDamageCostController.GetByAssosiacId(dr("AssosiacId").ToString)
            _damageCost.Description = CStr(dr("Description"))
            ' CDec keeps fractional amounts, so 12.75 stays 12.75. DBNull or non-numeric text
            ' throws, and nothing catches it, so the rest of this table and the later steps are
            ' skipped.
            _damageCost.LaborCost = CDec(dr("LaborCost"))
            _damageCost.MaterialCost = CDec(dr("MaterialCost"))
            Dim damagecostguid As Guid = New Guid(dr("AssosiacId").ToString)
            _damageCost.AssosiacId = damagecostguid

            If Not IsNothing(_tblDamageCost) Then
                ' DamageCostId 0 on the looked-up record means an insert rather than an update.
                If _tblDamageCost.DamageCostId > 0 Then
                    _damageCost.DamageCostId = _tblDamageCost.DamageCostId
                    _error = CysaTro.Controller.tblDamageCostController.Update(_damageCost)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                Else
                    _error = CysaTro.Controller.tblDamageCostController.Insert(_damageCost)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                End If
            Else
                _error = CysaTro.Controller.tblDamageCostController.Insert(_damageCost)
                If _error.Success = True Then
                    message = 1
                Else
                    message = 0
                End If
            End If

        Next
        Return message
    End Function


#End Region
#Region " DoorBottomCost Table "
    ''' <summary>
    ''' The same AssosiacId upsert as SyncFinishes, applied to door-bottom costs and keyed on the
    ''' upper-case ID property. It returns only the last row's outcome.
    ''' </summary>
    Private Shared Function SyncDoorBottomCost() As Integer
        Dim message As Integer = 0
        Dim collection As New CysaTro.BLL.Collection.tblDoorBottomCostCollection
        Dim _DALDoorBottomCost As New dalDoorBottomCost
        Dim _tblDoorBottomCost As New CysaTro.BLL.tblDoorBottomCost
        Dim _DoorBottomCost As New CysaTro.BLL.tblDoorBottomCost
        Dim _dalDoorBottomCostda As New dalDoorBottomCostDA
        Dim _dataTable As New DataTable
        Dim _error As New CysaTro.Common.Errors

        _dataTable = _dalDoorBottomCostda.GetAll

        For Each dr As DataRow In _dataTable.Rows
            _tblDoorBottomCost = CysaTro.Controller.tblDoorBottomCostController.GetByAssosiacId(dr("AssosiacId").ToString)
            _DoorBottomCost.Description = CStr(dr("Description"))
            ' Labor and material costs are converted with CDec, so fractions survive. A DBNull in
            ' either column throws.
            _DoorBottomCost.LaborCost = CDec(dr("LaborCost"))
            _DoorBottomCost.MaterialCost = CDec(dr("MaterialCost"))
            Dim doorbottomcosttguid As Guid = New Guid(dr("AssosiacId").ToString)
            _DoorBottomCost.AssosiacId = doorbottomcosttguid

            If Not IsNothing(_tblDoorBottomCost) Then
                If _tblDoorBottomCost.ID > 0 Then
                    _DoorBottomCost.ID = _tblDoorBottomCost.ID
                    _error = CysaTro.Controller.tblDoorBottomCostController.Update(_DoorBottomCost)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                Else
                    _error = CysaTro.Controller.tblDoorBottomCostController.Insert(_DoorBottomCost)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                End If
            Else
                _error = CysaTro.Controller.tblDoorBottomCostController.Insert(_DoorBottomCost)
                If _error.Success = True Then
                    message = 1
                Else
                    message = 0
                End If
            End If

        Next
        Return message
    End Function


#End Region
#Region " DoorDamageCost Table "
    ''' <summary>
    ''' The same AssosiacId upsert as SyncFinishes, applied to door-damage costs and keyed on ID. It
    ''' returns only the last row's outcome.
    ''' </summary>
    Private Shared Function SyncDoorDamageCost() As Integer
        Dim message As Integer = 0
        Dim collection As New CysaTro.BLL.Collection.tblDoorDamageCostCollection
        Dim _DALDoorDamageCost As New dalDoorDamageCost
        Dim _tblDoorDamageCost As New CysaTro.BLL.tblDoorDamageCost
        Dim _DoorDamageCost As New CysaTro.BLL.tblDoorDamageCost
        Dim _dalDoorDamageCostda As New dalDoorDamageCostDA
        Dim _dataTable As New DataTable
        Dim _error As New CysaTro.Common.Errors

        _dataTable = _dalDoorDamageCostda.GetAll

        For Each dr As DataRow In _dataTable.Rows
            _tblDoorDamageCost = CysaTro.Controller.tblDoorDamageCostController.GetByAssosiacId(dr("AssosiacId").ToString)
            _DoorDamageCost.Description = CStr(dr("Description"))
            ' CDec keeps fractional labor and material amounts. A DBNull or non-numeric value
            ' throws and ends the pass.
            _DoorDamageCost.LaborCost = CDec(dr("LaborCost"))
            _DoorDamageCost.MaterialCost = CDec(dr("MaterialCost"))
            Dim doordamagecosttguid As Guid = New Guid(dr("AssosiacId").ToString)
            _DoorDamageCost.AssosiacId = doordamagecosttguid

            If Not IsNothing(_tblDoorDamageCost) Then
                If _tblDoorDamageCost.ID > 0 Then
                    _DoorDamageCost.ID = _tblDoorDamageCost.ID
                    _error = CysaTro.Controller.tblDoorDamageCostController.Update(_DoorDamageCost)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                Else
                    _error = CysaTro.Controller.tblDoorDamageCostController.Insert(_DoorDamageCost)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                End If
            Else
                _error = CysaTro.Controller.tblDoorDamageCostController.Insert(_DoorDamageCost)
                If _error.Success = True Then
                    message = 1
                Else
                    message = 0
                End If
            End If

        Next
        Return message
    End Function


#End Region
#Region " DoorHandling Table "
    ''' <summary>
    ''' The same AssosiacId upsert as SyncFinishes for door-handling entries, which carry only a
    ''' Description. It is keyed on id and returns only the last row's outcome.
    ''' </summary>
    Private Shared Function SyncDoorHandling() As Integer
        Dim message As Integer = 0
        Dim collection As New CysaTro.BLL.Collection.tblDoorHandlingCollection
        Dim _DALDoorHandling As New dalDoorHandling
        Dim _tblDoorHandling As New CysaTro.BLL.tblDoorHandling
        Dim _DoorHandling As New CysaTro.BLL.tblDoorHandling
        Dim _dalDoorHandlingda As New dalDoorHandlingDA
        Dim _dataTable As New DataTable
        Dim _error As New CysaTro.Common.Errors

        _dataTable = _dalDoorHandlingda.GetAll

        For Each dr As DataRow In _dataTable.Rows
            _tblDoorHandling = CysaTro.Controller.tblDoorHandlingController.GetByAssosiacId(dr("AssosiacId").ToString)
            ' CStr throws on a DBNull description, and that is the only value conversion besides
            ' the Guid.
            _DoorHandling.Description = CStr(dr("Description"))
            Dim doorhandlingguid As Guid = New Guid(dr("AssosiacId").ToString)
            _DoorHandling.AssosiacId = doorhandlingguid

            If Not IsNothing(_tblDoorHandling) Then
                If _tblDoorHandling.id > 0 Then
                    _DoorHandling.id = _tblDoorHandling.id
                    _error = CysaTro.Controller.tblDoorHandlingController.Update(_DoorHandling)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                Else
                    _error = CysaTro.Controller.tblDoorHandlingController.Insert(_DoorHandling)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                End If
            Else
                _error = CysaTro.Controller.tblDoorHandlingController.Insert(_DoorHandling)
                If _error.Success = True Then
                    message = 1
                Else
                    message = 0
                End If
            End If

        Next
        Return message
    End Function


#End Region
#Region " DoorLabel Table "
    ''' <summary>
    ''' The same AssosiacId upsert as SyncFinishes for door labels, which carry only a Description.
    ''' It is keyed on id and returns only the last row's outcome; an empty table gives 0.
    ''' </summary>
    Private Shared Function SyncDoorLabel() As Integer
        Dim message As Integer = 0
        Dim _DALdoorlabel As New dalDoorLabel
        Dim _tblDoorLabel As New CysaTro.BLL.tblDoorLabel
        Dim _doorlabel As New CysaTro.BLL.tblDoorLabel
        Dim _dalDoorLabelda As New dalDoorLabelDA
        Dim _dataTable As New DataTable
        Dim _error As New CysaTro.Common.Errors

        _dataTable = _dalDoorLabelda.GetAll

        For Each dr As DataRow In _dataTable.Rows
            _tblDoorLabel = CysaTro.Controller.tblDoorLabelController.GetByAssosiacId(dr("AssosiacId").ToString)
            _doorlabel.Description = CStr(dr("Description"))
            Dim doorlabelguid As Guid = New Guid(dr("AssosiacId").ToString)
            _doorlabel.AssosiacId = doorlabelguid
            If Not IsNothing(_tblDoorLabel) Then
                ' id 0 on the looked-up label means an insert.
                If _tblDoorLabel.id > 0 Then
                    _doorlabel.id = _tblDoorLabel.id
                    _error = CysaTro.Controller.tblDoorLabelController.Update(_doorlabel)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                Else
                    _error = CysaTro.Controller.tblDoorLabelController.Insert(_doorlabel)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                End If
            Else
                _error = CysaTro.Controller.tblDoorLabelController.Insert(_doorlabel)
                If _error.Success = True Then
                    message = 1
                Else
                    message = 0
                End If
            End If
        Next
        Return message
    End Function


#End Region
#Region " DoorMaterial Table "
    ''' <summary>
    ''' The same AssosiacId upsert as SyncFinishes for door materials, which carry only a
    ''' Description. It is keyed on id and returns only the last row's outcome.
    ''' </summary>
    Private Shared Function SyncDoorMaterial() As Integer
        Dim message As Integer = 0
        Dim _dalDoorMaterial As New dalDoorMaterial
        Dim _tblDoorMaterial As New CysaTro.BLL.tblDoorMaterial
        Dim _doorMaterial As New CysaTro.BLL.tblDoorMaterial
        Dim _dalDoorMaterialda As New dalDoorMaterialDA
        Dim _dataTable As New DataTable
        Dim _error As New CysaTro.Common.Errors

        _dataTable = _dalDoorMaterialda.GetAll

        For Each dr As DataRow In _dataTable.Rows
            _tblDoorMaterial = CysaTro.Controller.tblDoorMaterialController.GetByAssosiacId(dr("AssosiacId").ToString)
            _doorMaterial.Description = CStr(dr("Description"))
            ' New Guid throws on malformed AssosiacId text. No Try guards it, so this table and
            ' the steps after it stop.
            Dim doorMaterialguid As Guid = New Guid(dr("AssosiacId").ToString)
            _doorMaterial.AssosiacId = doorMaterialguid

            If Not IsNothing(_tblDoorMaterial) Then
                If _tblDoorMaterial.id > 0 Then
                    _doorMaterial.id = _tblDoorMaterial.id
                    _error = CysaTro.Controller.tblDoorMaterialController.Update(_doorMaterial)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                Else
                    _error = CysaTro.Controller.tblDoorMaterialController.Insert(_doorMaterial)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                End If
            Else
                _error = CysaTro.Controller.tblDoorMaterialController.Insert(_doorMaterial)
                If _error.Success = True Then
                    message = 1
                Else
                    message = 0
                End If
            End If
        Next
        Return message
    End Function


#End Region
#Region " DrywallCost Table "
    ''' <summary>
    ''' Syncs every drywall cost by AssosiacId. It copies MaterialCost as the one Cost, and the matched key
    ''' property is DrywallCostID.
    ''' </summary>
    Private Shared Function SyncDryWallCost() As Integer
        ' Returns only the last row's outcome: 1 if that write reported Success, and 0 otherwise
        ' or when there are no rows.
        Dim message As Integer = 0
        Dim _dalDrywallCost As New dalDrywallCost
        Dim _tblDrywallCost As New CysaTro.BLL.tblDrywallCost
        Dim _drywallcost As New CysaTro.BLL.tblDrywallCost
        Dim _dalDrywallCostda As New dalDrywallCostDA
        Dim _dataTable As New DataTable
        Dim _error As New CysaTro.Common.Errors

        _dataTable = _dalDrywallCostda.GetAll

        For Each dr As DataRow In _dataTable.Rows
            _tblDrywallCost = CysaTro.Controller.tblDrywallCostController.GetByAssosiacId(dr("AssosiacId").ToString)
            _drywallcost.Description = CStr(dr("Description"))
            ' CDec keeps the fractional part, so 8.25 stays 8.25. A DBNull or non-numeric
            ' MaterialCost throws and ends the pass.
            _drywallcost.Cost = CDec(dr("MaterialCost"))
            Dim drywallcostguid As Guid = New Guid(dr("AssosiacId").ToString)
            _drywallcost.AssosiacId = drywallcostguid

            If Not IsNothing(_tblDrywallCost) Then
                If _tblDrywallCost.DrywallCostID > 0 Then
                    _drywallcost.DrywallCostID = _tblDrywallCost.DrywallCostID
                    _error = CysaTro.Controller.tblDrywallCostController.Update(_drywallcost)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                Else
                    _error = CysaTro.Controller.tblDrywallCostController.Insert(_drywallcost)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                End If
            Else
                _error = CysaTro.Controller.tblDrywallCostController.Insert(_drywallcost)
                If _error.Success = True Then
                    message = 1
                Else
                    message = 0
                End If
            End If

        Next
        Return message
    End Function


#End Region
#Region " Excessive Table "
    ''' <summary>
    ''' The same AssosiacId upsert as SyncFinishes, applied to excessive costs and keyed on
    ''' ExcessiveCostID. It returns only the last row's outcome.
    ''' </summary>
    Private Shared Function SyncExcessiveCost() As Integer
        Dim message As Integer = 0
        Dim _DALExcessiveCost As New dalExcessiveCost
        Dim _tblExcessiveCost As New CysaTro.BLL.tblExcessiveCost
        Dim _ExcessiveCost As New CysaTro.BLL.tblExcessiveCost
        Dim _DALExcessiveCostda As New dalExcessiveCostDA
        Dim _dataTable As New DataTable
        Dim _error As New CysaTro.Common.Errors

        _dataTable = _DALExcessiveCostda.GetAll

        For Each dr As DataRow In _dataTable.Rows
            _tblExcessiveCost = CysaTro.Controller.tblExcessiveCostController.GetByAssosiacId(dr("AssosiacId").ToString)
            _ExcessiveCost.Description = CStr(dr("Description"))
            ' Labor and material costs go through CDec. A DBNull in either column throws, and that
            ' also ends the later Synchronize steps.
            _ExcessiveCost.LaborCost = CDec(dr("LaborCost"))
            _ExcessiveCost.MaterialCost = CDec(dr("MaterialCost"))
            Dim ExcessiveCostguid As Guid = New Guid(dr("AssosiacId").ToString)
            _ExcessiveCost.AssosiacId = ExcessiveCostguid

            If Not IsNothing(_tblExcessiveCost) Then
                If _tblExcessiveCost.ExcessiveCostID > 0 Then
                    _ExcessiveCost.ExcessiveCostID = _tblExcessiveCost.ExcessiveCostID
                    _error = CysaTro.Controller.tblExcessiveCostController.Update(_ExcessiveCost)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                Else
                    _error = CysaTro.Controller.tblExcessiveCostController.Insert(_ExcessiveCost)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                End If
            Else
                _error = CysaTro.Controller.tblExcessiveCostController.Insert(_ExcessiveCost)
                If _error.Success = True Then
                    message = 1
                Else
                    message = 0
                End If
            End If
        Next
        Return message
    End Function

#End Region
#Region " ExcessiveMarginCost Table "
    ''' <summary>
    ''' The same AssosiacId upsert as SyncFinishes, applied to excessive-margin costs and keyed on
    ''' ID. It returns only the last row's outcome.
    ''' </summary>
    Private Shared Function SyncExcessiveMarginCost() As Integer
        Dim message As Integer = 0
        Dim _DALExcessiveMarginCost As New dalExcessiveMarginCost
        Dim _tblExcessiveMarginCost As New CysaTro.BLL.tblExcessiveMarginCost
        Dim _ExcessiveMarginCost As New CysaTro.BLL.tblExcessiveMarginCost
        Dim _DALExcessiveMarginCostda As New dalExcessiveMarginCostDA
        Dim _dataTable As New DataTable
        Dim _error As New CysaTro.Common.Errors

        _dataTable = _DALExcessiveMarginCostda.GetAll

        For Each dr As DataRow In _dataTable.Rows
            _tblExcessiveMarginCost = CysaTro.Controller.tblExcessiveMarginCostController.GetByAssosiacId(dr("AssosiacId").ToString)
            _ExcessiveMarginCost.Description = CStr(dr("Description"))
            ' Both cost columns go through CDec, so 4.5 stays 4.5. A DBNull value throws.
            _ExcessiveMarginCost.LaborCost = CDec(dr("LaborCost"))
            _ExcessiveMarginCost.MaterialCost = CDec(dr("MaterialCost"))
            Dim ExcessiveMarginCostguid As Guid = New Guid(dr("AssosiacId").ToString)
            _ExcessiveMarginCost.AssosiacId = ExcessiveMarginCostguid

            If Not IsNothing(_tblExcessiveMarginCost) Then
                If _tblExcessiveMarginCost.ID > 0 Then
                    _ExcessiveMarginCost.ID = _tblExcessiveMarginCost.ID
                    _error = CysaTro.Controller.tblExcessiveMarginCostController.Update(_ExcessiveMarginCost)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                Else
                    _error = CysaTro.Controller.tblExcessiveMarginCostController.Insert(_ExcessiveMarginCost)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                End If
            Else
                _error = CysaTro.Controller.tblExcessiveMarginCostController.Insert(_ExcessiveMarginCost)
                If _error.Success = True Then
                    message = 1
                Else
                    message = 0
                End If
            End If
        Next
        Return message
    End Function


#End Region

#Region " FrameExtension Table "
    ''' <summary>
    ''' The same AssosiacId upsert as SyncFinishes, applied to frame extensions and keyed on id. It
    ''' copies the description and both costs, and returns only the last row's outcome.
    ''' </summary>
    Private Shared Function SyncFrameExtension() As Integer
        Dim message As Integer = 0
        Dim _DALFrameExtension As New dalFrameExtension
        Dim _tblFrameExtension As New CysaTro.BLL.tblFrameExtension
        Dim _FrameExtension As New CysaTro.BLL.tblFrameExtension
        Dim _DALFrameExtensionda As New dalFrameExtensionDA
        Dim _dataTable As New DataTable
        Dim _error As New CysaTro.Common.Errors

        _dataTable = _DALFrameExtensionda.GetAll

        For Each dr As DataRow In _dataTable.Rows
            _tblFrameExtension = CysaTro.Controller.tblFrameExtensionController.GetByAssosiacId(dr("AssosiacId").ToString)
            _FrameExtension.Description = CStr(dr("Description"))
            ' CDec keeps fractional labor and material costs. DBNull or non-numeric text throws
            ' and ends the pass.
            _FrameExtension.LaborCost = CDec(dr("LaborCost"))
            _FrameExtension.MaterialCost = CDec(dr("MaterialCost"))
            Dim tblFrameExtensionguid As Guid = New Guid(dr("AssosiacId").ToString)
            _FrameExtension.AssosiacId = tblFrameExtensionguid

            If Not IsNothing(_tblFrameExtension) Then
                If _tblFrameExtension.id > 0 Then
                    _FrameExtension.id = _tblFrameExtension.id
                    _error = CysaTro.Controller.tblFrameExtensionController.Update(_FrameExtension)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                Else
                    _error = CysaTro.Controller.tblFrameExtensionController.Insert(_FrameExtension)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                End If
            Else
                _error = CysaTro.Controller.tblFrameExtensionController.Insert(_FrameExtension)
                If _error.Success = True Then
                    message = 1
                Else
                    message = 0
                End If
            End If
        Next
        Return message
    End Function


#End Region
#Region " FrameLabel Table "
    ''' <summary>
    ''' The same AssosiacId upsert as SyncFinishes for frame labels, which carry only a Description.
    ''' It is keyed on id and returns only the last row's outcome.
    ''' </summary>
    Private Shared Function SyncFrameLabel() As Integer
        Dim message As Integer = 0
        Dim _DALFrameLabel As New dalFrameLabel
        Dim _tblFrameLabel As New CysaTro.BLL.tblFrameLabel
        Dim _FrameLabel As New CysaTro.BLL.tblFrameLabel
        Dim _dalFrameLabelda As New dalFrameLabelDA
        Dim _dataTable As New DataTable
        Dim _error As New CysaTro.Common.Errors

        _dataTable = _dalFrameLabelda.GetAll

        For Each dr As DataRow In _dataTable.Rows
            _tblFrameLabel = CysaTro.Controller.tblFrameLabelController.GetByAssosiacId(dr("AssosiacId").ToString)
            _FrameLabel.Description = CStr(dr("Description"))
            Dim FrameLabelguid As Guid = New Guid(dr("AssosiacId").ToString)
            _FrameLabel.AssosiacId = FrameLabelguid

            If Not IsNothing(_tblFrameLabel) Then
                ' id 0 on the looked-up label counts as no match, so the label is inserted.
                If _tblFrameLabel.id > 0 Then
                    _FrameLabel.id = _tblFrameLabel.id
                    _error = CysaTro.Controller.tblFrameLabelController.Update(_FrameLabel)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                Else
                    _error = CysaTro.Controller.tblFrameLabelController.Insert(_FrameLabel)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                End If
            Else
                _error = CysaTro.Controller.tblFrameLabelController.Insert(_FrameLabel)
                If _error.Success = True Then
                    message = 1
                Else
                    message = 0
                End If
            End If
        Next
        Return message
    End Function


#End Region
#Region " FrameMaterial Table "
    ''' <summary>
    ''' The same AssosiacId upsert as SyncFinishes for frame materials, which carry only a
    ''' Description. It is keyed on id and returns only the last row's outcome.
    ''' </summary>
    Private Shared Function SyncFrameMaterial() As Integer
        Dim message As Integer = 0
        Dim _dalFrameMaterial As New dalFrameMaterial
        Dim _tblFrameMaterial As New CysaTro.BLL.tblFrameMaterial
        Dim _frameMaterial As New CysaTro.BLL.tblFrameMaterial
        Dim _dalFrameMaterialda As New dalFrameMaterialDA
        Dim _dataTable As New DataTable
        Dim _error As New CysaTro.Common.Errors

        _dataTable = _dalFrameMaterialda.GetAll

        For Each dr As DataRow In _dataTable.Rows
            _tblFrameMaterial = CysaTro.Controller.tblFrameMaterialController.GetByAssosiacId(dr("AssosiacId").ToString)
            _frameMaterial.Description = CStr(dr("Description"))
            ' New Guid throws on malformed AssosiacId text, and nothing here catches it.
            Dim FrameMaterialguid As Guid = New Guid(dr("AssosiacId").ToString)
            _frameMaterial.AssosiacId = FrameMaterialguid

            If Not IsNothing(_tblFrameMaterial) Then
                If _tblFrameMaterial.id > 0 Then
                    _frameMaterial.id = _tblFrameMaterial.id
                    _error = CysaTro.Controller.tblFrameMaterialController.Update(_frameMaterial)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                Else
                    _error = CysaTro.Controller.tblFrameMaterialController.Insert(_frameMaterial)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                End If
            Else
                _error = CysaTro.Controller.tblFrameMaterialController.Insert(_frameMaterial)
                If _error.Success = True Then
                    message = 1
                Else
                    message = 0
                End If
            End If
        Next
        Return message
    End Function


#End Region
#Region " FrameType Table "
    ''' <summary>
    ''' The same AssosiacId upsert as SyncFinishes for frame types, which carry only a Description.
    ''' It is keyed on id and returns only the last row's outcome.
    ''' </summary>
    Private Shared Function SyncFrameType() As Integer
        Dim message As Integer = 0
        Dim _DALFrameType As New dalFrameType
        Dim _tblFrameType As New CysaTro.BLL.tblFrameType
        Dim _FrameType As New CysaTro.BLL.tblFrameType
        Dim _dalFrameTypeda As New dalFrameTypeDA
        Dim _dataTable As New DataTable
        Dim _error As New CysaTro.Common.Errors

        _dataTable = _dalFrameTypeda.GetAll

        For Each dr As DataRow In _dataTable.Rows
            _tblFrameType = CysaTro.Controller.tblFrameTypeController.GetByAssosiacId(dr("AssosiacId").ToString)
            _FrameType.Description = CStr(dr("Description"))
            Dim FrameTypeguid As Guid = New Guid(dr("AssosiacId").ToString)
            _FrameType.AssosiacId = FrameTypeguid

            If Not IsNothing(_tblFrameType) Then
                ' id 0 on the looked-up type means an insert rather than an update.
                If _tblFrameType.id > 0 Then
                    _FrameType.id = _tblFrameType.id
                    _error = CysaTro.Controller.tblFrameTypeController.Update(_FrameType)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                Else
                    _error = CysaTro.Controller.tblFrameTypeController.Insert(_FrameType)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                End If
            Else
                _error = CysaTro.Controller.tblFrameTypeController.Insert(_FrameType)
                If _error.Success = True Then
                    message = 1
                Else
                    message = 0
                End If
            End If
        Next
        Return message
    End Function


#End Region

#Region " InstallationCost Table "
    ''' <summary>
    ''' The same AssosiacId upsert as SyncFinishes for installation costs. It copies Description and
    ''' a single Cost, is keyed on id, and returns only the last row's outcome.
    ''' </summary>
    Private Shared Function SyncInstallationCost() As Integer
        Dim message As Integer = 0
        Dim _DALInstallationCost As New dalInstallationCost
        Dim _tblInstallationCost As New CysaTro.BLL.tblInstallationCost
        Dim _InstallationCost As New CysaTro.BLL.tblInstallationCost
        Dim _DALInstallationCostda As New dalInstallationCostDA
        Dim _dataTable As New DataTable
        Dim _error As New CysaTro.Common.Errors

        _dataTable = _DALInstallationCostda.GetAll

        For Each dr As DataRow In _dataTable.Rows
            _tblInstallationCost = CysaTro.Controller.tblInstallationCostController.GetByAssosiacId(dr("AssosiacId").ToString)
            _InstallationCost.Description = CStr(dr("Description"))
            ' Unlike the adjustment Cost, which goes through CInt, this Cost goes through CDec, so
            ' 19.99 stays 19.99 instead of becoming 20. A DBNull value throws.
            _InstallationCost.Cost = CDec(dr("Cost"))
            Dim tblInstallationCostguid As Guid = New Guid(dr("AssosiacId").ToString)
            _InstallationCost.AssosiacId = tblInstallationCostguid

            If Not IsNothing(_tblInstallationCost) Then
                If _tblInstallationCost.id > 0 Then
                    _InstallationCost.id = _tblInstallationCost.id
                    _error = CysaTro.Controller.tblInstallationCostController.Update(_InstallationCost)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                Else
                    _error = CysaTro.Controller.tblInstallationCostController.Insert(_InstallationCost)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                End If
            Else
                _error = CysaTro.Controller.tblInstallationCostController.Insert(_InstallationCost)
                If _error.Success = True Then
                    message = 1
                Else
                    message = 0
                End If
            End If
        Next
        Return message
    End Function


#End Region

#Region " Recert Table "
    ''' <summary>
    ''' The last step of Synchronize: the same AssosiacId upsert as SyncFinishes for recert entries,
    ''' which carry only a Description. It is keyed on id and returns only the last row's outcome.
    ''' </summary>
    Private Shared Function SyncRecert() As Integer
        Dim message As Integer = 0
        Dim _dalRecert As New dalRecert
        Dim _tblRecert As New CysaTro.BLL.tblRecert
        Dim _recert As New CysaTro.BLL.tblRecert
        Dim _dalRecertda As New dalRecertDA
        Dim _dataTable As New DataTable
        Dim _error As New CysaTro.Common.Errors

        _dataTable = _dalRecertda.GetAll

        For Each dr As DataRow In _dataTable.Rows
            _tblRecert = CysaTro.Controller.tblRecertController.GetByAssosiacId(dr("AssosiacId").ToString)
            ' CStr throws on a DBNull description. As the final step, a failure here affects only
            ' the remaining recert rows.
            _recert.Description = CStr(dr("Description"))
            Dim recertguid As Guid = New Guid(dr("AssosiacId").ToString)
            _recert.AssosiacId = recertguid

            If Not IsNothing(_tblRecert) Then
                If _tblRecert.id > 0 Then
                    _recert.id = _tblRecert.id
                    _error = CysaTro.Controller.tblRecertController.Update(_recert)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                Else
                    _error = CysaTro.Controller.tblRecertController.Insert(_recert)
                    If _error.Success = True Then
                        message = 1
                    Else
                        message = 0
                    End If
                End If
            Else
                _error = CysaTro.Controller.tblRecertController.Insert(_recert)
                If _error.Success = True Then
                    message = 1
                Else
                    message = 0
                End If
            End If
        Next
        Return message
    End Function


#End Region

End Class
