' Copies survey data read through the CysaTro.Controller classes into the stores reached through
' the dal…DA classes. It matches facilities, pair-hardware, protection and lookup rows on their
' AssosiacId string, and doors, frames and hardware on the DA facility id, so a repeated run
' updates rows instead of adding them again. Synchronize runs the facility pass first and then one
' pass per lookup table, while SynchronizeAllFacility and SynchronizeSelectedFacility run only the
' facility pass. The facility pass upserts each facility, learns its DA-side id, and hands that id
' with the controller-side id to the five child savers, which attach door, frame, hardware,
' pair-hardware and protection records to it.
Imports CysaTro.BLL

''' <summary>
''' Holds no state of its own: every member is Shared and each call builds fresh controller and DA
''' objects, so the passes share nothing except the stores they write to.
''' </summary>
Public Class SyncDesktop
    ''' <summary>
    ''' Runs every pass in a fixed order and ignores each pass's return value. Only the five child
    ''' savers catch exceptions, so a failure thrown while reading or writing facilities or a lookup
    ''' table ends Synchronize and leaves the later passes unrun.
    ''' </summary>
    Public Shared Sub Synchronize()
        ' Mode 0 syncs every facility, and the second argument is not read in that mode.
        SyncFacility(0, "")
        ' No values pass between the lookup passes or from the facility pass in this code, so
        ' their order only decides how far a run gets if one of them throws.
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
    ''' Runs only the facility pass over all facilities and leaves the lookup tables as they are.
    ''' </summary>
    Public Shared Sub SynchronizeAllFacility()
        SyncFacility(0, String.Empty)
    End Sub
    ''' <summary>
    ''' Runs the facility pass in mode 1, limited to the rows
    ''' tblFacilityController.GetCollectionByFacility returns for pFacilityCode; how the code is
    ''' matched is decided inside that call.
    ''' </summary>
    Public Shared Sub SynchronizeSelectedFacility(ByVal pFacilityCode As String)
        SyncFacility(1, pFacilityCode)
    End Sub

    ''' <summary>
    ''' Upserts facilities by AssosiacId, then syncs their children. pMode 0 takes every facility
    ''' and pMode 1 those matching pValue. Any other mode keeps the freshly created empty
    ''' collection, so the loop does nothing. Children get mode 0 (look up, then update or insert)
    ''' after a facility update, and mode 1 (insert without looking up) after a facility insert.
    ''' </summary>
    Private Shared Function SyncFacility(ByVal pMode As Int32, ByVal pValue As String) As Int32
        ' Never reassigned, so the function returns 0 whatever happens; the callers in this class
        ' ignore it anyway.
        Dim _Result As Int32 = 0

        Dim _SqlCeFacility As New tblFacility
        Dim _SqlCeFacilityCollection As New Collection.tblFacilityCollection
        ' One DA object is reused for every facility in the loop. The ten copied fields and
        ' FacilityId are set on every pass that writes, so the previous facility's values are not
        ' sent again.
        Dim _DaFacilityNw As New dalFacility
        Dim _TempDaFacility As New dalFacility
        Dim _DaFacilityDa As New dalFacilityDA


        ' pValue is only consulted in mode 1.
        If pMode = 0 Then
            _SqlCeFacilityCollection = CysaTro.Controller.tblFacilityController.GetAll()
        ElseIf pMode = 1 Then
            _SqlCeFacilityCollection = CysaTro.Controller.tblFacilityController.GetCollectionByFacility(pValue)
        End If

        ' Rows are handled one at a time: each facility's five child savers finish before the next
        ' facility is read.
        For Each row As tblFacility In _SqlCeFacilityCollection
            ' Each listed row is re-read by primary key, with FacilityId converted to Int64 for
            ' GetByPk. A row that comes back as Nothing is skipped, with no DA write and no child
            ' sync.
            _SqlCeFacility = CysaTro.Controller.tblFacilityController.GetByPk(Convert.ToInt64(row.FacilityId))
            If Not IsNothing(_SqlCeFacility) Then
                ' The DA facility is found by AssosiacId as a string, not by id. The DA id and the
                ' controller-side id are kept apart throughout: the DA id is written onto
                ' children, and the controller-side id is only used to find their source rows.
                _TempDaFacility = _DaFacilityDa.GetByAssosiacId(_SqlCeFacility.AssosiacId.ToString())

                ' Copies the ten descriptive fields. The DA id is chosen below, once the match
                ' decides between update and insert.
                _DaFacilityNw.Facility = _SqlCeFacility.Facility
                _DaFacilityNw.FacilityName = _SqlCeFacility.FacilityName
                _DaFacilityNw.CompanyName = _SqlCeFacility.CompanyName
                _DaFacilityNw.Building = _SqlCeFacility.Building
                _DaFacilityNw.Floor = _SqlCeFacility.Floor
                _DaFacilityNw.Door = _SqlCeFacility.Door
                _DaFacilityNw.Line = _SqlCeFacility.Line
                _DaFacilityNw.LPID = _SqlCeFacility.LPID
                _DaFacilityNw.CreatedDate = _SqlCeFacility.CreatedDate
                _DaFacilityNw.AssosiacId = _SqlCeFacility.AssosiacId.ToString()



                ' There are three outcomes: a match with FacilityId above 0 updates; a returned
                ' record with FacilityId 0 or less, or no record at all, inserts. Both insert
                ' paths run the same steps.
                If Not IsNothing(_TempDaFacility) Then
                    'update
                    If _TempDaFacility.FacilityId > 0 Then
                        ' The matched DA id goes into the outgoing record and is also the id
                        ' handed to the child savers. Example: a DA match with FacilityId 12 for a
                        ' controller-side FacilityId 7 leads to SaveDoor(12, 7, 0), then the same
                        ' arguments for the other four savers.
                        _DaFacilityNw.FacilityId = _TempDaFacility.FacilityId
                        ' Children sync only when Update returns more than 0. If it returns 0, the
                        ' facility's five child kinds are left untouched for this run. The
                        ' children run as door, frame, hardware, pair hardware, protection, each
                        ' given the DA id first and the controller-side id second, and their
                        ' results are not checked.
                        If _DaFacilityDa.Update(_DaFacilityNw) > 0 Then
                            'update door
                            SaveDoor(_DaFacilityNw.FacilityId, _SqlCeFacility.FacilityId, 0)

                            SaveFrame(_DaFacilityNw.FacilityId, _SqlCeFacility.FacilityId, 0)

                            SaveHardware(_DaFacilityNw.FacilityId, _SqlCeFacility.FacilityId, 0)

                            SavePairHardware(_DaFacilityNw.FacilityId, _SqlCeFacility.FacilityId, 0)

                            SaveProtection(_DaFacilityNw.FacilityId, _SqlCeFacility.FacilityId, 0)
                        End If

                    Else
                        'insert
                        _DaFacilityNw.FacilityId = 0
                        ' FacilityId is zeroed just above, so an id left on the shared object by
                        ' an earlier update pass is not sent with this insert. Children follow
                        ' only if Insert returns more than 0.
                        If _DaFacilityDa.Insert(_DaFacilityNw) > 0 Then
                            'First select to get the lastinserted id and use that
                            'as id
                            Dim _DaDa1 As New dalFacility
                            ' The new id is not taken from Insert's return value. Instead the
                            ' record is re-read by Facility, Building, Floor and Door, so those
                            ' four values are what link the inserted facility to its children.
                            _DaDa1 = _DaFacilityDa.GetFacilityRecord(_DaFacilityNw.Facility, _DaFacilityNw.Building, _DaFacilityNw.Floor, _DaFacilityNw.Door)

                            ' If the re-read returns Nothing or an id of 0 or less, the facility
                            ' stays inserted but no child rows are written for it in this run.
                            If Not IsNothing(_DaDa1) Then
                                If _DaDa1.FacilityId > 0 Then
                                    ' Mode 1 makes each child saver insert without first looking
                                    ' for an existing DA row. Example: a re-read returning
                                    ' FacilityId 40 for controller-side FacilityId 7 calls
                                    ' SaveDoor(40, 7, 1) and the same for the other four savers.
                                    SaveDoor(_DaDa1.FacilityId, _SqlCeFacility.FacilityId, 1)

                                    SaveFrame(_DaDa1.FacilityId, _SqlCeFacility.FacilityId, 1)

                                    SaveHardware(_DaDa1.FacilityId, _SqlCeFacility.FacilityId, 1)

                                    SavePairHardware(_DaDa1.FacilityId, _SqlCeFacility.FacilityId, 1)

                                    SaveProtection(_DaDa1.FacilityId, _SqlCeFacility.FacilityId, 1)

                                End If
                            End If
                        End If
                    End If
                Else
                    ' No DA record carries this AssosiacId, so the facility takes the same insert
                    ' path as a returned record without an id.
                    _DaFacilityNw.FacilityId = 0
                    If _DaFacilityDa.Insert(_DaFacilityNw) > 0 Then
                        'First select to get the lastinserted id and use that
                        'as id
                        Dim _DaDa1 As New dalFacility
                        ' Recovers the id just assigned by matching the same four fields that were
                        ' inserted.
                        _DaDa1 = _DaFacilityDa.GetFacilityRecord(_DaFacilityNw.Facility, _DaFacilityNw.Building, _DaFacilityNw.Floor, _DaFacilityNw.Door)

                        If Not IsNothing(_DaDa1) Then
                            If _DaDa1.FacilityId > 0 Then
                                SaveDoor(_DaDa1.FacilityId, _SqlCeFacility.FacilityId, 1)

                                SaveFrame(_DaDa1.FacilityId, _SqlCeFacility.FacilityId, 1)

                                SaveHardware(_DaDa1.FacilityId, _SqlCeFacility.FacilityId, 1)

                                SavePairHardware(_DaDa1.FacilityId, _SqlCeFacility.FacilityId, 1)

                                SaveProtection(_DaDa1.FacilityId, _SqlCeFacility.FacilityId, 1)
                            End If
                        End If
                    End If
                End If
            End If
        Next

        Return _Result
    End Function

    ''' <summary>
    ''' Writes the single frame belonging to one facility. pId is the DA facility id stored on the
    ''' outgoing frame, and pSqlceID selects the controller-side frame. Returns 1 when the chosen
    ''' Update or Insert returns more than 0. It returns 0 when that write returns 0, on an
    ''' exception, for a pMode other than 0 or 1, and in the branch for a missing controller-side
    ''' frame.
    ''' </summary>
    Private Shared Function SaveFrame(ByVal pId As Int32, ByVal pSqlceID As Int32, ByVal pMode As Int32) As Int32
        Dim _Result As Int32 = 0
        Dim Frame As New dalFrame
        Dim TempFrame As New dalFrame
        Dim daFrame As New dalFrameDA

        Dim SqlcFrame As New tblFrame
        Try
            ' Only one frame per facility is read here, unlike pair hardware and protection, which
            ' arrive as collections.
            SqlcFrame = CysaTro.Controller.tblFrameController.GetByFacilityId(pSqlceID)
            If Not IsNothing(SqlcFrame) Then
                ' Every copied field comes from the controller-side frame except FacilityId, which
                ' points at the DA facility so the frame attaches to the DA-side parent.
                Frame.FacilityId = pId
                Frame.frmDamage = SqlcFrame.frmDamage
                Frame.frmDamageDescr = SqlcFrame.frmDamageDescr
                Frame.frmDamageLabor = SqlcFrame.frmDamageLabor
                Frame.frmDamageMaterial = SqlcFrame.frmDamageMaterial
                Frame.frmDW = SqlcFrame.frmDW
                Frame.frmDWCost = SqlcFrame.frmDWCost
                Frame.frmDWCusH = SqlcFrame.frmDWCusH
                Frame.frmDWCusInstall = SqlcFrame.frmDWCusInstall
                Frame.frmDWCusR = SqlcFrame.frmDWCusR
                Frame.frmDWCusW = SqlcFrame.frmDWCusW
                Frame.frmDWDescr = SqlcFrame.frmDWDescr
                Frame.frmDWExtDescr = SqlcFrame.frmDWExtDescr
                Frame.frmDWExtH = SqlcFrame.frmDWExtH
                Frame.frmDWExtLabor = SqlcFrame.frmDWExtLabor
                Frame.frmDWExtMaterial = SqlcFrame.frmDWExtMaterial
                Frame.frmDWExtR = SqlcFrame.frmDWExtR
                Frame.frmDWExtW = SqlcFrame.frmDWExtW
                Frame.frmExHoles = SqlcFrame.frmExHoles
                Frame.frmExHolesDescr = SqlcFrame.frmExHolesDescr
                Frame.frmExHolesLabor = SqlcFrame.frmExHolesLabor
                Frame.frmExHolesMaterial = SqlcFrame.frmExHolesMaterial
                Frame.frmLabel = SqlcFrame.frmLabel
                Frame.frmMaterials = SqlcFrame.frmMaterials
                Frame.frmNotes = SqlcFrame.frmNotes
                Frame.frmRecert = SqlcFrame.frmRecert
                Frame.frmSideLight = SqlcFrame.frmSideLight
                Frame.frmSideLightH = SqlcFrame.frmSideLightH
                Frame.frmSideLightLabel = SqlcFrame.frmSideLightLabel
                Frame.frmSideLightW = SqlcFrame.frmSideLightW
                Frame.frmSideLightType = SqlcFrame.frmSideLightWireGlass
                Frame.frmTransom = SqlcFrame.frmTransom
                Frame.frmTransomH = SqlcFrame.frmTransomH
                Frame.frmTransomLabel = SqlcFrame.frmTransomLabel
                Frame.frmTransomW = SqlcFrame.frmTransomW
                Frame.frmTransomWireGlass = SqlcFrame.frmTransomWireGlass
                Frame.frmType = SqlcFrame.frmType
                Frame.frmADA = SqlcFrame.frmADA

                ' Mode 0 looks for the facility's existing DA frame by DA facility id; mode 1
                ' skips that lookup and inserts.
                If pMode = 0 Then
                    TempFrame = daFrame.GetByFacility(pId)

                    If Not IsNothing(TempFrame) Then
                        ' A returned frame with FrameId 0 or less counts as absent and goes to
                        ' Insert, the same as Nothing.
                        If TempFrame.FrameId > 0 Then 'Update
                            Frame.FrameId = TempFrame.FrameId
                            If daFrame.Update(Frame) > 0 Then
                                _Result = 1
                            Else
                                _Result = 0
                            End If
                        Else 'Insert
                            If daFrame.Insert(Frame) > 0 Then
                                _Result = 1
                            Else
                                _Result = 0
                            End If
                        End If
                    Else
                        If daFrame.Insert(Frame) > 0 Then
                            _Result = 1
                        Else
                            _Result = 0
                        End If
                    End If
                ElseIf pMode = 1 Then
                    ' Insert-only path, used after the parent facility was just inserted.
                    If daFrame.Insert(Frame) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                End If
            Else
                ' When the facility has no controller-side frame, an empty frame carrying only the
                ' facility link is inserted on both sides. A later run then finds a
                ' controller-side frame for this facility and takes the copy path. Neither write's
                ' result is checked, and _Result stays 0 here.
                Frame.FacilityId = pId
                SqlcFrame = New tblFrame
                SqlcFrame.FacilityId = pSqlceID
                daFrame.Insert(Frame)
                CysaTro.Controller.tblFrameController.Insert(SqlcFrame)
            End If
        Catch ex As Exception
            ' Any exception from the controller or DA calls is swallowed and reported as 0, so
            ' SyncFacility carries on with the next child saver.
            _Result = 0
        End Try
        Return _Result
    End Function

    ''' <summary>
    ''' Does for the facility's single door what SaveFrame does for its frame. It copies from the
    ''' controller-side door found by pSqlceID and attaches it to DA facility pId. It then updates
    ''' or inserts in mode 0, or inserts in mode 1, and returns 1 only when that write returns more
    ''' than 0.
    ''' </summary>
    Private Shared Function SaveDoor(ByVal pId As Int32, ByVal pSqlceID As Int32, ByVal pMode As Int32) As Int32
        Dim _Result As Int32 = 0
        Dim _DaDoor As New dalDoor
        Dim _TempDaDoor As New dalDoor
        Dim _DaDoorDA As New dalDoorDA

        Dim _SqlceDoor As New tblDoor
        Try
            ' GetDoorObjectByFacilityId returns one door object, not a collection; Nothing leads
            ' to the placeholder branch at the end.
            _SqlceDoor = CysaTro.Controller.tblDoorController.GetDoorObjectByFacilityId(pSqlceID)
            If Not IsNothing(_SqlceDoor) Then

                ' drDamageItem is filled from drDamateItem, as the controller-side type names it;
                ' the other fields copy across under the same names.
                _DaDoor.FacilityId = pId
                _DaDoor.drDamageDescr = _SqlceDoor.drDamageDescr
                _DaDoor.drDamageItem = _SqlceDoor.drDamateItem
                _DaDoor.drDamageLabor = _SqlceDoor.drDamageLabor
                _DaDoor.drDamageMaterial = _SqlceDoor.drDamageMaterial
                _DaDoor.drExMargin = _SqlceDoor.drExMargin
                _DaDoor.drExMarginDescr = _SqlceDoor.drExMarginDescr
                _DaDoor.drExMarginLabor = _SqlceDoor.drExMarginLabor
                _DaDoor.drExMarginMaterial = _SqlceDoor.drExMarginMaterial
                _DaDoor.drExMarginSize = _SqlceDoor.drExMarginSize
                _DaDoor.drExUnderCut = _SqlceDoor.drExUnderCut
                _DaDoor.drExUnderCutBottom = _SqlceDoor.drExUnderCutBottom
                _DaDoor.drExUnderCutDescr = _SqlceDoor.drExUnderCutDescr
                _DaDoor.drExUnderCutLabor = _SqlceDoor.drExUnderCutLabor
                _DaDoor.drExUnderCutMaterial = _SqlceDoor.drExUnderCutMaterial
                _DaDoor.drExUnderCutOther = _SqlceDoor.drExUnderCutOther
                _DaDoor.drExUnderCutSizeBottom = _SqlceDoor.drExUnderCutSizeBottom
                _DaDoor.drExUnderCutSizeUnder = _SqlceDoor.drExUnderCutSizeUnder
                _DaDoor.drH = _SqlceDoor.drH
                _DaDoor.drHandling = _SqlceDoor.drHandling
                _DaDoor.drLabel = _SqlceDoor.drLabel
                _DaDoor.drMaterial = _SqlceDoor.drMaterial
                _DaDoor.drNotes = _SqlceDoor.drNotes
                _DaDoor.drPressureLabel = _SqlceDoor.drPressureLabel
                _DaDoor.drRecert = _SqlceDoor.drRecert
                _DaDoor.drSmokeLabel = _SqlceDoor.drSmokeLabel
                _DaDoor.drVisionCompl = _SqlceDoor.drVisionCompl
                _DaDoor.drVisionGlassCut = _SqlceDoor.drVisionGlassCut
                _DaDoor.drVisionLabor = _SqlceDoor.drVisionLabor
                _DaDoor.drVisionLight = _SqlceDoor.drVisionLight
                _DaDoor.drVisionMaterial = _SqlceDoor.drVisionMaterial
                _DaDoor.drVisionWireGlass = _SqlceDoor.drVisionWireGlass
                _DaDoor.drW = _SqlceDoor.drW


                ' Mode 0 matches on the DA facility id through GetByFacility; a DoorId of 0 or
                ' less is treated like no match.
                If pMode = 0 Then
                    _TempDaDoor = _DaDoorDA.GetByFacility(pId)
                    If Not IsNothing(_TempDaDoor) Then
                        'update
                        If _TempDaDoor.DoorId > 0 Then
                            _DaDoor.DoorId = _TempDaDoor.DoorId
                            If _DaDoorDA.Update(_DaDoor) > 0 Then
                                _Result = 1
                            Else
                                _Result = 0
                            End If
                        Else
                            If _DaDoorDA.Insert(_DaDoor) > 0 Then
                                _Result = 1
                            Else
                                _Result = 0
                            End If
                        End If
                    Else
                        If _DaDoorDA.Insert(_DaDoor) > 0 Then
                            _Result = 1
                        Else
                            _Result = 0
                        End If
                    End If
                ElseIf pMode = 1 Then
                    ' Mode 1 inserts directly. Any pMode besides 0 and 1 writes nothing and
                    ' returns 0.
                    If _DaDoorDA.Insert(_DaDoor) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                End If
            Else
                ' With no controller-side door, an empty door tied to each side's facility id is
                ' inserted into both stores. The results are unchecked and the return stays 0. The
                ' next run then finds that empty door and copies it.
                _DaDoor.FacilityId = pId
                _SqlceDoor = New tblDoor
                _SqlceDoor.FacilityId = pSqlceID
                _DaDoorDA.Insert(_DaDoor)
                CysaTro.Controller.tblDoorController.Insert(_SqlceDoor)
            End If
        Catch ex As Exception
            ' Exceptions become 0, so the remaining child savers still run.
            _Result = 0
        End Try
        Return _Result
    End Function

    ''' <summary>
    ''' Syncs the facility's single hardware record with the same steps as SaveFrame and SaveDoor.
    ''' It copies from the controller-side record found by pSqlceID and attaches it to DA facility
    ''' pId. It then updates or inserts by DA facility id in mode 0, or inserts in mode 1, and
    ''' returns 1 only when the chosen write returns more than 0.
    ''' </summary>
    Private Shared Function SaveHardware(ByVal pId As Int32, ByVal pSqlceID As Int32, ByVal pMode As Int32) As Int32
        Dim _Result As Int32 = 0
        Dim Hardware As New dalHardware
        ' Holds the existing DA hardware found in mode 0, not the record being written.
        Dim NWHardware As New dalHardware
        Dim daHardware As New dalHardwareDA
        Dim SCEHardware As New tblHardware

        Try
            SCEHardware = CysaTro.Controller.tblHardwareController.GetByFacilityId(pSqlceID)

            If Not IsNothing(SCEHardware) Then
                ' Fields copy one to one under the same names, apart from the seal group below.
                Hardware.FacilityId = pId
                Hardware.hwAdj = SCEHardware.hwAdj
                Hardware.hwAdjCost = SCEHardware.hwAdjCost
                Hardware.hwCloser = SCEHardware.hwCloser
                Hardware.hwCloserAdj = SCEHardware.hwCloserAdj
                Hardware.hwCloserCompl = SCEHardware.hwCloserCompl
                Hardware.hwCloserCost = SCEHardware.hwCloserCost
                Hardware.hwCloserFinishes = SCEHardware.hwCloserFinishes
                Hardware.hwCloserLabor = SCEHardware.hwCloserLabor
                Hardware.hwDrBottom = SCEHardware.hwDrBottom
                Hardware.hwDrBottomAdj = SCEHardware.hwDrBottomAdj
                Hardware.hwDrBottomCompl = SCEHardware.hwDrBottomCompl
                Hardware.hwDrBottomCost = SCEHardware.hwDrBottomCost
                Hardware.hwDrBottomFinishes = SCEHardware.hwDrBottomFinishes
                Hardware.hwDrBottomLabor = SCEHardware.hwDrBottomLabor
                Hardware.hwDrBottomLocation = SCEHardware.hwDrBottomLocation
                Hardware.hwDrBottomW = SCEHardware.hwDrBottomW
                Hardware.hwExitDevice = SCEHardware.hwExitDevice
                Hardware.hwExitDeviceAdj = SCEHardware.hwExitDeviceAdj
                Hardware.hwExitDeviceCompl = SCEHardware.hwExitDeviceCompl
                Hardware.hwExitDeviceCost = SCEHardware.hwExitDeviceCost
                Hardware.hwExitDeviceFinishes = SCEHardware.hwExitDeviceFinishes
                Hardware.hwExitDeviceLabor = SCEHardware.hwExitDeviceLabor
                Hardware.hwExitDeviceQty = SCEHardware.hwExitDeviceQty
                Hardware.hwExitDeviceULLabel = SCEHardware.hwExitDeviceULLabel
                Hardware.hwFirePen = SCEHardware.hwFirePen
                Hardware.hwHinge = SCEHardware.hwHinge
                Hardware.hwHingeAdj = SCEHardware.hwHingeAdj
                Hardware.hwHingeCompl = SCEHardware.hwHingeCompl
                Hardware.hwHingeCost = SCEHardware.hwHingeCost
                Hardware.hwHingeFinishes = SCEHardware.hwHingeFinishes
                Hardware.hwHingeLabor = SCEHardware.hwHingeLabor
                Hardware.hwHingeQty = SCEHardware.hwHingeQty
                Hardware.hwInstDamaged = SCEHardware.hwInstDamaged
                Hardware.hwInstMissing = SCEHardware.hwInstMissing
                Hardware.hwInstReplace = SCEHardware.hwInstReplace
                Hardware.hwInstRequired = SCEHardware.hwInstRequired
                Hardware.hwLocks = SCEHardware.hwLocks
                Hardware.hwLocksAdj = SCEHardware.hwLocksAdj
                Hardware.hwLocksCompl = SCEHardware.hwLocksCompl
                Hardware.hwLocksCost = SCEHardware.hwLocksCost
                Hardware.hwLocksFinishes = SCEHardware.hwLocksFinishes
                Hardware.hwLocksLabor = SCEHardware.hwLocksLabor
                Hardware.hwMissingScrews = SCEHardware.hwMissingScrews
                Hardware.hwNotes = SCEHardware.hwNotes
                Hardware.hwPairHW = SCEHardware.hwPairHW
                Hardware.hwPairHWAdj = SCEHardware.hwPairHWAdj
                Hardware.hwPairHWCompl = SCEHardware.hwPairHWCompl
                Hardware.hwPairHWCost = SCEHardware.hwPairHWCost
                Hardware.hwPairHWFinishes = SCEHardware.hwPairHWFinishes
                Hardware.hwPairHWLabor = SCEHardware.hwPairHWLabor
                Hardware.hwProtection = SCEHardware.hwProtection
                Hardware.hwProtectionAdj = SCEHardware.hwProtectionAdj
                Hardware.hwProtectionCompl = SCEHardware.hwProtectionCompl
                Hardware.hwProtectionCost = SCEHardware.hwProtectionCost
                Hardware.hwProtectionFinishes = SCEHardware.hwProtectionFinishes
                Hardware.hwProtectionLabor = SCEHardware.hwProtectionLabor
                Hardware.hwS88Damaged = SCEHardware.hwS88Damaged
                Hardware.hwS88Missing = SCEHardware.hwS88Missing
                Hardware.hwS88Replace = SCEHardware.hwS88Replace
                Hardware.hwSeal = SCEHardware.hwSeal
                Hardware.hwSealAdj = SCEHardware.hwSealAdj
                ' Controller-side seal values land in differently named DA fields: hwSealCompl
                ' into hwSealIntegrityCompl, hwSealCost into hwIntegrityMaterialCost and
                ' hwSealLabor into hwIntegrityLaborCost. Renaming either side means changing these
                ' three lines together.
                Hardware.hwSealIntegrityCompl = SCEHardware.hwSealCompl
                Hardware.hwIntegrityMaterialCost = SCEHardware.hwSealCost
                Hardware.hwSealFinishes = SCEHardware.hwSealFinishes
                Hardware.hwIntegrityLaborCost = SCEHardware.hwSealLabor
                Hardware.hwSelfClosing = SCEHardware.hwSelfClosing
                Hardware.hwSelfLatching = SCEHardware.hwSelfLatching
                Hardware.hwSmokeSeal = SCEHardware.hwSmokeSeal
                Hardware.hwStops = SCEHardware.hwStops
                Hardware.hwStopsAdj = SCEHardware.hwStopsAdj
                Hardware.hwStopsCompl = SCEHardware.hwStopsCompl
                Hardware.hwStopsCost = SCEHardware.hwStopsCost
                Hardware.hwStopsFinishes = SCEHardware.hwStopsFinishes
                Hardware.hwStopsLabor = SCEHardware.hwStopsLabor
                Hardware.hwThruBolt = SCEHardware.hwThruBolt
                Hardware.hwULLabel = SCEHardware.hwULLabel

                If pMode = 0 Then
                    NWHardware = daHardware.GetByFacility(pId)
                    If Not IsNothing(NWHardware) Then
                        ' A HardwareId above 0 updates that row; 0 or less, or Nothing, inserts.
                        If NWHardware.HardwareId > 0 Then 'update
                            Hardware.HardwareId = NWHardware.HardwareId
                            If daHardware.Update(Hardware) > 0 Then
                                _Result = 1
                            Else
                                _Result = 0
                            End If
                        Else
                            If daHardware.Insert(Hardware) > 0 Then
                                _Result = 1
                            Else
                                _Result = 0
                            End If
                        End If
                    Else
                        If daHardware.Insert(Hardware) > 0 Then
                            _Result = 1
                        Else
                            _Result = 0
                        End If
                    End If
                ElseIf pMode = 1 Then
                    ' Insert-only path for a facility that was just inserted.
                    If daHardware.Insert(Hardware) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                End If
            Else
                ' With no controller-side hardware, an empty record is inserted into both stores,
                ' linked to pId on the DA side and pSqlceID on the controller side. The return
                ' stays 0.
                Hardware.FacilityId = pId
                SCEHardware = New tblHardware
                SCEHardware.FacilityId = pSqlceID
                daHardware.Insert(Hardware)
                CysaTro.Controller.tblHardwareController.Insert(SCEHardware)

            End If
        Catch ex As Exception
            ' A swallowed exception returns 0 and lets SyncFacility continue with pair hardware.
            _Result = 0
        End Try
        Return _Result
    End Function

    ''' <summary>
    ''' Syncs every pair-hardware row of the controller-side facility. Unlike the single-record
    ''' savers, mode 0 matches each row to the DA by its AssosiacId rather than by facility.
    ''' FacilityId is then set to pId on each branch, so a matched row is pointed at this DA
    ''' facility. Only the key and the six ph fields are copied.
    ''' </summary>
    Private Shared Function SavePairHardware(ByVal pId As Int32, ByVal pSqlceID As Int32, ByVal pMode As Int32) As Int32
        Dim _Result As Int32 = 0
        ' One DA object is reused for all rows; each pass overwrites the seven copied fields and
        ' FacilityId.
        Dim _PairHardware As New dalPairHardware
        Dim _TempPairHardware As New dalPairHardware
        Dim _daPairHardware As New dalPairHardwareDA


        Dim _SCEPairHardwareCollection As New Collection.tblPairHardwareCollection
        Dim _SCEPairHardware As New tblPairHardware
        Try
            ' An empty collection means the loop does nothing, and the method still returns 1.
            _SCEPairHardwareCollection = CysaTro.Controller.tblPairHardwareController.GetByFacilityId(pSqlceID)


            For Each row As tblPairHardware In _SCEPairHardwareCollection
                _PairHardware.AssosiacId = row.AssosiacId.ToString()
                _PairHardware.phFirePin = row.phFirePin
                _PairHardware.phHWPairCompl = row.phHWPairCompl
                _PairHardware.phHWPairFinishes = row.phHWPairFinishes
                _PairHardware.phHWPairItem = row.phHWPairItem
                _PairHardware.phLabor = row.phLabor
                _PairHardware.phMaterial = row.phMaterial

                If pMode = 0 Then
                    ' The match uses the AssosiacId string; a PairHardwareId of 0 or less, or
                    ' Nothing, leads to Insert.
                    _TempPairHardware = _daPairHardware.GetByAssosiacId(row.AssosiacId.ToString)
                    If Not IsNothing(_TempPairHardware) Then
                        If _TempPairHardware.PairHardwareId > 0 Then 'update
                            _PairHardware.PairHardwareId = _TempPairHardware.PairHardwareId
                            _PairHardware.FacilityId = pId
                            ' Update and Insert results are ignored here, unlike in SaveFrame,
                            ' SaveDoor and SaveHardware.
                            _daPairHardware.Update(_PairHardware)
                        Else
                            _PairHardware.FacilityId = pId
                            _daPairHardware.Insert(_PairHardware)
                        End If
                    Else
                        _PairHardware.FacilityId = pId
                        _daPairHardware.Insert(_PairHardware)
                    End If
                ElseIf pMode = 1 Then
                    ' Insert-only mode, used when the parent facility was just inserted; any other
                    ' pMode writes nothing for the row.
                    _PairHardware.FacilityId = pId
                    _daPairHardware.Insert(_PairHardware)

                End If
            Next

            ' A value of 1 means the loop finished without an exception, whatever the individual
            ' writes returned. Example: three rows whose Updates all return 0 still give 1.
            _Result = 1
        Catch ex As Exception
            ' An exception abandons the rows not yet reached; rows already written in this call
            ' are not undone here.
            _Result = 0
        End Try
        Return _Result
    End Function

    ''' <summary>
    ''' Applies the row-by-row sync of SavePairHardware to the facility's protection rows. It copies
    ''' AssosiacId, proCompl, proFinishes, proItem, proLabor and proMaterial. It then updates on an
    ''' AssosiacId match or inserts in mode 0, and inserts in mode 1, with FacilityId set to pId on
    ''' each write.
    ''' </summary>
    Private Shared Function SaveProtection(ByVal pId As Int32, ByVal pSqlceID As Int32, ByVal pMode As Int32) As Int32
        Dim _Result As Int32 = 0
        Dim _Protection As New dalProtection
        Dim _TempProtection As New dalProtection
        Dim _daProtection As New dalProtectionDA

        Dim _SCEProtectionCollection As New Collection.tblProtectionCollection

        Dim _SCEProtection As New tblProtection

        Try
            ' Rows are selected by the controller-side facility id, but their DA matches are found
            ' by AssosiacId alone.
            _SCEProtectionCollection = CysaTro.Controller.tblProtectionController.GetByFacilityId(pSqlceID)

            ' The same DA object is reused for every row, with the six copied fields and
            ' FacilityId overwritten each pass.
            For Each row As tblProtection In _SCEProtectionCollection

                _Protection.AssosiacId = row.AssosiacId.ToString()
                _Protection.proCompl = row.proCompl
                _Protection.proFinishes = row.proFinishes
                _Protection.proItem = row.proItem
                _Protection.proLabor = row.proLabor
                _Protection.proMaterial = row.proMaterial


                If pMode = 0 Then
                    ' A ProtectionId above 0 updates the matched row; otherwise the row is
                    ' inserted.
                    _TempProtection = _daProtection.GetByAssosiacId(row.AssosiacId.ToString())
                    If Not IsNothing(_TempProtection) Then
                        If _TempProtection.ProtectionId > 0 Then 'update
                            _Protection.ProtectionId = _TempProtection.ProtectionId
                            _Protection.FacilityId = pId
                            _daProtection.Update(_Protection)
                        Else
                            _Protection.FacilityId = pId
                            _daProtection.Insert(_Protection)
                        End If
                    Else
                        _Protection.FacilityId = pId
                        _daProtection.Insert(_Protection)
                    End If
                ElseIf pMode = 1 Then
                    ' Insert-only mode after a facility insert; write results are not checked.
                    _Protection.FacilityId = pId
                    _daProtection.Insert(_Protection)
                End If
            Next
            ' Returns 1 for any run that finishes the loop, including an empty collection, since
            ' write results are not checked.
            _Result = 1
        Catch ex As Exception
            ' Exceptions return 0 and leave the later rows unsynced.
            _Result = 0
        End Try
        Return _Result
    End Function

    ''' <summary>
    ''' Upserts every controller-side finishes row into the DA by AssosiacId: a DA match with
    ''' FinishesId above 0 is updated, and anything else is inserted. Only finishesDescr,
    ''' finishesType and the key are copied. The result reflects only the last row: 1 if its write
    ''' returned more than 0, otherwise 0, and 0 for an empty table.
    ''' </summary>
    Private Shared Function SyncFinishes() As Int32
        Dim _Result As Int32 = 0

        Dim _SqlCeFinishes As New Collection.tblFinishesCollection
        Dim _DaDaTemp As New dalFinishes
        ' One DA object is reused across rows; its copied fields are overwritten on each pass.
        Dim _DaDa1 As New dalFinishes
        Dim _DaDaDA As New dalFinishesDA
        Dim _Da As New tblFinishes

        _SqlCeFinishes = CysaTro.Controller.tblFinishesController.GetAll()
        For Each row As tblFinishes In _SqlCeFinishes
            ' The lookup runs before the outgoing fields are filled; they use separate objects, so
            ' this order has no effect on the write.
            _DaDaTemp = _DaDaDA.GetByAssosiacId(row.AssosiacId.ToString)

            _DaDa1.finishesDescr = row.finishesDescr
            _DaDa1.finishesType = row.finishesType
            _DaDa1.AssosiacId = row.AssosiacId.ToString()


            ' There is no try block here: an exception from GetAll, the lookup or a write ends
            ' this pass and, through Synchronize, every pass after it.
            If Not IsNothing(_DaDaTemp) Then
                If _DaDaTemp.FinishesId > 0 Then 'update 
                    _DaDa1.FinishesId = _DaDaTemp.FinishesId
                    If _DaDaDA.Update(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                Else
                    If _DaDaDA.Insert(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                End If
            Else
                If _DaDaDA.Insert(_DaDa1) > 0 Then
                    _Result = 1
                Else
                    _Result = 0
                End If
            End If

        Next

        ' Example: for rows A, B and C where A and B insert but C's Update returns 0, the result
        ' is 0; if C succeeds instead, it is 1. Synchronize discards the value either way.
        Return _Result
    End Function

    ''' <summary>
    ''' Uses the AssosiacId upsert of SyncFinishes for items, keyed on ItemId. It copies
    ''' itemDescription, itemType, itemLaborCost, itemMaterialCost and itemProductNumber.
    ''' </summary>
    Private Shared Function SyncItems() As Int32
        Dim _Result As Int32 = 0

        Dim _SqlCeitems As New Collection.tblItemCollection
        Dim _DaDaTemp As New dalItem
        Dim _DaDa1 As New dalItem
        Dim _DaDaDA As New dalItemDA
        Dim _Da As New tblItem

        _SqlCeitems = CysaTro.Controller.tblItemController.GetAll()
        For Each row As tblItem In _SqlCeitems
            _DaDaTemp = _DaDaDA.GetByAssosiacId(row.assosiacId.ToString)

            ' Cost values are carried as they are, with no conversion or rounding in this method.
            _DaDa1.itemDescription = row.itemDescription
            _DaDa1.itemType = row.itemType
            _DaDa1.itemLaborCost = row.itemLaborCost
            _DaDa1.itemMaterialCost = row.itemMaterialCost
            _DaDa1.itemProductNumber = row.itemProductNumber
            _DaDa1.AssosiacId = row.assosiacId.ToString()


            ' An ItemId of 0 or less on a returned record is handled the same as no record: the
            ' row is inserted.
            If Not IsNothing(_DaDaTemp) Then
                If _DaDaTemp.ItemId > 0 Then 'update 
                    _DaDa1.ItemId = _DaDaTemp.ItemId
                    If _DaDaDA.Update(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                Else
                    If _DaDaDA.Insert(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                End If
            Else
                If _DaDaDA.Insert(_DaDa1) > 0 Then
                    _Result = 1
                Else
                    _Result = 0
                End If
            End If

        Next

        ' The result is the last row's write outcome, or 0 when there are no items.
        Return _Result

    End Function

    ''' <summary>
    ''' Upserts adjustments by AssosiacId, copying Cost and Description. The DA key is id, and a
    ''' match with id above 0 is updated, otherwise the row is inserted.
    ''' </summary>
    Private Shared Function SyncAdjustment() As Int32
        Dim _Result As Int32 = 0

        Dim data As New Collection.tblAdjustmentCollection
        Dim _DaDaTemp As New dalAdjustment
        Dim _DaDa1 As New dalAdjustment
        Dim _DaDaDA As New dalAdjustmentDA
        Dim _Da As New tblAdjustment

        data = CysaTro.Controller.tblAdjustmentController.GetAll()
        For Each row As tblAdjustment In data
            _DaDaTemp = _DaDaDA.GetByAssosiacId(row.AssosiacId.ToString)

            _DaDa1.Cost = row.Cost
            _DaDa1.Description = row.Description
            _DaDa1.AssosiacId = row.AssosiacId.ToString()


            If Not IsNothing(_DaDaTemp) Then
                ' An id of 0 or less on a returned record is treated the same as no record, so the
                ' row is inserted.
                If _DaDaTemp.id > 0 Then
                    _DaDa1.id = _DaDaTemp.id
                    If _DaDaDA.Update(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                Else
                    If _DaDaDA.Insert(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                End If
            Else
                If _DaDaDA.Insert(_DaDa1) > 0 Then
                    _Result = 1
                Else
                    _Result = 0
                End If
            End If

        Next

        Return _Result
    End Function

    ''' <summary>
    ''' Upserts damage costs by AssosiacId with Description, LaborCost and MaterialCost; the DA key
    ''' here is DamageCostId.
    ''' </summary>
    Private Shared Function SyncDamageCost() As Int32
        Dim _Result As Int32 = 0

        Dim _SqlCeitems As New Collection.tblDamageCostCollection
        Dim _DaDaTemp As New dalDamageCost
        Dim _DaDa1 As New dalDamageCost
        Dim _DaDaDA As New dalDamageCostDA
        Dim _Da As New tblDamageCost

        _SqlCeitems = CysaTro.Controller.tblDamageCostController.GetAll()
        For Each row As tblDamageCost In _SqlCeitems
            _DaDaTemp = _DaDaDA.GetByAssosiacId(row.AssosiacId.ToString)

            _DaDa1.AssosiacId = row.AssosiacId.ToString()
            _DaDa1.Description = row.Description
            _DaDa1.LaborCost = row.LaborCost
            _DaDa1.MaterialCost = row.MaterialCost

            If Not IsNothing(_DaDaTemp) Then
                ' Updates when the matched DamageCostId is above 0, otherwise inserts; the return
                ' keeps only the last row's outcome.
                If _DaDaTemp.DamageCostId > 0 Then
                    _DaDa1.DamageCostId = _DaDaTemp.DamageCostId
                    If _DaDaDA.Update(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                Else
                    If _DaDaDA.Insert(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                End If
            Else
                If _DaDaDA.Insert(_DaDa1) > 0 Then
                    _Result = 1
                Else
                    _Result = 0
                End If
            End If
        Next

        Return _Result

    End Function

    ''' <summary>
    ''' Door-bottom costs follow the same upsert with the same three value fields, keyed on ID.
    ''' </summary>
    Private Shared Function SyncDoorBottomCost() As Int32
        Dim _Result As Int32 = 0

        Dim _SqlCeitems As New Collection.tblDoorBottomCostCollection
        Dim _DaDaTemp As New dalDoorBottomCost
        Dim _DaDa1 As New dalDoorBottomCost
        Dim _DaDaDA As New dalDoorBottomCostDA
        Dim _Da As New tblDoorBottomCost

        _SqlCeitems = CysaTro.Controller.tblDoorBottomCostController.GetAll()
        For Each row As tblDoorBottomCost In _SqlCeitems
            _DaDaTemp = _DaDaDA.GetByAssosiacId(row.AssosiacId.ToString)

            _DaDa1.AssosiacId = row.AssosiacId.ToString()
            _DaDa1.Description = row.Description
            _DaDa1.LaborCost = row.LaborCost
            _DaDa1.MaterialCost = row.MaterialCost

            If Not IsNothing(_DaDaTemp) Then
                ' An ID above 0 on the match means update; no match, or an ID of 0 or less, means
                ' insert.
                If _DaDaTemp.ID > 0 Then
                    _DaDa1.ID = _DaDaTemp.ID
                    If _DaDaDA.Update(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                Else
                    If _DaDaDA.Insert(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                End If
            Else
                If _DaDaDA.Insert(_DaDa1) > 0 Then
                    _Result = 1
                Else
                    _Result = 0
                End If
            End If
        Next

        Return _Result

    End Function

    ''' <summary>
    ''' Door damage costs use the same upsert on ID, with Description, LaborCost and MaterialCost.
    ''' </summary>
    Private Shared Function SyncDoorDamageCost() As Int32
        Dim _Result As Int32 = 0

        Dim _SqlCeitems As New Collection.tblDoorDamageCostCollection
        Dim _DaDaTemp As New dalDoorDamageCost
        Dim _DaDa1 As New dalDoorDamageCost
        Dim _DaDaDA As New dalDoorDamageCostDA
        Dim _Da As New tblDoorDamageCost

        _SqlCeitems = CysaTro.Controller.tblDoorDamageCostController.GetAll()
        For Each row As tblDoorDamageCost In _SqlCeitems
            _DaDaTemp = _DaDaDA.GetByAssosiacId(row.AssosiacId.ToString)

            _DaDa1.AssosiacId = row.AssosiacId.ToString()
            _DaDa1.Description = row.Description
            _DaDa1.LaborCost = row.LaborCost
            _DaDa1.MaterialCost = row.MaterialCost

            If Not IsNothing(_DaDaTemp) Then
                ' The same ID rule as the door-bottom pass decides update versus insert.
                If _DaDaTemp.ID > 0 Then
                    _DaDa1.ID = _DaDaTemp.ID
                    If _DaDaDA.Update(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                Else
                    If _DaDaDA.Insert(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                End If
            Else
                If _DaDaDA.Insert(_DaDa1) > 0 Then
                    _Result = 1
                Else
                    _Result = 0
                End If
            End If
        Next

        Return _Result

    End Function

    ''' <summary>
    ''' Door handling entries carry only AssosiacId and Description, upserted with the key id.
    ''' </summary>
    Private Shared Function SyncDoorHandling() As Int32
        Dim _Result As Int32 = 0

        Dim _SqlCeitems As New Collection.tblDoorHandlingCollection
        Dim _DaDaTemp As New dalDoorHandling
        Dim _DaDa1 As New dalDoorHandling
        Dim _DaDaDA As New dalDoorHandlingDA
        Dim _Da As New tblDoorHandling

        _SqlCeitems = CysaTro.Controller.tblDoorHandlingController.GetAll()
        For Each row As tblDoorHandling In _SqlCeitems
            _DaDaTemp = _DaDaDA.GetByAssosiacId(row.AssosiacId.ToString)

            _DaDa1.AssosiacId = row.AssosiacId.ToString()
            _DaDa1.Description = row.Description

            If Not IsNothing(_DaDaTemp) Then
                ' An id above 0 updates; otherwise the entry is inserted.
                If _DaDaTemp.id > 0 Then
                    _DaDa1.id = _DaDaTemp.id
                    If _DaDaDA.Update(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                Else
                    If _DaDaDA.Insert(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                End If
            Else
                If _DaDaDA.Insert(_DaDa1) > 0 Then
                    _Result = 1
                Else
                    _Result = 0
                End If
            End If
        Next

        Return _Result

    End Function

    ''' <summary>
    ''' Door labels carry only AssosiacId and Description, upserted with the key id.
    ''' </summary>
    Private Shared Function SyncDoorLabel() As Int32
        Dim _Result As Int32 = 0

        Dim _SqlCeitems As New Collection.tblDoorLabelCollection
        Dim _DaDaTemp As New dalDoorLabel
        Dim _DaDa1 As New dalDoorLabel
        Dim _DaDaDA As New dalDoorLabelDA
        Dim _Da As New tblDoorLabel

        _SqlCeitems = CysaTro.Controller.tblDoorLabelController.GetAll()
        For Each row As tblDoorLabel In _SqlCeitems
            _DaDaTemp = _DaDaDA.GetByAssosiacId(row.AssosiacId.ToString)

            _DaDa1.AssosiacId = row.AssosiacId.ToString()
            _DaDa1.Description = row.Description

            If Not IsNothing(_DaDaTemp) Then
                If _DaDaTemp.id > 0 Then
                    _DaDa1.id = _DaDaTemp.id
                    If _DaDaDA.Update(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                Else
                    If _DaDaDA.Insert(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                End If
            Else
                If _DaDaDA.Insert(_DaDa1) > 0 Then
                    _Result = 1
                Else
                    _Result = 0
                End If
            End If
        Next

        Return _Result

    End Function

    ''' <summary>
    ''' Door materials carry only AssosiacId and Description, upserted with the key id.
    ''' </summary>
    Private Shared Function SyncDoorMaterial() As Int32
        Dim _Result As Int32 = 0

        Dim _SqlCeitems As New Collection.tblDoorMaterialCollection
        Dim _DaDaTemp As New dalDoorMaterial
        Dim _DaDa1 As New dalDoorMaterial
        Dim _DaDaDA As New dalDoorMaterialDA
        Dim _Da As New tblDoorMaterial

        _SqlCeitems = CysaTro.Controller.tblDoorMaterialController.GetAll()
        For Each row As tblDoorMaterial In _SqlCeitems
            _DaDaTemp = _DaDaDA.GetByAssosiacId(row.AssosiacId.ToString)

            _DaDa1.AssosiacId = row.AssosiacId.ToString()
            _DaDa1.Description = row.Description

            If Not IsNothing(_DaDaTemp) Then
                If _DaDaTemp.id > 0 Then
                    _DaDa1.id = _DaDaTemp.id
                    If _DaDaDA.Update(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                Else
                    If _DaDaDA.Insert(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                End If
            Else
                If _DaDaDA.Insert(_DaDa1) > 0 Then
                    _Result = 1
                Else
                    _Result = 0
                End If
            End If
        Next

        Return _Result

    End Function

    ''' <summary>
    ''' Drywall costs are upserted by AssosiacId, keyed on DrywallCostID; only AssosiacId and
    ''' Description are copied in this pass.
    ''' </summary>
    Private Shared Function SyncDryWallCost() As Int32
        Dim _Result As Int32 = 0

        Dim _SqlCeitems As New Collection.tblDrywallCostCollection
        Dim _DaDaTemp As New dalDrywallCost
        Dim _DaDa1 As New dalDrywallCost
        Dim _DaDaDA As New dalDrywallCostDA
        Dim _Da As New tblDrywallCost

        _SqlCeitems = CysaTro.Controller.tblDrywallCostController.GetAll()
        For Each row As tblDrywallCost In _SqlCeitems
            _DaDaTemp = _DaDaDA.GetByAssosiacId(row.AssosiacId.ToString)

            _DaDa1.AssosiacId = row.AssosiacId.ToString()
            _DaDa1.Description = row.Description

            If Not IsNothing(_DaDaTemp) Then
                ' A DrywallCostID above 0 on the match updates that row; otherwise the row is
                ' inserted.
                If _DaDaTemp.DrywallCostID > 0 Then
                    _DaDa1.DrywallCostID = _DaDaTemp.DrywallCostID
                    If _DaDaDA.Update(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                Else
                    If _DaDaDA.Insert(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                End If
            Else
                If _DaDaDA.Insert(_DaDa1) > 0 Then
                    _Result = 1
                Else
                    _Result = 0
                End If
            End If
        Next

        Return _Result

    End Function

    ''' <summary>
    ''' Excessive costs are upserted by AssosiacId, keyed on ExcessiveCostID, with Description,
    ''' LaborCost and MaterialCost.
    ''' </summary>
    Private Shared Function SyncExcessiveCost() As Int32
        Dim _Result As Int32 = 0

        Dim _SqlCeitems As New Collection.tblExcessiveCostCollection
        Dim _DaDaTemp As New dalExcessiveCost
        Dim _DaDa1 As New dalExcessiveCost
        Dim _DaDaDA As New dalExcessiveCostDA
        Dim _Da As New tblExcessiveCost

        _SqlCeitems = CysaTro.Controller.tblExcessiveCostController.GetAll()
        For Each row As tblExcessiveCost In _SqlCeitems
            _DaDaTemp = _DaDaDA.GetByAssosiacId(row.AssosiacId.ToString)

            _DaDa1.AssosiacId = row.AssosiacId.ToString()
            _DaDa1.Description = row.Description
            _DaDa1.LaborCost = row.LaborCost
            _DaDa1.MaterialCost = row.MaterialCost

            If Not IsNothing(_DaDaTemp) Then
                ' An ExcessiveCostID above 0 means update; anything else means insert.
                If _DaDaTemp.ExcessiveCostID > 0 Then
                    _DaDa1.ExcessiveCostID = _DaDaTemp.ExcessiveCostID
                    If _DaDaDA.Update(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                Else
                    If _DaDaDA.Insert(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                End If
            Else
                If _DaDaDA.Insert(_DaDa1) > 0 Then
                    _Result = 1
                Else
                    _Result = 0
                End If
            End If
        Next

        Return _Result

    End Function

    ''' <summary>
    ''' Excessive margin costs are upserted with the key ID, copying the same three value fields as
    ''' the other cost tables.
    ''' </summary>
    Private Shared Function SyncExcessiveMarginCost() As Int32
        Dim _Result As Int32 = 0

        Dim _SqlCeitems As New Collection.tblExcessiveMarginCostCollection
        Dim _DaDaTemp As New dalExcessiveMarginCost
        Dim _DaDa1 As New dalExcessiveMarginCost
        Dim _DaDaDA As New dalExcessiveMarginCostDA
        Dim _Da As New tblExcessiveMarginCost

        _SqlCeitems = CysaTro.Controller.tblExcessiveMarginCostController.GetAll()
        For Each row As tblExcessiveMarginCost In _SqlCeitems
            _DaDaTemp = _DaDaDA.GetByAssosiacId(row.AssosiacId.ToString)

            _DaDa1.AssosiacId = row.AssosiacId.ToString()
            _DaDa1.Description = row.Description
            _DaDa1.LaborCost = row.LaborCost
            _DaDa1.MaterialCost = row.MaterialCost

            If Not IsNothing(_DaDaTemp) Then
                If _DaDaTemp.ID > 0 Then
                    _DaDa1.ID = _DaDaTemp.ID
                    If _DaDaDA.Update(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                Else
                    If _DaDaDA.Insert(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                End If
            Else
                If _DaDaDA.Insert(_DaDa1) > 0 Then
                    _Result = 1
                Else
                    _Result = 0
                End If
            End If
        Next

        Return _Result

    End Function

    ''' <summary>
    ''' Frame extensions are upserted with the key id, copying Description, LaborCost and
    ''' MaterialCost.
    ''' </summary>
    Private Shared Function SyncFrameExtension() As Int32
        Dim _Result As Int32 = 0

        Dim _SqlCeitems As New Collection.tblFrameExtensionCollection
        Dim _DaDaTemp As New dalFrameExtension
        Dim _DaDa1 As New dalFrameExtension
        Dim _DaDaDA As New dalFrameExtensionDA
        Dim _Da As New tblFrameExtension

        _SqlCeitems = CysaTro.Controller.tblFrameExtensionController.GetAll()
        For Each row As tblFrameExtension In _SqlCeitems
            _DaDaTemp = _DaDaDA.GetByAssosiacId(row.AssosiacId.ToString)

            _DaDa1.AssosiacId = row.AssosiacId.ToString()
            _DaDa1.Description = row.Description
            _DaDa1.LaborCost = row.LaborCost
            _DaDa1.MaterialCost = row.MaterialCost

            If Not IsNothing(_DaDaTemp) Then
                If _DaDaTemp.id > 0 Then
                    _DaDa1.id = _DaDaTemp.id
                    If _DaDaDA.Update(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                Else
                    If _DaDaDA.Insert(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                End If
            Else
                If _DaDaDA.Insert(_DaDa1) > 0 Then
                    _Result = 1
                Else
                    _Result = 0
                End If
            End If
        Next

        Return _Result

    End Function

    ''' <summary>
    ''' Frame labels carry only AssosiacId and Description, upserted with the key id.
    ''' </summary>
    Private Shared Function SyncFrameLabel() As Int32
        Dim _Result As Int32 = 0

        Dim _SqlCeitems As New Collection.tblFrameLabelCollection
        Dim _DaDaTemp As New dalFrameLabel
        Dim _DaDa1 As New dalFrameLabel
        Dim _DaDaDA As New dalFrameLabelDA
        Dim _Da As New tblFrameLabel

        _SqlCeitems = CysaTro.Controller.tblFrameLabelController.GetAll()
        For Each row As tblFrameLabel In _SqlCeitems
            _DaDaTemp = _DaDaDA.GetByAssosiacId(row.AssosiacId.ToString)

            _DaDa1.AssosiacId = row.AssosiacId.ToString()
            _DaDa1.Description = row.Description

            If Not IsNothing(_DaDaTemp) Then
                If _DaDaTemp.id > 0 Then
                    _DaDa1.id = _DaDaTemp.id
                    If _DaDaDA.Update(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                Else
                    If _DaDaDA.Insert(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                End If
            Else
                If _DaDaDA.Insert(_DaDa1) > 0 Then
                    _Result = 1
                Else
                    _Result = 0
                End If
            End If
        Next

        Return _Result

    End Function

    ''' <summary>
    ''' Frame materials carry only AssosiacId and Description, upserted with the key id.
    ''' </summary>
    Private Shared Function SyncFrameMaterial() As Int32
        Dim _Result As Int32 = 0

        Dim _SqlCeitems As New Collection.tblFrameMaterialCollection
        Dim _DaDaTemp As New dalFrameMaterial
        Dim _DaDa1 As New dalFrameMaterial
        Dim _DaDaDA As New dalFrameMaterialDA
        Dim _Da As New tblFrameMaterial

        _SqlCeitems = CysaTro.Controller.tblFrameMaterialController.GetAll()
        For Each row As tblFrameMaterial In _SqlCeitems
            _DaDaTemp = _DaDaDA.GetByAssosiacId(row.AssosiacId.ToString)

            _DaDa1.AssosiacId = row.AssosiacId.ToString()
            _DaDa1.Description = row.Description

            If Not IsNothing(_DaDaTemp) Then
                If _DaDaTemp.id > 0 Then
                    _DaDa1.id = _DaDaTemp.id
                    If _DaDaDA.Update(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                Else
                    If _DaDaDA.Insert(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                End If
            Else
                If _DaDaDA.Insert(_DaDa1) > 0 Then
                    _Result = 1
                Else
                    _Result = 0
                End If
            End If
        Next

        Return _Result

    End Function

    ''' <summary>
    ''' Frame types carry only AssosiacId and Description, upserted with the key id.
    ''' </summary>
    Private Shared Function SyncFrameType() As Int32
        Dim _Result As Int32 = 0

        Dim _SqlCeitems As New Collection.tblFrameTypeCollection
        Dim _DaDaTemp As New dalFrameType
        Dim _DaDa1 As New dalFrameType
        Dim _DaDaDA As New dalFrameTypeDA
        Dim _Da As New tblFrameType

        _SqlCeitems = CysaTro.Controller.tblFrameTypeController.GetAll()
        For Each row As tblFrameType In _SqlCeitems
            _DaDaTemp = _DaDaDA.GetByAssosiacId(row.AssosiacId.ToString)

            _DaDa1.AssosiacId = row.AssosiacId.ToString()
            _DaDa1.Description = row.Description

            If Not IsNothing(_DaDaTemp) Then
                If _DaDaTemp.id > 0 Then
                    _DaDa1.id = _DaDaTemp.id
                    If _DaDaDA.Update(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                Else
                    If _DaDaDA.Insert(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                End If
            Else
                If _DaDaDA.Insert(_DaDa1) > 0 Then
                    _Result = 1
                Else
                    _Result = 0
                End If
            End If
        Next

        Return _Result

    End Function

    ''' <summary>
    ''' Installation costs are upserted with the key id, copying Description and a single Cost.
    ''' </summary>
    Private Shared Function SyncInstallationCost() As Int32
        Dim _Result As Int32 = 0

        Dim _SqlCeitems As New Collection.tblInstallationCostCollection
        Dim _DaDaTemp As New dalInstallationCost
        Dim _DaDa1 As New dalInstallationCost
        Dim _DaDaDA As New dalInstallationCostDA
        Dim _Da As New tblInstallationCost

        _SqlCeitems = CysaTro.Controller.tblInstallationCostController.GetAll()
        For Each row As tblInstallationCost In _SqlCeitems
            _DaDaTemp = _DaDaDA.GetByAssosiacId(row.AssosiacId.ToString)

            _DaDa1.AssosiacId = row.AssosiacId.ToString()
            _DaDa1.Description = row.Description
            ' Only one Cost value is carried here, not separate labor and material amounts as in
            ' the other cost tables.
            _DaDa1.Cost = row.Cost

            If Not IsNothing(_DaDaTemp) Then
                If _DaDaTemp.id > 0 Then
                    _DaDa1.id = _DaDaTemp.id
                    If _DaDaDA.Update(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                Else
                    If _DaDaDA.Insert(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                End If
            Else
                If _DaDaDA.Insert(_DaDa1) > 0 Then
                    _Result = 1
                Else
                    _Result = 0
                End If
            End If
        Next

        Return _Result

    End Function

    ''' <summary>
    ''' Recert entries carry only AssosiacId and Description, upserted with the key id; this is the
    ''' last pass Synchronize runs.
    ''' </summary>
    Private Shared Function SyncRecert() As Int32
        Dim _Result As Int32 = 0

        Dim _SqlCeitems As New Collection.tblRecertCollection
        Dim _DaDaTemp As New dalRecert
        Dim _DaDa1 As New dalRecert
        Dim _DaDaDA As New dalRecertDA
        Dim _Da As New tblRecert

        _SqlCeitems = CysaTro.Controller.tblRecertController.GetAll()
        For Each row As tblRecert In _SqlCeitems
            _DaDaTemp = _DaDaDA.GetByAssosiacId(row.AssosiacId.ToString)

            _DaDa1.AssosiacId = row.AssosiacId.ToString()
            _DaDa1.Description = row.Description

            If Not IsNothing(_DaDaTemp) Then
                If _DaDaTemp.id > 0 Then
                    _DaDa1.id = _DaDaTemp.id
                    If _DaDaDA.Update(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                Else
                    If _DaDaDA.Insert(_DaDa1) > 0 Then
                        _Result = 1
                    Else
                        _Result = 0
                    End If
                End If
            Else
                If _DaDaDA.Insert(_DaDa1) > 0 Then
                    _Result = 1
                Else
                    _Result = 0
                End If
            End If
        Next

        ' As with every lookup pass, the value is the last row's outcome, and Synchronize ignores
        ' it.
        Return _Result

    End Function

End Class
