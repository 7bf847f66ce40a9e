' Holds one hardware survey record for a facility as a plain in-memory object. Each public
' property reads or writes exactly one private field, with no validation, calculation or database
' access inside the class. Fields are grouped by hardware category (hinges, closers, locks,
' protection, stops, door bottom, pair hardware, exit device, seal), and most categories pair a
' presence flag with finish, compliance, cost, labor and adjustment text. A second set of
' per-category quantity, missing-screw, adjustment and compliance values sits beside the first set
' and is stored independently of it. No call order is required, because the class only stores what
' callers assign; parsing, totals and persistence all happen outside it.
Option Strict Off
Imports System.Data.SqlClient

''' <summary>
''' The class has no constructor and no methods beyond its properties. A new instance therefore
''' starts with every String field set to Nothing, every Boolean set to False, and every Integer or
''' Decimal set to 0. Code that saves an instance without filling a value passes these defaults
''' along, and code that reads one must allow for Nothing in any text property.
''' </summary>
Public Class dalHardware

#Region " Class Member Declarations "
    ''' <summary>
    ''' mId is a Decimal, but its only accessor, HardwareId, takes and returns Integer. mFacilityId
    ''' stays Decimal end to end through FacilityId.
    ''' </summary>
    Private mId, mFacilityId As Decimal
    Private mhwHinge As Boolean
    Private mhwHingeFinishes As String
    Private mhwHingeCompl As String
    ''' <summary>
    ''' Cost and labor amounts are kept as text, not numbers, so nothing here checks that they
    ''' parse. A value such as "12.50" and a value that is not a number are both stored as given,
    ''' and any arithmetic on them is done by the calling code.
    ''' </summary>
    Private mhwHingeCost, mhwHingeLabor As String
    ''' <summary>
    ''' This quantity is text, while the closer, lock, stop, door bottom, exit device and protection
    ''' label quantities are Integer. A caller converting quantities must handle this one
    ''' separately.
    ''' </summary>
    Private mhwHingeQty As String
    Private mhwHingeAdj As String
    Private mhwCloser As Boolean
    Private mhwCloserFinishes As String
    Private mhwCloserCompl As String
    Private mhwCloserCost, mhwCloserLabor As String
    Private mhwCloserAdj As String
    Private mhwLocks As Boolean
    Private mhwLocksFinishes As String
    Private mhwLocksCompl As String
    Private mhwLocksCost, mhwLocksLabor As String
    Private mhwLocksAdj As String
    Private mhwProtection As Boolean
    Private mhwProtectionFinishes As String
    Private mhwProtectionCompl As String
    Private mhwProtectionCost, mhwProtectionLabor As String
    Private mhwProtectionAdj As String

    ''' <summary>
    ''' Integer count that reads as 0 when never set, so a reader cannot tell an unset count from an
    ''' entered zero.
    ''' </summary>
    Private mhwProtection_label_qty As Integer

    ''' <summary>
    ''' Stops use a String in the slot where the other categories use a Boolean presence flag. A
    ''' caller testing for stops must therefore compare text rather than read True or False.
    ''' </summary>
    Private mhwStops As String
    Private mhwStopsFinishes As String
    Private mhwStopsCompl As String
    Private mhwStopsCost, mhwStopsLabor As String
    Private mhwStopsAdj As String


    Private mhwDrBottom As Boolean
    Private mhwDrBottomFinishes As String
    Private mhwDrBottomCompl As String
    ''' <summary>
    ''' mhwDrBottomW is a third text value stored beside door bottom cost and labor. hwDrBottomW
    ''' exposes it unchanged.
    ''' </summary>
    Private mhwDrBottomCost, mhwDrBottomLabor, mhwDrBottomW As String
    Private mhwDrBottomAdj As String
    Private mhwDrBottomLocation As String
    Private mhwPairHW As Boolean
    Private mhwPairHWFinishes As String
    Private mhwPairHWCompl As String
    Private mhwPairHWCost, mhwPairHWLabor As String
    Private mhwPairHWAdj As String
    Private mhwExitDevice As Boolean
    Private mhwExitDeviceFinishes As String
    Private mhwExitDeviceCompl As String
    Private mhwExitDeviceCost, mhwExitDeviceLabor As String
    ''' <summary>
    ''' The exit device quantity is an Integer declared with the other exit device fields, not with
    ''' the quantity group at the end of this region.
    ''' </summary>
    Private mhwExitDeviceQty As Integer
    Private mhwExitDeviceAdj As String
    ''' <summary>
    ''' Stored apart from mhwULLabel, so the exit device label and the general label can hold
    ''' different values.
    ''' </summary>
    Private mhwExitDeviceULLabel As String
    Private mhwSmokeSeal As Boolean
    ''' <summary>
    ''' These are independent Booleans and no rule ties them together. A record can be marked
    ''' damaged, replace and missing at once, or none of them.
    ''' </summary>
    Private mhwS88Damaged, mhwS88Replace, mhwS88Missing As Boolean
    ''' <summary>
    ''' Same pattern as the S88 flags: four separate Booleans that the class never reconciles. For
    ''' example, hwInstRequired can be False while hwInstDamaged is True.
    ''' </summary>
    Private mhwInstRequired, mhwInstDamaged, mhwInstReplace, mhwInstMissing As Boolean
    ''' <summary>
    ''' The seal's compliance, cost and labor fields below are exposed under other names:
    ''' mhwSealCompl through hwSealIntegrityCompl, mhwSealCost through hwIntegrityMaterialCost, and
    ''' mhwSealLabor through hwIntegrityLaborCost.
    ''' </summary>
    Private mhwSeal As Boolean
    Private mhwSealFinishes As String
    Private mhwSealCompl As String
    Private mhwSealCost, mhwSealLabor As String
    Private mhwSealAdj As String
    Private mhwThruBolt As String
    Private mhwSelfClosing As String
    Private mhwSelfLatching As String
    Private mhwULLabel As String
    ''' <summary>
    ''' A single text value that is independent of the per-category missing screw Booleans declared
    ''' further down. Setting one never changes the others.
    ''' </summary>
    Private mhwMissingScrews As String
    Private mhwFirePen As String
    Private mhwNotes As String
    ''' <summary>
    ''' Door-level adjustment text and its cost, both held as strings. Neither is derived from the
    ''' per-category adjustment fields.
    ''' </summary>
    Private mhwAdj, mhwAdjCost As String
    ''' <summary>
    ''' The ...Adjustment fields are a second set of per-category values, separate from the ...Adj
    ''' fields above. For instance, hwHingeAdj and hwHingeAdjustment read and write different
    ''' fields.
    ''' </summary>
    Private mhwHingeAdjustment As String
    Private mhwCloserAdjustment As String
    Private mhwLocksAdjustment As String
    Private mhwProtectionAdjustment As String
    Private mhwStopsAdjustment As String
    Private mhwDoorBottomAdjustment As String
    Private mhwPairHardwareAdjustment As String
    Private mhwExitDeviceAdjustment As String
    Private mhwSealAdjustment As String
    Private mhwHss2000 As String
    Private mhwIntumescentSeal As String
    Private mhwAuxHardwareCategory As String
    ''' <summary>
    ''' One Boolean per component, each defaulting to False. An instance that was never filled in
    ''' therefore reports no missing screws anywhere.
    ''' </summary>
    Private mhwMissingScrewCloser As Boolean
    Private mhwMissingScrewHinge As Boolean
    Private mhwMissingScrewLock As Boolean
    Private mhwMissingScrewProtection As Boolean
    Private mhwMissingScrewDoorBottom As Boolean
    Private mhwMissingScrewThreshold As Boolean
    Private mhwMissingScrewAstragal As Boolean
    Private mhwMissingScrewSmokeSeal As Boolean
    ''' <summary>
    ''' The ...Compliance fields are separate from the ...Compl fields declared with each category,
    ''' so the two can disagree. Seal has no entry in this group; its compliance text exists only in
    ''' mhwSealCompl.
    ''' </summary>
    Private mhwHingeCompliance As String
    Private mhwCloserCompliance As String
    Private mhwLockCompliance As String
    Private mhwProtectionCompliance As String
    Private mhwStopCompliance As String
    Private mhwDoorBottomCompliance As String
    Private mhwPairHardwareCompliance As String
    Private mhwExitDeviceCompliance As String
    Private mhwFirePinIntegrity As String

    ''' <summary>
    ''' Kept apart from mhwThruBolt, so the exit device value and the general one are set and read
    ''' independently.
    ''' </summary>
    Private mhwExitDeviceThruBolt As String
    ''' <summary>
    ''' These quantities are Integer, unlike mhwHingeQty, and an unset value reads as 0 rather than
    ''' Nothing.
    ''' </summary>
    Private mhwCloserQty As Integer
    Private mhwLockQty As Integer
    Private mhwStopQty As Integer
    Private mhwDoorBottomQty As Integer
#End Region
    ''' <summary>
    ''' A plain pass-through to mhwExitDeviceThruBolt. Sitting outside the region blocks does not
    ''' change how it compiles or behaves.
    ''' </summary>
    Public Property hwExitDeviceThruBolt() As String
        Get
            Return mhwExitDeviceThruBolt
        End Get
        Set(ByVal value As String)
            mhwExitDeviceThruBolt = value
        End Set
    End Property
#Region " Class Property Declarations "
    ''' <summary>
    ''' The Integer value passed in widens to the Decimal field, and the getter narrows it back
    ''' implicitly; this compiles only because Option Strict is Off. This setter is the only writer
    ''' of mId, so the field always holds a whole number within Integer range and the round trip is
    ''' exact. Setting 42 stores 42D and reading returns 42, with no rounding or overflow.
    ''' </summary>
    Public Property HardwareId() As Integer
        Get
            Return mId
        End Get
        Set(ByVal Value As Integer)
            mId = Value
        End Set
    End Property

    ''' <summary>
    ''' Like every property in this class, the setter stores the value as given with no range check.
    ''' A negative count is accepted and returned unchanged.
    ''' </summary>
    Public Property Protection_label_qty() As Integer
        Get
            Return mhwProtection_label_qty
        End Get
        Set(ByVal Value As Integer)
            mhwProtection_label_qty = Value
        End Set
    End Property

    Public Property hwCloserQty() As Integer
        Get
            Return mhwCloserQty
        End Get
        Set(ByVal Value As Integer)
            mhwCloserQty = Value
        End Set
    End Property

    Public Property hwLockQty() As Integer
        Get
            Return mhwLockQty
        End Get
        Set(ByVal Value As Integer)
            mhwLockQty = Value
        End Set
    End Property


    Public Property hwStopQty() As Integer
        Get
            Return mhwStopQty
        End Get
        Set(ByVal Value As Integer)
            mhwStopQty = Value
        End Set
    End Property

    Public Property hwDoorBottomQty() As Integer
        Get
            Return mhwDoorBottomQty
        End Get
        Set(ByVal Value As Integer)
            mhwDoorBottomQty = Value
        End Set
    End Property

    ''' <summary>
    ''' Exposed with the same Decimal type as its field, so no conversion happens here, unlike
    ''' HardwareId.
    ''' </summary>
    Public Property FacilityId() As Decimal
        Get
            Return mFacilityId
        End Get
        Set(ByVal Value As Decimal)
            mFacilityId = Value
        End Set
    End Property

    ''' <summary>
    ''' Presence flag for hinges, with no link to the hinge detail fields. Setting it to False
    ''' leaves finishes, cost, labor, quantity and adjustment text as they were.
    ''' </summary>
    Public Property hwHinge() As Boolean
        Get
            Return mhwHinge
        End Get
        Set(ByVal Value As Boolean)
            mhwHinge = Value
        End Set
    End Property

    Public Property hwHingeFinishes() As String

        Get
            Return mhwHingeFinishes
        End Get

        Set(ByVal Value As String)
            mhwHingeFinishes = Value
        End Set
    End Property

    Public Property hwHingeCompl() As String
        Get
            Return mhwHingeCompl
        End Get
        Set(ByVal Value As String)
            mhwHingeCompl = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the text last assigned, or Nothing if it was never set. For example, an assigned
    ''' "12.50" comes back as the string "12.50", not as a number.
    ''' </summary>
    Public Property hwHingeCost() As String
        Get
            Return mhwHingeCost
        End Get
        Set(ByVal Value As String)
            mhwHingeCost = Value
        End Set
    End Property

    Public Property hwHingeLabor() As String
        Get
            Return mhwHingeLabor
        End Get
        Set(ByVal Value As String)
            mhwHingeLabor = Value
        End Set
    End Property

    ''' <summary>
    ''' Because the type is String, values such as "2" and "" are both stored without conversion. A
    ''' non-numeric entry raises no error here.
    ''' </summary>
    Public Property hwHingeQty() As String  'Removed integer data Type for edit command
        Get
            Return mhwHingeQty
        End Get
        Set(ByVal value As String)
            mhwHingeQty = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes mhwHingeAdj only. The hinge value behind hwHingeAdjustment is a different
    ''' field.
    ''' </summary>
    Public Property hwHingeAdj() As String
        Get
            Return mhwHingeAdj
        End Get
        Set(ByVal Value As String)
            mhwHingeAdj = Value
        End Set
    End Property

    ''' <summary>
    ''' Follows the same flag-plus-details pattern as hinges. The closer quantity is not in this
    ''' block; it is in hwCloserQty, which is an Integer.
    ''' </summary>
    Public Property hwCloser() As Boolean
        Get
            Return mhwCloser
        End Get
        Set(ByVal Value As Boolean)
            mhwCloser = Value
        End Set
    End Property

    Public Property hwCloserFinishes() As String
        Get
            Return mhwCloserFinishes
        End Get
        Set(ByVal Value As String)
            mhwCloserFinishes = Value
        End Set
    End Property

    Public Property hwCloserCompl() As String
        Get
            Return mhwCloserCompl
        End Get
        Set(ByVal Value As String)
            mhwCloserCompl = Value
        End Set
    End Property

    Public Property hwCloserCost() As String
        Get
            Return mhwCloserCost
        End Get
        Set(ByVal Value As String)
            mhwCloserCost = Value
        End Set
    End Property

    Public Property hwCloserLabor() As String
        Get
            Return mhwCloserLabor
        End Get
        Set(ByVal Value As String)
            mhwCloserLabor = Value
        End Set
    End Property

    Public Property hwCloserAdj() As String
        Get
            Return mhwCloserAdj
        End Get
        Set(ByVal Value As String)
            mhwCloserAdj = Value
        End Set
    End Property

    ''' <summary>
    ''' The lock quantity is in hwLockQty, and a second lock compliance value is in
    ''' hwLockCompliance, apart from hwLocksCompl here.
    ''' </summary>
    Public Property hwLocks() As Boolean
        Get
            Return mhwLocks
        End Get
        Set(ByVal Value As Boolean)
            mhwLocks = Value
        End Set
    End Property

    Public Property hwLocksFinishes() As String
        Get
            Return mhwLocksFinishes
        End Get
        Set(ByVal Value As String)
            mhwLocksFinishes = Value
        End Set
    End Property

    Public Property hwLocksCompl() As String
        Get
            Return mhwLocksCompl
        End Get
        Set(ByVal Value As String)
            mhwLocksCompl = Value
        End Set
    End Property

    Public Property hwLocksCost() As String
        Get
            Return mhwLocksCost
        End Get
        Set(ByVal Value As String)
            mhwLocksCost = Value
        End Set
    End Property

    Public Property hwLocksLabor() As String
        Get
            Return mhwLocksLabor
        End Get
        Set(ByVal Value As String)
            mhwLocksLabor = Value
        End Set
    End Property

    Public Property hwLocksAdj() As String
        Get
            Return mhwLocksAdj
        End Get
        Set(ByVal Value As String)
            mhwLocksAdj = Value
        End Set
    End Property


    ''' <summary>
    ''' Protection's count is held in Protection_label_qty rather than in a ...Qty property in this
    ''' block.
    ''' </summary>
    Public Property hwProtection() As Boolean
        Get
            Return mhwProtection
        End Get
        Set(ByVal Value As Boolean)
            mhwProtection = Value
        End Set
    End Property

    Public Property hwProtectionFinishes() As String
        Get
            Return mhwProtectionFinishes
        End Get
        Set(ByVal Value As String)
            mhwProtectionFinishes = Value
        End Set
    End Property

    Public Property hwProtectionCompl() As String
        Get
            Return mhwProtectionCompl
        End Get
        Set(ByVal Value As String)
            mhwProtectionCompl = Value
        End Set
    End Property

    Public Property hwProtectionCost() As String
        Get
            Return mhwProtectionCost
        End Get
        Set(ByVal Value As String)
            mhwProtectionCost = Value
        End Set
    End Property

    Public Property hwProtectionLabor() As String
        Get
            Return mhwProtectionLabor
        End Get
        Set(ByVal Value As String)
            mhwProtectionLabor = Value
        End Set
    End Property

    Public Property hwProtectionAdj() As String
        Get
            Return mhwProtectionAdj
        End Get
        Set(ByVal Value As String)
            mhwProtectionAdj = Value
        End Set
    End Property

    ''' <summary>
    ''' Text rather than Boolean, although it sits where hwHinge and hwCloser sit in their groups.
    ''' An unset value reads as Nothing, not False.
    ''' </summary>
    Public Property hwStops() As String
        Get
            Return mhwStops
        End Get
        Set(ByVal Value As String)
            mhwStops = Value
        End Set
    End Property

    Public Property hwStopsFinishes() As String
        Get
            Return mhwStopsFinishes
        End Get
        Set(ByVal Value As String)
            mhwStopsFinishes = Value
        End Set
    End Property

    Public Property hwStopsCompl() As String
        Get
            Return mhwStopsCompl
        End Get
        Set(ByVal Value As String)
            mhwStopsCompl = Value
        End Set
    End Property

    Public Property hwStopsCost() As String
        Get
            Return mhwStopsCost
        End Get
        Set(ByVal Value As String)
            mhwStopsCost = Value
        End Set
    End Property

    Public Property hwStopsLabor() As String
        Get
            Return mhwStopsLabor
        End Get
        Set(ByVal Value As String)
            mhwStopsLabor = Value
        End Set
    End Property

    Public Property hwStopsAdj() As String
        Get
            Return mhwStopsAdj
        End Get
        Set(ByVal Value As String)
            mhwStopsAdj = Value
        End Set
    End Property

    ''' <summary>
    ''' The door bottom count is in hwDoorBottomQty, and a separate compliance value is in
    ''' hwDoorBottomCompliance.
    ''' </summary>
    Public Property hwDrBottom() As Boolean
        Get
            Return mhwDrBottom
        End Get
        Set(ByVal Value As Boolean)
            mhwDrBottom = Value
        End Set
    End Property

    Public Property hwDrBottomFinishes() As String
        Get
            Return mhwDrBottomFinishes
        End Get
        Set(ByVal Value As String)
            mhwDrBottomFinishes = Value
        End Set
    End Property

    Public Property hwDrBottomCompl() As String
        Get
            Return mhwDrBottomCompl
        End Get
        Set(ByVal Value As String)
            mhwDrBottomCompl = Value
        End Set
    End Property

    Public Property hwDrBottomCost() As String
        Get
            Return mhwDrBottomCost
        End Get
        Set(ByVal Value As String)
            mhwDrBottomCost = Value
        End Set
    End Property

    Public Property hwDrBottomLabor() As String
        Get
            Return mhwDrBottomLabor
        End Get
        Set(ByVal Value As String)
            mhwDrBottomLabor = Value
        End Set
    End Property

    ''' <summary>
    ''' Passes the third door bottom text field through unchanged; no relation to cost or labor is
    ''' computed.
    ''' </summary>
    Public Property hwDrBottomW() As String
        Get
            Return mhwDrBottomW
        End Get
        Set(ByVal Value As String)
            mhwDrBottomW = Value
        End Set
    End Property

    Public Property hwDrBottomAdj() As String
        Get
            Return mhwDrBottomAdj
        End Get
        Set(ByVal Value As String)
            mhwDrBottomAdj = Value
        End Set
    End Property


    Public Property hwDrBottomLocation() As String
        Get
            Return mhwDrBottomLocation
        End Get
        Set(ByVal Value As String)
            mhwDrBottomLocation = Value
        End Set
    End Property


    ''' <summary>
    ''' Pair hardware has no quantity property, only this flag and its text details. Its second
    ''' compliance value is in hwPairHardwareCompliance.
    ''' </summary>
    Public Property hwPairHW() As Boolean
        Get
            Return mhwPairHW
        End Get
        Set(ByVal Value As Boolean)
            mhwPairHW = Value
        End Set
    End Property

    Public Property hwPairHWFinishes() As String
        Get
            Return mhwPairHWFinishes
        End Get
        Set(ByVal Value As String)
            mhwPairHWFinishes = Value
        End Set
    End Property

    Public Property hwPairHWCompl() As String
        Get
            Return mhwPairHWCompl
        End Get
        Set(ByVal Value As String)
            mhwPairHWCompl = Value
        End Set
    End Property

    Public Property hwPairHWCost() As String
        Get
            Return mhwPairHWCost
        End Get
        Set(ByVal Value As String)
            mhwPairHWCost = Value
        End Set
    End Property

    Public Property hwPairHWLabor() As String
        Get
            Return mhwPairHWLabor
        End Get
        Set(ByVal Value As String)
            mhwPairHWLabor = Value
        End Set
    End Property

    Public Property hwPairHWAdj() As String
        Get
            Return mhwPairHWAdj
        End Get
        Set(ByVal Value As String)
            mhwPairHWAdj = Value
        End Set
    End Property

    Public Property hwExitDevice() As Boolean
        Get
            Return mhwExitDevice
        End Get
        Set(ByVal Value As Boolean)
            mhwExitDevice = Value
        End Set
    End Property

    Public Property hwExitDeviceFinishes() As String
        Get
            Return mhwExitDeviceFinishes
        End Get
        Set(ByVal Value As String)
            mhwExitDeviceFinishes = Value
        End Set
    End Property

    Public Property hwExitDeviceCompl() As String
        Get
            Return mhwExitDeviceCompl
        End Get
        Set(ByVal Value As String)
            mhwExitDeviceCompl = Value
        End Set
    End Property

    Public Property hwExitDeviceCost() As String
        Get
            Return mhwExitDeviceCost
        End Get
        Set(ByVal Value As String)
            mhwExitDeviceCost = Value
        End Set
    End Property

    Public Property hwExitDeviceLabor() As String
        Get
            Return mhwExitDeviceLabor
        End Get
        Set(ByVal Value As String)
            mhwExitDeviceLabor = Value
        End Set
    End Property

    ''' <summary>
    ''' Integer, so an unset exit device quantity reads as 0.
    ''' </summary>
    Public Property hwExitDeviceQty() As Integer
        Get
            Return mhwExitDeviceQty
        End Get
        Set(ByVal Value As Integer)
            mhwExitDeviceQty = Value
        End Set
    End Property


    Public Property hwExitDeviceAdj() As String
        Get
            Return mhwExitDeviceAdj
        End Get
        Set(ByVal Value As String)
            mhwExitDeviceAdj = Value
        End Set
    End Property

    ''' <summary>
    ''' Independent of hwULLabel, which reads a different field.
    ''' </summary>
    Public Property hwExitDeviceULLabel() As String
        Get
            Return mhwExitDeviceULLabel
        End Get
        Set(ByVal Value As String)
            mhwExitDeviceULLabel = Value
        End Set
    End Property


    ''' <summary>
    ''' Smoke seal presence is a Boolean separate from hwSeal and from hwMissingScrewSmokeSeal. The
    ''' class keeps no link among the three.
    ''' </summary>
    Public Property hwSmokeSeal() As Boolean
        Get
            Return mhwSmokeSeal
        End Get
        Set(ByVal Value As Boolean)
            mhwSmokeSeal = Value
        End Set
    End Property

    ''' <summary>
    ''' The three S88 properties each map to their own field, so setting one never clears another.
    ''' </summary>
    Public Property hwS88Damaged() As Boolean
        Get
            Return mhwS88Damaged
        End Get
        Set(ByVal Value As Boolean)
            mhwS88Damaged = Value
        End Set
    End Property

    Public Property hwS88Replace() As Boolean
        Get
            Return mhwS88Replace
        End Get
        Set(ByVal Value As Boolean)
            mhwS88Replace = Value
        End Set
    End Property

    Public Property hwS88Missing() As Boolean
        Get
            Return mhwS88Missing
        End Get
        Set(ByVal Value As Boolean)
            mhwS88Missing = Value
        End Set
    End Property

    ''' <summary>
    ''' Four independent flags, each stored exactly as assigned.
    ''' </summary>
    Public Property hwInstRequired() As Boolean
        Get
            Return mhwInstRequired
        End Get
        Set(ByVal Value As Boolean)
            mhwInstRequired = Value
        End Set
    End Property

    Public Property hwInstDamaged() As Boolean
        Get
            Return mhwInstDamaged
        End Get
        Set(ByVal Value As Boolean)
            mhwInstDamaged = Value
        End Set
    End Property

    Public Property hwInstReplace() As Boolean
        Get
            Return mhwInstReplace
        End Get
        Set(ByVal Value As Boolean)
            mhwInstReplace = Value
        End Set
    End Property

    Public Property hwInstMissing() As Boolean
        Get
            Return mhwInstMissing
        End Get
        Set(ByVal Value As Boolean)
            mhwInstMissing = Value
        End Set
    End Property

    ''' <summary>
    ''' Seal group flag. The seal's compliance, cost and labor are reached through properties whose
    ''' names do not start with hwSeal.
    ''' </summary>
    Public Property hwSeal() As Boolean
        Get
            Return mhwSeal
        End Get
        Set(ByVal Value As Boolean)
            mhwSeal = Value
        End Set
    End Property

    Public Property hwSealFinishes() As String
        Get
            Return mhwSealFinishes
        End Get
        Set(ByVal Value As String)
            mhwSealFinishes = Value
        End Set
    End Property

    ''' <summary>
    ''' Backed by mhwSealCompl, so despite its name this is the seal group's compliance text.
    ''' </summary>
    Public Property hwSealIntegrityCompl() As String
        Get
            Return mhwSealCompl
        End Get
        Set(ByVal Value As String)
            mhwSealCompl = Value
        End Set
    End Property

    ''' <summary>
    ''' Backed by mhwSealCost, the seal group's cost field.
    ''' </summary>
    Public Property hwIntegrityMaterialCost() As String
        Get
            Return mhwSealCost
        End Get
        Set(ByVal Value As String)
            mhwSealCost = Value
        End Set
    End Property

    ''' <summary>
    ''' Backed by mhwSealLabor, the seal group's labor field.
    ''' </summary>
    Public Property hwIntegrityLaborCost() As String
        Get
            Return mhwSealLabor
        End Get
        Set(ByVal Value As String)
            mhwSealLabor = Value
        End Set
    End Property

    Public Property hwSealAdj() As String
        Get
            Return mhwSealAdj
        End Get
        Set(ByVal Value As String)
            mhwSealAdj = Value
        End Set
    End Property

    Public Property hwThruBolt() As String
        Get
            Return mhwThruBolt
        End Get
        Set(ByVal Value As String)
            mhwThruBolt = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored as text rather than Boolean, so whatever string the caller supplies is kept
    ''' unchecked.
    ''' </summary>
    Public Property hwSelfClosing() As String
        Get
            Return mhwSelfClosing
        End Get
        Set(ByVal Value As String)
            mhwSelfClosing = Value
        End Set
    End Property

    ''' <summary>
    ''' Also text, and independent of hwSelfClosing.
    ''' </summary>
    Public Property hwSelfLatching() As String
        Get
            Return mhwSelfLatching
        End Get
        Set(ByVal Value As String)
            mhwSelfLatching = Value
        End Set
    End Property

    Public Property hwULLabel() As String
        Get
            Return mhwULLabel
        End Get
        Set(ByVal Value As String)
            mhwULLabel = Value
        End Set
    End Property

    ''' <summary>
    ''' Summary text that is not computed from the per-component hwMissingScrew... Booleans.
    ''' </summary>
    Public Property hwMissingScrews() As String
        Get
            Return mhwMissingScrews
        End Get
        Set(ByVal Value As String)
            mhwMissingScrews = Value
        End Set
    End Property

    Public Property hwFirePen() As String
        Get
            Return mhwFirePen
        End Get
        Set(ByVal Value As String)
            mhwFirePen = Value
        End Set
    End Property

    ''' <summary>
    ''' Free text stored as assigned; no length limit or trimming is applied here.
    ''' </summary>
    Public Property hwNotes() As String
        Get
            Return mhwNotes
        End Get
        Set(ByVal Value As String)
            mhwNotes = Value
        End Set
    End Property

    ''' <summary>
    ''' Door-level adjustment text, not a total of the per-category ...Adj or ...Adjustment values.
    ''' </summary>
    Public Property hwAdj() As String
        Get
            Return mhwAdj
        End Get
        Set(ByVal Value As String)
            mhwAdj = Value
        End Set
    End Property


    ''' <summary>
    ''' Adjustment cost kept as text, so callers parse it before any arithmetic.
    ''' </summary>
    Public Property hwAdjCost() As String
        Get
            Return mhwAdjCost
        End Get
        Set(ByVal Value As String)
            mhwAdjCost = Value
        End Set
    End Property

    ''' <summary>
    ''' The first of the ...Adjustment properties; each one reads a field distinct from the matching
    ''' ...Adj property.
    ''' </summary>
    Public Property hwHingeAdjustment() As String
        Get
            Return mhwHingeAdjustment
        End Get
        Set(ByVal Value As String)
            mhwHingeAdjustment = Value
        End Set
    End Property

    Public Property hwCloserAdjustment() As String
        Get
            Return mhwCloserAdjustment
        End Get
        Set(ByVal Value As String)
            mhwCloserAdjustment = Value
        End Set
    End Property

    Public Property hwLocksAdjustment() As String
        Get
            Return mhwLocksAdjustment
        End Get
        Set(ByVal Value As String)
            mhwLocksAdjustment = Value
        End Set
    End Property

    Public Property hwProtectionAdjustment() As String
        Get
            Return mhwProtectionAdjustment
        End Get
        Set(ByVal Value As String)
            mhwProtectionAdjustment = Value
        End Set
    End Property

    Public Property hwStopsAdjustment() As String
        Get
            Return mhwStopsAdjustment
        End Get
        Set(ByVal Value As String)
            mhwStopsAdjustment = Value
        End Set
    End Property

    Public Property hwDoorBottomAdjustment() As String
        Get
            Return mhwDoorBottomAdjustment
        End Get
        Set(ByVal Value As String)
            mhwDoorBottomAdjustment = Value
        End Set
    End Property

    Public Property hwPairHardwareAdjustment() As String
        Get
            Return mhwPairHardwareAdjustment
        End Get
        Set(ByVal Value As String)
            mhwPairHardwareAdjustment = Value
        End Set
    End Property

    Public Property hwExitDeviceAdjustment() As String
        Get
            Return mhwExitDeviceAdjustment
        End Get
        Set(ByVal Value As String)
            mhwExitDeviceAdjustment = Value
        End Set
    End Property

    Public Property hwSealAdjustment() As String
        Get
            Return mhwSealAdjustment
        End Get
        Set(ByVal Value As String)
            mhwSealAdjustment = Value
        End Set
    End Property

    Public Property hwHss2000() As String
        Get
            Return mhwHss2000
        End Get
        Set(ByVal Value As String)
            mhwHss2000 = Value
        End Set
    End Property

    Public Property hwIntumescentSeal() As String
        Get
            Return mhwIntumescentSeal
        End Get
        Set(ByVal Value As String)
            mhwIntumescentSeal = Value
        End Set
    End Property

    Public Property hwAuxHardwareCategory() As String
        Get
            Return mhwAuxHardwareCategory
        End Get
        Set(ByVal Value As String)
            mhwAuxHardwareCategory = Value
        End Set
    End Property

    ''' <summary>
    ''' The property order here differs from the field order, which has no effect. Each property
    ''' maps to the field with the same name plus the m prefix.
    ''' </summary>
    Public Property hwMissingScrewCloser() As Boolean
        Get
            Return mhwMissingScrewCloser
        End Get
        Set(ByVal Value As Boolean)
            mhwMissingScrewCloser = Value
        End Set
    End Property


    Public Property hwMissingScrewDoorBottom() As Boolean
        Get
            Return mhwMissingScrewDoorBottom
        End Get
        Set(ByVal Value As Boolean)
            mhwMissingScrewDoorBottom = Value
        End Set
    End Property

    Public Property hwMissingScrewHinge() As Boolean
        Get
            Return mhwMissingScrewHinge
        End Get
        Set(ByVal Value As Boolean)
            mhwMissingScrewHinge = Value
        End Set
    End Property

    Public Property hwMissingScrewLock() As Boolean
        Get
            Return mhwMissingScrewLock
        End Get
        Set(ByVal Value As Boolean)
            mhwMissingScrewLock = Value
        End Set
    End Property

    Public Property hwMissingScrewProtection() As Boolean
        Get
            Return mhwMissingScrewProtection
        End Get
        Set(ByVal Value As Boolean)
            mhwMissingScrewProtection = Value
        End Set
    End Property

    Public Property hwMissingScrewSmokeSeal() As Boolean
        Get
            Return mhwMissingScrewSmokeSeal
        End Get
        Set(ByVal Value As Boolean)
            mhwMissingScrewSmokeSeal = Value
        End Set
    End Property

    Public Property hwMissingScrewThreshold() As Boolean
        Get
            Return mhwMissingScrewThreshold
        End Get
        Set(ByVal Value As Boolean)
            mhwMissingScrewThreshold = Value
        End Set
    End Property

    ''' <summary>
    ''' The first of the second compliance set; these values are stored independently of the
    ''' ...Compl properties in each category block.
    ''' </summary>
    Public Property hwHingeCompliance() As String
        Get
            Return mhwHingeCompliance
        End Get
        Set(ByVal Value As String)
            mhwHingeCompliance = Value
        End Set
    End Property

    Public Property hwCloserCompliance() As String
        Get
            Return mhwCloserCompliance
        End Get
        Set(ByVal Value As String)
            mhwCloserCompliance = Value
        End Set
    End Property

    Public Property hwLockCompliance() As String
        Get
            Return mhwLockCompliance
        End Get
        Set(ByVal Value As String)
            mhwLockCompliance = Value
        End Set
    End Property

    Public Property hwProtectionCompliance() As String
        Get
            Return mhwProtectionCompliance
        End Get
        Set(ByVal Value As String)
            mhwProtectionCompliance = Value
        End Set
    End Property

    Public Property hwStopCompliance() As String
        Get
            Return mhwStopCompliance
        End Get
        Set(ByVal Value As String)
            mhwStopCompliance = Value
        End Set
    End Property

    Public Property hwDoorBottomCompliance() As String
        Get
            Return mhwDoorBottomCompliance
        End Get
        Set(ByVal Value As String)
            mhwDoorBottomCompliance = Value
        End Set
    End Property

    Public Property hwPairHardwareCompliance() As String
        Get
            Return mhwPairHardwareCompliance
        End Get
        Set(ByVal Value As String)
            mhwPairHardwareCompliance = Value
        End Set
    End Property

    Public Property hwExitDeviceCompliance() As String
        Get
            Return mhwExitDeviceCompliance
        End Get
        Set(ByVal Value As String)
            mhwExitDeviceCompliance = Value
        End Set
    End Property

    ''' <summary>
    ''' A text value with no matching ...Compl field, declared alongside the compliance group.
    ''' </summary>
    Public Property hwFirePinIntegrity() As String
        Get
            Return mhwFirePinIntegrity
        End Get
        Set(ByVal Value As String)
            mhwFirePinIntegrity = Value
        End Set
    End Property

    ''' <summary>
    ''' The last missing screw flag. Astragal has no other field in this class besides this one.
    ''' </summary>
    Public Property hwMissingScrewAstragal() As Boolean
        Get
            Return mhwMissingScrewAstragal
        End Get
        Set(ByVal Value As Boolean)
            mhwMissingScrewAstragal = Value
        End Set
    End Property

#End Region


End Class
