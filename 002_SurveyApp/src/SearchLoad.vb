Imports DALSync
''' <summary>
''' Copies one facility's inspection records from the data access classes into the shared dal*Shared
''' holders, which serve as the current working state. Loading overwrites that state field by field,
''' and ClearAll resets it.
''' </summary>
Public Class SearchLoad

    ''' <summary>
    ''' Every section is read by the same facility id, and none of the four reads uses what another
    ''' one loaded. The order only decides which shared holders change first. A facility that is not
    ''' found still lets the frame, door and hardware reads run. Nothing here catches exceptions. If
    ''' a later read throws, the earlier holders already hold the new facility while the later ones
    ''' still hold the previous one.
    ''' </summary>
    Public Shared Sub LoadData(ByVal pFacilityId As Integer)

        'Load Facility
        LoadFacility(pFacilityId)

        'Load Frame
        LoadFrame(pFacilityId)

        'Load Door
        LoadDoor(pFacilityId)

        'Load Hardware
        LoadHardware(pFacilityId)

    End Sub

    ''' <summary>
    ''' Copies one facility record into dalFacilityShared and five of its values into AppUtility. Of
    ''' the four steps LoadData runs, this is the only one that checks the read result before
    ''' copying from it.
    ''' </summary>
    Private Shared Sub LoadFacility(ByVal pFacilityId As Integer)

        'Read Facility
        Dim vFacility As New dalFacility
        Dim vFacilityDA As New dalFacilityDA
        Dim vFacilityInfo As New dalFacilityInfo
        Dim vFacilityInfoDA As New dalFacilityInfoDA

        ' When no record comes back, the block below is skipped, so dalFacilityShared and
        ' AppUtility keep the values from the previous load.
        vFacility = vFacilityDA.GetById(pFacilityId)

        ' IsNothing is True only for a null reference. A record that comes back with empty or zero
        ' fields still passes, and those blanks overwrite the holder fields below.
        If Not IsNothing(vFacility) Then

            ' Each assignment copies the record's value as it is. A blank CompanyName in the new
            ' record replaces the old name instead of leaving it in place.
            dalFacilityShared.CompanyName = vFacility.CompanyName
            dalFacilityShared.FacilityName = vFacility.FacilityName
            ' FacilityId is taken from the returned record rather than from pFacilityId, so the
            ' holder reflects the id on the row GetById actually returned.
            dalFacilityShared.FacilityId = vFacility.FacilityId
            dalFacilityShared.Building = vFacility.Building
            dalFacilityShared.BuildingName = vFacility.BuildingName
            dalFacilityShared.CreatedDate = vFacility.CreatedDate
            dalFacilityShared.Door = vFacility.Door
            ' DoorAlpha, like CompanyName and AssosiacId, is loaded here but not assigned in
            ' ClearAll. Those three keep the last facility's values after a clear.
            dalFacilityShared.DoorAlpha = vFacility.DoorAlpha
            dalFacilityShared.DoorName = vFacility.DoorName
            dalFacilityShared.Facility = vFacility.Facility
            dalFacilityShared.Floor = vFacility.Floor
            dalFacilityShared.Line = vFacility.Line
            dalFacilityShared.LPID = vFacility.LPID
            ' This AssosiacId belongs to the facility record. LoadSupportInfo fills
            ' dalSharedSupportInfo.AssosiacId, which is a separate holder, and neither assignment
            ' affects the other.
            dalFacilityShared.AssosiacId = vFacility.AssosiacId
            dalFacilityShared.UserId = vFacility.UserId
            dalFacilityShared.FirstName = vFacility.FirstName
            dalFacilityShared.LastName = vFacility.LastName
            dalFacilityShared.Wing = vFacility.Wing
            dalFacilityShared.PhaseId = vFacility.PhaseId

            ' AppUtility gets its own copy of these five values alongside dalFacilityShared, so
            ' both must be updated when a facility loads.
            AppUtility.FacilityId = vFacility.FacilityId
            AppUtility.Facility = vFacility.Facility
            AppUtility.Building = vFacility.Building
            ' Door is kept as text here; a door value of 12 becomes "12".
            AppUtility.Door = CStr(vFacility.Door)
            AppUtility.CompanyName = vFacility.CompanyName


        End If

    End Sub

    ''' <summary>
    ''' Source and target property names match one to one. A property added to dalFrame is only
    ''' loaded if it is copied here and only reset if ClearAll also assigns it.
    ''' </summary>
    Private Shared Sub LoadFrame(ByVal pFacilityId As Integer)

        'Read Frame
        Dim vFrame As New dalFrame
        ' Here and in LoadDoor and LoadHardware, the section record is looked up by facility
        ' through GetByFacility, whereas the facility itself is read by its own id through
        ' GetById.
        Dim vFrameDA As New dalFrameDA

        ' The returned object is read without a Nothing check. If GetByFacility returned Nothing,
        ' the first property access below would throw a NullReferenceException. dalFrameShared
        ' would stay as it was, and the exception would leave LoadData before the door and
        ' hardware sections run.
        vFrame = vFrameDA.GetByFacility(pFacilityId)

        ' FrameId and FacilityId come from the stored record. ClearAll resets FrameId with 0 and
        ' FacilityId with Nothing, which also gives 0 if that property is numeric.
        dalFrameShared.FrameId = vFrame.FrameId
        dalFrameShared.FacilityId = vFrame.FacilityId
        dalFrameShared.frmDamage = vFrame.frmDamage
        dalFrameShared.frmDamageDescr = vFrame.frmDamageDescr
        dalFrameShared.frmDamageLabor = vFrame.frmDamageLabor
        dalFrameShared.frmDamageMaterial = vFrame.frmDamageMaterial
        ' After a load, frmDW holds whatever text the record stored. After ClearAll it holds the
        ' literal "False", so a comparison against an empty value does not match a cleared holder.
        dalFrameShared.frmDW = vFrame.frmDW
        dalFrameShared.frmDWCost = vFrame.frmDWCost
        ' The frmDWCus fields (H, W, R, Install) and the frmDWExt fields (H, W, R, Descr, Labor,
        ' Material) form two parallel groups. Each member has its own line here and its own line
        ' in ClearAll.
        dalFrameShared.frmDWCusH = vFrame.frmDWCusH
        dalFrameShared.frmDWCusInstall = vFrame.frmDWCusInstall
        dalFrameShared.frmDWCusR = vFrame.frmDWCusR
        dalFrameShared.frmDWCusW = vFrame.frmDWCusW
        dalFrameShared.frmDWDescr = vFrame.frmDWDescr
        dalFrameShared.frmDWExtDescr = vFrame.frmDWExtDescr
        dalFrameShared.frmDWExtH = vFrame.frmDWExtH
        dalFrameShared.frmDWExtLabor = vFrame.frmDWExtLabor
        dalFrameShared.frmDWExtMaterial = vFrame.frmDWExtMaterial
        dalFrameShared.frmDWExtR = vFrame.frmDWExtR
        dalFrameShared.frmDWExtW = vFrame.frmDWExtW
        ' frmExHoles is the flag of a group whose Descr, Labor and Material values follow.
        ' ClearAll resets the flag with False and the other three with Nothing.
        dalFrameShared.frmExHoles = vFrame.frmExHoles
        dalFrameShared.frmExHolesDescr = vFrame.frmExHolesDescr
        dalFrameShared.frmExHolesLabor = vFrame.frmExHolesLabor
        dalFrameShared.frmExHolesMaterial = vFrame.frmExHolesMaterial
        dalFrameShared.frmLabel = vFrame.frmLabel
        dalFrameShared.frmMaterials = vFrame.frmMaterials
        dalFrameShared.frmNotes = vFrame.frmNotes
        dalFrameShared.frmRecert = vFrame.frmRecert
        ' The side light group is split. Its flag and its H, Label, W and Type members are here,
        ' while frmSideLightCompl is copied further down, so both places matter when the group
        ' changes.
        dalFrameShared.frmSideLight = vFrame.frmSideLight
        dalFrameShared.frmSideLightH = vFrame.frmSideLightH
        dalFrameShared.frmSideLightLabel = vFrame.frmSideLightLabel
        dalFrameShared.frmSideLightW = vFrame.frmSideLightW
        dalFrameShared.frmSideLightType = vFrame.frmSideLightType
        ' The transom group is split the same way: frmTransomCompl is copied further down, next to
        ' frmSideLightCompl.
        dalFrameShared.frmTransom = vFrame.frmTransom
        dalFrameShared.frmTransomH = vFrame.frmTransomH
        dalFrameShared.frmTransomLabel = vFrame.frmTransomLabel
        dalFrameShared.frmTransomW = vFrame.frmTransomW
        dalFrameShared.frmTransomWireGlass = vFrame.frmTransomWireGlass
        dalFrameShared.frmType = vFrame.frmType
        dalFrameShared.frmADA = vFrame.frmADA
        dalFrameShared.frmTransomCompl = vFrame.frmTransomCompl
        dalFrameShared.frmSideLightCompl = vFrame.frmSideLightCompl
        ' frmCoordinator and frmCoordinatorCompl form a pair, and ClearAll resets both with
        ' Nothing.
        dalFrameShared.frmCoordinator = vFrame.frmCoordinator
        dalFrameShared.frmCoordinatorCompl = vFrame.frmCoordinatorCompl
        dalFrameShared.frmCustomFrameExtension = vFrame.frmCustomFrameExtension


    End Sub

    ''' <summary>
    ''' Same rule as the frame: a new door property needs a line here to load and a line in ClearAll
    ''' to be reset.
    ''' </summary>
    Private Shared Sub LoadDoor(ByVal pFacilityId As Integer)

        'Read door
        Dim vDoor As New dalDoor
        Dim vDoorDA As New dalDoorDA

        ' As in LoadFrame, the result is used unguarded. A Nothing from GetByFacility would throw
        ' on DoorId and stop LoadData before the hardware section is read.
        vDoor = vDoorDA.GetByFacility(pFacilityId)

        ' DoorId comes from the door record and is separate from dalFacilityShared.Door, which the
        ' facility record supplies.
        dalDoorShared.DoorId = vDoor.DoorId
        dalDoorShared.FacilityId = vDoor.FacilityId
        dalDoorShared.drDamageDescr = vDoor.drDamageDescr
        dalDoorShared.drDamageItem = vDoor.drDamageItem
        dalDoorShared.drDamageLabor = vDoor.drDamageLabor
        dalDoorShared.drDamageMaterial = vDoor.drDamageMaterial
        ' The excess margin group has a flag plus Descr, Labor, Material and Size members, each
        ' copied here and cleared in ClearAll on its own line.
        dalDoorShared.drExMargin = vDoor.drExMargin
        dalDoorShared.drExMarginDescr = vDoor.drExMarginDescr
        dalDoorShared.drExMarginLabor = vDoor.drExMarginLabor
        dalDoorShared.drExMarginMaterial = vDoor.drExMarginMaterial
        dalDoorShared.drExMarginSize = vDoor.drExMarginSize
        ' The excess undercut group spans these eight fields plus drExcessiveUndercutQty further
        ' down. That quantity's name does not follow the drExUnderCut prefix, so a prefix search
        ' misses it.
        dalDoorShared.drExUnderCut = vDoor.drExUnderCut
        dalDoorShared.drExUnderCutBottom = vDoor.drExUnderCutBottom
        dalDoorShared.drExUnderCutDescr = vDoor.drExUnderCutDescr
        dalDoorShared.drExUnderCutLabor = vDoor.drExUnderCutLabor
        dalDoorShared.drExUnderCutMaterial = vDoor.drExUnderCutMaterial
        dalDoorShared.drExUnderCutOther = vDoor.drExUnderCutOther
        dalDoorShared.drExUnderCutSizeBottom = vDoor.drExUnderCutSizeBottom
        dalDoorShared.drExUnderCutSizeUnder = vDoor.drExUnderCutSizeUnder
        dalDoorShared.drH = vDoor.drH
        dalDoorShared.drHandling = vDoor.drHandling
        dalDoorShared.drLabel = vDoor.drLabel
        dalDoorShared.drMaterial = vDoor.drMaterial
        dalDoorShared.drNotes = vDoor.drNotes
        dalDoorShared.drPressureLabel = vDoor.drPressureLabel
        dalDoorShared.drRecert = vDoor.drRecert
        dalDoorShared.drSmokeLabel = vDoor.drSmokeLabel
        ' The vision group is spread out: drVisionCompliance and drVisionLightQty are copied
        ' later. drVisionCompl and drVisionCompliance are separate properties, and both need a
        ' copy line and a clear line.
        dalDoorShared.drVisionCompl = vDoor.drVisionCompl
        dalDoorShared.drVisionGlassCut = vDoor.drVisionGlassCut
        dalDoorShared.drVisionLabor = vDoor.drVisionLabor
        dalDoorShared.drVisionLight = vDoor.drVisionLight
        dalDoorShared.drVisionMaterial = vDoor.drVisionMaterial
        dalDoorShared.drVisionWireGlass = vDoor.drVisionWireGlass
        dalDoorShared.drW = vDoor.drW
        dalDoorShared.drMaterialType = vDoor.drMaterialType
        dalDoorShared.drVisionCompliance = vDoor.drVisionCompliance
        dalDoorShared.drReplaceLeafQty = vDoor.drReplaceLeafQty
        dalDoorShared.drVisionLightQty = vDoor.drVisionLightQty
        dalDoorShared.drExcessiveUndercutQty = vDoor.drExcessiveUndercutQty
        ' The signage group uses the suffix Comp rather than Compl, so a search for Compl does not
        ' find drSignageComp.
        dalDoorShared.drSignage = vDoor.drSignage
        dalDoorShared.drSignageComp = vDoor.drSignageComp
        dalDoorShared.drSignageDescr = vDoor.drSignageDescr

    End Sub

    ''' <summary>
    ''' Each hardware component has its own family of fields, such as the flag, Adj, Adjustment,
    ''' Compl, Compliance, Cost, Labor, Finishes and Qty. Every member is copied on its own line, so
    ''' a family stays complete only if each member is listed.
    ''' </summary>
    Private Shared Sub LoadHardware(ByVal pFacilityId As Integer)

        'Read Hardware
        Dim vHardware As New dalHardware
        Dim vHardwareDA As New dalHardwareDA

        ' The result is again used without a Nothing check. A missing hardware record would throw
        ' on the first read below and leave dalHardwareShared as it was.
        vHardware = vHardwareDA.GetByFacility(pFacilityId)

        dalHardwareShared.HardwareId = vHardware.HardwareId
        dalHardwareShared.FacilityId = vHardware.FacilityId
        ' hwAdj and hwAdjCost are copied apart from the per-component families that follow.
        dalHardwareShared.hwAdj = vHardware.hwAdj
        dalHardwareShared.hwAdjCost = vHardware.hwAdjCost
        ' hwExitDeviceThruBolt sits here, away from the rest of the exit device family below, so
        ' that family is spread over several places in this method.
        dalHardwareShared.hwExitDeviceThruBolt = vHardware.hwExitDeviceThruBolt
        ' The closer family continues further down with hwCloserCompliance and hwCloserQty. Compl
        ' and Compliance are separate properties.
        dalHardwareShared.hwCloser = vHardware.hwCloser
        dalHardwareShared.hwCloserAdj = vHardware.hwCloserAdj
        dalHardwareShared.hwCloserAdjustment = vHardware.hwCloserAdjustment
        dalHardwareShared.hwCloserCompl = vHardware.hwCloserCompl
        dalHardwareShared.hwCloserCost = vHardware.hwCloserCost
        dalHardwareShared.hwCloserFinishes = vHardware.hwCloserFinishes
        dalHardwareShared.hwCloserLabor = vHardware.hwCloserLabor
        ' The door bottom family mixes two prefixes: hwDrBottom for most members, and hwDoorBottom
        ' for Adjustment, Compliance and Qty. A search under one spelling misses the others.
        dalHardwareShared.hwDrBottom = vHardware.hwDrBottom
        dalHardwareShared.hwDrBottomAdj = vHardware.hwDrBottomAdj
        dalHardwareShared.hwDoorBottomAdjustment = vHardware.hwDoorBottomAdjustment
        dalHardwareShared.hwDrBottomCompl = vHardware.hwDrBottomCompl
        dalHardwareShared.hwDrBottomCost = vHardware.hwDrBottomCost
        dalHardwareShared.hwDrBottomFinishes = vHardware.hwDrBottomFinishes
        dalHardwareShared.hwDrBottomLabor = vHardware.hwDrBottomLabor
        dalHardwareShared.hwDrBottomLocation = vHardware.hwDrBottomLocation
        dalHardwareShared.hwDrBottomW = vHardware.hwDrBottomW
        dalHardwareShared.hwExitDevice = vHardware.hwExitDevice
        dalHardwareShared.hwExitDeviceAdj = vHardware.hwExitDeviceAdj
        dalHardwareShared.hwExitDeviceAdjustment = vHardware.hwExitDeviceAdjustment
        dalHardwareShared.hwExitDeviceCompl = vHardware.hwExitDeviceCompl
        dalHardwareShared.hwExitDeviceCompliance = vHardware.hwExitDeviceCompliance
        dalHardwareShared.hwExitDeviceCost = vHardware.hwExitDeviceCost
        dalHardwareShared.hwExitDeviceFinishes = vHardware.hwExitDeviceFinishes
        dalHardwareShared.hwExitDeviceLabor = vHardware.hwExitDeviceLabor
        dalHardwareShared.hwExitDeviceQty = vHardware.hwExitDeviceQty
        dalHardwareShared.hwExitDeviceULLabel = vHardware.hwExitDeviceULLabel
        dalHardwareShared.hwFirePen = vHardware.hwFirePen
        ' The hinge family also has hwHingeCompliance, which is copied later in the compliance
        ' group.
        dalHardwareShared.hwHinge = vHardware.hwHinge
        dalHardwareShared.hwHingeAdj = vHardware.hwHingeAdj
        dalHardwareShared.hwHingeAdjustment = vHardware.hwHingeAdjustment
        dalHardwareShared.hwHingeCompl = vHardware.hwHingeCompl
        dalHardwareShared.hwHingeCost = vHardware.hwHingeCost
        dalHardwareShared.hwHingeFinishes = vHardware.hwHingeFinishes
        dalHardwareShared.hwHingeLabor = vHardware.hwHingeLabor
        dalHardwareShared.hwHingeQty = vHardware.hwHingeQty
        dalHardwareShared.hwInstDamaged = vHardware.hwInstDamaged
        dalHardwareShared.hwInstMissing = vHardware.hwInstMissing
        dalHardwareShared.hwInstReplace = vHardware.hwInstReplace
        dalHardwareShared.hwInstRequired = vHardware.hwInstRequired
        ' The lock members use hwLocks here, but the singular hwLock for Compliance and Qty
        ' further down.
        dalHardwareShared.hwLocks = vHardware.hwLocks
        dalHardwareShared.hwLocksAdj = vHardware.hwLocksAdj
        dalHardwareShared.hwLocksAdjustment = vHardware.hwLocksAdjustment
        dalHardwareShared.hwLocksCompl = vHardware.hwLocksCompl
        dalHardwareShared.hwLocksCost = vHardware.hwLocksCost
        dalHardwareShared.hwLocksFinishes = vHardware.hwLocksFinishes
        dalHardwareShared.hwLocksLabor = vHardware.hwLocksLabor
        ' hwMissingScrews is a single value, copied separately from the per-component
        ' hwMissingScrew fields further down.
        dalHardwareShared.hwMissingScrews = vHardware.hwMissingScrews
        dalHardwareShared.hwNotes = vHardware.hwNotes
        ' The pair hardware family uses hwPairHW for most members and hwPairHardware for
        ' Adjustment and Compliance.
        dalHardwareShared.hwPairHW = vHardware.hwPairHW
        dalHardwareShared.hwPairHWAdj = vHardware.hwPairHWAdj
        dalHardwareShared.hwPairHardwareAdjustment = vHardware.hwPairHardwareAdjustment
        dalHardwareShared.hwPairHWCompl = vHardware.hwPairHWCompl
        dalHardwareShared.hwPairHWCost = vHardware.hwPairHWCost
        dalHardwareShared.hwPairHWFinishes = vHardware.hwPairHWFinishes
        dalHardwareShared.hwPairHWLabor = vHardware.hwPairHWLabor
        ' Protection_label_qty is listed with the protection family but follows a different naming
        ' style. That matters when searching for it.
        dalHardwareShared.hwProtection = vHardware.hwProtection
        dalHardwareShared.hwProtectionAdj = vHardware.hwProtectionAdj
        dalHardwareShared.hwProtectionAdjustment = vHardware.hwProtectionAdjustment
        dalHardwareShared.hwProtectionCompl = vHardware.hwProtectionCompl
        dalHardwareShared.hwProtectionCost = vHardware.hwProtectionCost
        dalHardwareShared.hwProtectionFinishes = vHardware.hwProtectionFinishes
        dalHardwareShared.hwProtectionLabor = vHardware.hwProtectionLabor
        dalHardwareShared.Protection_label_qty = vHardware.Protection_label_qty
        ' The three hwS88 values, like the four hwInst values above, are reset by ClearAll with
        ' False.
        dalHardwareShared.hwS88Damaged = vHardware.hwS88Damaged
        dalHardwareShared.hwS88Missing = vHardware.hwS88Missing
        dalHardwareShared.hwS88Replace = vHardware.hwS88Replace
        ' In the seal family, the cost and labor members are hwIntegrityMaterialCost and
        ' hwIntegrityLaborCost, and the compliance member is hwSealIntegrityCompl. None of the
        ' three shares the hwSeal prefix.
        dalHardwareShared.hwSeal = vHardware.hwSeal
        dalHardwareShared.hwSealAdj = vHardware.hwSealAdj
        dalHardwareShared.hwSealAdjustment = vHardware.hwSealAdjustment
        dalHardwareShared.hwSealIntegrityCompl = vHardware.hwSealIntegrityCompl
        dalHardwareShared.hwIntegrityMaterialCost = vHardware.hwIntegrityMaterialCost
        dalHardwareShared.hwSealFinishes = vHardware.hwSealFinishes
        dalHardwareShared.hwIntegrityLaborCost = vHardware.hwIntegrityLaborCost
        dalHardwareShared.hwHss2000 = vHardware.hwHss2000
        dalHardwareShared.hwSelfClosing = vHardware.hwSelfClosing
        dalHardwareShared.hwSelfLatching = vHardware.hwSelfLatching
        dalHardwareShared.hwSmokeSeal = vHardware.hwSmokeSeal
        ' The stop members use hwStops here, but hwStopCompliance and hwStopQty further down.
        dalHardwareShared.hwStops = vHardware.hwStops
        dalHardwareShared.hwStopsAdj = vHardware.hwStopsAdj
        dalHardwareShared.hwStopsAdjustment = vHardware.hwStopsAdjustment
        dalHardwareShared.hwStopsCompl = vHardware.hwStopsCompl
        dalHardwareShared.hwStopsCost = vHardware.hwStopsCost
        dalHardwareShared.hwStopsFinishes = vHardware.hwStopsFinishes
        dalHardwareShared.hwStopsLabor = vHardware.hwStopsLabor
        dalHardwareShared.hwThruBolt = vHardware.hwThruBolt
        dalHardwareShared.hwULLabel = vHardware.hwULLabel
        dalHardwareShared.hwIntumescentSeal = vHardware.hwIntumescentSeal
        dalHardwareShared.hwAuxHardwareCategory = vHardware.hwAuxHardwareCategory
        ' These per-component missing screw fields are all reset by ClearAll with Nothing.
        dalHardwareShared.hwMissingScrewCloser = vHardware.hwMissingScrewCloser
        dalHardwareShared.hwMissingScrewDoorBottom = vHardware.hwMissingScrewDoorBottom
        dalHardwareShared.hwMissingScrewHinge = vHardware.hwMissingScrewHinge
        dalHardwareShared.hwMissingScrewLock = vHardware.hwMissingScrewLock
        dalHardwareShared.hwMissingScrewProtection = vHardware.hwMissingScrewProtection
        dalHardwareShared.hwMissingScrewSmokeSeal = vHardware.hwMissingScrewSmokeSeal
        dalHardwareShared.hwMissingScrewAstragal = vHardware.hwMissingScrewAstragal
        dalHardwareShared.hwMissingScrewThreshold = vHardware.hwMissingScrewThreshold
        ' Each Compliance property is distinct from the matching Compl property copied above, so
        ' both are copied. ClearAll resets every Compliance property with Nothing.
        dalHardwareShared.hwHingeCompliance = vHardware.hwHingeCompliance
        dalHardwareShared.hwCloserCompliance = vHardware.hwCloserCompliance
        dalHardwareShared.hwLockCompliance = vHardware.hwLockCompliance
        dalHardwareShared.hwProtectionCompliance = vHardware.hwProtectionCompliance
        dalHardwareShared.hwStopCompliance = vHardware.hwStopCompliance
        dalHardwareShared.hwDoorBottomCompliance = vHardware.hwDoorBottomCompliance
        dalHardwareShared.hwPairHardwareCompliance = vHardware.hwPairHardwareCompliance
        dalHardwareShared.hwExitDeviceCompliance = vHardware.hwExitDeviceCompliance
        dalHardwareShared.hwFirePinIntegrity = vHardware.hwFirePinIntegrity
        dalHardwareShared.hwHingeFinishes = vHardware.hwHingeFinishes
        ' These four quantities are reset together with 0 at the end of ClearAll. hwExitDeviceQty
        ' gets 0 there inside its own family, while hwHingeQty gets Nothing.
        dalHardwareShared.hwCloserQty = vHardware.hwCloserQty
        dalHardwareShared.hwLockQty = vHardware.hwLockQty
        dalHardwareShared.hwStopQty = vHardware.hwStopQty
        dalHardwareShared.hwDoorBottomQty = vHardware.hwDoorBottomQty

    End Sub

    ''' <summary>
    ''' Resets the shared holders that LoadData fills. Only the fields assigned below are reset; any
    ''' other shared field keeps the value from the previous load. The AppUtility copies made by
    ''' LoadFacility are not touched here either, so they still show the last loaded facility until
    ''' the next load.
    ''' </summary>
    Public Shared Sub ClearAll()

        'Facility
        dalFacilityShared.FacilityId = 0
        ' Assigning Nothing gives each property its type's default: Nothing for a String, 0 for an
        ' Integer, False for a Boolean. If Building is a String, it reads as Nothing here, not as
        ' an empty string.
        dalFacilityShared.Building = Nothing
        dalFacilityShared.BuildingName = Nothing
        ' If CreatedDate is a Date, this stores DateTime.MinValue rather than an empty value.
        dalFacilityShared.CreatedDate = Nothing
        ' Door is reset to 0 here, while AppUtility.Door keeps the text that LoadFacility last
        ' produced.
        dalFacilityShared.Door = 0
        dalFacilityShared.DoorName = Nothing
        dalFacilityShared.Facility = Nothing
        dalFacilityShared.Floor = Nothing
        dalFacilityShared.Line = Nothing
        dalFacilityShared.LPID = Nothing
        dalFacilityShared.UserId = 0
        dalFacilityShared.FirstName = Nothing
        dalFacilityShared.LastName = Nothing
        dalFacilityShared.PhaseId = 0
        dalFacilityShared.Wing = Nothing

        'Frame
        dalFrameShared.FrameId = 0
        ' FrameId gets 0 and FacilityId gets Nothing. If FacilityId is an Integer, both end up as
        ' 0.
        dalFrameShared.FacilityId = Nothing
        dalFrameShared.frmDamage = Nothing
        dalFrameShared.frmDamageDescr = Nothing
        dalFrameShared.frmDamageLabor = Nothing
        dalFrameShared.frmDamageMaterial = Nothing
        ' frmDW holds text, so this stores the string "False" rather than an empty or null value.
        dalFrameShared.frmDW = CStr(False)
        dalFrameShared.frmDWCost = Nothing
        dalFrameShared.frmDWCusH = Nothing
        dalFrameShared.frmDWCusInstall = Nothing
        dalFrameShared.frmDWCusR = Nothing
        dalFrameShared.frmDWCusW = Nothing
        dalFrameShared.frmDWDescr = Nothing
        dalFrameShared.frmDWExtDescr = Nothing
        dalFrameShared.frmDWExtH = Nothing
        dalFrameShared.frmDWExtLabor = Nothing
        dalFrameShared.frmDWExtMaterial = Nothing
        dalFrameShared.frmDWExtR = Nothing
        dalFrameShared.frmDWExtW = Nothing
        ' Boolean flags are reset with False and most other fields with Nothing. For a Boolean
        ' field both store False.
        dalFrameShared.frmExHoles = False
        dalFrameShared.frmExHolesDescr = Nothing
        dalFrameShared.frmExHolesLabor = Nothing
        dalFrameShared.frmExHolesMaterial = Nothing
        dalFrameShared.frmLabel = Nothing
        dalFrameShared.frmMaterials = Nothing
        dalFrameShared.frmNotes = Nothing
        dalFrameShared.frmRecert = Nothing
        dalFrameShared.frmSideLight = False
        dalFrameShared.frmSideLightH = Nothing
        ' frmSideLightLabel and frmTransomLabel are reset with False, unlike frmLabel, which gets
        ' Nothing.
        dalFrameShared.frmSideLightLabel = False
        dalFrameShared.frmSideLightW = Nothing
        dalFrameShared.frmSideLightType = Nothing
        dalFrameShared.frmTransom = False
        dalFrameShared.frmTransomH = Nothing
        dalFrameShared.frmTransomLabel = False
        dalFrameShared.frmTransomW = Nothing
        dalFrameShared.frmTransomWireGlass = Nothing
        dalFrameShared.frmType = Nothing
        dalFrameShared.frmADA = False
        dalFrameShared.frmTransomCompl = Nothing
        dalFrameShared.frmSideLightCompl = Nothing
        dalFrameShared.frmCoordinator = Nothing
        dalFrameShared.frmCoordinatorCompl = Nothing
        dalFrameShared.frmCustomFrameExtension = Nothing

        'Door
        dalDoorShared.DoorId = 0
        dalDoorShared.FacilityId = Nothing
        dalDoorShared.drDamageDescr = Nothing
        dalDoorShared.drDamageItem = Nothing
        dalDoorShared.drDamageLabor = Nothing
        dalDoorShared.drDamageMaterial = Nothing
        dalDoorShared.drExMargin = Nothing
        dalDoorShared.drExMarginDescr = Nothing
        dalDoorShared.drExMarginLabor = Nothing
        dalDoorShared.drExMarginMaterial = Nothing
        dalDoorShared.drExMarginSize = Nothing
        dalDoorShared.drExUnderCut = Nothing
        dalDoorShared.drExUnderCutBottom = Nothing
        dalDoorShared.drExUnderCutDescr = Nothing
        dalDoorShared.drExUnderCutLabor = Nothing
        dalDoorShared.drExUnderCutMaterial = Nothing
        dalDoorShared.drExUnderCutOther = Nothing
        dalDoorShared.drExUnderCutSizeBottom = Nothing
        dalDoorShared.drExUnderCutSizeUnder = Nothing
        dalDoorShared.drH = Nothing
        dalDoorShared.drHandling = Nothing
        dalDoorShared.drLabel = Nothing
        dalDoorShared.drMaterial = Nothing
        dalDoorShared.drNotes = Nothing
        dalDoorShared.drPressureLabel = Nothing
        dalDoorShared.drRecert = Nothing
        ' drSmokeLabel, drVisionGlassCut and drVisionWireGlass are the only door fields in this
        ' section reset with False. drPressureLabel and drLabel get Nothing.
        dalDoorShared.drSmokeLabel = False
        dalDoorShared.drVisionCompl = Nothing
        dalDoorShared.drVisionGlassCut = False
        dalDoorShared.drVisionLabor = Nothing
        dalDoorShared.drVisionLight = Nothing
        dalDoorShared.drVisionMaterial = Nothing
        dalDoorShared.drVisionWireGlass = False
        dalDoorShared.drW = Nothing
        dalDoorShared.drMaterialType = Nothing
        dalDoorShared.drVisionCompliance = Nothing
        dalDoorShared.drSignage = Nothing
        dalDoorShared.drSignageComp = Nothing
        dalDoorShared.drSignageDescr = Nothing
        ' Quantities return to 0 so counts from the previous facility do not carry over.
        dalDoorShared.drReplaceLeafQty = 0
        dalDoorShared.drExcessiveUndercutQty = 0
        dalDoorShared.drVisionLightQty = 0

        'Hardware
        dalHardwareShared.HardwareId = 0
        dalHardwareShared.FacilityId = Nothing
        dalHardwareShared.hwAdj = Nothing
        dalHardwareShared.hwAdjCost = Nothing
        ' Here each hardware family is grouped together. The component flag, such as hwCloser,
        ' gets False, and its Adj, Compl, Cost, Finishes, Labor, Compliance and Adjustment members
        ' get Nothing. This order differs from LoadHardware, so compare by name, not by position.
        dalHardwareShared.hwCloser = False
        dalHardwareShared.hwCloserAdj = Nothing
        dalHardwareShared.hwCloserCompl = Nothing
        dalHardwareShared.hwCloserCost = Nothing
        dalHardwareShared.hwCloserFinishes = Nothing
        dalHardwareShared.hwCloserLabor = Nothing
        dalHardwareShared.hwCloserCompliance = Nothing
        dalHardwareShared.hwCloserAdjustment = Nothing
        dalHardwareShared.hwDrBottom = False
        dalHardwareShared.hwDrBottomAdj = Nothing
        dalHardwareShared.hwDrBottomCompl = Nothing
        dalHardwareShared.hwDrBottomCost = Nothing
        dalHardwareShared.hwDrBottomFinishes = Nothing
        dalHardwareShared.hwDrBottomLabor = Nothing
        dalHardwareShared.hwDrBottomLocation = Nothing
        dalHardwareShared.hwDrBottomW = Nothing
        dalHardwareShared.hwDoorBottomCompliance = Nothing
        dalHardwareShared.hwDoorBottomAdjustment = Nothing
        dalHardwareShared.hwExitDevice = False
        dalHardwareShared.hwExitDeviceAdj = Nothing
        dalHardwareShared.hwExitDeviceCompl = Nothing
        dalHardwareShared.hwExitDeviceCost = Nothing
        dalHardwareShared.hwExitDeviceFinishes = Nothing
        dalHardwareShared.hwExitDeviceLabor = Nothing
        ' hwExitDeviceQty is reset with 0. hwHingeQty below is reset with Nothing, which also
        ' yields 0 if it is numeric.
        dalHardwareShared.hwExitDeviceQty = 0
        dalHardwareShared.hwExitDeviceULLabel = Nothing
        ' hwExitDeviceThruBolt is cleared inside its family here, although LoadHardware copies it
        ' near the top.
        dalHardwareShared.hwExitDeviceThruBolt = Nothing
        dalHardwareShared.hwExitDeviceCompliance = Nothing
        dalHardwareShared.hwExitDeviceAdjustment = Nothing
        dalHardwareShared.hwFirePen = Nothing
        dalHardwareShared.hwHinge = False
        dalHardwareShared.hwHingeAdj = Nothing
        dalHardwareShared.hwHingeCompl = Nothing
        dalHardwareShared.hwHingeCost = Nothing
        dalHardwareShared.hwHingeFinishes = Nothing
        dalHardwareShared.hwHingeLabor = Nothing
        dalHardwareShared.hwHingeQty = Nothing
        dalHardwareShared.hwHingeAdjustment = Nothing
        dalHardwareShared.hwHingeCompliance = Nothing
        dalHardwareShared.hwInstDamaged = False
        dalHardwareShared.hwInstMissing = False
        dalHardwareShared.hwInstReplace = False
        dalHardwareShared.hwInstRequired = False
        dalHardwareShared.hwLocks = False
        dalHardwareShared.hwLocksAdj = Nothing
        dalHardwareShared.hwLocksCompl = Nothing
        dalHardwareShared.hwLocksCost = Nothing
        dalHardwareShared.hwLocksFinishes = Nothing
        dalHardwareShared.hwLocksLabor = Nothing
        dalHardwareShared.hwLockCompliance = Nothing
        dalHardwareShared.hwLocksAdjustment = Nothing
        dalHardwareShared.hwMissingScrews = Nothing
        dalHardwareShared.hwNotes = Nothing
        dalHardwareShared.hwPairHW = False
        dalHardwareShared.hwPairHWAdj = Nothing
        dalHardwareShared.hwPairHWCompl = Nothing
        dalHardwareShared.hwPairHWCost = Nothing
        dalHardwareShared.hwPairHWFinishes = Nothing
        dalHardwareShared.hwPairHWLabor = Nothing
        dalHardwareShared.hwPairHardwareAdjustment = Nothing
        dalHardwareShared.hwPairHardwareCompliance = Nothing
        dalHardwareShared.hwProtection = False
        dalHardwareShared.hwProtectionAdj = Nothing
        dalHardwareShared.hwProtectionCompl = Nothing
        dalHardwareShared.hwProtectionCost = Nothing
        dalHardwareShared.hwProtectionFinishes = Nothing
        dalHardwareShared.hwProtectionLabor = Nothing
        dalHardwareShared.hwProtectionAdjustment = Nothing
        dalHardwareShared.hwProtectionCompliance = Nothing
        dalHardwareShared.hwS88Damaged = False
        dalHardwareShared.hwS88Missing = False
        dalHardwareShared.hwS88Replace = False
        dalHardwareShared.hwSeal = False
        dalHardwareShared.hwSealAdj = Nothing
        dalHardwareShared.hwSealIntegrityCompl = Nothing
        dalHardwareShared.hwIntegrityMaterialCost = Nothing
        dalHardwareShared.hwSealFinishes = Nothing
        dalHardwareShared.hwIntegrityLaborCost = Nothing
        dalHardwareShared.hwSelfClosing = Nothing
        dalHardwareShared.hwSelfLatching = Nothing
        dalHardwareShared.hwSmokeSeal = False
        dalHardwareShared.hwStops = Nothing
        dalHardwareShared.hwStopsAdj = Nothing
        dalHardwareShared.hwStopsCompl = Nothing
        dalHardwareShared.hwStopsCost = Nothing
        dalHardwareShared.hwStopsFinishes = Nothing
        dalHardwareShared.hwStopsLabor = Nothing
        dalHardwareShared.hwStopCompliance = Nothing
        dalHardwareShared.hwStopsAdjustment = Nothing
        dalHardwareShared.hwThruBolt = Nothing
        dalHardwareShared.hwULLabel = Nothing
        dalHardwareShared.hwSealAdjustment = Nothing
        dalHardwareShared.hwHss2000 = Nothing
        dalHardwareShared.hwIntumescentSeal = Nothing
        dalHardwareShared.hwAuxHardwareCategory = Nothing
        dalHardwareShared.hwMissingScrewCloser = Nothing
        dalHardwareShared.hwMissingScrewDoorBottom = Nothing
        dalHardwareShared.hwMissingScrewHinge = Nothing
        dalHardwareShared.hwMissingScrewLock = Nothing
        dalHardwareShared.hwMissingScrewProtection = Nothing
        dalHardwareShared.hwMissingScrewSmokeSeal = Nothing
        dalHardwareShared.hwMissingScrewAstragal = Nothing
        dalHardwareShared.hwMissingScrewThreshold = Nothing
        dalHardwareShared.hwFirePinIntegrity = Nothing
        ' Protection_label_qty is reset with Nothing at the end of this list, apart from both the
        ' protection family and the quantity resets that follow.
        dalHardwareShared.Protection_label_qty = Nothing

        ' These quantity counters are reset to 0 together with the per-component fields above.
        dalHardwareShared.hwCloserQty = 0
        dalHardwareShared.hwLockQty = 0
        dalHardwareShared.hwStopQty = 0
        dalHardwareShared.hwDoorBottomQty = 0

    End Sub

    ''' <summary>
    ''' Takes the contact details from the first row that GetAll returns and ignores any further
    ''' rows. A table that is Nothing, or has no rows, leaves dalSharedSupportInfo unchanged.
    ''' </summary>
    Public Shared Sub LoadSupportInfo()

        Dim vDt As New DataTable
        Dim vVersionDA As New dalVersionDA

        vDt = vVersionDA.GetAll()
        If Not IsNothing(vDt) Then
            If vDt.Rows.Count > 0 Then

                ' CInt throws if versionid is DBNull or not numeric, and Item throws if a named
                ' column is absent. In either case the fields after the failing one keep their
                ' previous values. The text columns go through ToString, so a DBNull there becomes
                ' an empty string.
                dalSharedSupportInfo.Id = CInt(vDt.Rows(0).Item("versionid"))
                dalSharedSupportInfo.Address = vDt.Rows(0).Item("Address").ToString
                ' ToString turns whatever the column holds into text, so a numeric 42 would be
                ' stored as "42".
                dalSharedSupportInfo.AssosiacId = vDt.Rows(0).Item("AssosiacId").ToString
                dalSharedSupportInfo.City = vDt.Rows(0).Item("City").ToString
                dalSharedSupportInfo.Email = vDt.Rows(0).Item("Email").ToString
                ' The two phone columns are stored separately, each as the text the table holds,
                ' with no formatting applied.
                dalSharedSupportInfo.BusinessPhone = vDt.Rows(0).Item("BusinessPhone").ToString
                dalSharedSupportInfo.SupportPhone = vDt.Rows(0).Item("SupportPhone").ToString
                dalSharedSupportInfo.State = vDt.Rows(0).Item("State").ToString
                dalSharedSupportInfo.Web = vDt.Rows(0).Item("Web").ToString
                dalSharedSupportInfo.Zip = vDt.Rows(0).Item("Zip").ToString

            End If

        End If

    End Sub

End Class
