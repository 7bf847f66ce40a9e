' Holds one survey record as plain in-memory state. It carries identification and location values
' (FacilityId, Line, LPID, Facility, Building, Floor, Door), a creation date, and three prefixed
' groups of fields: frm, dr (headed Door below) and hw. The frm and dr groups contain only Boolean
' flags and strings; hw also holds two Integer quantities. Each property reads or writes exactly
' one private field, converting a value only in ID, and nothing validates, links or recalculates
' values, so properties can be set in any order. No database code is present, so the code that
' fills or saves an instance decides what each string means and which column it maps to.
Imports System.Math
''' <summary>
''' Built empty and filled one property at a time. A new instance has every String set to Nothing,
''' every Boolean False, every Integer 0 and CreatedDate at Date.MinValue. Code that concatenates or
''' compares these strings must allow for Nothing.
''' </summary>
Public Class dalOfficeReport

#Region "Private Variables Region"
    ''' <summary>
    ''' The field is Decimal while the ID property is Integer. Only the ID setter writes it, so it
    ''' always holds a whole number within Integer range and the getter's narrowing never rounds or
    ''' overflows. For example, setting ID to 42 stores 42D, and reading it returns 42.
    ''' </summary>
    Private mId As Decimal
    ''' <summary>
    ''' Defaults to 0 until assigned. The class never checks it against Facility or any other field.
    ''' </summary>
    Private mFacilityId As Integer
    ''' <summary>
    ''' Integer with a default of 0. Nothing in the class assigns or increments it, so any numbering
    ''' comes from callers.
    ''' </summary>
    Private mLine As Integer
    ''' <summary>
    ''' Stored exactly as given. No length, format or uniqueness check happens here.
    ''' </summary>
    Private mLPID As String
    Private mFacility As String
    Private mBuilding As String
    Private mFloor As String
    Private mDoor As String
    ''' <summary>
    ''' Date is a value type, so this field is never Nothing. An instance whose date was never set
    ''' reads Date.MinValue, and callers testing for "not set" have to compare against that value.
    ''' </summary>
    Private mCreatedDate As Date

    ''' <summary>
    ''' The frm fields start here. They are strings and Booleans, and no code requires a string to
    ''' be filled only when a related flag is True.
    ''' </summary>
    Private mfrmType As String
    Private mfrmMaterials As String
    Private mfrmLabel As String
    Private mfrmRecert As String
    ''' <summary>
    ''' Setting the transom flag to False does not clear frmTransomW, frmTransomH,
    ''' frmTransomWireGlass or frmTransomLabel. Each keeps whatever was last assigned.
    ''' </summary>
    Private mfrmTransom As Boolean
    ''' <summary>
    ''' Width and height are kept as text, so "36" and "36 in" are both accepted. Any numeric
    ''' parsing happens in the code that reads them.
    ''' </summary>
    Private mfrmTransomW As String
    Private mfrmTransomH As String
    ''' <summary>
    ''' This is a String, whereas drVisionWireGlass is a Boolean. Code that copies between the two
    ''' must convert explicitly.
    ''' </summary>
    Private mfrmTransomWireGlass As String
    Private mfrmTransomLabel As Boolean
    Private mfrmSideLight As Boolean
    ''' <summary>
    ''' The damage flag and the Descr, Material and Labor strings below are independent fields; none
    ''' is derived from another.
    ''' </summary>
    Private mfrmDamage As Boolean
    Private mfrmDamageDescr As String
    Private mfrmDamageMaterial As String
    Private mfrmDamageLabor As String
    Private mfrmExtHoles As Boolean
    Private mfrmExtHolesDescr As String
    ''' <summary>
    ''' The labor and material values in this class are strings, so no total is computed here and a
    ''' non-numeric entry is stored unchanged.
    ''' </summary>
    Private mfrmExtHolesLabor As String
    ''' <summary>
    ''' frmDW is a single string kept apart from the two sets of fields below that begin frmDWExt
    ''' and frmDWCus; no code links them.
    ''' </summary>
    Private mfrmDW As String
    Private mfrmDWExtW As String
    Private mfrmDWExtH As String
    Private mfrmDWExtR As String
    Private mfrmDWExtDescr As String
    Private mfrmDWExtMaterial As String
    Private mfrmDWExtLabor As String
    ''' <summary>
    ''' The frmDWCus fields repeat the W, H and R pattern of the frmDWExt fields, and add an Install
    ''' string instead of Descr, Material and Labor.
    ''' </summary>
    Private mfrmDWCusW As String
    Private mfrmDWCusH As String
    Private mfrmDWCusR As String
    Private mfrmDWCusInstall As String
    Private mfrmNotes As String
    Private mfrmDWDescr As String
    ''' <summary>
    ''' Held as a String like the other cost fields. Arithmetic requires the caller to parse it
    ''' first.
    ''' </summary>
    Private mfrmDWCost As String
    ''' <summary>
    ''' The name uses ExHoles while the nearby fields use ExtHoles. VB resolves members by name
    ''' only, so both spellings must be kept exactly as written wherever they are used.
    ''' </summary>
    Private mfrmExHolesMaterial As String
    ''' <summary>
    ''' A Boolean that defaults to False on every new instance.
    ''' </summary>
    Private mfrmADA As Boolean

    ''' <summary>
    ''' The dr fields start here. Unlike the frm group there is no Boolean drDamage flag, so only
    ''' the damage strings record damage for this group.
    ''' </summary>
    Private mdrW As String
    Private mdrH As String
    Private mdrMaterial As String
    Private mdrHandling As String
    Private mdrLabel As String
    Private mdrRecert As String
    ''' <summary>
    ''' The smoke-label and pressure-label flags are separate Booleans; both can be True together.
    ''' </summary>
    Private mdrSmokeLabel As Boolean
    Private mdrPressureLabel As Boolean
    ''' <summary>
    ''' drVisionLight, drVisionWireGlass and drVisionGlassCut are three unrelated Booleans, and the
    ''' vision strings are not cleared when drVisionLight is False.
    ''' </summary>
    Private mdrVisionLight As Boolean
    Private mdrVisionCompl As String
    Private mdrVisionMaterial As String
    Private mdrVisionLabor As String
    Private mdrVisionWireGlass As Boolean
    ''' <summary>
    ''' A Boolean followed by size, description, material and labor strings. No code ties these
    ''' strings to the flag.
    ''' </summary>
    Private mdrExMargin As Boolean
    Private mdrExMarginSize As String
    Private mdrExMarginDescr As String
    Private mdrExMarginMaterial As String
    Private mdrExMarginLabor As String
    ''' <summary>
    ''' Two flags, drExUnderCut and drExUnderCutBottom, each come with their own size string, while
    ''' the Other, Descr, Material and Labor strings are shared by both.
    ''' </summary>
    Private mdrExUnderCut As Boolean
    Private mdrExUnderCutSizeUnder As String
    Private mdrExUnderCutBottom As Boolean
    Private mdrExUnderCutSizeBottom As String
    Private mdrExUnderCutOther As String
    Private mdrExUnderCutDescr As String
    Private mdrExUnderCutMaterial As String
    Private mdrExUnderCutLabor As String
    Private mdrDamageDescr As String
    ''' <summary>
    ''' Spelled with a lowercase m, unlike the frm group's frmDamageMaterial. Because VB identifiers
    ''' ignore case, references may use either casing, but the spelling itself must stay as it is.
    ''' </summary>
    Private mdrDamagematerial As String
    Private mdrDamageLabor As String
    Private mdrNotes As String
    Private mdrVisionGlassCut As Boolean
    ''' <summary>
    ''' A string that holds whatever text the caller supplies.
    ''' </summary>
    Private mdrDamageItem As String

    ''' <summary>
    ''' The hw fields start here. Most items repeat the pattern flag, Finishes, Compl, Cost, Labor,
    ''' Adj, and every string among them starts as Nothing.
    ''' </summary>
    Private mhwHinge As Boolean
    Private mhwHingeFinishes As String
    Private mhwHingeCompl As String
    Private mhwHingeCost As String
    Private mhwHingeLabor As String
    ''' <summary>
    ''' One of only two Integer fields in the hw group; the other is mhwExitDeviceQty. Its default
    ''' is 0, and it does not depend on whether mhwHinge is True.
    ''' </summary>
    Private mhwHingeQty As Integer
    Private mhwHingeAdj As String
    Private mhwCloser As Boolean
    Private mhwCloserFinishes As String
    Private mhwCloserCompl As String
    Private mhwCloserCost As String
    Private mhwCloserLabor As String
    Private mhwCloserAdj As String
    Private mhwLocks As Boolean
    Private mhwLocksFinishes As String
    Private mhwLocksCompl As String
    Private mhwLocksCost As String
    Private mhwLocksLabor As String
    Private mhwLocksAdj As String
    Private mhwProtection As Boolean
    Private mhwProtectionFinishes As String
    Private mhwProtectionCompl As String
    Private mhwProtectionCost As String
    Private mhwProtectionLabor As String
    Private mhwProtectionAdj As String
    ''' <summary>
    ''' Unlike the other item headers (mhwHinge, mhwCloser and so on), mhwStops is a String, not a
    ''' Boolean. Code that checks items uniformly must treat it separately.
    ''' </summary>
    Private mhwStops As String
    Private mhwStopsFinishes As String
    Private mhwStopsCompl As String
    Private mhwStopsCost As String
    Private mhwStopsLabor As String
    Private mhwStopsAdj As String

    ''' <summary>
    ''' The door-bottom item adds W and Location strings to the usual pattern.
    ''' </summary>
    Private mhwDrBottom As Boolean
    Private mhwDrBottomFinishes As String
    Private mhwDrBottomCompl As String
    Private mhwDrBottomCost As String
    Private mhwDrBottomLabor As String
    Private mhwDrBottomW As String
    Private mhwDrBottomAdj As String
    Private mhwDrBottomLocation As String
    Private mhwPairHW As Boolean
    Private mhwPairHWFinishes As String
    Private mhwPairHWCompl As String
    Private mhwPairHWCost As String
    Private mhwPairHWLabor As String
    Private mhwPairHWAdj As String
    Private mhwExitDevice As Boolean
    Private mhwExitDeviceFinishes As String
    Private mhwExitDeviceCompl As String
    Private mhwExitDeviceCost As String
    Private mhwExitDeviceLabor As String
    Private mhwExitDeviceQty As Integer
    Private mhwExitDeviceAdj As String
    ''' <summary>
    ''' A flag separate from mhwULLabel further down; setting one does not change the other.
    ''' </summary>
    Private mhwExitDeviceULLabel As Boolean
    Private mhwSmokeSeal As Boolean
    ''' <summary>
    ''' Three independent S88 Booleans. Nothing prevents Damaged, Replace and Missing from all being
    ''' True at once.
    ''' </summary>
    Private mhwS88Damaged As Boolean
    Private mhwS88Replace As Boolean
    Private mhwS88Missing As Boolean
    ''' <summary>
    ''' Four independent Inst Booleans. As with the S88 flags, the class enforces no combination.
    ''' </summary>
    Private mhwInstRequired As Boolean
    Private mhwInstDamaged As Boolean
    Private mhwInstReplace As Boolean
    Private mhwInstMissing As Boolean
    Private mhwSeal As Boolean
    Private mhwSealFinishes As String
    Private mhwSealCompl As String
    Private mhwSealCost As String
    Private mhwSealLabor As String
    Private mhwSealAdj As String
    ''' <summary>
    ''' Stored as a String, unlike the neighbouring Boolean flags.
    ''' </summary>
    Private mhwThruBolt As String
    Private mhwSelfClosing As Boolean
    Private mhwSelfLatching As Boolean
    Private mhwULLabel As Boolean
    Private mhwMissingScrews As Boolean
    Private mhwFirePen As Boolean
    Private mhwNotes As String
    ''' <summary>
    ''' Stand-alone Adj and AdjCost strings. Nothing here sums the per-item Adj or Cost values into
    ''' them; a caller must fill them if they are needed.
    ''' </summary>
    Private mhwAdj As String
    Private mhwAdjCost As String


#End Region

#Region "Public Property Region"
    ''' <summary>
    ''' The getter narrows the Decimal field to Integer implicitly, which compiles only with Option
    ''' Strict Off; the setter widens exactly. Since only this setter writes mId, a round trip
    ''' returns the same number, for example 1000 in and 1000 out.
    ''' </summary>
    Public Property ID() As Integer
        Get
            Return mId
        End Get
        Set(ByVal value As Integer)
            mId = value
        End Set
    End Property

    ''' <summary>
    ''' Returns 0 until assigned, with no check that the facility exists.
    ''' </summary>
    Public Property FacilityId() As Integer
        Get
            Return mFacilityId
        End Get
        Set(ByVal value As Integer)
            mFacilityId = value
        End Set
    End Property

    ''' <summary>
    ''' Plain Integer accessor that starts at 0. Negative values are accepted.
    ''' </summary>
    Public Property Line() As Integer
        Get
            Return mLine
        End Get
        Set(ByVal value As Integer)
            mLine = value
        End Set
    End Property
    ''' <summary>
    ''' The string passes through unchanged, including Nothing or an empty string.
    ''' </summary>
    Public Property LPID() As String
        Get
            Return mLPID
        End Get
        Set(ByVal value As String)
            mLPID = value
        End Set
    End Property

    ''' <summary>
    ''' Facility text is kept independently of FacilityId; changing one does not update the other.
    ''' </summary>
    Public Property Facility() As String
        Get
            Return mFacility
        End Get
        Set(ByVal value As String)
            mFacility = value
        End Set
    End Property

    ''' <summary>
    ''' Building, Floor and Door are free text, so a value such as "2" or "Second" is stored exactly
    ''' as given.
    ''' </summary>
    Public Property Building() As String
        Get
            Return mBuilding
        End Get
        Set(ByVal value As String)
            mBuilding = value
        End Set
    End Property

    Public Property Floor() As String
        Get
            Return mFloor
        End Get
        Set(ByVal value As String)
            mFloor = value
        End Set
    End Property


    Public Property Door() As String
        Get
            Return mDoor
        End Get
        Set(ByVal value As String)
            mDoor = value
        End Set
    End Property

    ''' <summary>
    ''' Returns Date.MinValue when never set. The class never stamps the current time itself.
    ''' </summary>
    Public Property CreatedDate() As Date
        Get
            Return mCreatedDate
        End Get
        Set(ByVal value As Date)
            mCreatedDate = value
        End Set
    End Property

    ''' <summary>
    ''' Free-text type with no list of allowed values enforced here.
    ''' </summary>
    Public Property frmType() As String
        Get
            Return mfrmType
        End Get
        Set(ByVal value As String)
            mfrmType = value
        End Set
    End Property

    Public Property frmMaterials() As String
        Get
            Return mfrmMaterials
        End Get
        Set(ByVal value As String)
            mfrmMaterials = value
        End Set
    End Property

    ''' <summary>
    ''' frmLabel and frmRecert are strings, while frmTransomLabel is a Boolean, so the two kinds of
    ''' label fields need different handling.
    ''' </summary>
    Public Property frmLabel() As String
        Get
            Return mfrmLabel
        End Get
        Set(ByVal value As String)
            mfrmLabel = value
        End Set
    End Property

    Public Property frmRecert() As String
        Get
            Return mfrmRecert
        End Get
        Set(ByVal value As String)
            mfrmRecert = value
        End Set
    End Property

    ''' <summary>
    ''' Reading returns False on a new instance. Assigning False leaves all frmTransom strings as
    ''' they were.
    ''' </summary>
    Public Property frmTransom() As Boolean
        Get
            Return mfrmTransom
        End Get
        Set(ByVal value As Boolean)
            mfrmTransom = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the width text exactly as stored. Any conversion to a number belongs to the caller.
    ''' </summary>
    Public Property frmTransomW() As String
        Get
            Return mfrmTransomW
        End Get
        Set(ByVal value As String)
            mfrmTransomW = value
        End Set
    End Property

    Public Property frmTransomH() As String
        Get
            Return mfrmTransomH
        End Get
        Set(ByVal value As String)
            mfrmTransomH = value
        End Set
    End Property

    Public Property frmTransomWireGlass() As String
        Get
            Return mfrmTransomWireGlass
        End Get
        Set(ByVal value As String)
            mfrmTransomWireGlass = value
        End Set
    End Property

    ''' <summary>
    ''' Boolean label flag for the transom, separate from the frmLabel string.
    ''' </summary>
    Public Property frmTransomLabel() As Boolean
        Get
            Return mfrmTransomLabel
        End Get
        Set(ByVal value As Boolean)
            mfrmTransomLabel = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to False, with no related size or description fields.
    ''' </summary>
    Public Property frmSideLight() As Boolean
        Get
            Return mfrmSideLight
        End Get
        Set(ByVal value As Boolean)
            mfrmSideLight = value
        End Set
    End Property
    ''' <summary>
    ''' Only records the flag. frmDamageDescr, frmDamageMaterial and frmDamageLabor must be set
    ''' separately.
    ''' </summary>
    Public Property frmDamage() As Boolean
        Get
            Return mfrmDamage
        End Get
        Set(ByVal value As Boolean)
            mfrmDamage = value
        End Set
    End Property
    Public Property frmDamageDescr() As String
        Get
            Return mfrmDamageDescr
        End Get
        Set(ByVal value As String)
            mfrmDamageDescr = value
        End Set
    End Property
    ''' <summary>
    ''' Material is text; entering 12.50 stores "12.50", not a number.
    ''' </summary>
    Public Property frmDamageMaterial() As String
        Get
            Return mfrmDamageMaterial
        End Get
        Set(ByVal value As String)
            mfrmDamageMaterial = value
        End Set
    End Property
    Public Property frmDamageLabor() As String
        Get
            Return mfrmDamageLabor
        End Get
        Set(ByVal value As String)
            mfrmDamageLabor = value
        End Set
    End Property
    ''' <summary>
    ''' Flag for the holes item. Its Descr and Labor strings are set separately, and its material
    ''' value lives in frmExHolesMaterial further down.
    ''' </summary>
    Public Property frmExtHoles() As Boolean
        Get
            Return mfrmExtHoles
        End Get
        Set(ByVal value As Boolean)
            mfrmExtHoles = value
        End Set
    End Property
    Public Property frmExtHolesDescr() As String
        Get
            Return mfrmExtHolesDescr
        End Get
        Set(ByVal value As String)
            mfrmExtHolesDescr = value
        End Set
    End Property
    Public Property frmExtHolesLabor() As String
        Get
            Return mfrmExtHolesLabor
        End Get
        Set(ByVal value As String)
            mfrmExtHolesLabor = value
        End Set
    End Property

    ''' <summary>
    ''' Single frmDW string, independent of every frmDWExt and frmDWCus field.
    ''' </summary>
    Public Property frmDW() As String
        Get
            Return mfrmDW
        End Get
        Set(ByVal value As String)
            mfrmDW = value
        End Set
    End Property

    ''' <summary>
    ''' The Ext width, height and R values are strings, so the class never compares W against H.
    ''' </summary>
    Public Property frmDWExtW() As String
        Get
            Return mfrmDWExtW
        End Get
        Set(ByVal value As String)
            mfrmDWExtW = value
        End Set
    End Property
    Public Property frmDWExtH() As String
        Get
            Return mfrmDWExtH
        End Get
        Set(ByVal value As String)
            mfrmDWExtH = value
        End Set
    End Property
    Public Property frmDWExtR() As String
        Get
            Return mfrmDWExtR
        End Get
        Set(ByVal value As String)
            mfrmDWExtR = value
        End Set
    End Property
    ''' <summary>
    ''' Description text sits beside the Ext size fields, and no code builds it from them.
    ''' </summary>
    Public Property frmDWExtDescr() As String
        Get
            Return mfrmDWExtDescr
        End Get
        Set(ByVal value As String)
            mfrmDWExtDescr = value
        End Set
    End Property
    Public Property frmDWExtMaterial() As String
        Get
            Return mfrmDWExtMaterial
        End Get
        Set(ByVal value As String)
            mfrmDWExtMaterial = value
        End Set
    End Property
    Public Property frmDWExtLabor() As String
        Get
            Return mfrmDWExtLabor
        End Get
        Set(ByVal value As String)
            mfrmDWExtLabor = value
        End Set
    End Property
    ''' <summary>
    ''' The Cus W, H and R strings mirror the Ext ones, but nothing copies between the two sets.
    ''' </summary>
    Public Property frmDWCusW() As String
        Get
            Return mfrmDWCusW
        End Get
        Set(ByVal value As String)
            mfrmDWCusW = value
        End Set
    End Property
    Public Property frmDWCusH() As String
        Get
            Return mfrmDWCusH
        End Get
        Set(ByVal value As String)
            mfrmDWCusH = value
        End Set
    End Property
    Public Property frmDWCusR() As String
        Get
            Return mfrmDWCusR
        End Get
        Set(ByVal value As String)
            mfrmDWCusR = value
        End Set
    End Property
    ''' <summary>
    ''' Install is a String rather than a Boolean, so any yes/no meaning comes from the caller's own
    ''' convention.
    ''' </summary>
    Public Property frmDWCusInstall() As String
        Get
            Return mfrmDWCusInstall
        End Get
        Set(ByVal value As String)
            mfrmDWCusInstall = value
        End Set
    End Property

    ''' <summary>
    ''' Notes for the frm group, kept apart from drNotes and hwNotes.
    ''' </summary>
    Public Property frmNotes() As String
        Get
            Return mfrmNotes
        End Get
        Set(ByVal value As String)
            mfrmNotes = value
        End Set
    End Property

    Public Property frmDWDescr() As String
        Get
            Return mfrmDWDescr
        End Get
        Set(ByVal value As String)
            mfrmDWDescr = value
        End Set
    End Property
    ''' <summary>
    ''' Cost stays text here; summing it with labor requires parsing first.
    ''' </summary>
    Public Property frmDWCost() As String
        Get
            Return mfrmDWCost
        End Get
        Set(ByVal value As String)
            mfrmDWCost = value
        End Set
    End Property

    ''' <summary>
    ''' Material for the holes item, spelled ExHoles while its flag uses ExtHoles. Callers must use
    ''' each name exactly.
    ''' </summary>
    Public Property frmExHolesMaterial() As String
        Get
            Return mfrmExHolesMaterial
        End Get
        Set(ByVal value As String)
            mfrmExHolesMaterial = value
        End Set
    End Property

    ''' <summary>
    ''' Boolean defaulting to False, with no related strings.
    ''' </summary>
    Public Property frmADA() As Boolean
        Get
            Return mfrmADA
        End Get
        Set(ByVal value As Boolean)
            mfrmADA = value
        End Set
    End Property

    '-------------------Door----------------------

    Public Property drW() As String
        Get
            Return mdrW
        End Get
        Set(ByVal value As String)
            mdrW = value
        End Set
    End Property
    ''' <summary>
    ''' drW and drH store sizes as text with no unit or range check.
    ''' </summary>
    Public Property drH() As String
        Get
            Return mdrH
        End Get
        Set(ByVal value As String)
            mdrH = value
        End Set
    End Property
    Public Property drMaterial() As String
        Get
            Return mdrMaterial
        End Get
        Set(ByVal value As String)
            mdrMaterial = value
        End Set
    End Property
    ''' <summary>
    ''' Handling is a free string, with no list of allowed values here.
    ''' </summary>
    Public Property drHandling() As String
        Get
            Return mdrHandling
        End Get
        Set(ByVal value As String)
            mdrHandling = value
        End Set
    End Property
    Public Property drLabel() As String
        Get
            Return mdrLabel
        End Get
        Set(ByVal value As String)
            mdrLabel = value
        End Set
    End Property
    ''' <summary>
    ''' Recert is a String in the dr group as it is in the frm group.
    ''' </summary>
    Public Property drRecert() As String
        Get
            Return mdrRecert
        End Get
        Set(ByVal value As String)
            mdrRecert = value
        End Set
    End Property
    ''' <summary>
    ''' Smoke-label flag, independent of drPressureLabel.
    ''' </summary>
    Public Property drSmokeLabel() As Boolean
        Get
            Return mdrSmokeLabel
        End Get
        Set(ByVal value As Boolean)
            mdrSmokeLabel = value
        End Set
    End Property
    Public Property drPressureLabel() As Boolean
        Get
            Return mdrPressureLabel
        End Get
        Set(ByVal value As Boolean)
            mdrPressureLabel = value
        End Set
    End Property
    ''' <summary>
    ''' When False, the vision strings and the other vision flags keep whatever was assigned before.
    ''' </summary>
    Public Property drVisionLight() As Boolean
        Get
            Return mdrVisionLight
        End Get
        Set(ByVal value As Boolean)
            mdrVisionLight = value
        End Set
    End Property
    ''' <summary>
    ''' Compl is a string, and the class does not derive it from any other vision field.
    ''' </summary>
    Public Property drVisionCompl() As String
        Get
            Return mdrVisionCompl
        End Get
        Set(ByVal value As String)
            mdrVisionCompl = value
        End Set
    End Property
    Public Property drVisionMaterial() As String
        Get
            Return mdrVisionMaterial
        End Get
        Set(ByVal value As String)
            mdrVisionMaterial = value
        End Set
    End Property
    Public Property drVisionLabor() As String
        Get
            Return mdrVisionLabor
        End Get
        Set(ByVal value As String)
            mdrVisionLabor = value
        End Set
    End Property

    ''' <summary>
    ''' A Boolean here, whereas the frm group's wire-glass value is a String.
    ''' </summary>
    Public Property drVisionWireGlass() As Boolean
        Get
            Return mdrVisionWireGlass
        End Get
        Set(ByVal value As Boolean)
            mdrVisionWireGlass = value
        End Set
    End Property
    ''' <summary>
    ''' Margin flag whose size, description, material and labor strings follow and are set
    ''' independently.
    ''' </summary>
    Public Property drExMargin() As Boolean
        Get
            Return mdrExMargin
        End Get
        Set(ByVal value As Boolean)
            mdrExMargin = value
        End Set
    End Property
    Public Property drExMarginSize() As String
        Get
            Return mdrExMarginSize
        End Get
        Set(ByVal value As String)
            mdrExMarginSize = value
        End Set
    End Property

    Public Property drExMarginDescr() As String
        Get
            Return mdrExMarginDescr
        End Get
        Set(ByVal value As String)
            mdrExMarginDescr = value
        End Set
    End Property
    Public Property drExMarginMaterial() As String
        Get
            Return mdrExMarginMaterial
        End Get
        Set(ByVal value As String)
            mdrExMarginMaterial = value
        End Set
    End Property
    Public Property drExMarginLabor() As String
        Get
            Return mdrExMarginLabor
        End Get
        Set(ByVal value As String)
            mdrExMarginLabor = value
        End Set
    End Property
    ''' <summary>
    ''' The first of two under-cut flags. Its size goes in drExUnderCutSizeUnder.
    ''' </summary>
    Public Property drExUnderCut() As Boolean
        Get
            Return mdrExUnderCut
        End Get
        Set(ByVal value As Boolean)
            mdrExUnderCut = value
        End Set
    End Property
    Public Property drExUnderCutSizeUnder() As String
        Get
            Return mdrExUnderCutSizeUnder
        End Get
        Set(ByVal value As String)
            mdrExUnderCutSizeUnder = value
        End Set
    End Property
    ''' <summary>
    ''' The second under-cut flag. Its size goes in drExUnderCutSizeBottom, separate from the first.
    ''' </summary>
    Public Property drExUnderCutBottom() As Boolean
        Get
            Return mdrExUnderCutBottom
        End Get
        Set(ByVal value As Boolean)
            mdrExUnderCutBottom = value
        End Set
    End Property
    Public Property drExUnderCutSizeBottom() As String
        Get
            Return mdrExUnderCutSizeBottom
        End Get
        Set(ByVal value As String)
            mdrExUnderCutSizeBottom = value
        End Set
    End Property
    ''' <summary>
    ''' Other text is shared by both under-cut flags.
    ''' </summary>
    Public Property drExUnderCutOther() As String
        Get
            Return mdrExUnderCutOther
        End Get
        Set(ByVal value As String)
            mdrExUnderCutOther = value
        End Set
    End Property
    Public Property drExUnderCutDescr() As String
        Get
            Return mdrExUnderCutDescr
        End Get
        Set(ByVal value As String)
            mdrExUnderCutDescr = value
        End Set
    End Property
    Public Property drExUnderCutMaterial() As String
        Get
            Return mdrExUnderCutMaterial
        End Get
        Set(ByVal value As String)
            mdrExUnderCutMaterial = value
        End Set
    End Property
    Public Property drExUnderCutLabor() As String
        Get
            Return mdrExUnderCutLabor
        End Get
        Set(ByVal value As String)
            mdrExUnderCutLabor = value
        End Set
    End Property
    ''' <summary>
    ''' Damage text with no Boolean companion in the dr group, so a non-empty value is the only sign
    ''' of damage for this group.
    ''' </summary>
    Public Property drDamageDescr() As String
        Get
            Return mdrDamageDescr
        End Get
        Set(ByVal value As String)
            mdrDamageDescr = value
        End Set
    End Property
    ''' <summary>
    ''' Lowercase m in the name. VB resolves drDamageMaterial to this same member, but the declared
    ''' spelling should be left unchanged.
    ''' </summary>
    Public Property drDamagematerial() As String
        Get
            Return mdrDamagematerial
        End Get
        Set(ByVal value As String)
            mdrDamagematerial = value
        End Set
    End Property
    Public Property drDamageLabor() As String
        Get
            Return mdrDamageLabor
        End Get
        Set(ByVal value As String)
            mdrDamageLabor = value
        End Set
    End Property
    ''' <summary>
    ''' Notes for the dr group only.
    ''' </summary>
    Public Property drNotes() As String
        Get
            Return mdrNotes
        End Get
        Set(ByVal value As String)
            mdrNotes = value
        End Set
    End Property
    ''' <summary>
    ''' Boolean defaulting to False, unrelated to drVisionLight in code.
    ''' </summary>
    Public Property drVisionGlassCut() As Boolean
        Get
            Return mdrVisionGlassCut
        End Get
        Set(ByVal value As Boolean)
            mdrVisionGlassCut = value
        End Set
    End Property
    ''' <summary>
    ''' Free text that holds whatever the caller supplies, with no related flag.
    ''' </summary>
    Public Property drDamageItem() As String
        Get
            Return mdrDamageItem
        End Get
        Set(ByVal value As String)
            mdrDamageItem = value
        End Set
    End Property

    ''' <summary>
    ''' Hinge flag. Turning it off does not reset hwHingeQty or any hinge string.
    ''' </summary>
    Public Property hwHinge() As Boolean
        Get
            Return mhwHinge
        End Get
        Set(ByVal value As Boolean)
            mhwHinge = value
        End Set
    End Property
    Public Property hwHingeFinishes() As String
        Get
            Return mhwHingeFinishes
        End Get
        Set(ByVal value As String)
            mhwHingeFinishes = value
        End Set
    End Property
    Public Property hwHingeCompl() As String
        Get
            Return mhwHingeCompl
        End Get
        Set(ByVal value As String)
            mhwHingeCompl = value
        End Set
    End Property
    ''' <summary>
    ''' Cost and Labor are strings for every hw item, so any total is computed outside this class.
    ''' </summary>
    Public Property hwHingeCost() As String
        Get
            Return mhwHingeCost
        End Get
        Set(ByVal value As String)
            mhwHingeCost = value
        End Set
    End Property
    Public Property hwHingeLabor() As String
        Get
            Return mhwHingeLabor
        End Get
        Set(ByVal value As String)
            mhwHingeLabor = value
        End Set
    End Property
    ''' <summary>
    ''' Integer count that defaults to 0 and accepts negative values, since no range check is
    ''' applied.
    ''' </summary>
    Public Property hwHingeQty() As Integer
        Get
            Return mhwHingeQty
        End Get
        Set(ByVal value As Integer)
            mhwHingeQty = value
        End Set
    End Property
    ''' <summary>
    ''' Per-item Adj string, separate from the overall hwAdj.
    ''' </summary>
    Public Property hwHingeAdj() As String
        Get
            Return mhwHingeAdj
        End Get
        Set(ByVal value As String)
            mhwHingeAdj = value
        End Set
    End Property
    ''' <summary>
    ''' Closer flag with the usual Finishes, Compl, Cost, Labor and Adj strings, but no quantity
    ''' field.
    ''' </summary>
    Public Property hwCloser() As Boolean
        Get
            Return mhwCloser
        End Get
        Set(ByVal value As Boolean)
            mhwCloser = value
        End Set
    End Property
    Public Property hwCloserFinishes() As String
        Get
            Return mhwCloserFinishes
        End Get
        Set(ByVal value As String)
            mhwCloserFinishes = value
        End Set
    End Property
    Public Property hwCloserCompl() As String
        Get
            Return mhwCloserCompl
        End Get
        Set(ByVal value As String)
            mhwCloserCompl = value
        End Set
    End Property
    Public Property hwCloserCost() As String
        Get
            Return mhwCloserCost
        End Get
        Set(ByVal value As String)
            mhwCloserCost = value
        End Set
    End Property
    Public Property hwCloserLabor() As String
        Get
            Return mhwCloserLabor
        End Get
        Set(ByVal value As String)
            mhwCloserLabor = value
        End Set
    End Property
    Public Property hwCloserAdj() As String
        Get
            Return mhwCloserAdj
        End Get
        Set(ByVal value As String)
            mhwCloserAdj = value
        End Set
    End Property
    ''' <summary>
    ''' Locks flag, following the same pattern as the closer and set independently.
    ''' </summary>
    Public Property hwLocks() As Boolean
        Get
            Return mhwLocks
        End Get
        Set(ByVal value As Boolean)
            mhwLocks = value
        End Set
    End Property
    Public Property hwLocksFinishes() As String
        Get
            Return mhwLocksFinishes
        End Get
        Set(ByVal value As String)
            mhwLocksFinishes = value
        End Set
    End Property
    Public Property hwLocksCompl() As String
        Get
            Return mhwLocksCompl
        End Get
        Set(ByVal value As String)
            mhwLocksCompl = value
        End Set
    End Property
    Public Property hwLocksCost() As String
        Get
            Return mhwLocksCost
        End Get
        Set(ByVal value As String)
            mhwLocksCost = value
        End Set
    End Property
    Public Property hwLocksLabor() As String
        Get
            Return mhwLocksLabor
        End Get
        Set(ByVal value As String)
            mhwLocksLabor = value
        End Set
    End Property
    Public Property hwLocksAdj() As String
        Get
            Return mhwLocksAdj
        End Get
        Set(ByVal value As String)
            mhwLocksAdj = value
        End Set
    End Property
    ''' <summary>
    ''' Protection flag with its own five strings, none of which depend on it.
    ''' </summary>
    Public Property hwProtection() As Boolean
        Get
            Return mhwProtection
        End Get
        Set(ByVal value As Boolean)
            mhwProtection = value
        End Set
    End Property
    Public Property hwProtectionFinishes() As String
        Get
            Return mhwProtectionFinishes
        End Get
        Set(ByVal value As String)
            mhwProtectionFinishes = value
        End Set
    End Property
    Public Property hwProtectionCompl() As String
        Get
            Return mhwProtectionCompl
        End Get
        Set(ByVal value As String)
            mhwProtectionCompl = value
        End Set
    End Property
    Public Property hwProtectionCost() As String
        Get
            Return mhwProtectionCost
        End Get
        Set(ByVal value As String)
            mhwProtectionCost = value
        End Set
    End Property
    Public Property hwProtectionLabor() As String
        Get
            Return mhwProtectionLabor
        End Get
        Set(ByVal value As String)
            mhwProtectionLabor = value
        End Set
    End Property
    Public Property hwProtectionAdj() As String
        Get
            Return mhwProtectionAdj
        End Get
        Set(ByVal value As String)
            mhwProtectionAdj = value
        End Set
    End Property
    ''' <summary>
    ''' A String where the other item headers are Booleans, so a test such as "If hwStops Then"
    ''' would depend on implicit string-to-Boolean conversion.
    ''' </summary>
    Public Property hwStops() As String
        Get
            Return mhwStops
        End Get
        Set(ByVal value As String)
            mhwStops = value
        End Set
    End Property
    Public Property hwStopsFinishes() As String
        Get
            Return mhwStopsFinishes
        End Get
        Set(ByVal value As String)
            mhwStopsFinishes = value
        End Set
    End Property
    Public Property hwStopsCompl() As String
        Get
            Return mhwStopsCompl
        End Get
        Set(ByVal value As String)
            mhwStopsCompl = value
        End Set
    End Property
    Public Property hwStopsCost() As String
        Get
            Return mhwStopsCost
        End Get
        Set(ByVal value As String)
            mhwStopsCost = value
        End Set
    End Property
    Public Property hwStopsLabor() As String
        Get
            Return mhwStopsLabor
        End Get
        Set(ByVal value As String)
            mhwStopsLabor = value
        End Set
    End Property
    Public Property hwStopsAdj() As String
        Get
            Return mhwStopsAdj
        End Get
        Set(ByVal value As String)
            mhwStopsAdj = value
        End Set
    End Property
    ''' <summary>
    ''' Door-bottom flag. Its strings also include W and Location.
    ''' </summary>
    Public Property hwDrBottom() As Boolean
        Get
            Return mhwDrBottom
        End Get
        Set(ByVal value As Boolean)
            mhwDrBottom = value
        End Set
    End Property
    Public Property hwDrBottomFinishes() As String
        Get
            Return mhwDrBottomFinishes
        End Get
        Set(ByVal value As String)
            mhwDrBottomFinishes = value
        End Set
    End Property
    Public Property hwDrBottomCompl() As String
        Get
            Return mhwDrBottomCompl
        End Get
        Set(ByVal value As String)
            mhwDrBottomCompl = value
        End Set
    End Property
    Public Property hwDrBottomCost() As String
        Get
            Return mhwDrBottomCost
        End Get
        Set(ByVal value As String)
            mhwDrBottomCost = value
        End Set
    End Property
    Public Property hwDrBottomLabor() As String
        Get
            Return mhwDrBottomLabor
        End Get
        Set(ByVal value As String)
            mhwDrBottomLabor = value
        End Set
    End Property

    ''' <summary>
    ''' Width text for the door-bottom item, separate from drW.
    ''' </summary>
    Public Property hwDrBottomW() As String
        Get
            Return mhwDrBottomW
        End Get
        Set(ByVal value As String)
            mhwDrBottomW = value
        End Set
    End Property
    Public Property hwDrBottomAdj() As String
        Get
            Return mhwDrBottomAdj
        End Get
        Set(ByVal value As String)
            mhwDrBottomAdj = value
        End Set
    End Property
    ''' <summary>
    ''' Location is free text with no fixed set of values.
    ''' </summary>
    Public Property hwDrBottomLocation() As String
        Get
            Return mhwDrBottomLocation
        End Get
        Set(ByVal value As String)
            mhwDrBottomLocation = value
        End Set
    End Property

    ''' <summary>
    ''' Flag for the PairHW item, with the standard five strings set separately.
    ''' </summary>
    Public Property hwPairHW() As Boolean
        Get
            Return mhwPairHW
        End Get
        Set(ByVal value As Boolean)
            mhwPairHW = value
        End Set
    End Property
    Public Property hwPairHWFinishes() As String
        Get
            Return mhwPairHWFinishes
        End Get
        Set(ByVal value As String)
            mhwPairHWFinishes = value
        End Set
    End Property
    Public Property hwPairHWCompl() As String
        Get
            Return mhwPairHWCompl
        End Get
        Set(ByVal value As String)
            mhwPairHWCompl = value
        End Set
    End Property
    Public Property hwPairHWCost() As String
        Get
            Return mhwPairHWCost
        End Get
        Set(ByVal value As String)
            mhwPairHWCost = value
        End Set
    End Property
    Public Property hwPairHWLabor() As String
        Get
            Return mhwPairHWLabor
        End Get
        Set(ByVal value As String)
            mhwPairHWLabor = value
        End Set
    End Property
    Public Property hwPairHWAdj() As String
        Get
            Return mhwPairHWAdj
        End Get
        Set(ByVal value As String)
            mhwPairHWAdj = value
        End Set
    End Property
    ''' <summary>
    ''' Exit-device flag. Its quantity and UL-label flag live in separate members.
    ''' </summary>
    Public Property hwExitDevice() As Boolean
        Get
            Return mhwExitDevice
        End Get
        Set(ByVal value As Boolean)
            mhwExitDevice = value
        End Set
    End Property
    Public Property hwExitDeviceFinishes() As String
        Get
            Return mhwExitDeviceFinishes
        End Get
        Set(ByVal value As String)
            mhwExitDeviceFinishes = value
        End Set
    End Property
    Public Property hwExitDeviceCompl() As String
        Get
            Return mhwExitDeviceCompl
        End Get
        Set(ByVal value As String)
            mhwExitDeviceCompl = value
        End Set
    End Property
    Public Property hwExitDeviceCost() As String
        Get
            Return mhwExitDeviceCost
        End Get
        Set(ByVal value As String)
            mhwExitDeviceCost = value
        End Set
    End Property
    Public Property hwExitDeviceLabor() As String
        Get
            Return mhwExitDeviceLabor
        End Get
        Set(ByVal value As String)
            mhwExitDeviceLabor = value
        End Set
    End Property
    ''' <summary>
    ''' Integer count defaulting to 0, set independently of hwExitDevice.
    ''' </summary>
    Public Property hwExitDeviceQty() As Integer
        Get
            Return mhwExitDeviceQty
        End Get
        Set(ByVal value As Integer)
            mhwExitDeviceQty = value
        End Set
    End Property
    Public Property hwExitDeviceAdj() As String
        Get
            Return mhwExitDeviceAdj
        End Get
        Set(ByVal value As String)
            mhwExitDeviceAdj = value
        End Set
    End Property
    ''' <summary>
    ''' Separate from hwULLabel; each flag must be set on its own.
    ''' </summary>
    Public Property hwExitDeviceULLabel() As Boolean
        Get
            Return mhwExitDeviceULLabel
        End Get
        Set(ByVal value As Boolean)
            mhwExitDeviceULLabel = value
        End Set
    End Property
    ''' <summary>
    ''' Boolean with no related strings, separate from the hwSeal item.
    ''' </summary>
    Public Property hwSmokeSeal() As Boolean
        Get
            Return mhwSmokeSeal
        End Get
        Set(ByVal value As Boolean)
            mhwSmokeSeal = value
        End Set
    End Property
    ''' <summary>
    ''' The S88 Damaged, Replace and Missing flags can be set in any combination, because nothing
    ''' here makes them exclusive.
    ''' </summary>
    Public Property hwS88Damaged() As Boolean
        Get
            Return mhwS88Damaged
        End Get
        Set(ByVal value As Boolean)
            mhwS88Damaged = value
        End Set
    End Property
    Public Property hwS88Replace() As Boolean
        Get
            Return mhwS88Replace
        End Get
        Set(ByVal value As Boolean)
            mhwS88Replace = value
        End Set
    End Property
    Public Property hwS88Missing() As Boolean
        Get
            Return mhwS88Missing
        End Get
        Set(ByVal value As Boolean)
            mhwS88Missing = value
        End Set
    End Property

    ''' <summary>
    ''' Required, Damaged, Replace and Missing are four free Booleans, with no rule linking Required
    ''' to the other three.
    ''' </summary>
    Public Property hwInstRequired() As Boolean
        Get
            Return mhwInstRequired
        End Get
        Set(ByVal value As Boolean)
            mhwInstRequired = value
        End Set
    End Property

    Public Property hwInstDamaged() As Boolean
        Get
            Return mhwInstDamaged
        End Get
        Set(ByVal value As Boolean)
            mhwInstDamaged = value
        End Set
    End Property

    Public Property hwInstReplace() As Boolean
        Get
            Return mhwInstReplace
        End Get
        Set(ByVal value As Boolean)
            mhwInstReplace = value
        End Set
    End Property

    Public Property hwInstMissing() As Boolean
        Get
            Return mhwInstMissing
        End Get
        Set(ByVal value As Boolean)
            mhwInstMissing = value
        End Set
    End Property

    ''' <summary>
    ''' Seal flag with the standard Finishes, Compl, Cost, Labor and Adj strings.
    ''' </summary>
    Public Property hwSeal() As Boolean
        Get
            Return mhwSeal
        End Get
        Set(ByVal value As Boolean)
            mhwSeal = value
        End Set
    End Property
    Public Property hwSealFinishes() As String
        Get
            Return mhwSealFinishes
        End Get
        Set(ByVal value As String)
            mhwSealFinishes = value
        End Set
    End Property
    Public Property hwSealCompl() As String
        Get
            Return mhwSealCompl
        End Get
        Set(ByVal value As String)
            mhwSealCompl = value
        End Set
    End Property
    Public Property hwSealCost() As String
        Get
            Return mhwSealCost
        End Get
        Set(ByVal value As String)
            mhwSealCost = value
        End Set
    End Property
    Public Property hwSealLabor() As String
        Get
            Return mhwSealLabor
        End Get
        Set(ByVal value As String)
            mhwSealLabor = value
        End Set
    End Property
    Public Property hwSealAdj() As String
        Get
            Return mhwSealAdj
        End Get
        Set(ByVal value As String)
            mhwSealAdj = value
        End Set
    End Property
    ''' <summary>
    ''' Text value, not a Boolean like the surrounding flags.
    ''' </summary>
    Public Property hwThruBolt() As String
        Get
            Return mhwThruBolt
        End Get
        Set(ByVal value As String)
            mhwThruBolt = value
        End Set
    End Property

    ''' <summary>
    ''' Self-closing and self-latching are separate flags; either can be True without the other.
    ''' </summary>
    Public Property hwSelfClosing() As Boolean
        Get
            Return mhwSelfClosing
        End Get
        Set(ByVal value As Boolean)
            mhwSelfClosing = value
        End Set
    End Property

    Public Property hwSelfLatching() As Boolean
        Get
            Return mhwSelfLatching
        End Get
        Set(ByVal value As Boolean)
            mhwSelfLatching = value
        End Set
    End Property

    ''' <summary>
    ''' General UL-label flag, not linked to hwExitDeviceULLabel.
    ''' </summary>
    Public Property hwULLabel() As Boolean
        Get
            Return mhwULLabel
        End Get
        Set(ByVal value As Boolean)
            mhwULLabel = value
        End Set
    End Property

    ''' <summary>
    ''' Boolean defaulting to False, with no count of screws kept.
    ''' </summary>
    Public Property hwMissingScrews() As Boolean
        Get
            Return mhwMissingScrews
        End Get
        Set(ByVal value As Boolean)
            mhwMissingScrews = value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to False and has no description field.
    ''' </summary>
    Public Property hwFirePen() As Boolean
        Get
            Return mhwFirePen
        End Get
        Set(ByVal value As Boolean)
            mhwFirePen = value
        End Set
    End Property

    ''' <summary>
    ''' Notes for the hw group, distinct from frmNotes and drNotes.
    ''' </summary>
    Public Property hwNotes() As String
        Get
            Return mhwNotes
        End Get
        Set(ByVal value As String)
            mhwNotes = value
        End Set
    End Property
    ''' <summary>
    ''' Overall Adj text. No code fills it from the per-item Adj strings.
    ''' </summary>
    Public Property hwAdj() As String
        Get
            Return mhwAdj
        End Get
        Set(ByVal value As String)
            mhwAdj = value
        End Set
    End Property
    ''' <summary>
    ''' Overall AdjCost is a string and is not calculated from any per-item Cost.
    ''' </summary>
    Public Property hwAdjCost() As String
        Get
            Return mhwAdjCost
        End Get
        Set(ByVal value As String)
            mhwAdjCost = value
        End Set
    End Property

#End Region


#Region "Constructor Region"
    ''' <summary>
    ''' Sets nothing, so every field keeps its language default until a property is assigned.
    ''' </summary>
    Public Sub New()

    End Sub
#End Region

End Class
