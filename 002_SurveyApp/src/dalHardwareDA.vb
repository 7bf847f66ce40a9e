Imports System.Data
Imports System.Data.SqlClient
''' <summary>
''' Data access for tblHardware. Every statement is built as one SQL string and run through
''' dalConnectionHandler. The columns named in mMakeRowCurrent, Insert and Update must stay in step.
''' A column written by Insert but not read in mMakeRowCurrent keeps its property default after a
''' load, and the next Update writes that default back over the stored value.
''' </summary>
Public Class dalHardwareDA
    ''' <summary>
    ''' GetByFacility and GetById check this before they use the fetched table and before they
    ''' return a record. This class only reads it and never changes it.
    ''' </summary>
    Public Status As New utlStatus

    ''' <summary>
    ''' Copies one tblHardware row onto pHardware. A NULL column leaves the matching property as it
    ''' already was, so on a freshly created dalHardware it keeps its default instead of being
    ''' cleared. Columns are looked up by name, so a column missing from the result set makes
    ''' DataRow.Item throw rather than being skipped.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pHardware As dalHardware)
        ' HardwareId is read without a NULL check, so every row passed in must carry one.
        pHardware.HardwareId = CType(pRow.Item("HardwareId"), Integer)
        ' The NULL guard here is what lets a row with no facility load at all. Without it, CType
        ' on DBNull would throw, and because mMakeRowCurrent runs outside the Try blocks of
        ' GetByFacility and GetById, that exception would reach their callers instead of being
        ' logged.
        If Not IsDBNull(pRow.Item("FacilityId")) Then
            ' FacilityId is converted as Decimal here, while GetByFacility takes an Integer id and
            ' Insert and Update write the property back as it stands.
            pHardware.FacilityId = CType(pRow.Item("FacilityId"), Decimal)
        End If
        ' Protection_label_qty is read second here, but Insert places it near the end of its
        ' column list, after hwFirePinIntegrity, and Update sets it there too. Its position in
        ' this method has no effect, since each column is looked up by name.
        If Not IsDBNull(pRow.Item("Protection_label_qty")) Then
            pHardware.Protection_label_qty = CType(pRow.Item("Protection_label_qty"), Integer)
        End If
        ' Each item group opens with a flag read as Boolean. CType from an Object follows Visual
        ' Basic conversion rules, so a bit column arrives as True or False. A numeric column would
        ' also convert, with any nonzero value giving True and 0 giving False.
        If Not IsDBNull(pRow.Item("hwHinge")) Then
            pHardware.hwHinge = CType(pRow.Item("hwHinge"), Boolean)
        End If
        ' Finishes, Compl, Cost, Labor and Adj are all read as String. CType to String on a
        ' non-text column converts it with Visual Basic rules, so a numeric 12.5 would arrive as
        ' "12.5" or "12,5" depending on the current culture.
        If Not IsDBNull(pRow.Item("hwHingeFinishes")) Then
            pHardware.hwHingeFinishes = CType(pRow.Item("hwHingeFinishes"), String)
        End If
        If Not IsDBNull(pRow.Item("hwHingeCompl")) Then
            pHardware.hwHingeCompl = CType(pRow.Item("hwHingeCompl"), String)
        End If
        ' hwHingeCost and hwHingeLabor stay as text on the object. Nothing in this class adds,
        ' parses or totals them, so any arithmetic on costs happens wherever these properties are
        ' read.
        If Not IsDBNull(pRow.Item("hwHingeCost")) Then
            pHardware.hwHingeCost = CType(pRow.Item("hwHingeCost"), String)
        End If
        If Not IsDBNull(pRow.Item("hwHingeLabor")) Then
            pHardware.hwHingeLabor = CType(pRow.Item("hwHingeLabor"), String)
        End If
        If Not IsDBNull(pRow.Item("hwHingeQty")) Then
            ' hwHingeQty is read as a String, while the closer, lock, stop, door-bottom and
            ' exit-device quantities are read as Integer. Each CType target has to match its
            ' property's type, or the assignment fails at run time.
            pHardware.hwHingeQty = CType(pRow.Item("hwHingeQty"), String)
        End If
        ' hwHingeAdj closes the hinge group. The closer, locks, protection, stops and
        ' pair-hardware groups repeat the Finishes, Compl, Cost, Labor and Adj layout without a
        ' quantity column. Hinge and exit device are the only groups whose quantity sits inside
        ' the group.
        If Not IsDBNull(pRow.Item("hwHingeAdj")) Then
            pHardware.hwHingeAdj = CType(pRow.Item("hwHingeAdj"), String)
        End If
        ' The closer group has no quantity column of its own here. hwCloserQty is read near the
        ' end of the method as an Integer, and hwCloserCompliance, hwCloserAdjustment and
        ' hwMissingScrewCloser are also read in later blocks.
        If Not IsDBNull(pRow.Item("hwCloser")) Then
            pHardware.hwCloser = CType(pRow.Item("hwCloser"), Boolean)
        End If
        If Not IsDBNull(pRow.Item("hwCloserFinishes")) Then
            pHardware.hwCloserFinishes = CType(pRow.Item("hwCloserFinishes"), String)
        End If
        If Not IsDBNull(pRow.Item("hwCloserCompl")) Then
            pHardware.hwCloserCompl = CType(pRow.Item("hwCloserCompl"), String)
        End If
        If Not IsDBNull(pRow.Item("hwCloserCost")) Then
            pHardware.hwCloserCost = CType(pRow.Item("hwCloserCost"), String)
        End If
        If Not IsDBNull(pRow.Item("hwCloserLabor")) Then
            pHardware.hwCloserLabor = CType(pRow.Item("hwCloserLabor"), String)
        End If
        If Not IsDBNull(pRow.Item("hwCloserAdj")) Then
            pHardware.hwCloserAdj = CType(pRow.Item("hwCloserAdj"), String)
        End If
        ' The locks group is spelled "Locks", while the later hwLockCompliance, hwLockQty and
        ' hwMissingScrewLock columns use "Lock". Column names are literal strings, so the exact
        ' spelling must be copied when a column is added or renamed.
        If Not IsDBNull(pRow.Item("hwLocks")) Then
            pHardware.hwLocks = CType(pRow.Item("hwLocks"), Boolean)
        End If
        If Not IsDBNull(pRow.Item("hwLocksFinishes")) Then
            pHardware.hwLocksFinishes = CType(pRow.Item("hwLocksFinishes"), String)
        End If
        If Not IsDBNull(pRow.Item("hwLocksCompl")) Then
            pHardware.hwLocksCompl = CType(pRow.Item("hwLocksCompl"), String)
        End If
        If Not IsDBNull(pRow.Item("hwLocksCost")) Then
            pHardware.hwLocksCost = CType(pRow.Item("hwLocksCost"), String)
        End If
        If Not IsDBNull(pRow.Item("hwLocksLabor")) Then
            pHardware.hwLocksLabor = CType(pRow.Item("hwLocksLabor"), String)
        End If
        If Not IsDBNull(pRow.Item("hwLocksAdj")) Then
            pHardware.hwLocksAdj = CType(pRow.Item("hwLocksAdj"), String)
        End If
        ' The quantity for the protection group is Protection_label_qty, read at the top of this
        ' method, not a hwProtection...Qty column. Like HardwareId and FacilityId, it has no hw
        ' prefix.
        If Not IsDBNull(pRow.Item("hwProtection")) Then
            pHardware.hwProtection = CType(pRow.Item("hwProtection"), Boolean)
        End If
        If Not IsDBNull(pRow.Item("hwProtectionFinishes")) Then
            pHardware.hwProtectionFinishes = CType(pRow.Item("hwProtectionFinishes"), String)
        End If
        If Not IsDBNull(pRow.Item("hwProtectionCompl")) Then
            pHardware.hwProtectionCompl = CType(pRow.Item("hwProtectionCompl"), String)
        End If
        If Not IsDBNull(pRow.Item("hwProtectionCost")) Then
            pHardware.hwProtectionCost = CType(pRow.Item("hwProtectionCost"), String)
        End If
        If Not IsDBNull(pRow.Item("hwProtectionLabor")) Then
            pHardware.hwProtectionLabor = CType(pRow.Item("hwProtectionLabor"), String)
        End If
        If Not IsDBNull(pRow.Item("hwProtectionAdj")) Then
            pHardware.hwProtectionAdj = CType(pRow.Item("hwProtectionAdj"), String)
        End If
        ' Stops follow the same five-column layout. Their quantity hwStopQty and compliance
        ' hwStopCompliance use the singular "Stop", unlike the "Stops" spelling of this group.
        If Not IsDBNull(pRow.Item("hwStops")) Then
            ' hwStops is read as a String, although hwHinge, hwCloser, hwLocks and the other item
            ' columns in this position are read as Boolean.
            pHardware.hwStops = CType(pRow.Item("hwStops"), String)
        End If
        If Not IsDBNull(pRow.Item("hwStopsFinishes")) Then
            pHardware.hwStopsFinishes = CType(pRow.Item("hwStopsFinishes"), String)
        End If
        If Not IsDBNull(pRow.Item("hwStopsCompl")) Then
            pHardware.hwStopsCompl = CType(pRow.Item("hwStopsCompl"), String)
        End If
        If Not IsDBNull(pRow.Item("hwStopsCost")) Then
            pHardware.hwStopsCost = CType(pRow.Item("hwStopsCost"), String)
        End If
        If Not IsDBNull(pRow.Item("hwStopsLabor")) Then
            pHardware.hwStopsLabor = CType(pRow.Item("hwStopsLabor"), String)
        End If
        If Not IsDBNull(pRow.Item("hwStopsAdj")) Then
            pHardware.hwStopsAdj = CType(pRow.Item("hwStopsAdj"), String)
        End If
        ' The door-bottom group is spelled "DrBottom" here but "DoorBottom" in
        ' hwDoorBottomAdjustment, hwDoorBottomCompliance, hwDoorBottomQty and
        ' hwMissingScrewDoorBottom. It also carries two columns the other groups lack, hwDrBottomW
        ' and hwDrBottomLocation.
        If Not IsDBNull(pRow.Item("hwDrBottom")) Then
            pHardware.hwDrBottom = CType(pRow.Item("hwDrBottom"), Boolean)
        End If
        If Not IsDBNull(pRow.Item("hwDrBottomFinishes")) Then
            pHardware.hwDrBottomFinishes = CType(pRow.Item("hwDrBottomFinishes"), String)
        End If
        If Not IsDBNull(pRow.Item("hwDrBottomCompl")) Then
            pHardware.hwDrBottomCompl = CType(pRow.Item("hwDrBottomCompl"), String)
        End If
        If Not IsDBNull(pRow.Item("hwDrBottomCost")) Then
            pHardware.hwDrBottomCost = CType(pRow.Item("hwDrBottomCost"), String)
        End If
        If Not IsDBNull(pRow.Item("hwDrBottomLabor")) Then
            pHardware.hwDrBottomLabor = CType(pRow.Item("hwDrBottomLabor"), String)
        End If
        ' hwDrBottomW is read as text like its neighbours, and this method does no numeric
        ' conversion of it.
        If Not IsDBNull(pRow.Item("hwDrBottomW")) Then
            pHardware.hwDrBottomW = CType(pRow.Item("hwDrBottomW"), String)
        End If
        If Not IsDBNull(pRow.Item("hwDrBottomAdj")) Then
            pHardware.hwDrBottomAdj = CType(pRow.Item("hwDrBottomAdj"), String)
        End If
        If Not IsDBNull(pRow.Item("hwDrBottomLocation")) Then
            pHardware.hwDrBottomLocation = CType(pRow.Item("hwDrBottomLocation"), String)
        End If
        ' The pair-hardware group is spelled "PairHW" here, while its later adjustment and
        ' compliance columns are spelled "PairHardware". It has no quantity or missing-screw
        ' column in this method.
        If Not IsDBNull(pRow.Item("hwPairHW")) Then
            pHardware.hwPairHW = CType(pRow.Item("hwPairHW"), Boolean)
        End If
        If Not IsDBNull(pRow.Item("hwPairHWFinishes")) Then
            pHardware.hwPairHWFinishes = CType(pRow.Item("hwPairHWFinishes"), String)
        End If
        If Not IsDBNull(pRow.Item("hwPairHWCompl")) Then
            pHardware.hwPairHWCompl = CType(pRow.Item("hwPairHWCompl"), String)
        End If
        If Not IsDBNull(pRow.Item("hwPairHWCost")) Then
            pHardware.hwPairHWCost = CType(pRow.Item("hwPairHWCost"), String)
        End If
        If Not IsDBNull(pRow.Item("hwPairHWLabor")) Then
            pHardware.hwPairHWLabor = CType(pRow.Item("hwPairHWLabor"), String)
        End If
        If Not IsDBNull(pRow.Item("hwPairHWAdj")) Then
            pHardware.hwPairHWAdj = CType(pRow.Item("hwPairHWAdj"), String)
        End If
        ' The exit-device group is the widest. Besides the common columns it has its own Integer
        ' quantity and a ULLabel text column, and hwExitDeviceAdjustment, hwExitDeviceCompliance
        ' and hwExitDeviceThruBolt are read later.
        If Not IsDBNull(pRow.Item("hwExitDevice")) Then
            pHardware.hwExitDevice = CType(pRow.Item("hwExitDevice"), Boolean)
        End If
        If Not IsDBNull(pRow.Item("hwExitDeviceFinishes")) Then
            pHardware.hwExitDeviceFinishes = CType(pRow.Item("hwExitDeviceFinishes"), String)
        End If
        If Not IsDBNull(pRow.Item("hwExitDeviceCompl")) Then
            pHardware.hwExitDeviceCompl = CType(pRow.Item("hwExitDeviceCompl"), String)
        End If
        If Not IsDBNull(pRow.Item("hwExitDeviceCost")) Then
            pHardware.hwExitDeviceCost = CType(pRow.Item("hwExitDeviceCost"), String)
        End If
        If Not IsDBNull(pRow.Item("hwExitDeviceLabor")) Then
            pHardware.hwExitDeviceLabor = CType(pRow.Item("hwExitDeviceLabor"), String)
        End If
        ' hwExitDeviceQty and hwHingeQty sit at the same place in their groups but convert to
        ' different types: Integer here and String for the hinge. Insert sends both through
        ' dalUtility.Parse, so that call receives both types.
        If Not IsDBNull(pRow.Item("hwExitDeviceQty")) Then
            pHardware.hwExitDeviceQty = CType(pRow.Item("hwExitDeviceQty"), Integer)
        End If
        If Not IsDBNull(pRow.Item("hwExitDeviceAdj")) Then
            pHardware.hwExitDeviceAdj = CType(pRow.Item("hwExitDeviceAdj"), String)
        End If
        ' hwExitDeviceULLabel is separate from the general hwULLabel column read further down.
        ' Each is loaded and saved under its own name.
        If Not IsDBNull(pRow.Item("hwExitDeviceULLabel")) Then
            pHardware.hwExitDeviceULLabel = CType(pRow.Item("hwExitDeviceULLabel"), String)
        End If
        ' hwSmokeSeal is a lone Boolean with no Finishes, Compl, Cost or Labor companions. Its
        ' missing-screw flag is hwMissingScrewSmokeSeal, read later.
        If Not IsDBNull(pRow.Item("hwSmokeSeal")) Then
            pHardware.hwSmokeSeal = CType(pRow.Item("hwSmokeSeal"), Boolean)
        End If
        ' The three hwS88 flags are independent Booleans. Nothing here or in Insert and Update
        ' ties them together, so a record can hold Damaged, Replace and Missing all True, or all
        ' False.
        If Not IsDBNull(pRow.Item("hwS88Damaged")) Then
            pHardware.hwS88Damaged = CType(pRow.Item("hwS88Damaged"), Boolean)
        End If
        If Not IsDBNull(pRow.Item("hwS88Replace")) Then
            pHardware.hwS88Replace = CType(pRow.Item("hwS88Replace"), Boolean)
        End If
        If Not IsDBNull(pRow.Item("hwS88Missing")) Then
            pHardware.hwS88Missing = CType(pRow.Item("hwS88Missing"), Boolean)
        End If
        ' The four hwInst flags work the same way. Each is read, stored and written back on its
        ' own, with no check that only one of them is set.
        If Not IsDBNull(pRow.Item("hwInstRequired")) Then
            pHardware.hwInstRequired = CType(pRow.Item("hwInstRequired"), Boolean)
        End If
        If Not IsDBNull(pRow.Item("hwInstDamaged")) Then
            pHardware.hwInstDamaged = CType(pRow.Item("hwInstDamaged"), Boolean)
        End If
        If Not IsDBNull(pRow.Item("hwInstReplace")) Then
            pHardware.hwInstReplace = CType(pRow.Item("hwInstReplace"), Boolean)
        End If
        If Not IsDBNull(pRow.Item("hwInstMissing")) Then
            pHardware.hwInstMissing = CType(pRow.Item("hwInstMissing"), Boolean)
        End If
        ' The seal group mixes naming. hwSeal and hwSealFinishes map to properties with the same
        ' names, while the next three columns map to differently named properties, as described
        ' below.
        If Not IsDBNull(pRow.Item("hwSeal")) Then
            pHardware.hwSeal = CType(pRow.Item("hwSeal"), Boolean)
        End If
        If Not IsDBNull(pRow.Item("hwSealFinishes")) Then
            pHardware.hwSealFinishes = CType(pRow.Item("hwSealFinishes"), String)
        End If
        If Not IsDBNull(pRow.Item("hwSealCompl")) Then
            ' The seal compliance, cost and labor columns map to differently named properties:
            ' hwSealCompl to hwSealIntegrityCompl, hwSealCost to hwIntegrityMaterialCost, and
            ' hwSealLabor to hwIntegrityLaborCost. Insert and Update use the same pairing, so
            ' renaming either side means changing all three places.
            pHardware.hwSealIntegrityCompl = CType(pRow.Item("hwSealCompl"), String)
        End If
        If Not IsDBNull(pRow.Item("hwSealCost")) Then
            pHardware.hwIntegrityMaterialCost = CType(pRow.Item("hwSealCost"), String)
        End If
        If Not IsDBNull(pRow.Item("hwSealLabor")) Then
            pHardware.hwIntegrityLaborCost = CType(pRow.Item("hwSealLabor"), String)
        End If
        ' hwSealAdj is the short adjustment column for the seal. hwSealAdjustment, read later, is
        ' a separate column.
        If Not IsDBNull(pRow.Item("hwSealAdj")) Then
            pHardware.hwSealAdj = CType(pRow.Item("hwSealAdj"), String)
        End If
        ' hwThruBolt, hwSelfClosing, hwSelfLatching, hwULLabel, hwMissingScrews and hwFirePen are
        ' all read as String rather than Boolean. Whatever text the column holds reaches the
        ' object, not a True or False.
        If Not IsDBNull(pRow.Item("hwThruBolt")) Then
            pHardware.hwThruBolt = CType(pRow.Item("hwThruBolt"), String)
        End If
        If Not IsDBNull(pRow.Item("hwSelfClosing")) Then
            pHardware.hwSelfClosing = CType(pRow.Item("hwSelfClosing"), String)
        End If
        If Not IsDBNull(pRow.Item("hwSelfLatching")) Then
            pHardware.hwSelfLatching = CType(pRow.Item("hwSelfLatching"), String)
        End If
        If Not IsDBNull(pRow.Item("hwULLabel")) Then
            pHardware.hwULLabel = CType(pRow.Item("hwULLabel"), String)
        End If
        If Not IsDBNull(pRow.Item("hwMissingScrews")) Then
            pHardware.hwMissingScrews = CType(pRow.Item("hwMissingScrews"), String)
        End If
        If Not IsDBNull(pRow.Item("hwFirePen")) Then
            pHardware.hwFirePen = CType(pRow.Item("hwFirePen"), String)
        End If
        ' hwNotes is free text. Because a NULL column is skipped, a record whose notes were never
        ' filled keeps the property's default rather than an empty string or Nothing set by this
        ' method.
        If Not IsDBNull(pRow.Item("hwNotes")) Then
            pHardware.hwNotes = CType(pRow.Item("hwNotes"), String)
        End If
        ' hwAdj and hwAdjCost carry no item name and are separate from every per-item Adj and
        ' Adjustment column. All of them are loaded and saved independently.
        If Not IsDBNull(pRow.Item("hwAdj")) Then
            pHardware.hwAdj = CType(pRow.Item("hwAdj"), String)
        End If
        If Not IsDBNull(pRow.Item("hwAdjCost")) Then
            pHardware.hwAdjCost = CType(pRow.Item("hwAdjCost"), String)
        End If
        If Not IsDBNull(pRow.Item("hwHingeAdjustment")) Then
            ' The ...Adjustment columns are separate from the short ...Adj columns read above.
            ' Both sets are loaded and saved, so neither can stand in for the other.
            pHardware.hwHingeAdjustment = CType(pRow.Item("hwHingeAdjustment"), String)
        End If
        ' The Adjustment columns follow the naming split seen elsewhere. Closer, Locks, Protection
        ' and Stops match their group names, while DoorBottom and PairHardware differ from
        ' DrBottom and PairHW.
        If Not IsDBNull(pRow.Item("hwCloserAdjustment")) Then
            pHardware.hwCloserAdjustment = CType(pRow.Item("hwCloserAdjustment"), String)
        End If
        If Not IsDBNull(pRow.Item("hwLocksAdjustment")) Then
            pHardware.hwLocksAdjustment = CType(pRow.Item("hwLocksAdjustment"), String)
        End If
        If Not IsDBNull(pRow.Item("hwProtectionAdjustment")) Then
            pHardware.hwProtectionAdjustment = CType(pRow.Item("hwProtectionAdjustment"), String)
        End If
        If Not IsDBNull(pRow.Item("hwStopsAdjustment")) Then
            pHardware.hwStopsAdjustment = CType(pRow.Item("hwStopsAdjustment"), String)
        End If
        If Not IsDBNull(pRow.Item("hwDoorBottomAdjustment")) Then
            pHardware.hwDoorBottomAdjustment = CType(pRow.Item("hwDoorBottomAdjustment"), String)
        End If
        If Not IsDBNull(pRow.Item("hwPairHardwareAdjustment")) Then
            pHardware.hwPairHardwareAdjustment = CType(pRow.Item("hwPairHardwareAdjustment"), String)
        End If
        If Not IsDBNull(pRow.Item("hwExitDeviceAdjustment")) Then
            pHardware.hwExitDeviceAdjustment = CType(pRow.Item("hwExitDeviceAdjustment"), String)
        End If
        If Not IsDBNull(pRow.Item("hwSealAdjustment")) Then
            pHardware.hwSealAdjustment = CType(pRow.Item("hwSealAdjustment"), String)
        End If
        ' hwHss2000, hwIntumescentSeal and hwAuxHardwareCategory are read as plain text.
        ' hwIntumescentSeal is a separate column from the hwSeal group above.
        If Not IsDBNull(pRow.Item("hwHss2000")) Then
            pHardware.hwHss2000 = CType(pRow.Item("hwHss2000"), String)
        End If
        If Not IsDBNull(pRow.Item("hwIntumescentSeal")) Then
            pHardware.hwIntumescentSeal = CType(pRow.Item("hwIntumescentSeal"), String)
        End If
        If Not IsDBNull(pRow.Item("hwAuxHardwareCategory")) Then
            pHardware.hwAuxHardwareCategory = CType(pRow.Item("hwAuxHardwareCategory"), String)
        End If
        If Not IsDBNull(pRow.Item("hwMissingScrewCloser")) Then
            ' These per-item missing-screw flags are separate from the hwMissingScrews text column
            ' read above.
            pHardware.hwMissingScrewCloser = CType(pRow.Item("hwMissingScrewCloser"), Boolean)
        End If
        ' The missing-screw flags are read here in a different order from the one Insert writes
        ' them in. That does not matter here, because each read is by name; only Insert's two
        ' lists must line up with each other.
        If Not IsDBNull(pRow.Item("hwMissingScrewDoorBottom")) Then
            pHardware.hwMissingScrewDoorBottom = CType(pRow.Item("hwMissingScrewDoorBottom"), Boolean)
        End If
        If Not IsDBNull(pRow.Item("hwMissingScrewHinge")) Then
            pHardware.hwMissingScrewHinge = CType(pRow.Item("hwMissingScrewHinge"), Boolean)
        End If
        If Not IsDBNull(pRow.Item("hwMissingScrewLock")) Then
            pHardware.hwMissingScrewLock = CType(pRow.Item("hwMissingScrewLock"), Boolean)
        End If
        If Not IsDBNull(pRow.Item("hwMissingScrewProtection")) Then
            pHardware.hwMissingScrewProtection = CType(pRow.Item("hwMissingScrewProtection"), Boolean)
        End If
        If Not IsDBNull(pRow.Item("hwMissingScrewSmokeSeal")) Then
            pHardware.hwMissingScrewSmokeSeal = CType(pRow.Item("hwMissingScrewSmokeSeal"), Boolean)
        End If
        ' Astragal and Threshold appear only as missing-screw flags. No other column in this
        ' method names them.
        If Not IsDBNull(pRow.Item("hwMissingScrewAstragal")) Then
            pHardware.hwMissingScrewAstragal = CType(pRow.Item("hwMissingScrewAstragal"), Boolean)
        End If
        If Not IsDBNull(pRow.Item("hwMissingScrewThreshold")) Then
            pHardware.hwMissingScrewThreshold = CType(pRow.Item("hwMissingScrewThreshold"), Boolean)
        End If
        ' These Compliance columns are separate from the short ...Compl columns in each item
        ' group. The lock and stop ones use the singular spelling hwLockCompliance and
        ' hwStopCompliance. This set has no seal column; the seal group has only hwSealCompl.
        If Not IsDBNull(pRow.Item("hwHingeCompliance")) Then
            pHardware.hwHingeCompliance = CType(pRow.Item("hwHingeCompliance"), String)
        End If
        If Not IsDBNull(pRow.Item("hwCloserCompliance")) Then
            pHardware.hwCloserCompliance = CType(pRow.Item("hwCloserCompliance"), String)
        End If
        If Not IsDBNull(pRow.Item("hwLockCompliance")) Then
            pHardware.hwLockCompliance = CType(pRow.Item("hwLockCompliance"), String)
        End If
        If Not IsDBNull(pRow.Item("hwStopCompliance")) Then
            pHardware.hwStopCompliance = CType(pRow.Item("hwStopCompliance"), String)
        End If
        If Not IsDBNull(pRow.Item("hwProtectionCompliance")) Then
            pHardware.hwProtectionCompliance = CType(pRow.Item("hwProtectionCompliance"), String)
        End If
        If Not IsDBNull(pRow.Item("hwDoorBottomCompliance")) Then
            pHardware.hwDoorBottomCompliance = CType(pRow.Item("hwDoorBottomCompliance"), String)
        End If
        If Not IsDBNull(pRow.Item("hwPairHardwareCompliance")) Then
            pHardware.hwPairHardwareCompliance = CType(pRow.Item("hwPairHardwareCompliance"), String)
        End If
        If Not IsDBNull(pRow.Item("hwExitDeviceCompliance")) Then
            pHardware.hwExitDeviceCompliance = CType(pRow.Item("hwExitDeviceCompliance"), String)
        End If
        ' hwFirePinIntegrity is a separate column from hwFirePen read earlier, and
        ' hwExitDeviceThruBolt below is separate from hwThruBolt.
        If Not IsDBNull(pRow.Item("hwFirePinIntegrity")) Then
            pHardware.hwFirePinIntegrity = CType(pRow.Item("hwFirePinIntegrity"), String)
        End If
        If Not IsDBNull(pRow.Item("hwExitDeviceThruBolt")) Then
            pHardware.hwExitDeviceThruBolt = CType(pRow.Item("hwExitDeviceThruBolt"), String)
        End If
        ' The last four quantities are converted to Integer. CType from an Object follows Visual
        ' Basic rounding, so a fractional stored value such as 2.5 would arrive as 2 and 3.5 as 4,
        ' with halves rounded to the even number. A value beyond the Integer range throws an
        ' OverflowException that reaches the caller.
        If Not IsDBNull(pRow.Item("hwCloserQty")) Then
            pHardware.hwCloserQty = CType(pRow.Item("hwCloserQty"), Integer)
        End If
        If Not IsDBNull(pRow.Item("hwLockQty")) Then
            pHardware.hwLockQty = CType(pRow.Item("hwLockQty"), Integer)
        End If
        If Not IsDBNull(pRow.Item("hwStopQty")) Then
            pHardware.hwStopQty = CType(pRow.Item("hwStopQty"), Integer)
        End If
        ' hwDoorBottomQty is the last read. The method returns no value, so the caller sees the
        ' result only through the properties set on pHardware.
        If Not IsDBNull(pRow.Item("hwDoorBottomQty")) Then
            pHardware.hwDoorBottomQty = CType(pRow.Item("hwDoorBottomQty"), Integer)
        End If
    End Sub

    ''' <summary>
    ''' Returns every tblHardware row, unfiltered. If the fetch throws, the error is logged and
    ''' Nothing is returned, so callers must check for Nothing before using the table.
    ''' </summary>
    Public Function GetAll() As DataTable
        ' objDT starts as Nothing so that when ExecuteFetch throws, the Return below hands back
        ' Nothing rather than a partly built table.
        Dim objDT As DataTable = Nothing
        ' The query has no WHERE or ORDER BY, so the result holds every row in whatever order the
        ' database returns them. The rows are not passed through mMakeRowCurrent, so callers see
        ' raw column values, including DBNull.Value for NULL columns, and the seal columns appear
        ' under their table names rather than the property names.
        Dim strSQL As String = "SELECT * FROM tblHardware"

        Try
            ' The table from ExecuteFetch is returned as it comes. Unlike GetByFacility and
            ' GetById, this method does not look at Status.
            objDT = dalConnectionHandler.ExecuteFetch(strSQL)
        Catch ex As Exception
            ' The log entry holds the class name, the message and the stack trace. The exception
            ' is not rethrown.
            LogManager.CreateLog("dalHardwareDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
        Return objDT
    End Function

    ''' <summary>
    ''' Loads the hardware record for one facility. If several rows share the FacilityId, only the
    ''' first is used, and with no ORDER BY the database decides which row that is. When no row
    ''' matches, a new dalHardware with default values is returned, not Nothing. Nothing is returned
    ''' when Status is not OK or when the fetch throws, in which case the error is logged.
    ''' </summary>
    Public Function GetByFacility(ByVal pFacilityId As Integer) As dalHardware
        ' The Nothing start value is only relevant on the exception path, which returns before
        ' objDT is read.
        Dim objDT As DataTable = Nothing
        Dim objRow As DataRow
        ' objexp is declared here and then named in Catch objexp. In Visual Basic this assigns the
        ' caught exception to this existing local instead of declaring a new one.
        Dim objexp As Exception
        ' Creating objHardware before the fetch is what makes a query with no matching row return
        ' a default record rather than Nothing.
        Dim objHardware As New dalHardware
        ' The id is concatenated into the statement text, so for pFacilityId = 42 the SQL reads
        ' SELECT * FROM tblHardware WHERE FacilityId=42. A zero or negative id is sent as it is,
        ' and if no row matches, the default record is returned.
        Dim strSQL As String = "SELECT * FROM tblHardware WHERE FacilityId=" & pFacilityId

        Try
            ' ExecuteFetch is the only call inside the Try; the mapping done by mMakeRowCurrent
            ' below is outside it.
            objDT = dalConnectionHandler.ExecuteFetch(strSQL)
        Catch objexp
            LogManager.CreateLog("dalHardwareDA" & vbCrLf & objexp.Message & vbCrLf & objexp.StackTrace)
            ' This early Return skips both Status checks, so a failed fetch gives Nothing whatever
            ' Status holds.
            Return Nothing
        End Try

        ' Status is checked once before the table is touched and again before the record is
        ' returned.
        If Status.IsOk Then
            ' An empty result leaves objHardware at its defaults, and it is still returned below.
            If objDT.Rows.Count > 0 Then
                ' Rows(0) is reached only after the Count test above, so an empty table is never
                ' indexed. Any further rows in objDT are ignored.
                objRow = objDT.Rows(0)
                ' mMakeRowCurrent runs outside the Try, so a missing column or a failed type
                ' conversion throws out of GetByFacility to its caller instead of being logged and
                ' turned into Nothing.
                mMakeRowCurrent(objRow, objHardware)
            End If
        End If
        ' The second check decides the result. A record that was already filled is dropped if
        ' Status is not OK at this point.
        If Status.IsOk Then
            Return objHardware
        End If
        ' This Nothing is reached only when Status.IsOk is False.
        Return Nothing
    End Function

    ''' <summary>
    ''' Works like GetByFacility but is keyed on HardwareId. An id with no row also returns an empty
    ''' dalHardware rather than Nothing.
    ''' </summary>
    Public Function GetById(ByVal pId As Integer) As dalHardware
        Dim objDT As DataTable = Nothing
        Dim objRow As DataRow
        Dim objexp As Exception
        Dim objHardware As New dalHardware
        ' For pId = 7 the statement reads SELECT * FROM tblHardware WHERE HardwareId=7.
        Dim strSQL As String = "SELECT * FROM tblHardware WHERE HardwareId=" & pId

        Try
            ' As in GetByFacility, only the fetch is inside the Try. The log entry starts with the
            ' same class name as every other method here, so the stack trace is what shows which
            ' method failed.
            objDT = dalConnectionHandler.ExecuteFetch(strSQL)
        Catch objexp
            LogManager.CreateLog("dalHardwareDA" & vbCrLf & objexp.Message & vbCrLf & objexp.StackTrace)
            ' A failed fetch returns here without consulting Status.
            Return Nothing
        End Try

        If Status.IsOk Then
            ' If more than one row carried the same HardwareId, only the first would be mapped;
            ' this method does not check for duplicates.
            If objDT.Rows.Count > 0 Then
                objRow = objDT.Rows(0)
                ' As in GetByFacility, errors raised while mapping reach the caller without being
                ' logged.
                mMakeRowCurrent(objRow, objHardware)
            End If
        End If
        If Status.IsOk Then
            ' The returned record may still hold defaults for every column if no row matched pId.
            Return objHardware
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Inserts a new tblHardware row from pHardwareObj. HardwareId is not in the column list, so
    ''' its value comes from the database side, and pHardwareObj.HardwareId is not updated here.
    ''' Returns whatever ExecuteNonQuery returns, or 0 when pHardwareObj is Nothing or the statement
    ''' throws.
    ''' </summary>
    Public Function Insert(ByVal pHardwareObj As dalHardware) As Integer
        Dim strSQL As String = ""
        ' Result stays 0 on every path that does not complete ExecuteNonQuery, which is how
        ' callers see a skipped or failed insert.
        Dim Result As Integer = 0
        Dim objexp As Exception
        ' A Nothing argument builds no statement and does not touch the database. The method falls
        ' through to Return Result with 0.
        If Not pHardwareObj Is Nothing Then
            ' The VALUES list is positional: its nth entry goes into the nth column named here.
            ' This column order differs from mMakeRowCurrent in places. For example,
            ' hwMissingScrewDoorBottom is fifth of the missing-screw flags here but second there,
            ' and hwProtectionCompliance comes before hwStopCompliance here but after it there. A
            ' column that is added or moved must go to the same position in both lists of this
            ' statement. Every value except FacilityId passes through dalUtility.Parse; FacilityId
            ' is concatenated as it is.
            strSQL = "INSERT INTO tblHardware(FacilityId,hwHinge,hwHingeFinishes,hwHingeCompl,hwHingeCost,hwHingeLabor,hwHingeQty,hwHingeAdj,hwCloser,hwCloserFinishes,hwCloserCompl,hwCloserCost" & _
                        ",hwCloserLabor,hwCloserAdj,hwLocks,hwLocksFinishes,hwLocksCompl,hwLocksCost,hwLocksLabor,hwLocksAdj,hwProtection,hwProtectionFinishes,hwProtectionCompl,hwProtectionCost" & _
                        ",hwProtectionLabor,hwProtectionAdj,hwStops,hwStopsFinishes,hwStopsCompl,hwStopsCost,hwStopsLabor,hwStopsAdj,hwDrBottom,hwDrBottomFinishes,hwDrBottomCompl,hwDrBottomCost" & _
                        ",hwDrBottomLabor,hwDrBottomW,hwDrBottomAdj,hwDrBottomLocation,hwPairHW,hwPairHWFinishes,hwPairHWCompl,hwPairHWCost,hwPairHWLabor,hwPairHWAdj,hwExitDevice,hwExitDeviceFinishes" & _
                        ",hwExitDeviceCompl,hwExitDeviceCost,hwExitDeviceLabor,hwExitDeviceQty,hwExitDeviceAdj,hwExitDeviceULLabel,hwSmokeSeal,hwS88Damaged,hwS88Replace,hwS88Missing,hwInstRequired" & _
                        ",hwInstDamaged,hwInstReplace,hwInstMissing,hwSeal,hwSealFinishes,hwSealCompl,hwSealCost,hwSealLabor,hwSealAdj,hwThruBolt,hwSelfClosing,hwSelfLatching,hwULLabel" & _
                        ",hwMissingScrews,hwFirePen,hwNotes,hwAdj,hwAdjCost,hwHingeAdjustment,hwCloserAdjustment,hwLocksAdjustment,hwProtectionAdjustment,hwStopsAdjustment,hwDoorBottomAdjustment" & _
                        ",hwPairHardwareAdjustment,hwExitDeviceAdjustment,hwSealAdjustment,hwHss2000,hwIntumescentSeal,hwAuxHardwareCategory,hwMissingScrewCloser" & _
                        ",hwMissingScrewHinge,hwMissingScrewLock,hwMissingScrewProtection,hwMissingScrewDoorBottom,hwMissingScrewThreshold,hwMissingScrewAstragal,hwMissingScrewSmokeSeal,hwHingeCompliance" & _
                        ",hwCloserCompliance,hwLockCompliance,hwProtectionCompliance,hwStopCompliance,hwDoorBottomCompliance,hwPairHardwareCompliance,hwExitDeviceCompliance,hwFirePinIntegrity,Protection_label_qty,hwExitDeviceThruBolt,hwCloserQty,hwLockQty,hwStopQty,hwDoorBottomQty) VALUES (" & _
                        pHardwareObj.FacilityId & "," & _
                        dalUtility.Parse(pHardwareObj.hwHinge) & "," & _
                        dalUtility.Parse(pHardwareObj.hwHingeFinishes) & "," & _
                        dalUtility.Parse(pHardwareObj.hwHingeCompl) & "," & _
                        dalUtility.Parse(pHardwareObj.hwHingeCost) & "," & _
                        dalUtility.Parse(pHardwareObj.hwHingeLabor) & "," & _
                        dalUtility.Parse(pHardwareObj.hwHingeQty) & "," & _
                        dalUtility.Parse(pHardwareObj.hwHingeAdj) & "," & _
                        dalUtility.Parse(pHardwareObj.hwCloser) & "," & _
                        dalUtility.Parse(pHardwareObj.hwCloserFinishes) & "," & _
                        dalUtility.Parse(pHardwareObj.hwCloserCompl) & "," & _
                        dalUtility.Parse(pHardwareObj.hwCloserCost) & "," & _
                        dalUtility.Parse(pHardwareObj.hwCloserLabor) & "," & _
                        dalUtility.Parse(pHardwareObj.hwCloserAdj) & "," & _
                        dalUtility.Parse(pHardwareObj.hwLocks) & "," & _
                        dalUtility.Parse(pHardwareObj.hwLocksFinishes) & "," & _
                        dalUtility.Parse(pHardwareObj.hwLocksCompl) & "," & _
                        dalUtility.Parse(pHardwareObj.hwLocksCost) & "," & _
                        dalUtility.Parse(pHardwareObj.hwLocksLabor) & "," & _
                        dalUtility.Parse(pHardwareObj.hwLocksAdj) & "," & _
                        dalUtility.Parse(pHardwareObj.hwProtection) & "," & _
                        dalUtility.Parse(pHardwareObj.hwProtectionFinishes) & "," & _
                        dalUtility.Parse(pHardwareObj.hwProtectionCompl) & "," & _
                        dalUtility.Parse(pHardwareObj.hwProtectionCost) & "," & _
                        dalUtility.Parse(pHardwareObj.hwProtectionLabor) & "," & _
                        dalUtility.Parse(pHardwareObj.hwProtectionAdj) & "," & _
                        dalUtility.Parse(pHardwareObj.hwStops) & "," & _
                        dalUtility.Parse(pHardwareObj.hwStopsFinishes) & "," & _
                        dalUtility.Parse(pHardwareObj.hwStopsCompl) & "," & _
                        dalUtility.Parse(pHardwareObj.hwStopsCost) & "," & _
                        dalUtility.Parse(pHardwareObj.hwStopsLabor) & "," & _
                        dalUtility.Parse(pHardwareObj.hwStopsAdj) & "," & _
                        dalUtility.Parse(pHardwareObj.hwDrBottom) & "," & _
                        dalUtility.Parse(pHardwareObj.hwDrBottomFinishes) & "," & _
                        dalUtility.Parse(pHardwareObj.hwDrBottomCompl) & "," & _
                        dalUtility.Parse(pHardwareObj.hwDrBottomCost) & "," & _
                        dalUtility.Parse(pHardwareObj.hwDrBottomLabor) & "," & _
                        dalUtility.Parse(pHardwareObj.hwDrBottomW) & "," & _
                        dalUtility.Parse(pHardwareObj.hwDrBottomAdj) & "," & _
                        dalUtility.Parse(pHardwareObj.hwDrBottomLocation) & "," & _
                        dalUtility.Parse(pHardwareObj.hwPairHW) & "," & _
                        dalUtility.Parse(pHardwareObj.hwPairHWFinishes) & "," & _
                        dalUtility.Parse(pHardwareObj.hwPairHWCompl) & "," & _
                        dalUtility.Parse(pHardwareObj.hwPairHWCost) & "," & _
                        dalUtility.Parse(pHardwareObj.hwPairHWLabor) & "," & _
                        dalUtility.Parse(pHardwareObj.hwPairHWAdj) & "," & _
                        dalUtility.Parse(pHardwareObj.hwExitDevice) & "," & _
                        dalUtility.Parse(pHardwareObj.hwExitDeviceFinishes) & "," & _
                        dalUtility.Parse(pHardwareObj.hwExitDeviceCompl) & "," & _
                        dalUtility.Parse(pHardwareObj.hwExitDeviceCost) & "," & _
                        dalUtility.Parse(pHardwareObj.hwExitDeviceLabor) & "," & _
                        dalUtility.Parse(pHardwareObj.hwExitDeviceQty) & "," & _
                        dalUtility.Parse(pHardwareObj.hwExitDeviceAdj) & "," & _
                        dalUtility.Parse(pHardwareObj.hwExitDeviceULLabel) & "," & _
                        dalUtility.Parse(pHardwareObj.hwSmokeSeal) & "," & _
                        dalUtility.Parse(pHardwareObj.hwS88Damaged) & "," & _
                        dalUtility.Parse(pHardwareObj.hwS88Replace) & "," & _
                        dalUtility.Parse(pHardwareObj.hwS88Missing) & "," & _
                        dalUtility.Parse(pHardwareObj.hwInstRequired) & "," & _
                        dalUtility.Parse(pHardwareObj.hwInstDamaged) & "," & _
                        dalUtility.Parse(pHardwareObj.hwInstReplace) & "," & _
                        dalUtility.Parse(pHardwareObj.hwInstMissing) & "," & _
                        dalUtility.Parse(pHardwareObj.hwSeal) & "," & _
                        dalUtility.Parse(pHardwareObj.hwSealFinishes) & "," & _
                        dalUtility.Parse(pHardwareObj.hwSealIntegrityCompl) & "," & _
                        dalUtility.Parse(pHardwareObj.hwIntegrityMaterialCost) & "," & _
                        dalUtility.Parse(pHardwareObj.hwIntegrityLaborCost) & "," & _
                        dalUtility.Parse(pHardwareObj.hwSealAdj) & "," & _
                        dalUtility.Parse(pHardwareObj.hwThruBolt) & "," & _
                        dalUtility.Parse(pHardwareObj.hwSelfClosing) & "," & _
                        dalUtility.Parse(pHardwareObj.hwSelfLatching) & "," & _
                        dalUtility.Parse(pHardwareObj.hwULLabel) & "," & _
                        dalUtility.Parse(pHardwareObj.hwMissingScrews) & "," & _
                        dalUtility.Parse(pHardwareObj.hwFirePen) & "," & _
                        dalUtility.Parse(pHardwareObj.hwNotes) & "," & _
                        dalUtility.Parse(pHardwareObj.hwAdj) & "," & _
                        dalUtility.Parse(pHardwareObj.hwAdjCost) & "," & _
                        dalUtility.Parse(pHardwareObj.hwHingeAdjustment) & "," & _
                        dalUtility.Parse(pHardwareObj.hwCloserAdjustment) & "," & _
                        dalUtility.Parse(pHardwareObj.hwLocksAdjustment) & "," & _
                        dalUtility.Parse(pHardwareObj.hwProtectionAdjustment) & "," & _
                        dalUtility.Parse(pHardwareObj.hwStopsAdjustment) & "," & _
                        dalUtility.Parse(pHardwareObj.hwDoorBottomAdjustment) & "," & _
                        dalUtility.Parse(pHardwareObj.hwPairHardwareAdjustment) & "," & _
                        dalUtility.Parse(pHardwareObj.hwExitDeviceAdjustment) & "," & _
                        dalUtility.Parse(pHardwareObj.hwSealAdjustment) & "," & _
                        dalUtility.Parse(pHardwareObj.hwHss2000) & "," & _
                        dalUtility.Parse(pHardwareObj.hwIntumescentSeal) & "," & _
                        dalUtility.Parse(pHardwareObj.hwAuxHardwareCategory) & "," & _
                        dalUtility.Parse(pHardwareObj.hwMissingScrewCloser) & "," & _
                        dalUtility.Parse(pHardwareObj.hwMissingScrewHinge) & "," & _
                        dalUtility.Parse(pHardwareObj.hwMissingScrewLock) & "," & _
                        dalUtility.Parse(pHardwareObj.hwMissingScrewProtection) & "," & _
                        dalUtility.Parse(pHardwareObj.hwMissingScrewDoorBottom) & "," & _
                        dalUtility.Parse(pHardwareObj.hwMissingScrewThreshold) & "," & _
                        dalUtility.Parse(pHardwareObj.hwMissingScrewAstragal) & "," & _
                        dalUtility.Parse(pHardwareObj.hwMissingScrewSmokeSeal) & "," & _
                        dalUtility.Parse(pHardwareObj.hwHingeCompliance) & "," & _
                        dalUtility.Parse(pHardwareObj.hwCloserCompliance) & "," & _
                        dalUtility.Parse(pHardwareObj.hwLockCompliance) & "," & _
                        dalUtility.Parse(pHardwareObj.hwProtectionCompliance) & "," & _
                        dalUtility.Parse(pHardwareObj.hwStopCompliance) & "," & _
                        dalUtility.Parse(pHardwareObj.hwDoorBottomCompliance) & "," & _
                        dalUtility.Parse(pHardwareObj.hwPairHardwareCompliance) & "," & _
                        dalUtility.Parse(pHardwareObj.hwExitDeviceCompliance) & "," & _
                        dalUtility.Parse(pHardwareObj.hwFirePinIntegrity) & "," & _
                        dalUtility.Parse(pHardwareObj.Protection_label_qty) & "," & _
                        dalUtility.Parse(pHardwareObj.hwExitDeviceThruBolt) & "," & _
                        dalUtility.Parse(pHardwareObj.hwCloserQty) & "," & _
                        dalUtility.Parse(pHardwareObj.hwLockQty) & "," & _
                        dalUtility.Parse(pHardwareObj.hwStopQty) & "," & _
                        dalUtility.Parse(pHardwareObj.hwDoorBottomQty) & ")"
            ' On failure a critical message box is shown first, and it blocks until the user
            ' dismisses it. The error is then logged, and the caller only sees Result still at 0.
            Try
                ' The return value of ExecuteNonQuery is passed straight through as the result of
                ' Insert. The new row's HardwareId is not read back here, so a caller that needs
                ' it has to look the row up again, for example with GetByFacility.
                Result = dalConnectionHandler.ExecuteNonQuery(strSQL)
            Catch objexp
                ' objexp.ToString includes the exception type, message and stack trace, so the box
                ' shows all of them followed by the fixed text. MsgBox blocks the calling thread,
                ' so Insert does not return until the box is closed.
                MsgBox(objexp.ToString & " error inserting new record for hardware section", MsgBoxStyle.Critical, "ELRITEC")
                ' Logging happens only after the message box is dismissed, so the failure is not
                ' written to the log while the box is still open.
                LogManager.CreateLog("dalHardwareDA" & vbCrLf & objexp.Message & vbCrLf & objexp.StackTrace)
            End Try
        End If
        ' A 0 here can mean a Nothing argument, a thrown statement, or a 0 reported by
        ' ExecuteNonQuery.
        Return Result
    End Function

    ''' <summary>
    ''' Rewrites every column of the row whose HardwareId matches pHardwareObj.HardwareId.
    ''' Properties that were never loaded or set are written with whatever the object holds at that
    ''' moment, which replaces the stored values. FacilityId is rewritten as well. Returns
    ''' ExecuteNonQuery's result, or 0 when pHardwareObj is Nothing or the statement throws.
    ''' </summary>
    Public Function Update(ByVal pHardwareObj As dalHardware) As Integer
        Dim strSQL As String = ""
        ' Result starts at 0 for the same reason as in Insert: a skipped or failed update returns
        ' it unchanged.
        Dim Result As Integer = 0
        Dim objexp As Exception

        ' A Nothing argument builds no statement and touches no row; the result is 0.
        If Not pHardwareObj Is Nothing Then
            ' Assignments here are matched by column name, so unlike Insert their order carries no
            ' meaning. hwExitDeviceQty is the one value concatenated directly; every other value
            ' goes through dalUtility.Parse, as in Insert.
            strSQL = "UPDATE  tblHardware  SET  FacilityId =" & pHardwareObj.FacilityId & _
                ", hwHinge = " & dalUtility.Parse(pHardwareObj.hwHinge) & _
                ", hwHingeFinishes = " & dalUtility.Parse(pHardwareObj.hwHingeFinishes) & _
                ", hwHingeCompl = " & dalUtility.Parse(pHardwareObj.hwHingeCompl) & _
                ", hwHingeCost = " & dalUtility.Parse(pHardwareObj.hwHingeCost) & _
                ", hwHingeLabor = " & dalUtility.Parse(pHardwareObj.hwHingeLabor) & _
                ", hwHingeQty = " & dalUtility.Parse(pHardwareObj.hwHingeQty) & _
                ", hwHingeAdj = " & dalUtility.Parse(pHardwareObj.hwHingeAdj) & _
                ", hwCloser = " & dalUtility.Parse(pHardwareObj.hwCloser) & _
                ", hwCloserFinishes = " & dalUtility.Parse(pHardwareObj.hwCloserFinishes) & _
                ", hwCloserCompl = " & dalUtility.Parse(pHardwareObj.hwCloserCompl) & _
                ", hwCloserCost = " & dalUtility.Parse(pHardwareObj.hwCloserCost) & _
                ", hwCloserLabor = " & dalUtility.Parse(pHardwareObj.hwCloserLabor) & _
                ", hwCloserAdj = " & dalUtility.Parse(pHardwareObj.hwCloserAdj) & _
                ", hwLocks = " & dalUtility.Parse(pHardwareObj.hwLocks) & _
                ", hwLocksFinishes = " & dalUtility.Parse(pHardwareObj.hwLocksFinishes) & _
                ", hwLocksCompl = " & dalUtility.Parse(pHardwareObj.hwLocksCompl) & _
                ", hwLocksCost = " & dalUtility.Parse(pHardwareObj.hwLocksCost) & _
                ", hwLocksLabor = " & dalUtility.Parse(pHardwareObj.hwLocksLabor) & _
                ", hwLocksAdj = " & dalUtility.Parse(pHardwareObj.hwLocksAdj) & _
                ", hwProtection = " & dalUtility.Parse(pHardwareObj.hwProtection) & _
                ", hwProtectionFinishes = " & dalUtility.Parse(pHardwareObj.hwProtectionFinishes) & _
                ", hwProtectionCompl = " & dalUtility.Parse(pHardwareObj.hwProtectionCompl) & _
                ", hwProtectionCost = " & dalUtility.Parse(pHardwareObj.hwProtectionCost) & _
                ", hwProtectionLabor = " & dalUtility.Parse(pHardwareObj.hwProtectionLabor) & _
                ", hwProtectionAdj = " & dalUtility.Parse(pHardwareObj.hwProtectionAdj) & _
                ", hwStops = " & dalUtility.Parse(pHardwareObj.hwStops) & _
                ", hwStopsFinishes = " & dalUtility.Parse(pHardwareObj.hwStopsFinishes) & _
                ", hwStopsCompl = " & dalUtility.Parse(pHardwareObj.hwStopsCompl) & _
                ", hwStopsCost = " & dalUtility.Parse(pHardwareObj.hwStopsCost) & _
                ", hwStopsLabor = " & dalUtility.Parse(pHardwareObj.hwStopsLabor) & _
                ", hwStopsAdj = " & dalUtility.Parse(pHardwareObj.hwStopsAdj) & _
                ", hwDrBottom = " & dalUtility.Parse(pHardwareObj.hwDrBottom) & _
                ", hwDrBottomFinishes = " & dalUtility.Parse(pHardwareObj.hwDrBottomFinishes) & _
                ", hwDrBottomCompl = " & dalUtility.Parse(pHardwareObj.hwDrBottomCompl) & _
                ", hwDrBottomCost = " & dalUtility.Parse(pHardwareObj.hwDrBottomCost) & _
                ", hwDrBottomLabor = " & dalUtility.Parse(pHardwareObj.hwDrBottomLabor) & _
                ", hwDrBottomW = " & dalUtility.Parse(pHardwareObj.hwDrBottomW) & _
                ", hwDrBottomAdj = " & dalUtility.Parse(pHardwareObj.hwDrBottomAdj) & _
                ", hwDrBottomLocation = " & dalUtility.Parse(pHardwareObj.hwDrBottomLocation) & _
                ", hwPairHW = " & dalUtility.Parse(pHardwareObj.hwPairHW) & _
                ", hwPairHWFinishes = " & dalUtility.Parse(pHardwareObj.hwPairHWFinishes) & _
                ", hwPairHWCompl = " & dalUtility.Parse(pHardwareObj.hwPairHWCompl) & _
                ", hwPairHWCost = " & dalUtility.Parse(pHardwareObj.hwPairHWCost) & _
                ", hwPairHWLabor = " & dalUtility.Parse(pHardwareObj.hwPairHWLabor) & _
                ", hwPairHWAdj = " & dalUtility.Parse(pHardwareObj.hwPairHWAdj) & _
                ", hwExitDevice = " & dalUtility.Parse(pHardwareObj.hwExitDevice) & _
                ", hwExitDeviceFinishes = " & dalUtility.Parse(pHardwareObj.hwExitDeviceFinishes) & _
                ", hwExitDeviceCompl = " & dalUtility.Parse(pHardwareObj.hwExitDeviceCompl) & _
                ", hwExitDeviceCost = " & dalUtility.Parse(pHardwareObj.hwExitDeviceCost) & _
                ", hwExitDeviceLabor = " & dalUtility.Parse(pHardwareObj.hwExitDeviceLabor) & _
                ", hwExitDeviceQty = " & pHardwareObj.hwExitDeviceQty & _
                ", hwExitDeviceAdj = " & dalUtility.Parse(pHardwareObj.hwExitDeviceAdj) & _
                ", hwExitDeviceULLabel = " & dalUtility.Parse(pHardwareObj.hwExitDeviceULLabel) & _
                ", hwSmokeSeal = " & dalUtility.Parse(pHardwareObj.hwSmokeSeal) & _
                ", hwS88Damaged = " & dalUtility.Parse(pHardwareObj.hwS88Damaged) & _
                ", hwS88Replace = " & dalUtility.Parse(pHardwareObj.hwS88Replace) & _
                ", hwS88Missing = " & dalUtility.Parse(pHardwareObj.hwS88Missing) & _
                ", hwInstRequired = " & dalUtility.Parse(pHardwareObj.hwInstRequired) & _
                ", hwInstDamaged = " & dalUtility.Parse(pHardwareObj.hwInstDamaged) & _
                ", hwInstReplace = " & dalUtility.Parse(pHardwareObj.hwInstReplace) & _
                ", hwInstMissing = " & dalUtility.Parse(pHardwareObj.hwInstMissing) & _
                ", hwSeal = " & dalUtility.Parse(pHardwareObj.hwSeal) & _
                ", hwSealFinishes = " & dalUtility.Parse(pHardwareObj.hwSealFinishes) & _
                ", hwSealCompl = " & dalUtility.Parse(pHardwareObj.hwSealIntegrityCompl) & _
                ", hwSealCost = " & dalUtility.Parse(pHardwareObj.hwIntegrityMaterialCost) & _
                ", hwSealLabor = " & dalUtility.Parse(pHardwareObj.hwIntegrityLaborCost) & _
                ", hwSealAdj = " & dalUtility.Parse(pHardwareObj.hwSealAdj) & _
                ", hwThruBolt = " & dalUtility.Parse(pHardwareObj.hwThruBolt) & _
                ", hwSelfClosing = " & dalUtility.Parse(pHardwareObj.hwSelfClosing) & _
                ", hwSelfLatching = " & dalUtility.Parse(pHardwareObj.hwSelfLatching) & _
                ", hwULLabel = " & dalUtility.Parse(pHardwareObj.hwULLabel) & _
                ", hwMissingScrews = " & dalUtility.Parse(pHardwareObj.hwMissingScrews) & _
                ", hwFirePen = " & dalUtility.Parse(pHardwareObj.hwFirePen) & _
                ", hwNotes = " & dalUtility.Parse(pHardwareObj.hwNotes) & _
                ", hwAdj = " & dalUtility.Parse(pHardwareObj.hwAdj) & _
                ", hwAdjCost = " & dalUtility.Parse(pHardwareObj.hwAdjCost) & _
                ", hwHingeAdjustment = " & dalUtility.Parse(pHardwareObj.hwHingeAdjustment) & _
                ", hwCloserAdjustment = " & dalUtility.Parse(pHardwareObj.hwCloserAdjustment) & _
                ", hwLocksAdjustment = " & dalUtility.Parse(pHardwareObj.hwLocksAdjustment) & _
                ", hwProtectionAdjustment = " & dalUtility.Parse(pHardwareObj.hwProtectionAdjustment) & _
                ", hwStopsAdjustment = " & dalUtility.Parse(pHardwareObj.hwStopsAdjustment) & _
                ", hwDoorBottomAdjustment = " & dalUtility.Parse(pHardwareObj.hwDoorBottomAdjustment) & _
                ", hwPairHardwareAdjustment = " & dalUtility.Parse(pHardwareObj.hwPairHardwareAdjustment) & _
                ", hwExitDeviceAdjustment = " & dalUtility.Parse(pHardwareObj.hwExitDeviceAdjustment) & _
                ", hwSealAdjustment = " & dalUtility.Parse(pHardwareObj.hwSealAdjustment) & _
                ", hwHss2000 = " & dalUtility.Parse(pHardwareObj.hwHss2000) & _
                ", hwIntumescentSeal = " & dalUtility.Parse(pHardwareObj.hwIntumescentSeal) & _
                ", hwAuxHardwareCategory = " & dalUtility.Parse(pHardwareObj.hwAuxHardwareCategory) & _
                ", hwMissingScrewCloser = " & dalUtility.Parse(pHardwareObj.hwMissingScrewCloser) & _
                ", hwMissingScrewHinge = " & dalUtility.Parse(pHardwareObj.hwMissingScrewHinge) & _
                ", hwMissingScrewLock = " & dalUtility.Parse(pHardwareObj.hwMissingScrewLock) & _
                ", hwMissingScrewProtection = " & dalUtility.Parse(pHardwareObj.hwMissingScrewProtection) & _
                ", hwMissingScrewDoorBottom = " & dalUtility.Parse(pHardwareObj.hwMissingScrewDoorBottom) & _
                ", hwMissingScrewThreshold = " & dalUtility.Parse(pHardwareObj.hwMissingScrewThreshold) & _
                ", hwMissingScrewAstragal = " & dalUtility.Parse(pHardwareObj.hwMissingScrewAstragal) & _
                ", hwMissingScrewSmokeSeal = " & dalUtility.Parse(pHardwareObj.hwMissingScrewSmokeSeal) & _
                ", hwHingeCompliance = " & dalUtility.Parse(pHardwareObj.hwHingeCompliance) & _
                ", hwCloserCompliance = " & dalUtility.Parse(pHardwareObj.hwCloserCompliance) & _
                ", hwLockCompliance = " & dalUtility.Parse(pHardwareObj.hwLockCompliance) & _
                ", hwProtectionCompliance = " & dalUtility.Parse(pHardwareObj.hwProtectionCompliance) & _
                ", hwStopCompliance = " & dalUtility.Parse(pHardwareObj.hwStopCompliance) & _
                ", hwDoorBottomCompliance = " & dalUtility.Parse(pHardwareObj.hwDoorBottomCompliance) & _
                ", hwPairHardwareCompliance = " & dalUtility.Parse(pHardwareObj.hwPairHardwareCompliance) & _
                ", hwExitDeviceCompliance = " & dalUtility.Parse(pHardwareObj.hwExitDeviceCompliance) & _
                ", hwFirePinIntegrity = " & dalUtility.Parse(pHardwareObj.hwFirePinIntegrity) & _
                ", Protection_label_qty= " & dalUtility.Parse(pHardwareObj.Protection_label_qty) & _
                ", hwExitDeviceThruBolt= " & dalUtility.Parse(pHardwareObj.hwExitDeviceThruBolt) & _
                ", hwCloserQty= " & dalUtility.Parse(pHardwareObj.hwCloserQty) & _
                ", hwLockQty= " & dalUtility.Parse(pHardwareObj.hwLockQty) & _
                ", hwStopQty= " & dalUtility.Parse(pHardwareObj.hwStopQty) & _
                ", hwDoorBottomQty= " & dalUtility.Parse(pHardwareObj.hwDoorBottomQty) & _
                "  WHERE HardwareId = " & pHardwareObj.HardwareId

            ' Errors are reported the same way as in Insert: a blocking critical message box, then
            ' a log entry, with Result left at 0.
            Try
                ' The WHERE uses only HardwareId. If pHardwareObj came from a read that found no
                ' row, its HardwareId is whatever dalHardware starts with, and the statement
                ' changes whichever row has that id, if any. No new row is inserted.
                Result = dalConnectionHandler.ExecuteNonQuery(strSQL)
            Catch objexp
                ' This shows the same blocking critical box as Insert but with different trailing
                ' text, so a failed save can be told apart from a failed insert.
                MsgBox(objexp.ToString & " error in saving hardware section", MsgBoxStyle.Critical, "ELRITEC")
                ' As in Insert, the log entry is written only after the user closes the box.
                LogManager.CreateLog("dalHardwareDA" & vbCrLf & objexp.Message & vbCrLf & objexp.StackTrace)
            End Try
        End If
        ' The returned value is whatever ExecuteNonQuery reported, or 0 for the Nothing and
        ' failure paths.
        Return Result
    End Function

    ''' <summary>
    ''' Removes the single row that has pHardwareObj.HardwareId. Failures are only logged, with no
    ''' message box, and return 0. A 0 is also returned when pHardwareObj is Nothing, so the caller
    ''' cannot tell these two cases apart from the result alone.
    ''' </summary>
    Public Function Delete(ByVal pHardwareObj As dalHardware) As Integer
        Dim strSQL As String = ""
        ' Result starts at 0 and is changed only by a completed ExecuteNonQuery.
        Dim Result As Integer = 0
        Dim objexp As Exception

        If Not pHardwareObj Is Nothing Then
            ' For HardwareId = 15 the statement is Delete From tblHardware where HardwareId = 15.
            ' Only HardwareId is read from the object; every other property is ignored.
            strSQL = "Delete From tblHardware where HardwareId = " & pHardwareObj.HardwareId
            Try
                ' Only the database call is inside the Try, so building the statement cannot raise
                ' a logged error.
                Result = dalConnectionHandler.ExecuteNonQuery(strSQL)
            Catch objexp
                ' Unlike Insert and Update, there is no message box here, so a failed delete is
                ' invisible to the user and appears only in the log.
                LogManager.CreateLog("dalHardwareDA" & vbCrLf & objexp.Message & vbCrLf & objexp.StackTrace)
            End Try
        End If
        ' The result is passed through from ExecuteNonQuery, or is 0 when nothing ran.
        Return Result
    End Function

    ''' <summary>
    ''' Removes every tblHardware row with pHardwareObj.FacilityId, not just the row with this
    ''' object's HardwareId. This includes any extra rows for the facility that GetByFacility would
    ''' never return. Only FacilityId is read from pHardwareObj.
    ''' </summary>
    Public Function DeleteByFacilityId(ByVal pHardwareObj As dalHardware) As Integer
        Dim strSQL As String = ""
        Dim Result As Integer = 0
        Dim objexp As Exception

        ' A Nothing argument skips the statement entirely and returns 0, the same value as a
        ' failure.
        If Not pHardwareObj Is Nothing Then
            ' FacilityId is concatenated as the object holds it; the property is filled as Decimal
            ' when a record is loaded.
            strSQL = "Delete From tblHardware where FacilityId = " & pHardwareObj.FacilityId
            Try
                ' Whatever ExecuteNonQuery reports for the whole statement is returned, so the
                ' caller gets one value covering all removed rows and no per-row detail.
                Result = dalConnectionHandler.ExecuteNonQuery(strSQL)
            Catch objexp
                ' As in Delete, the failure is only logged, with no message box.
                LogManager.CreateLog("dalHardwareDA" & vbCrLf & objexp.Message & vbCrLf & objexp.StackTrace)
            End Try
        End If
        ' 0 is returned for a Nothing argument, for a failure, and whenever ExecuteNonQuery itself
        ' reports 0.
        Return Result
    End Function
End Class
