''' <summary>
''' Every member is Shared, so the process holds one hardware record at a time, and every form
''' reading these properties sees the same values. Nothing here clears the fields, so loading
''' another record must assign every property or the earlier record's values carry over. Until set,
''' strings are Nothing, flags are False and quantities are 0.
''' </summary>
Public Class dalHardwareShared

    ''' <summary>
    ''' This Decimal field sits behind the Int32 HardwareId property. Only that setter writes it, so
    ''' it always holds a whole number that converts back without loss. The implicit Decimal to
    ''' Int32 conversion compiles only with Option Strict Off.
    ''' </summary>
    Private Shared mId As Decimal
    ''' <summary>
    ''' Stored as Decimal, while dalSharedExcessiveMarginPosition keeps FacilityId as Integer, so
    ''' copying between the two needs a conversion.
    ''' </summary>
    Private Shared mFacilityId As Decimal
    ''' <summary>
    ''' Hinge presence flag, False until set. The hinge detail strings are stored whether or not
    ''' this flag is True, and nothing ties them to it. A record can therefore report no hinge while
    ''' still carrying finishes, cost or quantity text from an earlier record.
    ''' </summary>
    Private Shared mhwHinge As Boolean
    Private Shared mhwHingeFinishes As String
    Private Shared mhwHingeCompl As String
    ''' <summary>
    ''' Costs, labor and adjustments are free text. Nothing here checks that they are numeric, so
    ''' callers that parse them must handle Nothing, empty or non-numeric values.
    ''' </summary>
    Private Shared mhwHingeCost As String
    Private Shared mhwHingeLabor As String
    ''' <summary>
    ''' Hinge quantity is a String, unlike the Int32 quantities for closers, locks, stops, door
    ''' bottoms and exit devices.
    ''' </summary>
    Private Shared mhwHingeQty As String
    Private Shared mhwHingeAdj As String
    ''' <summary>
    ''' The closer group has no quantity field of its own. Closer quantity is the Int32 mhwCloserQty
    ''' declared near the end, so an unset closer count reads as 0 rather than Nothing.
    ''' </summary>
    Private Shared mhwCloser As Boolean
    Private Shared mhwCloserFinishes As String
    Private Shared mhwCloserCompl As String
    Private Shared mhwCloserCost As String
    Private Shared mhwCloserLabor As String
    Private Shared mhwCloserAdj As String
    ''' <summary>
    ''' Lock fields use the plural "Locks" here, but the singular "Lock" in mhwLockQty,
    ''' mhwLockCompliance and mhwMissingScrewLock. Search both spellings when tracing lock data
    ''' through the class.
    ''' </summary>
    Private Shared mhwLocks As Boolean
    Private Shared mhwLocksFinishes As String
    Private Shared mhwLocksCompl As String
    Private Shared mhwLocksCost As String
    Private Shared mhwLocksLabor As String
    Private Shared mhwLocksAdj As String
    ''' <summary>
    ''' The protection group is the only item group with a label quantity. That value is
    ''' mhwProtection_label_qty, exposed through Protection_label_qty, which has no hw prefix.
    ''' </summary>
    Private Shared mhwProtection As Boolean
    Private Shared mhwProtectionFinishes As String
    Private Shared mhwProtectionCompl As String
    Private Shared mhwProtectionCost As String
    Private Shared mhwProtectionLabor As String
    Private Shared mhwProtectionAdj As String
    ''' <summary>
    ''' As an Int32 it reads 0 both before any assignment and after zero is stored. The field alone
    ''' cannot tell "not recorded" from "none".
    ''' </summary>
    Private Shared mhwProtection_label_qty As Int32
    ''' <summary>
    ''' Stops presence is a String, while the other item presence values are Boolean.
    ''' </summary>
    Private Shared mhwStops As String
    ''' <summary>
    ''' Stops fields use the plural "Stops" here, while the quantity, compliance and adjustment
    ''' fields use mhwStopQty, mhwStopCompliance and mhwStopsAdjustment. The names are not
    ''' consistent across the groups.
    ''' </summary>
    Private Shared mhwStopsFinishes As String
    Private Shared mhwStopsCompl As String
    Private Shared mhwStopsCost As String
    Private Shared mhwStopsLabor As String
    Private Shared mhwStopsAdj As String
    ''' <summary>
    ''' Door bottom fields are spelled "DrBottom" in this group but "DoorBottom" in the Adjustment,
    ''' Compliance, Qty and missing-screw fields. Both spellings refer to separate storage.
    ''' </summary>
    Private Shared mhwDrBottom As Boolean
    Private Shared mhwDrBottomFinishes As String
    Private Shared mhwDrBottomCompl As String
    Private Shared mhwDrBottomCost As String
    Private Shared mhwDrBottomLabor As String
    ''' <summary>
    ''' mhwDrBottomW and mhwDrBottomLocation have no counterpart in any other item group. They are
    ''' held as free text and passed through unchanged.
    ''' </summary>
    Private Shared mhwDrBottomW As String
    Private Shared mhwDrBottomAdj As String
    Private Shared mhwDrBottomLocation As String
    ''' <summary>
    ''' Pair hardware is "PairHW" in this group and "PairHardware" in mhwPairHardwareAdjustment and
    ''' mhwPairHardwareCompliance.
    ''' </summary>
    Private Shared mhwPairHW As Boolean
    Private Shared mhwPairHWFinishes As String
    Private Shared mhwPairHWCompl As String
    Private Shared mhwPairHWCost As String
    Private Shared mhwPairHWLabor As String
    Private Shared mhwPairHWAdj As String
    ''' <summary>
    ''' The exit device group is the only item group that keeps an Int32 quantity inside the group.
    ''' It also has its own UL label string, and a separate through-bolt string,
    ''' mhwExitDeviceThruBolt, declared further down.
    ''' </summary>
    Private Shared mhwExitDevice As Boolean
    Private Shared mhwExitDeviceFinishes As String
    Private Shared mhwExitDeviceCompl As String
    Private Shared mhwExitDeviceCost As String
    Private Shared mhwExitDeviceLabor As String
    ''' <summary>
    ''' Int32, so it defaults to 0, whereas the hinge quantity is a String that defaults to Nothing.
    ''' Code that treats quantities uniformly must handle both types.
    ''' </summary>
    Private Shared mhwExitDeviceQty As Int32
    Private Shared mhwExitDeviceAdj As String
    ''' <summary>
    ''' Independent of the general mhwULLabel. Writing either one leaves the other as it was.
    ''' </summary>
    Private Shared mhwExitDeviceULLabel As String
    ''' <summary>
    ''' A lone Boolean with no finishes, cost or labor fields. The mhwSeal group below carries its
    ''' own such fields, and the per-item flag mhwMissingScrewSmokeSeal is stored apart from this
    ''' one.
    ''' </summary>
    Private Shared mhwSmokeSeal As Boolean
    ''' <summary>
    ''' Each of the three S88 flags is its own Boolean. Damaged, Replace and Missing may all be True
    ''' together, since nothing here makes them mutually exclusive.
    ''' </summary>
    Private Shared mhwS88Damaged As Boolean
    Private Shared mhwS88Replace As Boolean
    Private Shared mhwS88Missing As Boolean
    ''' <summary>
    ''' The four Inst flags follow the same pattern as the S88 flags, with Required added. Each is
    ''' set and read on its own.
    ''' </summary>
    Private Shared mhwInstRequired As Boolean
    Private Shared mhwInstDamaged As Boolean
    Private Shared mhwInstReplace As Boolean
    Private Shared mhwInstMissing As Boolean
    ''' <summary>
    ''' The seal compliance, cost and labor fields are exposed as hwSealIntegrityCompl,
    ''' hwIntegrityMaterialCost and hwIntegrityLaborCost, not under names matching the fields.
    ''' </summary>
    Private Shared mhwSeal As Boolean
    Private Shared mhwSealFinishes As String
    Private Shared mhwSealCompl As String
    Private Shared mhwSealCost As String
    Private Shared mhwSealLabor As String
    Private Shared mhwSealAdj As String
    ''' <summary>
    ''' These answers are held as String, not Boolean. Nothing means the field was never set, and
    ''' any text a caller writes is kept verbatim without normalising case or spacing.
    ''' </summary>
    Private Shared mhwThruBolt As String
    Private Shared mhwSelfClosing As String
    Private Shared mhwSelfLatching As String
    Private Shared mhwULLabel As String
    Private Shared mhwMissingScrews As String
    Private Shared mhwFirePen As String
    ''' <summary>
    ''' Free-text notes, with no length limit or trimming applied here.
    ''' </summary>
    Private Shared mhwNotes As String
    ''' <summary>
    ''' mhwAdj and mhwAdjCost sit at record level, apart from both the per-item Adj fields and the
    ''' Adjustment fields. Nothing here adds item costs into mhwAdjCost, so any total must be
    ''' computed by the caller.
    ''' </summary>
    Private Shared mhwAdj As String
    Private Shared mhwAdjCost As String
    ''' <summary>
    ''' These Adjustment fields are separate from the per-item Adj fields above, such as
    ''' mhwHingeAdj. Setting one never updates the other.
    ''' </summary>
    Private Shared mhwHingeAdjustment As String
    Private Shared mhwCloserAdjustment As String
    Private Shared mhwLocksAdjustment As String
    Private Shared mhwProtectionAdjustment As String
    Private Shared mhwStopsAdjustment As String
    Private Shared mhwDoorBottomAdjustment As String
    Private Shared mhwPairHardwareAdjustment As String
    Private Shared mhwExitDeviceAdjustment As String
    Private Shared mhwSealAdjustment As String
    ''' <summary>
    ''' mhwHss2000, mhwIntumescentSeal and mhwAuxHardwareCategory are standalone strings with no
    ''' related cost, labor or compliance fields.
    ''' </summary>
    Private Shared mhwHss2000 As String
    Private Shared mhwIntumescentSeal As String
    Private Shared mhwAuxHardwareCategory As String
    ''' <summary>
    ''' The per-item missing-screw flags are independent of the free-text mhwMissingScrews, and
    ''' nothing keeps them in agreement.
    ''' </summary>
    Private Shared mhwMissingScrewCloser As Boolean
    Private Shared mhwMissingScrewHinge As Boolean
    Private Shared mhwMissingScrewLock As Boolean
    Private Shared mhwMissingScrewProtection As Boolean
    Private Shared mhwMissingScrewDoorBottom As Boolean
    Private Shared mhwMissingScrewThreshold As Boolean
    Private Shared mhwMissingScrewSmokeSeal As Boolean
    Private Shared mhwMissingScrewAstragal As Boolean
    ''' <summary>
    ''' These Compliance fields are separate from the per-item Compl fields. Each pair is stored and
    ''' read independently.
    ''' </summary>
    Private Shared mhwHingeCompliance As String
    Private Shared mhwCloserCompliance As String
    Private Shared mhwLockCompliance As String
    Private Shared mhwProtectionCompliance As String
    Private Shared mhwStopCompliance As String
    Private Shared mhwDoorBottomCompliance As String
    Private Shared mhwPairHardwareCompliance As String
    Private Shared mhwExitDeviceCompliance As String
    ''' <summary>
    ''' Separate from mhwFirePen. Each has its own property, and setting one does not touch the
    ''' other.
    ''' </summary>
    Private Shared mhwFirePinIntegrity As String
    ''' <summary>
    ''' The exit-device through-bolt answer is kept apart from the general mhwThruBolt.
    ''' </summary>
    Private Shared mhwExitDeviceThruBolt As String
    ''' <summary>
    ''' These Int32 quantities start at 0. Their setters store any Int32 unchecked, so a negative
    ''' count such as -1 is kept as given.
    ''' </summary>
    Private Shared mhwCloserQty As Int32
    Private Shared mhwLockQty As Int32
    Private Shared mhwStopQty As Int32
    Private Shared mhwDoorBottomQty As Int32

    ''' <summary>
    ''' Declared ahead of the other properties, but it belongs with the missing-screw flags further
    ''' down.
    ''' </summary>
    Public Shared Property hwMissingScrewAstragal() As Boolean
        Get
            Return mhwMissingScrewAstragal
        End Get
        Set(ByVal value As Boolean)
            mhwMissingScrewAstragal = value
        End Set
    End Property

    ''' <summary>
    ''' Declared apart from the other exit device properties. It returns Nothing until a caller sets
    ''' it, regardless of hwExitDevice or hwThruBolt.
    ''' </summary>
    Public Shared Property hwExitDeviceThruBolt() As String
        Get
            Return mhwExitDeviceThruBolt
        End Get
        Set(ByVal value As String)
            mhwExitDeviceThruBolt = value
        End Set
    End Property

    ''' <summary>
    ''' Reading converts the Decimal field to Int32, as described at mId.
    ''' </summary>
    Public Shared Property HardwareId() As Int32
        Get
            ' For example, after HardwareId = 1057 the field holds 1057D and this getter returns
            ' 1057. Since the setter never stores a fraction, no rounding takes place on the way
            ' out.
            Return mId
        End Get
        Set(value As Int32)
            ' Widening Int32 to Decimal is exact for every Int32, from Int32.MinValue to
            ' Int32.MaxValue, so nothing is lost on the way in.
            mId = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike its neighbours, this name has no hw prefix. It is backed by mhwProtection_label_qty.
    ''' </summary>
    Public Shared Property Protection_label_qty() As Int32
        Get
            ' Returns 0 until set, the same as when zero labels are stored.
            Return mhwProtection_label_qty
        End Get
        Set(value As Int32)
            mhwProtection_label_qty = value
        End Set
    End Property

    Public Shared Property hwCloserQty() As Int32
        Get
            Return mhwCloserQty
        End Get
        Set(value As Int32)
            ' Stored as given without a range check. Assigning 3 and reading back gives 3, and
            ' assigning -2 gives -2.
            mhwCloserQty = value
        End Set
    End Property

    Public Shared Property hwLockQty() As Int32
        Get
            Return mhwLockQty
        End Get
        Set(value As Int32)
            mhwLockQty = value
        End Set
    End Property

    Public Shared Property hwStopQty() As Int32
        Get
            Return mhwStopQty
        End Get
        Set(value As Int32)
            mhwStopQty = value
        End Set
    End Property

    Public Shared Property hwDoorBottomQty() As Int32
        Get
            Return mhwDoorBottomQty
        End Get
        Set(value As Int32)
            mhwDoorBottomQty = value
        End Set
    End Property
    ''' <summary>
    ''' Accepts fractional Decimals. Copying to the Integer
    ''' dalSharedExcessiveMarginPosition.FacilityId with CInt rounds half to even, so 12D gives 12,
    ''' 2.5D gives 2 and 3.5D gives 4. A value outside the Integer range throws OverflowException at
    ''' that conversion.
    ''' </summary>
    Public Shared Property FacilityId() As Decimal
        Get
            Return mFacilityId
        End Get
        Set(value As Decimal)
            mFacilityId = value
        End Set
    End Property
    ''' <summary>
    ''' False can mean either that hinges were recorded as absent or that nothing was assigned yet.
    ''' The Boolean type cannot distinguish the two.
    ''' </summary>
    Public Shared Property hwHinge() As Boolean
        Get
            Return mhwHinge
        End Get
        Set(value As Boolean)
            mhwHinge = value
        End Set
    End Property

    Public Shared Property hwHingeFinishes() As String
        Get
            Return mhwHingeFinishes
        End Get
        Set(value As String)
            mhwHingeFinishes = value
        End Set
    End Property

    Public Shared Property hwHingeCompl() As String
        Get
            Return mhwHingeCompl
        End Get
        Set(value As String)
            mhwHingeCompl = value
        End Set
    End Property

    Public Shared Property hwHingeCost() As String
        Get
            Return mhwHingeCost
        End Get
        Set(value As String)
            mhwHingeCost = value
        End Set
    End Property

    Public Shared Property hwHingeLabor() As String
        Get
            Return mhwHingeLabor
        End Get
        Set(value As String)
            mhwHingeLabor = value
        End Set
    End Property

    ''' <summary>
    ''' Callers needing a number must parse this text. Integer.TryParse("12", n) yields 12, while
    ''' Nothing, an empty string or non-digit text makes TryParse return False and leaves n at 0.
    ''' </summary>
    Public Shared Property hwHingeQty() As String
        Get
            Return mhwHingeQty
        End Get
        Set(value As String)
            mhwHingeQty = value
        End Set
    End Property

    Public Shared Property hwHingeAdj() As String
        Get
            Return mhwHingeAdj
        End Get
        Set(value As String)
            mhwHingeAdj = value
        End Set
    End Property

    ''' <summary>
    ''' Closer presence flag. Its detail properties and hwCloserQty are stored independently of it.
    ''' </summary>
    Public Shared Property hwCloser() As Boolean
        Get
            Return mhwCloser
        End Get
        Set(value As Boolean)
            mhwCloser = value
        End Set
    End Property

    Public Shared Property hwCloserFinishes() As String
        Get
            Return mhwCloserFinishes
        End Get
        Set(value As String)
            mhwCloserFinishes = value
        End Set
    End Property

    Public Shared Property hwCloserCompl() As String
        Get
            Return mhwCloserCompl
        End Get
        Set(value As String)
            mhwCloserCompl = value
        End Set
    End Property

    Public Shared Property hwCloserCost() As String
        Get
            Return mhwCloserCost
        End Get
        Set(value As String)
            mhwCloserCost = value
        End Set
    End Property

    Public Shared Property hwCloserLabor() As String
        Get
            Return mhwCloserLabor
        End Get
        Set(value As String)
            mhwCloserLabor = value
        End Set
    End Property

    Public Shared Property hwCloserAdj() As String
        Get
            Return mhwCloserAdj
        End Get
        Set(value As String)
            mhwCloserAdj = value
        End Set
    End Property

    ''' <summary>
    ''' Lock presence flag. Its quantity lives in hwLockQty and its second compliance value in
    ''' hwLockCompliance.
    ''' </summary>
    Public Shared Property hwLocks() As Boolean
        Get
            Return mhwLocks
        End Get
        Set(value As Boolean)
            mhwLocks = value
        End Set
    End Property

    Public Shared Property hwLocksFinishes() As String
        Get
            Return mhwLocksFinishes
        End Get
        Set(value As String)
            mhwLocksFinishes = value
        End Set
    End Property

    Public Shared Property hwLocksCompl() As String
        Get
            Return mhwLocksCompl
        End Get
        Set(value As String)
            mhwLocksCompl = value
        End Set
    End Property

    Public Shared Property hwLocksCost() As String
        Get
            Return mhwLocksCost
        End Get
        Set(value As String)
            mhwLocksCost = value
        End Set
    End Property

    Public Shared Property hwLocksLabor() As String
        Get
            Return mhwLocksLabor
        End Get
        Set(value As String)
            mhwLocksLabor = value
        End Set
    End Property

    Public Shared Property hwLocksAdj() As String
        Get
            Return mhwLocksAdj
        End Get
        Set(value As String)
            mhwLocksAdj = value
        End Set
    End Property

    ''' <summary>
    ''' Protection presence flag. The matching label count is Protection_label_qty, declared near
    ''' the top of the properties, not beside these.
    ''' </summary>
    Public Shared Property hwProtection() As Boolean
        Get
            Return mhwProtection
        End Get
        Set(value As Boolean)
            mhwProtection = value
        End Set
    End Property

    Public Shared Property hwProtectionFinishes() As String
        Get
            Return mhwProtectionFinishes
        End Get
        Set(value As String)
            mhwProtectionFinishes = value
        End Set
    End Property

    Public Shared Property hwProtectionCompl() As String
        Get
            Return mhwProtectionCompl
        End Get
        Set(value As String)
            mhwProtectionCompl = value
        End Set
    End Property

    Public Shared Property hwProtectionCost() As String
        Get
            Return mhwProtectionCost
        End Get
        Set(value As String)
            mhwProtectionCost = value
        End Set
    End Property

    Public Shared Property hwProtectionLabor() As String
        Get
            Return mhwProtectionLabor
        End Get
        Set(value As String)
            mhwProtectionLabor = value
        End Set
    End Property

    Public Shared Property hwProtectionAdj() As String
        Get
            Return mhwProtectionAdj
        End Get
        Set(value As String)
            mhwProtectionAdj = value
        End Set
    End Property

    ''' <summary>
    ''' Returns a String, so a presence check must handle Nothing and empty text itself. It cannot
    ''' be read as True or False the way hwHinge or hwCloser can.
    ''' </summary>
    Public Shared Property hwStops() As String
        Get
            Return mhwStops
        End Get
        Set(value As String)
            mhwStops = value
        End Set
    End Property

    Public Shared Property hwStopsFinishes() As String
        Get
            Return mhwStopsFinishes
        End Get
        Set(value As String)
            mhwStopsFinishes = value
        End Set
    End Property

    Public Shared Property hwStopsCompl() As String
        Get
            Return mhwStopsCompl
        End Get
        Set(value As String)
            mhwStopsCompl = value
        End Set
    End Property

    Public Shared Property hwStopsCost() As String
        Get
            Return mhwStopsCost
        End Get
        Set(value As String)
            mhwStopsCost = value
        End Set
    End Property

    Public Shared Property hwStopsLabor() As String
        Get
            Return mhwStopsLabor
        End Get
        Set(value As String)
            mhwStopsLabor = value
        End Set
    End Property

    Public Shared Property hwStopsAdj() As String
        Get
            Return mhwStopsAdj
        End Get
        Set(value As String)
            mhwStopsAdj = value
        End Set
    End Property

    ''' <summary>
    ''' Door bottom presence flag. The W and Location strings below are stored regardless of its
    ''' value.
    ''' </summary>
    Public Shared Property hwDrBottom() As Boolean
        Get
            Return mhwDrBottom
        End Get
        Set(value As Boolean)
            mhwDrBottom = value
        End Set
    End Property

    Public Shared Property hwDrBottomFinishes() As String
        Get
            Return mhwDrBottomFinishes
        End Get
        Set(value As String)
            mhwDrBottomFinishes = value
        End Set
    End Property

    Public Shared Property hwDrBottomCompl() As String
        Get
            Return mhwDrBottomCompl
        End Get
        Set(value As String)
            mhwDrBottomCompl = value
        End Set
    End Property

    Public Shared Property hwDrBottomCost() As String
        Get
            Return mhwDrBottomCost
        End Get
        Set(value As String)
            mhwDrBottomCost = value
        End Set
    End Property

    Public Shared Property hwDrBottomLabor() As String
        Get
            Return mhwDrBottomLabor
        End Get
        Set(value As String)
            mhwDrBottomLabor = value
        End Set
    End Property

    ''' <summary>
    ''' Passes the text through unchanged. Any unit or numeric parsing is left to the caller.
    ''' </summary>
    Public Shared Property hwDrBottomW() As String
        Get
            Return mhwDrBottomW
        End Get
        Set(value As String)
            mhwDrBottomW = value
        End Set
    End Property

    Public Shared Property hwDrBottomAdj() As String
        Get
            Return mhwDrBottomAdj
        End Get
        Set(value As String)
            mhwDrBottomAdj = value
        End Set
    End Property

    Public Shared Property hwDrBottomLocation() As String
        Get
            Return mhwDrBottomLocation
        End Get
        Set(value As String)
            mhwDrBottomLocation = value
        End Set
    End Property

    ''' <summary>
    ''' Pair hardware presence flag. Its second adjustment and compliance values are
    ''' hwPairHardwareAdjustment and hwPairHardwareCompliance.
    ''' </summary>
    Public Shared Property hwPairHW() As Boolean
        Get
            Return mhwPairHW
        End Get
        Set(value As Boolean)
            mhwPairHW = value
        End Set
    End Property

    Public Shared Property hwPairHWFinishes() As String
        Get
            Return mhwPairHWFinishes
        End Get
        Set(value As String)
            mhwPairHWFinishes = value
        End Set
    End Property

    Public Shared Property hwPairHWCompl() As String
        Get
            Return mhwPairHWCompl
        End Get
        Set(value As String)
            mhwPairHWCompl = value
        End Set
    End Property

    Public Shared Property hwPairHWCost() As String
        Get
            Return mhwPairHWCost
        End Get
        Set(value As String)
            mhwPairHWCost = value
        End Set
    End Property

    Public Shared Property hwPairHWLabor() As String
        Get
            Return mhwPairHWLabor
        End Get
        Set(value As String)
            mhwPairHWLabor = value
        End Set
    End Property

    Public Shared Property hwPairHWAdj() As String
        Get
            Return mhwPairHWAdj
        End Get
        Set(value As String)
            mhwPairHWAdj = value
        End Set
    End Property

    ''' <summary>
    ''' Exit device presence flag. hwExitDeviceQty, hwExitDeviceULLabel and hwExitDeviceThruBolt are
    ''' kept whatever this flag holds.
    ''' </summary>
    Public Shared Property hwExitDevice() As Boolean
        Get
            Return mhwExitDevice
        End Get
        Set(value As Boolean)
            mhwExitDevice = value
        End Set
    End Property

    Public Shared Property hwExitDeviceFinishes() As String
        Get
            Return mhwExitDeviceFinishes
        End Get
        Set(value As String)
            mhwExitDeviceFinishes = value
        End Set
    End Property

    Public Shared Property hwExitDeviceCompl() As String
        Get
            Return mhwExitDeviceCompl
        End Get
        Set(value As String)
            mhwExitDeviceCompl = value
        End Set
    End Property

    Public Shared Property hwExitDeviceCost() As String
        Get
            Return mhwExitDeviceCost
        End Get
        Set(value As String)
            mhwExitDeviceCost = value
        End Set
    End Property

    Public Shared Property hwExitDeviceLabor() As String
        Get
            Return mhwExitDeviceLabor
        End Get
        Set(value As String)
            mhwExitDeviceLabor = value
        End Set
    End Property

    ''' <summary>
    ''' Int32 pass-through. For example, assigning 2 then reading returns 2, and an unset value
    ''' reads 0.
    ''' </summary>
    Public Shared Property hwExitDeviceQty() As Int32
        Get
            Return mhwExitDeviceQty
        End Get
        Set(value As Int32)
            mhwExitDeviceQty = value
        End Set
    End Property

    Public Shared Property hwExitDeviceAdj() As String
        Get
            Return mhwExitDeviceAdj
        End Get
        Set(value As String)
            mhwExitDeviceAdj = value
        End Set
    End Property

    ''' <summary>
    ''' Independent of hwULLabel. A form that shows both must read and write each one separately.
    ''' </summary>
    Public Shared Property hwExitDeviceULLabel() As String
        Get
            Return mhwExitDeviceULLabel
        End Get
        Set(value As String)
            mhwExitDeviceULLabel = value
        End Set
    End Property

    ''' <summary>
    ''' Separate from hwMissingScrewSmokeSeal and from the hwSeal group. Setting this flag changes
    ''' none of them.
    ''' </summary>
    Public Shared Property hwSmokeSeal() As Boolean
        Get
            Return mhwSmokeSeal
        End Get
        Set(value As Boolean)
            mhwSmokeSeal = value
        End Set
    End Property

    ''' <summary>
    ''' One of three independent S88 flags. Callers that need only one of them True at a time must
    ''' enforce that themselves.
    ''' </summary>
    Public Shared Property hwS88Damaged() As Boolean
        Get
            Return mhwS88Damaged
        End Get
        Set(value As Boolean)
            mhwS88Damaged = value
        End Set
    End Property

    Public Shared Property hwS88Replace() As Boolean
        Get
            Return mhwS88Replace
        End Get
        Set(value As Boolean)
            mhwS88Replace = value
        End Set
    End Property

    Public Shared Property hwS88Missing() As Boolean
        Get
            Return mhwS88Missing
        End Get
        Set(value As Boolean)
            mhwS88Missing = value
        End Set
    End Property

    ''' <summary>
    ''' The Inst properties mirror the S88 ones with an added Required flag. All four start False.
    ''' </summary>
    Public Shared Property hwInstRequired() As Boolean
        Get
            Return mhwInstRequired
        End Get
        Set(value As Boolean)
            mhwInstRequired = value
        End Set
    End Property

    Public Shared Property hwInstDamaged() As Boolean
        Get
            Return mhwInstDamaged
        End Get
        Set(value As Boolean)
            mhwInstDamaged = value
        End Set
    End Property

    Public Shared Property hwInstReplace() As Boolean
        Get
            Return mhwInstReplace
        End Get
        Set(value As Boolean)
            mhwInstReplace = value
        End Set
    End Property

    Public Shared Property hwInstMissing() As Boolean
        Get
            Return mhwInstMissing
        End Get
        Set(value As Boolean)
            mhwInstMissing = value
        End Set
    End Property

    ''' <summary>
    ''' Seal presence flag. Three of the seal detail properties below are named differently from
    ''' their fields.
    ''' </summary>
    Public Shared Property hwSeal() As Boolean
        Get
            Return mhwSeal
        End Get
        Set(value As Boolean)
            mhwSeal = value
        End Set
    End Property

    ''' <summary>
    ''' hwSealFinishes and hwSealAdj keep names matching their fields, unlike the three seal
    ''' properties between them.
    ''' </summary>
    Public Shared Property hwSealFinishes() As String
        Get
            Return mhwSealFinishes
        End Get
        Set(value As String)
            mhwSealFinishes = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes mhwSealCompl despite the different name.
    ''' </summary>
    Public Shared Property hwSealIntegrityCompl() As String
        Get
            Return mhwSealCompl
        End Get
        Set(value As String)
            mhwSealCompl = value
        End Set
    End Property

    ''' <summary>
    ''' Backed by mhwSealCost.
    ''' </summary>
    Public Shared Property hwIntegrityMaterialCost() As String
        Get
            Return mhwSealCost
        End Get
        Set(value As String)
            mhwSealCost = value
        End Set
    End Property

    ''' <summary>
    ''' Backed by mhwSealLabor.
    ''' </summary>
    Public Shared Property hwIntegrityLaborCost() As String
        Get
            Return mhwSealLabor
        End Get
        Set(value As String)
            mhwSealLabor = value
        End Set
    End Property

    ''' <summary>
    ''' Separate from hwSealAdjustment. The two values are stored and read independently.
    ''' </summary>
    Public Shared Property hwSealAdj() As String
        Get
            Return mhwSealAdj
        End Get
        Set(value As String)
            mhwSealAdj = value
        End Set
    End Property

    ''' <summary>
    ''' The general through-bolt answer, stored apart from hwExitDeviceThruBolt.
    ''' </summary>
    Public Shared Property hwThruBolt() As String
        Get
            Return mhwThruBolt
        End Get
        Set(value As String)
            mhwThruBolt = value
        End Set
    End Property

    ''' <summary>
    ''' Held as free text, so any yes/no meaning is up to the caller that writes and reads it.
    ''' </summary>
    Public Shared Property hwSelfClosing() As String
        Get
            Return mhwSelfClosing
        End Get
        Set(value As String)
            mhwSelfClosing = value
        End Set
    End Property

    Public Shared Property hwSelfLatching() As String
        Get
            Return mhwSelfLatching
        End Get
        Set(value As String)
            mhwSelfLatching = value
        End Set
    End Property

    Public Shared Property hwULLabel() As String
        Get
            Return mhwULLabel
        End Get
        Set(value As String)
            mhwULLabel = value
        End Set
    End Property

    Public Shared Property hwMissingScrews() As String
        Get
            Return mhwMissingScrews
        End Get
        Set(value As String)
            mhwMissingScrews = value
        End Set
    End Property

    Public Shared Property hwFirePen() As String
        Get
            Return mhwFirePen
        End Get
        Set(value As String)
            mhwFirePen = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the stored notes text, or Nothing if none was assigned.
    ''' </summary>
    Public Shared Property hwNotes() As String
        Get
            Return mhwNotes
        End Get
        Set(value As String)
            mhwNotes = value
        End Set
    End Property

    ''' <summary>
    ''' Record-level adjustment text. It is not derived from any per-item adjustment property.
    ''' </summary>
    Public Shared Property hwAdj() As String
        Get
            Return mhwAdj
        End Get
        Set(value As String)
            mhwAdj = value
        End Set
    End Property

    Public Shared Property hwAdjCost() As String
        Get
            Return mhwAdjCost
        End Get
        Set(value As String)
            mhwAdjCost = value
        End Set
    End Property

    ''' <summary>
    ''' First of the nine Adjustment properties, from hinge through seal. Each is a plain
    ''' pass-through to its own field, separate from the matching Adj property.
    ''' </summary>
    Public Shared Property hwHingeAdjustment() As String
        Get
            Return mhwHingeAdjustment
        End Get
        Set(value As String)
            mhwHingeAdjustment = value
        End Set
    End Property

    Public Shared Property hwCloserAdjustment() As String
        Get
            Return mhwCloserAdjustment
        End Get
        Set(value As String)
            mhwCloserAdjustment = value
        End Set
    End Property

    Public Shared Property hwLocksAdjustment() As String
        Get
            Return mhwLocksAdjustment
        End Get
        Set(value As String)
            mhwLocksAdjustment = value
        End Set
    End Property

    Public Shared Property hwProtectionAdjustment() As String
        Get
            Return mhwProtectionAdjustment
        End Get
        Set(value As String)
            mhwProtectionAdjustment = value
        End Set
    End Property

    Public Shared Property hwStopsAdjustment() As String
        Get
            Return mhwStopsAdjustment
        End Get
        Set(value As String)
            mhwStopsAdjustment = value
        End Set
    End Property

    Public Shared Property hwDoorBottomAdjustment() As String
        Get
            Return mhwDoorBottomAdjustment
        End Get
        Set(value As String)
            mhwDoorBottomAdjustment = value
        End Set
    End Property

    Public Shared Property hwPairHardwareAdjustment() As String
        Get
            Return mhwPairHardwareAdjustment
        End Get
        Set(value As String)
            mhwPairHardwareAdjustment = value
        End Set
    End Property

    Public Shared Property hwExitDeviceAdjustment() As String
        Get
            Return mhwExitDeviceAdjustment
        End Get
        Set(value As String)
            mhwExitDeviceAdjustment = value
        End Set
    End Property

    Public Shared Property hwSealAdjustment() As String
        Get
            Return mhwSealAdjustment
        End Get
        Set(value As String)
            mhwSealAdjustment = value
        End Set
    End Property

    ''' <summary>
    ''' Standalone string. Nothing else in the class reads or depends on it.
    ''' </summary>
    Public Shared Property hwHss2000() As String
        Get
            Return mhwHss2000
        End Get
        Set(value As String)
            mhwHss2000 = value
        End Set
    End Property

    Public Shared Property hwIntumescentSeal() As String
        Get
            Return mhwIntumescentSeal
        End Get
        Set(value As String)
            mhwIntumescentSeal = value
        End Set
    End Property

    Public Shared Property hwAuxHardwareCategory() As String
        Get
            Return mhwAuxHardwareCategory
        End Get
        Set(value As String)
            mhwAuxHardwareCategory = value
        End Set
    End Property

    Public Shared Property hwMissingScrewCloser() As Boolean
        Get
            Return mhwMissingScrewCloser
        End Get
        Set(value As Boolean)
            mhwMissingScrewCloser = value
        End Set
    End Property

    Public Shared Property hwMissingScrewDoorBottom() As Boolean
        Get
            Return mhwMissingScrewDoorBottom
        End Get
        Set(value As Boolean)
            mhwMissingScrewDoorBottom = value
        End Set
    End Property

    Public Shared Property hwMissingScrewHinge() As Boolean
        Get
            Return mhwMissingScrewHinge
        End Get
        Set(value As Boolean)
            mhwMissingScrewHinge = value
        End Set
    End Property

    Public Shared Property hwMissingScrewLock() As Boolean
        Get
            Return mhwMissingScrewLock
        End Get
        Set(value As Boolean)
            mhwMissingScrewLock = value
        End Set
    End Property

    Public Shared Property hwMissingScrewProtection() As Boolean
        Get
            Return mhwMissingScrewProtection
        End Get
        Set(value As Boolean)
            mhwMissingScrewProtection = value
        End Set
    End Property

    Public Shared Property hwMissingScrewSmokeSeal() As Boolean
        Get
            Return mhwMissingScrewSmokeSeal
        End Get
        Set(value As Boolean)
            mhwMissingScrewSmokeSeal = value
        End Set
    End Property

    ''' <summary>
    ''' The threshold and astragal missing-screw flags have no matching item group among the fields
    ''' here, unlike the hinge, closer, lock, protection, door bottom and smoke seal flags.
    ''' </summary>
    Public Shared Property hwMissingScrewThreshold() As Boolean
        Get
            Return mhwMissingScrewThreshold
        End Get
        Set(value As Boolean)
            mhwMissingScrewThreshold = value
        End Set
    End Property

    ''' <summary>
    ''' First of the eight Compliance properties, separate from the per-item Compl ones. For hinges,
    ''' hwHingeCompl and hwHingeCompliance may hold different text at the same time.
    ''' </summary>
    Public Shared Property hwHingeCompliance() As String
        Get
            Return mhwHingeCompliance
        End Get
        Set(value As String)
            mhwHingeCompliance = value
        End Set
    End Property

    Public Shared Property hwCloserCompliance() As String
        Get
            Return mhwCloserCompliance
        End Get
        Set(value As String)
            mhwCloserCompliance = value
        End Set
    End Property

    Public Shared Property hwLockCompliance() As String
        Get
            Return mhwLockCompliance
        End Get
        Set(value As String)
            mhwLockCompliance = value
        End Set
    End Property

    Public Shared Property hwProtectionCompliance() As String
        Get
            Return mhwProtectionCompliance
        End Get
        Set(value As String)
            mhwProtectionCompliance = value
        End Set
    End Property

    Public Shared Property hwStopCompliance() As String
        Get
            Return mhwStopCompliance
        End Get
        Set(value As String)
            mhwStopCompliance = value
        End Set
    End Property

    Public Shared Property hwDoorBottomCompliance() As String
        Get
            Return mhwDoorBottomCompliance
        End Get
        Set(value As String)
            mhwDoorBottomCompliance = value
        End Set
    End Property

    Public Shared Property hwPairHardwareCompliance() As String
        Get
            Return mhwPairHardwareCompliance
        End Get
        Set(value As String)
            mhwPairHardwareCompliance = value
        End Set
    End Property

    Public Shared Property hwExitDeviceCompliance() As String
        Get
            Return mhwExitDeviceCompliance
        End Get
        Set(value As String)
            mhwExitDeviceCompliance = value
        End Set
    End Property

    ''' <summary>
    ''' Pass-through for mhwFirePinIntegrity. It is not linked to hwFirePen.
    ''' </summary>
    Public Shared Property hwFirePinIntegrity() As String
        Get
            Return mhwFirePinIntegrity
        End Get
        Set(value As String)
            mhwFirePinIntegrity = value
        End Set
    End Property


End Class
