''' <summary>
''' Plain holder for one door inspection row. No setter validates, trims, converts or rejects a
''' value, and no property reads or changes another. Whatever a caller stores is read back
''' unchanged, including Nothing and empty text.
''' </summary>
Public Class dalFacilityReport

#Region " Locals "

    ''' <summary>
    ''' Id, Line and UserId are Integers that default to 0. A stored 0 cannot be told apart from one
    ''' that was never assigned.
    ''' </summary>
    Private mId As Integer
    ''' <summary>
    ''' Line is a separate Integer from Id. Nothing here relates the two, so two records can hold
    ''' the same Line or the same Id without any check in this class.
    ''' </summary>
    Private mLine As Integer
    ''' <summary>
    ''' LPID is text, not a number, so "007" and "7" are different values, and leading zeros are
    ''' kept when the value is read back.
    ''' </summary>
    Private mLPID As String
    ''' <summary>
    ''' Facility and FacilityName are two unrelated fields. Changing one does not refresh the other,
    ''' so a report that shows both relies on the caller having set them together.
    ''' </summary>
    Private mFacility As String
    Private mFacilityName As String
    ''' <summary>
    ''' Building, Floor, Door, Wing and Phase each hold location text on their own. Sorting by Floor
    ''' compares strings, so "10" comes before "2" unless the caller parses the values first.
    ''' </summary>
    Private mBuilding As String
    Private mFloor As String
    Private mDoor As String
    Private mWing As String
    Private mPhase As String
    ''' <summary>
    ''' Date is a value type, so this field can never be Nothing. An unset record reads as
    ''' Date.MinValue, the first day of year 1, and a report prints that date unless the caller
    ''' checks for it first.
    ''' </summary>
    Private mCreatedDate As Date

    'Door Related information
    Private mdrW As String
    ''' <summary>
    ''' Width and height are text. They keep exactly what was typed, with no unit, rounding or
    ''' numeric check applied, so any comparison or arithmetic must parse them first.
    ''' </summary>
    Private mdrH As String
    ''' <summary>
    ''' drVisionCompl is text, so a compliance answer can be any wording. Any check on it must match
    ''' the exact string the caller stored, including its case.
    ''' </summary>
    Private mdrVisionCompl As String
    ''' <summary>
    ''' drExMargin is a String, unlike the Boolean drExUnderCutBottom, so "not answered" and "no"
    ''' can be told apart here. Nothing means it was never set, while any stored text is kept as it
    ''' is.
    ''' </summary>
    Private mdrExMargin As String
    ''' <summary>
    ''' drExMarginDescr does not depend on drExMargin. A description stays in place after the margin
    ''' answer is changed or set back to Nothing.
    ''' </summary>
    Private mdrExMarginDescr As String
    ''' <summary>
    ''' The margin size is free text like the width and height. It is kept independent of
    ''' drExMargin, so a size can be present while drExMargin is Nothing, and the reverse.
    ''' </summary>
    Private mdrExMarginSize As String
    ''' <summary>
    ''' drHandling is free text with no fixed list of values. Its property comes first in the
    ''' Properties region, but declaration order has no effect on behaviour.
    ''' </summary>
    Private mdrHandling As String
    ''' <summary>
    ''' drExUnderCut is a text answer. The Boolean drExUnderCutBottom and the text drExUnderCutDescr
    ''' sit beside it as separate values, and none of the three is set from another.
    ''' </summary>
    Private mdrExUnderCut As String
    ''' <summary>
    ''' Booleans in this class default to False. An unanswered yes/no check therefore reads the same
    ''' as a "no" answer.
    ''' </summary>
    Private mdrExUnderCutBottom As Boolean
    Private mdrExUnderCutDescr As String
    ''' <summary>
    ''' The undercut size is text with no unit or range enforced. It is not tied to drExUnderCut or
    ''' drExUnderCutBottom, and setting one leaves the others unchanged.
    ''' </summary>
    Private mdrExUnderCutSizeUnder As String
    ''' <summary>
    ''' drDamageDescr and drDamageItem are stored apart, and neither is filled in from the other.
    ''' </summary>
    Private mdrDamageDescr As String
    ''' <summary>
    ''' drNotes, frmNotes and hwNotes are three separate note fields, one for each section. Text
    ''' written to one never appears in the others.
    ''' </summary>
    Private mdrNotes As String
    ''' <summary>
    ''' drMaterial and frmMaterial do not depend on each other, so door and frame material can
    ''' differ and are never copied across.
    ''' </summary>
    Private mdrMaterial As String
    Private mdrDamageItem As String
    Private mdrdrRecert As String


    'Openings & Frames related
    Private mfrmLabel As String
    ''' <summary>
    ''' frmLabel is text, while the transom label below is a Boolean. The two answers are held in
    ''' unrelated fields.
    ''' </summary>
    Private mfrmMaterial As String
    ''' <summary>
    ''' frmTransomLabel starts as False, and frmTransomCompl further down is a separate String. A
    ''' transom compliance answer can therefore exist while this flag still reads False.
    ''' </summary>
    Private mfrmTransomLabel As Boolean
    ''' <summary>
    ''' frmDamage and frmDamageDescr stand apart, just as the door's damage fields do.
    ''' </summary>
    Private mfrmDamage As String
    Private mfrmDamageDescr As String
    ''' <summary>
    ''' frmExtHoles is a flag and frmExtHolesDescr is its text. Setting the flag to False leaves any
    ''' description that was already stored.
    ''' </summary>
    Private mfrmExtHoles As Boolean
    Private mfrmExtHolesDescr As String
    ''' <summary>
    ''' frmADA is a Boolean, so it carries only True or False and has no third state for an answer
    ''' that was not given or does not apply.
    ''' </summary>
    Private mfrmADA As Boolean
    ''' <summary>
    ''' frmDW, frmDWExtDescr and frmDWDescr are three separate strings, and none of them is built
    ''' from the others.
    ''' </summary>
    Private mfrmDW As String
    Private mfrmDWExtDescr As String
    Private mfrmNotes As String
    ''' <summary>
    ''' frmType is free text. Nothing in this class limits it to a set of frame types.
    ''' </summary>
    Private mfrmType As String
    Private mfrmDWDescr As String

    'Hardware related
    Private mhwHingeCompl As String
    ''' <summary>
    ''' Starting with the hinge pair, each hardware item has a Compl string and an Adj string:
    ''' hinge, closer, locks, protection, stops, door bottom, pair hardware, exit device and seal.
    ''' Each pair is stored on its own, so an Adj value can exist with no Compl value.
    ''' </summary>
    Private mhwHingeAdj As String
    Private mhwCloserCompl As String
    Private mhwCloserAdj As String
    Private mhwLocksCompl As String
    Private mhwLocksAdj As String
    Private mhwProtectionCompl As String
    Private mhwProtectionAdj As String
    Private mhwStopsCompl As String
    Private mhwStopsAdj As String
    Private mhwDrBottomCompl As String
    Private mhwDrBottomAdj As String
    Private mhwPairHWCompl As String
    Private mhwPairHWAdj As String
    Private mhwExitDeviceCompl As String
    Private mhwExitDeviceAdj As String
    Private mhwSealCompl As String
    Private mhwSealAdj As String
    ''' <summary>
    ''' hwNotes is separate from the per-item Adj strings. An adjustment typed into one of those
    ''' does not show up here.
    ''' </summary>
    Private mhwNotes As String
    ''' <summary>
    ''' hwAdj is a single overall value. It is not computed from the nine per-item Adj fields and
    ''' does not change when they do.
    ''' </summary>
    Private mhwAdj As String
    ''' <summary>
    ''' hwAdjCost is a String, so no currency or number format is applied here. Callers that total
    ''' costs must parse it and handle Nothing or non-numeric text.
    ''' </summary>
    Private mhwAdjCost As String

    'Door Report related
    Private mdrLabel As String
    ''' <summary>
    ''' drRecert for the door and frmRecert for the frame are separate recertification answers, so
    ''' setting one leaves the other as Nothing.
    ''' </summary>
    Private mdrRecert As String
    ''' <summary>
    ''' CompanyName is kept apart from FacilityName and from the inspector name fields, and setting
    ''' it changes neither.
    ''' </summary>
    Private mCompanyName As String

    'Opening & Frame Related
    Private mfrmRecert As String

    'Choose Passed or failed items
    Private mdrPressureLabel As String
    ''' <summary>
    ''' These pass/fail answers are separate from the similarly named fields above. For example,
    ''' drVisionCompliance is separate from drVisionCompl, and hwHingeCompliance is separate from
    ''' hwHingeCompl. Writing one leaves the other untouched, so report code must read the field the
    ''' form actually filled.
    ''' </summary>
    Private mdrVisionCompliance As String
    Private mhwHingeCompliance As String
    ''' <summary>
    ''' hwLockCompliance (Lock) and hwLocksCompl (Locks) are different properties with their own
    ''' fields. Code must use the exact name of the value it means to read.
    ''' </summary>
    Private mhwCloserCompliance As String
    Private mhwLockCompliance As String
    Private mhwProtectionCompliance As String
    Private mhwStopCompliance As String
    Private mhwDoorBottomCompliance As String
    Private mhwPairHardwareCompliance As String
    Private mhwExitDeviceCompliance As String
    ''' <summary>
    ''' hwIntumescentMiss and hwIntumescentSeal are two separate text answers. Both are also apart
    ''' from hwSealCompl and hwSealAdj.
    ''' </summary>
    Private mhwIntumescentMiss As String
    Private mhwIntumescentSeal As String
    ''' <summary>
    ''' hwULLabel is text held for the hardware section, separate from drLabel, frmLabel and
    ''' drPressureLabel.
    ''' </summary>
    Private mhwULLabel As String
    ''' <summary>
    ''' hwThruBolt is a text answer. Its property is declared before hwULLabel in the Properties
    ''' region, which makes no difference at run time.
    ''' </summary>
    Private mhwThruBolt As String
    ''' <summary>
    ''' frmCoordinator is a Boolean, while frmCoordinatorCompl further down is a separate String.
    ''' Setting either one leaves the other as it was.
    ''' </summary>
    Private mfrmCoordinator As Boolean
    ''' <summary>
    ''' hwSelfClosing and hwSelfLatching are Strings, not Booleans, so each can hold more than two
    ''' answers and starts as Nothing rather than False.
    ''' </summary>
    Private mhwSelfClosing As String
    Private mhwSelfLatching As String
    ''' <summary>
    ''' hwMissingScrews is one overall value. It sits apart from the per-item missing-screw fields
    ''' and is not recalculated when those change.
    ''' </summary>
    Private mhwMissingScrews As String
    ''' <summary>
    ''' hwFirePen is free text, so its value is stored and returned as given.
    ''' </summary>
    Private mhwFirePen As String
    ''' <summary>
    ''' frmTransomCompl and frmSideLightCompl are frame answers declared in this block. Neither one
    ''' reads or sets frmTransomLabel.
    ''' </summary>
    Private mfrmTransomCompl As String
    Private mfrmSideLightCompl As String
    ''' <summary>
    ''' hwAuxHardwareCompliance is one overall answer. It is not derived from the per-item
    ''' compliance strings around it.
    ''' </summary>
    Private mhwAuxHardwareCompliance As String
    ''' <summary>
    ''' hwFirePinIntegrity is free text with no fixed set of answers.
    ''' </summary>
    Private mhwFirePinIntegrity As String
    ''' <summary>
    ''' The eight type fields, from hinge through protection, record which kind of item was found.
    ''' Each sits beside its compliance value without being checked against it.
    ''' </summary>
    Private mhwHingeType As String
    Private mhwCloserType As String
    Private mhwLockType As String
    Private mhwExitDeviceType As String
    Private mhwStopType As String
    Private mhwDoorBottomType As String
    Private mhwPairHardwareType As String
    Private mhwProtectionType As String
    ''' <summary>
    ''' UserId is held independently of FirstName and LastName. Nothing here looks the names up from
    ''' the id or checks that they match.
    ''' </summary>
    Private mUserId As Integer
    ''' <summary>
    ''' FirstName and LastName are stored separately. A caller that builds a full name with &amp;
    ''' gets empty text for a part that is Nothing; for example, Nothing &amp; " " &amp; "Smith"
    ''' gives " Smith".
    ''' </summary>
    Private mFirstName As String
    Private mLastName As String

    ''' <summary>
    ''' Per-item missing-screw findings. They are stored separately from the overall hwMissingScrews
    ''' value, and nothing here derives that value from these eight or keeps them in agreement.
    ''' </summary>
    Private mhwMissingScrewCloser As String
    Private mhwMissingScrewHinge As String
    Private mhwMissingScrewLock As String
    Private mhwMissingScrewProtection As String
    Private mhwMissingScrewDoorBottom As String
    Private mhwMissingScrewThreshold As String
    Private mhwMissingScrewSmokeSeal As String
    Private mhwMissingScrewAstragal As String

    ''' <summary>
    ''' frmCoordinatorCompl holds the compliance answer as text and is independent of the
    ''' frmCoordinator flag above.
    ''' </summary>
    Private mfrmCoordinatorCompl As String

    'Add new door
    Private mdrReplaceLeafQty As String
    ''' <summary>
    ''' The quantity fields are Strings. Adding two of them with + joins the text, so "2" + "3"
    ''' gives "23"; each value must be parsed, for example with Integer.TryParse, before any
    ''' arithmetic.
    ''' </summary>
    Private mhwHingeQty As String
    Private mhwExitDeviceQty As String
    Private mhwCloserQty As String
    Private mhwLockQty As String
    Private mhwStopQty As String
    Private mhwDoorBottomQty As String
    ''' <summary>
    ''' The field and its property use the underscore name protection_label_qty. Code that binds to
    ''' the property by name must use that exact spelling.
    ''' </summary>
    Private mprotection_label_qty As String
    Private mdrVisionLightQty As String
    ''' <summary>
    ''' drExcessiveUndercutQty does not depend on drExUnderCut or drExUnderCutSizeUnder. A count can
    ''' be set with no undercut answer at all.
    ''' </summary>
    Private mdrExcessiveUndercutQty As String

    ''' <summary>
    ''' drSignage shares that limit: "not answered" and "no" both read as False. drSignageComp and
    ''' drSignageDescr stay Nothing until set, whatever drSignage holds.
    ''' </summary>
    Private mdrSignage As Boolean
    Private mdrSignageComp As String
    Private mdrSignageDescr As String

    'Panic Hardware Positions
    Private mPosition1 As Boolean
    ''' <summary>
    ''' The twelve positions are separate Booleans rather than an array, so code that goes through
    ''' them must name each property. Any number of them can be True at once, and setting one leaves
    ''' the rest unchanged.
    ''' </summary>
    Private mPosition2 As Boolean
    Private mPosition3 As Boolean
    Private mPosition4 As Boolean
    Private mPosition5 As Boolean
    Private mPosition6 As Boolean
    Private mPosition7 As Boolean
    Private mPosition8 As Boolean
    Private mPosition9 As Boolean
    Private mPosition10 As Boolean
    Private mPosition11 As Boolean
    Private mPosition12 As Boolean

    'Excessive Margin
    Private mdrExcessiveMarginPosition As String

#End Region

#Region " Properties "

    ''' <summary>
    ''' As with every property below, the getter returns the field and the setter assigns it
    ''' directly. Because .NET strings are immutable, a caller holding a returned String cannot
    ''' change the stored value.
    ''' </summary>
    Public Property drHandling() As String
        Get
            Return mdrHandling
        End Get
        Set(ByVal value As String)
            mdrHandling = value
        End Set
    End Property

    ''' <summary>
    ''' drReplaceLeafQty keeps a count as typed. "0", empty text and Nothing stay three different
    ''' values.
    ''' </summary>
    Public Property drReplaceLeafQty() As String
        Get
            Return mdrReplaceLeafQty
        End Get
        Set(ByVal Value As String)
            mdrReplaceLeafQty = Value
        End Set
    End Property

    ''' <summary>
    ''' hwHingeQty is separate from hwHingeCompl, hwHingeCompliance and hwHingeType. Setting a
    ''' quantity changes none of them.
    ''' </summary>
    Public Property hwHingeQty() As String
        Get
            Return mhwHingeQty
        End Get
        Set(ByVal Value As String)
            mhwHingeQty = Value
        End Set
    End Property

    Public Property hwExitDeviceQty() As String
        Get
            Return mhwExitDeviceQty
        End Get
        Set(ByVal Value As String)
            mhwExitDeviceQty = Value
        End Set
    End Property

    Public Property hwCloserQty() As String
        Get
            Return mhwCloserQty
        End Get
        Set(ByVal Value As String)
            mhwCloserQty = Value
        End Set
    End Property

    ''' <summary>
    ''' hwLockQty uses the singular Lock, like hwLockCompliance and hwLockType, whereas the
    ''' compliance and adjustment pair uses the plural Locks.
    ''' </summary>
    Public Property hwLockQty() As String
        Get
            Return mhwLockQty
        End Get
        Set(ByVal Value As String)
            mhwLockQty = Value
        End Set
    End Property

    Public Property hwStopQty() As String
        Get
            Return mhwStopQty
        End Get
        Set(ByVal Value As String)
            mhwStopQty = Value
        End Set
    End Property

    Public Property hwDoorBottomQty() As String
        Get
            Return mhwDoorBottomQty
        End Get
        Set(ByVal Value As String)
            mhwDoorBottomQty = Value
        End Set
    End Property

    Public Property protection_label_qty() As String
        Get
            Return mprotection_label_qty
        End Get
        Set(ByVal Value As String)
            mprotection_label_qty = Value
        End Set
    End Property

    ''' <summary>
    ''' drVisionLightQty is separate from both vision compliance strings, so a quantity can be
    ''' recorded while they are still Nothing.
    ''' </summary>
    Public Property drVisionLightQty() As String
        Get
            Return mdrVisionLightQty
        End Get
        Set(ByVal Value As String)
            mdrVisionLightQty = Value
        End Set
    End Property

    Public Property drSignage() As Boolean
        Get
            Return mdrSignage
        End Get
        Set(ByVal Value As Boolean)
            mdrSignage = Value
        End Set
    End Property

    Public Property drSignageComp() As String
        Get
            Return mdrSignageComp
        End Get
        Set(ByVal Value As String)
            mdrSignageComp = Value
        End Set
    End Property

    Public Property drSignageDescr() As String
        Get
            Return mdrSignageDescr
        End Get
        Set(ByVal Value As String)
            mdrSignageDescr = Value
        End Set
    End Property

    Public Property drExcessiveUndercutQty() As String
        Get
            Return mdrExcessiveUndercutQty
        End Get
        Set(ByVal Value As String)
            mdrExcessiveUndercutQty = Value
        End Set
    End Property

    ''' <summary>
    ''' Id can be set any number of times after the record is made, and the last value wins. This
    ''' class does not keep Id values unique across instances.
    ''' </summary>
    Public Property Id() As Integer
        Get
            Return mId
        End Get
        Set(ByVal Value As Integer)
            mId = Value
        End Set
    End Property

    ''' <summary>
    ''' The UserId setter accepts any Integer, including 0 and negative values, and stores it
    ''' unchanged.
    ''' </summary>
    Public Property UserId() As Integer
        Get
            Return mUserId
        End Get

        Set(ByVal Value As Integer)

            mUserId = Value

        End Set
    End Property

    ''' <summary>
    ''' FirstName has no length limit in this class, and surrounding spaces are kept as given.
    ''' </summary>
    Public Property FirstName() As String
        Get
            Return mFirstName
        End Get
        Set(ByVal Value As String)
            mFirstName = Value
        End Set
    End Property

    Public Property LastName() As String
        Get
            Return mLastName
        End Get
        Set(ByVal Value As String)
            mLastName = Value
        End Set
    End Property

    ''' <summary>
    ''' Line accepts any Integer, so its value and order come entirely from the caller.
    ''' </summary>
    Public Property Line() As Integer
        Get
            Return mLine
        End Get
        Set(ByVal Value As Integer)
            mLine = Value
        End Set
    End Property

    ''' <summary>
    ''' The LPID property passes the string straight through, so any case or spacing the caller used
    ''' is kept.
    ''' </summary>
    Public Property LPID() As String
        Get
            Return mLPID
        End Get
        Set(ByVal Value As String)
            mLPID = Value
        End Set
    End Property

    ''' <summary>
    ''' Facility returns only its own field and never falls back to FacilityName when it is Nothing.
    ''' </summary>
    Public Property Facility() As String
        Get
            Return mFacility
        End Get
        Set(ByVal Value As String)
            mFacility = Value
        End Set
    End Property

    Public Property FacilityName() As String
        Get
            Return mFacilityName
        End Get
        Set(ByVal Value As String)
            mFacilityName = Value
        End Set
    End Property

    Public Property Building() As String
        Get
            Return mBuilding
        End Get
        Set(ByVal Value As String)
            mBuilding = Value
        End Set
    End Property

    Public Property Floor() As String
        Get
            Return mFloor
        End Get
        Set(ByVal Value As String)
            mFloor = Value
        End Set
    End Property

    Public Property Door() As String
        Get
            Return mDoor
        End Get
        Set(ByVal Value As String)
            mDoor = Value
        End Set
    End Property

    Public Property Phase() As String
        Get
            Return mPhase
        End Get
        Set(ByVal Value As String)
            mPhase = Value
        End Set
    End Property

    Public Property Wing() As String
        Get
            Return mWing
        End Get
        Set(ByVal Value As String)
            mWing = Value
        End Set
    End Property

    ''' <summary>
    ''' CreatedDate keeps the full Date, including the time of day. A caller that wants only the
    ''' calendar day must read CreatedDate.Date.
    ''' </summary>
    Public Property CreatedDate() As Date
        Get
            Return mCreatedDate
        End Get
        Set(ByVal Value As Date)
            mCreatedDate = Value
        End Set
    End Property

    ''' <summary>
    ''' drW and drH are written separately, so setting the width never touches the height.
    ''' </summary>
    Public Property drW() As String
        Get
            Return mdrW
        End Get
        Set(ByVal Value As String)
            mdrW = Value
        End Set
    End Property

    ''' <summary>
    ''' drLabel is separate from frmLabel and drPressureLabel, and each returns only what was stored
    ''' in it.
    ''' </summary>
    Public Property drLabel() As String
        Get
            Return mdrLabel
        End Get
        Set(ByVal Value As String)
            mdrLabel = Value
        End Set
    End Property

    Public Property drH() As String
        Get
            Return mdrH
        End Get
        Set(ByVal Value As String)
            mdrH = Value
        End Set
    End Property

    Public Property drVisionCompl() As String
        Get
            Return mdrVisionCompl
        End Get
        Set(ByVal Value As String)
            mdrVisionCompl = Value
        End Set
    End Property

    ''' <summary>
    ''' The drExMargin property returns Nothing until it is assigned, even after drExMarginSize or
    ''' drExMarginDescr has been set.
    ''' </summary>
    Public Property drExMargin() As String
        Get
            Return mdrExMargin
        End Get
        Set(ByVal Value As String)
            mdrExMargin = Value
        End Set
    End Property

    Public Property drExMarginSize() As String
        Get
            Return mdrExMarginSize
        End Get
        Set(ByVal Value As String)
            mdrExMarginSize = Value
        End Set
    End Property

    Public Property drExMarginDescr() As String
        Get
            Return mdrExMarginDescr
        End Get
        Set(ByVal Value As String)
            mdrExMarginDescr = Value
        End Set
    End Property

    Public Property drExUnderCut() As String
        Get
            Return mdrExUnderCut
        End Get
        Set(ByVal Value As String)
            mdrExUnderCut = Value
        End Set
    End Property

    ''' <summary>
    ''' drExUnderCutBottom takes a Boolean, so any text answer from the caller must be turned into
    ''' True or False before it is assigned.
    ''' </summary>
    Public Property drExUnderCutBottom() As Boolean
        Get
            Return mdrExUnderCutBottom
        End Get
        Set(ByVal Value As Boolean)
            mdrExUnderCutBottom = Value
        End Set
    End Property

    Public Property drExUnderCutDescr() As String
        Get
            Return mdrExUnderCutDescr
        End Get
        Set(ByVal Value As String)
            mdrExUnderCutDescr = Value
        End Set
    End Property

    Public Property drDamageDescr() As String
        Get
            Return mdrDamageDescr
        End Get
        Set(ByVal Value As String)
            mdrDamageDescr = Value
        End Set
    End Property

    Public Property drNotes() As String
        Get
            Return mdrNotes
        End Get
        Set(ByVal Value As String)
            mdrNotes = Value
        End Set
    End Property

    Public Property drMaterial() As String
        Get
            Return mdrMaterial
        End Get
        Set(ByVal Value As String)
            mdrMaterial = Value
        End Set
    End Property

    Public Property drDamageItem() As String
        Get
            Return mdrDamageItem
        End Get
        Set(ByVal Value As String)
            mdrDamageItem = Value
        End Set
    End Property

    Public Property frmLabel() As String
        Get
            Return mfrmLabel
        End Get
        Set(ByVal Value As String)
            mfrmLabel = Value
        End Set
    End Property

    Public Property frmMaterial() As String
        Get
            Return mfrmMaterial
        End Get
        Set(ByVal Value As String)
            mfrmMaterial = Value
        End Set
    End Property

    ''' <summary>
    ''' frmTransomLabel returns False both for a "no" answer and for a record where it was never
    ''' set.
    ''' </summary>
    Public Property frmTransomLabel() As Boolean
        Get
            Return mfrmTransomLabel
        End Get
        Set(ByVal Value As Boolean)
            mfrmTransomLabel = Value
        End Set
    End Property

    Public Property frmDamage() As String
        Get
            Return mfrmDamage
        End Get
        Set(ByVal Value As String)
            mfrmDamage = Value
        End Set
    End Property

    ''' <summary>
    ''' frmSideLightCompl sits between frmDamage and frmDamageDescr in the Properties region. Its
    ''' position there has no effect.
    ''' </summary>
    Public Property frmSideLightCompl() As String
        Get
            Return mfrmSideLightCompl

        End Get
        Set(ByVal Value As String)
            mfrmSideLightCompl = Value

        End Set

    End Property

    Public Property frmDamageDescr() As String
        Get
            Return mfrmDamageDescr
        End Get
        Set(ByVal Value As String)
            mfrmDamageDescr = Value
        End Set
    End Property

    Public Property frmTransomCompl() As String
        Get
            Return mfrmTransomCompl

        End Get
        Set(ByVal Value As String)
            mfrmTransomCompl = Value

        End Set

    End Property

    ''' <summary>
    ''' frmExtHoles returns only the flag. The matching description has to be read from
    ''' frmExtHolesDescr.
    ''' </summary>
    Public Property frmExtHoles() As Boolean
        Get
            Return mfrmExtHoles
        End Get
        Set(ByVal Value As Boolean)
            mfrmExtHoles = Value
        End Set
    End Property

    Public Property frmExtHolesDescr() As String
        Get
            Return mfrmExtHolesDescr
        End Get
        Set(ByVal Value As String)
            mfrmExtHolesDescr = Value
        End Set
    End Property

    ''' <summary>
    ''' frmADA returns its Boolean as stored. No other frame property reads it.
    ''' </summary>
    Public Property frmADA() As Boolean
        Get
            Return mfrmADA
        End Get
        Set(ByVal Value As Boolean)
            mfrmADA = Value
        End Set
    End Property

    ''' <summary>
    ''' frmDW returns its own text only and is not combined with either of the two description
    ''' fields.
    ''' </summary>
    Public Property frmDW() As String
        Get
            Return mfrmDW
        End Get
        Set(ByVal Value As String)
            mfrmDW = Value
        End Set
    End Property

    Public Property frmDWExtDescr() As String
        Get
            Return mfrmDWExtDescr
        End Get
        Set(ByVal Value As String)
            mfrmDWExtDescr = Value
        End Set
    End Property

    Public Property frmType() As String
        Get
            Return mfrmType
        End Get
        Set(ByVal Value As String)
            mfrmType = Value
        End Set
    End Property

    Public Property frmNotes() As String
        Get
            Return mfrmNotes
        End Get
        Set(ByVal Value As String)
            mfrmNotes = Value
        End Set
    End Property

    Public Property frmDWDescr() As String
        Get
            Return mfrmDWDescr
        End Get
        Set(ByVal Value As String)
            mfrmDWDescr = Value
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

    Public Property hwHingeAdj() As String
        Get
            Return mhwHingeAdj
        End Get
        Set(ByVal Value As String)
            mhwHingeAdj = Value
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

    Public Property hwCloserAdj() As String
        Get
            Return mhwCloserAdj
        End Get
        Set(ByVal Value As String)
            mhwCloserAdj = Value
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

    Public Property hwLocksAdj() As String
        Get
            Return mhwLocksAdj
        End Get
        Set(ByVal Value As String)
            mhwLocksAdj = Value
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

    Public Property hwProtectionAdj() As String
        Get
            Return mhwProtectionAdj
        End Get
        Set(ByVal Value As String)
            mhwProtectionAdj = Value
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

    Public Property hwStopsAdj() As String
        Get
            Return mhwStopsAdj
        End Get
        Set(ByVal Value As String)
            mhwStopsAdj = Value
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

    Public Property hwDrBottomAdj() As String
        Get
            Return mhwDrBottomAdj
        End Get
        Set(ByVal Value As String)
            mhwDrBottomAdj = Value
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

    Public Property hwPairHWAdj() As String
        Get
            Return mhwPairHWAdj
        End Get
        Set(ByVal Value As String)
            mhwPairHWAdj = Value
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

    Public Property hwExitDeviceAdj() As String
        Get
            Return mhwExitDeviceAdj
        End Get
        Set(ByVal Value As String)
            mhwExitDeviceAdj = Value
        End Set
    End Property

    Public Property hwSealCompl() As String
        Get
            Return mhwSealCompl
        End Get
        Set(ByVal Value As String)
            mhwSealCompl = Value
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

    Public Property hwNotes() As String
        Get
            Return mhwNotes
        End Get
        Set(ByVal Value As String)
            mhwNotes = Value
        End Set
    End Property

    ''' <summary>
    ''' hwAdj is read and written on its own. Changing a per-item Adj property does not update it.
    ''' </summary>
    Public Property hwAdj() As String
        Get
            Return mhwAdj
        End Get
        Set(ByVal Value As String)
            mhwAdj = Value
        End Set
    End Property

    Public Property hwAdjCost() As String
        Get
            Return mhwAdjCost
        End Get
        Set(ByVal Value As String)
            mhwAdjCost = Value
        End Set
    End Property

    ''' <summary>
    ''' CompanyName returns Nothing until it is assigned. It is not filled from any other field.
    ''' </summary>
    Public Property CompanyName() As String
        Get
            Return mCompanyName
        End Get
        Set(ByVal Value As String)
            mCompanyName = Value
        End Set
    End Property

    Public Property frmRecert() As String
        Get
            Return mfrmRecert
        End Get
        Set(ByVal Value As String)
            mfrmRecert = Value
        End Set
    End Property

    ''' <summary>
    ''' drPressureLabel is a text answer kept in its own field, apart from the other label values.
    ''' </summary>
    Public Property drPressureLabel() As String
        Get
            Return mdrPressureLabel
        End Get
        Set(ByVal Value As String)
            mdrPressureLabel = Value
        End Set
    End Property

    Public Property drVisionCompliance() As String
        Get
            Return mdrVisionCompliance
        End Get
        Set(ByVal Value As String)
            mdrVisionCompliance = Value
        End Set
    End Property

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

    Public Property hwIntumescentMiss() As String
        Get
            Return mhwIntumescentMiss
        End Get
        Set(ByVal Value As String)
            mhwIntumescentMiss = Value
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

    ''' <summary>
    ''' hwThruBolt returns the stored text without any check against the hardware type fields.
    ''' </summary>
    Public Property hwThruBolt() As String
        Get
            Return mhwThruBolt
        End Get
        Set(ByVal Value As String)
            mhwThruBolt = Value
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

    Public Property frmCoordinator() As Boolean
        Get
            Return mfrmCoordinator
        End Get
        Set(ByVal Value As Boolean)
            mfrmCoordinator = Value
        End Set
    End Property

    ''' <summary>
    ''' hwSelfClosing is not linked to hwCloserCompl, hwCloserCompliance or hwCloserType.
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
    ''' hwSelfLatching is not linked to any of the lock or exit device properties.
    ''' </summary>
    Public Property hwSelfLatching() As String
        Get
            Return mhwSelfLatching
        End Get
        Set(ByVal Value As String)
            mhwSelfLatching = Value
        End Set
    End Property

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
    ''' drRecert is the door recertification value that pairs with frmRecert. Each returns only its
    ''' own field.
    ''' </summary>
    Public Property drRecert() As String
        Get
            Return mdrRecert
        End Get
        Set(ByVal Value As String)
            mdrRecert = Value
        End Set
    End Property

    Public Property hwAuxHardwareCompliance() As String
        Get
            Return mhwAuxHardwareCompliance
        End Get
        Set(ByVal Value As String)
            mhwAuxHardwareCompliance = Value
        End Set
    End Property

    Public Property hwFirePinIntegrity() As String
        Get
            Return mhwFirePinIntegrity
        End Get
        Set(ByVal Value As String)
            mhwFirePinIntegrity = Value
        End Set
    End Property

    ''' <summary>
    ''' hwHingeType is not checked against hwHingeQty or any hinge compliance value.
    ''' </summary>
    Public Property hwHingeType() As String
        Get
            Return mhwHingeType
        End Get
        Set(ByVal Value As String)
            mhwHingeType = Value
        End Set
    End Property

    Public Property hwCloserType() As String
        Get
            Return mhwCloserType
        End Get
        Set(ByVal Value As String)
            mhwCloserType = Value
        End Set
    End Property

    Public Property hwLockType() As String
        Get
            Return mhwLockType
        End Get
        Set(ByVal Value As String)
            mhwLockType = Value
        End Set
    End Property

    Public Property hwExitDeviceType() As String
        Get
            Return mhwExitDeviceType
        End Get
        Set(ByVal Value As String)
            mhwExitDeviceType = Value
        End Set
    End Property

    Public Property hwStopType() As String
        Get
            Return mhwStopType
        End Get
        Set(ByVal Value As String)
            mhwStopType = Value
        End Set
    End Property

    Public Property hwDoorBottomType() As String
        Get
            Return mhwDoorBottomType
        End Get
        Set(ByVal Value As String)
            mhwDoorBottomType = Value
        End Set
    End Property

    Public Property hwPairHardwareType() As String
        Get
            Return mhwPairHardwareType
        End Get
        Set(ByVal Value As String)
            mhwPairHardwareType = Value
        End Set
    End Property

    Public Property hwProtectionType() As String
        Get
            Return mhwProtectionType
        End Get
        Set(ByVal Value As String)
            mhwProtectionType = Value
        End Set
    End Property

    ''' <summary>
    ''' drExUnderCutSizeUnder returns the stored size text exactly as it was given, with no unit
    ''' added.
    ''' </summary>
    Public Property drExUnderCutSizeUnder() As String
        Get
            Return mdrExUnderCutSizeUnder
        End Get
        Set(ByVal Value As String)
            mdrExUnderCutSizeUnder = Value
        End Set
    End Property

    ''' <summary>
    ''' The missing-screw properties are declared in a different order from their fields. That order
    ''' has no effect, since each property reads and writes only its own field.
    ''' </summary>
    Public Property hwMissingScrewCloser() As String
        Get
            Return mhwMissingScrewCloser
        End Get
        Set(ByVal Value As String)
            mhwMissingScrewCloser = Value
        End Set
    End Property

    Public Property hwMissingScrewDoorBottom() As String
        Get
            Return mhwMissingScrewDoorBottom
        End Get
        Set(ByVal Value As String)
            mhwMissingScrewDoorBottom = Value
        End Set
    End Property

    Public Property hwMissingScrewHinge() As String
        Get
            Return mhwMissingScrewHinge
        End Get
        Set(ByVal Value As String)
            mhwMissingScrewHinge = Value
        End Set
    End Property

    Public Property hwMissingScrewLock() As String
        Get
            Return mhwMissingScrewLock
        End Get
        Set(ByVal Value As String)
            mhwMissingScrewLock = Value
        End Set
    End Property

    Public Property hwMissingScrewProtection() As String
        Get
            Return mhwMissingScrewProtection
        End Get
        Set(ByVal Value As String)
            mhwMissingScrewProtection = Value
        End Set
    End Property


    Public Property hwMissingScrewSmokeSeal() As String
        Get
            Return mhwMissingScrewSmokeSeal
        End Get
        Set(ByVal Value As String)
            mhwMissingScrewSmokeSeal = Value
        End Set
    End Property

    Public Property hwMissingScrewAstragal() As String
        Get
            Return mhwMissingScrewAstragal
        End Get
        Set(ByVal Value As String)
            mhwMissingScrewAstragal = Value
        End Set
    End Property

    Public Property hwMissingScrewThreshold() As String
        Get
            Return mhwMissingScrewThreshold
        End Get
        Set(ByVal Value As String)
            mhwMissingScrewThreshold = Value
        End Set
    End Property


    ''' <summary>
    ''' frmCoordinatorCompl reads and writes only its String field and never looks at the
    ''' frmCoordinator flag.
    ''' </summary>
    Public Property frmCoordinatorCompl() As String
        Get
            Return mfrmCoordinatorCompl
        End Get
        Set(ByVal Value As String)
            mfrmCoordinatorCompl = Value
        End Set
    End Property

    'Panic Hardware Positions
    Public Property Position1() As Boolean
        Get
            ' Position1 returns only its own field. No member reports the set positions as a
            ' group, so a caller needs to read all twelve.
            Return mPosition1
        End Get
        Set(ByVal value As Boolean)
            mPosition1 = value
        End Set
    End Property

    Public Property Position2() As Boolean
        Get
            Return mPosition2
        End Get
        Set(ByVal value As Boolean)
            mPosition2 = value
        End Set
    End Property

    Public Property Position3() As Boolean
        Get
            Return mPosition3
        End Get
        Set(ByVal value As Boolean)
            mPosition3 = value
        End Set
    End Property

    Public Property Position4() As Boolean
        Get
            Return mPosition4
        End Get
        Set(ByVal value As Boolean)
            mPosition4 = value
        End Set
    End Property

    Public Property Position5() As Boolean
        Get
            Return mPosition5
        End Get
        Set(ByVal value As Boolean)
            mPosition5 = value
        End Set
    End Property

    Public Property Position6() As Boolean
        Get
            Return mPosition6
        End Get
        Set(ByVal value As Boolean)
            mPosition6 = value
        End Set
    End Property

    Public Property Position7() As Boolean
        Get
            Return mPosition7
        End Get
        Set(ByVal value As Boolean)
            mPosition7 = value
        End Set
    End Property

    Public Property Position8() As Boolean
        Get
            Return mPosition8
        End Get
        Set(ByVal value As Boolean)
            mPosition8 = value
        End Set
    End Property

    Public Property Position9() As Boolean
        Get
            Return mPosition9
        End Get
        Set(ByVal value As Boolean)
            mPosition9 = value
        End Set
    End Property

    Public Property Position10() As Boolean
        Get
            Return mPosition10
        End Get
        Set(ByVal value As Boolean)
            mPosition10 = value
        End Set
    End Property

    Public Property Position11() As Boolean
        Get
            Return mPosition11
        End Get
        Set(ByVal value As Boolean)
            mPosition11 = value
        End Set
    End Property

    ''' <summary>
    ''' Position12 is the last of the position flags, and there is no indexed way to reach them.
    ''' </summary>
    Public Property Position12() As Boolean
        Get
            Return mPosition12
        End Get
        Set(ByVal value As Boolean)
            mPosition12 = value
        End Set
    End Property

    'Excessive Margin
    Public Property drExcessiveMarginPosition() As String
        Get
            ' drExcessiveMarginPosition is a single String, while the panic hardware positions are
            ' twelve Booleans. It is not linked to Position1 through Position12.
            Return mdrExcessiveMarginPosition
        End Get
        Set(ByVal value As String)
            ' The setter stores the text as given, and any earlier value is replaced.
            mdrExcessiveMarginPosition = value
        End Set
    End Property

#End Region

#Region " Constructor "

    ''' <summary>
    ''' The constructor sets nothing. A new record therefore starts with every String as Nothing,
    ''' every Boolean as False, Id, Line and UserId at 0, and CreatedDate at Date.MinValue. Readers
    ''' must treat these defaults as "not yet entered" rather than as survey answers.
    ''' </summary>
    Public Sub New()

    End Sub

#End Region

End Class
