''' <summary>
''' Holds the survey answers for one door in Shared fields, so the whole process has a single
''' current door that every screen reads and writes through these properties without creating an
''' instance. Each property passes its value straight to and from its field, with no validation,
''' conversion or change notification. Nothing in the class resets the values, so answers from a
''' previous door remain until they are overwritten. There is no locking, so threads assigning
''' properties at the same time are not coordinated. Apart from the two identifiers, every answer is
''' typed as String, Boolean or Integer.
''' </summary>
Public Class dalDoorShared

    ''' <summary>
    ''' The field is Decimal, but only the Integer DoorId setter assigns it, so it always holds a
    ''' whole number within Int32 range.
    ''' </summary>
    Private Shared mId As Decimal
    ''' <summary>
    ''' FacilityId exposes this Decimal as is, so it can hold a value that
    ''' dalFacilityShared.FacilityId, an Integer, cannot; copying it there is a narrowing
    ''' conversion.
    ''' </summary>
    Private Shared mFacilityId As Decimal

    'Variables for door
    Private Shared mdrW As String
    ''' <summary>
    ''' All String fields start as Nothing, not an empty string. VB's &amp; operator treats Nothing
    ''' as empty, but calling a member such as Trim or Length on an unset property throws
    ''' NullReferenceException.
    ''' </summary>
    Private Shared mdrH As String
    ''' <summary>
    ''' drMaterial and drMaterialType are separate fields; assigning one leaves the other untouched.
    ''' </summary>
    Private Shared mdrMaterial As String
    Private Shared mdrHandling As String
    Private Shared mdrLabel As String
    Private Shared mdrRecert As String
    ''' <summary>
    ''' The Boolean flags start False, so an unanswered check and an explicit False read the same.
    ''' </summary>
    Private Shared mdrSmokeLabel As Boolean
    Private Shared mdrPressureLabel As String
    Private Shared mdrVisionLight As String
    ''' <summary>
    ''' mdrVisionCompl and mdrVisionCompliance, further down, are two independent fields; a value
    ''' set through drVisionCompl is not visible through drVisionCompliance, and the reverse is also
    ''' true.
    ''' </summary>
    Private Shared mdrVisionCompl As String
    Private Shared mdrVisionMaterial As String
    ''' <summary>
    ''' Material and Labor values throughout are stored as text, and the class does no numeric
    ''' parsing. Something like "12.50" comes back exactly as it was set, and non-numeric text is
    ''' accepted too.
    ''' </summary>
    Private Shared mdrVisionLabor As String
    ''' <summary>
    ''' drVisionWireGlass and drVisionGlassCut are independent Booleans, and both can be True at
    ''' once.
    ''' </summary>
    Private Shared mdrVisionWireGlass As Boolean
    Private Shared mdrVisionGlassCut As Boolean
    Private Shared mdrExMargin As String
    Private Shared mdrExMarginSize As String
    Private Shared mdrExMarginDescr As String
    Private Shared mdrExMarginMaterial As String
    Private Shared mdrExMarginLabor As String
    ''' <summary>
    ''' The undercut answers keep separate SizeUnder, Bottom, SizeBottom and Other strings, and none
    ''' of them is cleared when drExUnderCut changes.
    ''' </summary>
    Private Shared mdrExUnderCut As String
    Private Shared mdrExUnderCutSizeUnder As String
    Private Shared mdrExUnderCutBottom As String
    Private Shared mdrExUnderCutSizeBottom As String
    Private Shared mdrExUnderCutOther As String
    Private Shared mdrExUnderCutDescr As String
    Private Shared mdrExUnderCutMaterial As String
    Private Shared mdrExUnderCutLabor As String
    Private Shared mdrDamageDescr As String
    Private Shared mdrDamageMaterial As String
    Private Shared mdrDamageLabor As String
    Private Shared mdrDamageItem As String
    Private Shared mdrNotes As String
    Private Shared mdrMaterialType As String
    Private Shared mdrVisionCompliance As String
    ''' <summary>
    ''' The three quantity counts are the only Integer answers. They default to 0, and no range
    ''' check stops a negative value from being stored.
    ''' </summary>
    Private Shared mdrReplaceLeafQty As Integer
    Private Shared mdrVisionLightQty As Integer
    Private Shared mdrExcessiveUndercutQty As Integer
    ''' <summary>
    ''' drSignage is a Boolean, while drSignageComp and drSignageDescr are text; setting the flag to
    ''' False does not clear them.
    ''' </summary>
    Private Shared mdrSignage As Boolean
    Private Shared mdrSignageComp As String
    Private Shared mdrSignageDescr As String


    Public Shared Property drReplaceLeafQty() As Integer
        Get
            Return mdrReplaceLeafQty
        End Get
        Set(ByVal Value As Integer)
            mdrReplaceLeafQty = Value
        End Set
    End Property

    ''' <summary>
    ''' drVisionLightQty is independent of the drVisionLight string, so changing one does not update
    ''' the other.
    ''' </summary>
    Public Shared Property drVisionLightQty() As Integer
        Get
            Return mdrVisionLightQty
        End Get
        Set(ByVal Value As Integer)
            mdrVisionLightQty = Value
        End Set
    End Property
    ''' <summary>
    ''' drExcessiveUndercutQty likewise does not follow drExUnderCut; keeping the two consistent is
    ''' left to whoever assigns them.
    ''' </summary>
    Public Shared Property drExcessiveUndercutQty() As Integer
        Get
            Return mdrExcessiveUndercutQty
        End Get
        Set(ByVal Value As Integer)
            mdrExcessiveUndercutQty = Value
        End Set
    End Property
    ''' <summary>
    ''' The getter narrows the Decimal back with Convert.ToInt32. Because the setter only accepts
    ''' Integer, the round trip is exact: setting 42 reads back 42, and an unset id reads 0.
    ''' </summary>
    Public Shared Property DoorId() As Integer
        Get
            Return Convert.ToInt32(mId)
        End Get
        Set(ByVal Value As Integer)
            mId = Value
        End Set
    End Property
    ''' <summary>
    ''' Unlike DoorId, FacilityId reads and writes the Decimal directly, so a fractional value such
    ''' as 3.5 is kept as is.
    ''' </summary>
    Public Shared Property FacilityId() As Decimal
        Get
            Return mFacilityId
        End Get
        Set(ByVal Value As Decimal)
            mFacilityId = Value
        End Set
    End Property
    Public Shared Property drW() As String
        Get
            Return mdrW
        End Get
        Set(ByVal Value As String)
            mdrW = Value
        End Set
    End Property
    Public Shared Property drH() As String
        Get
            Return mdrH
        End Get
        Set(ByVal Value As String)
            mdrH = Value
        End Set
    End Property
    Public Shared Property drMaterial() As String
        Get
            Return mdrMaterial
        End Get
        Set(ByVal Value As String)
            mdrMaterial = Value
        End Set
    End Property
    Public Shared Property drHandling() As String
        Get
            Return mdrHandling
        End Get
        Set(ByVal Value As String)
            mdrHandling = Value
        End Set
    End Property
    Public Shared Property drLabel() As String
        Get
            Return mdrLabel
        End Get
        Set(ByVal Value As String)
            mdrLabel = Value
        End Set
    End Property
    Public Shared Property drRecert() As String
        Get
            Return mdrRecert
        End Get
        Set(ByVal Value As String)
            mdrRecert = Value
        End Set
    End Property
    ''' <summary>
    ''' drSmokeLabel holds a yes/no value, whereas drLabel and drPressureLabel hold free text.
    ''' </summary>
    Public Shared Property drSmokeLabel() As Boolean
        Get
            Return mdrSmokeLabel
        End Get
        Set(ByVal Value As Boolean)
            mdrSmokeLabel = Value
        End Set
    End Property
    Public Shared Property drPressureLabel() As String
        Get
            Return mdrPressureLabel
        End Get
        Set(ByVal Value As String)
            mdrPressureLabel = Value
        End Set
    End Property
    Public Shared Property drVisionLight() As String
        Get
            Return mdrVisionLight
        End Get
        Set(ByVal Value As String)
            mdrVisionLight = Value
        End Set
    End Property
    Public Shared Property drVisionCompl() As String
        Get
            Return mdrVisionCompl
        End Get
        Set(ByVal Value As String)
            mdrVisionCompl = Value
        End Set
    End Property
    Public Shared Property drVisionMaterial() As String
        Get
            Return mdrVisionMaterial
        End Get
        Set(ByVal Value As String)
            mdrVisionMaterial = Value
        End Set
    End Property
    Public Shared Property drVisionLabor() As String
        Get
            Return mdrVisionLabor
        End Get
        Set(ByVal Value As String)
            mdrVisionLabor = Value
        End Set
    End Property
    Public Shared Property drVisionWireGlass() As Boolean
        Get
            Return mdrVisionWireGlass
        End Get
        Set(ByVal Value As Boolean)
            mdrVisionWireGlass = Value
        End Set
    End Property
    Public Shared Property drVisionGlassCut() As Boolean
        Get
            Return mdrVisionGlassCut
        End Get
        Set(ByVal Value As Boolean)
            mdrVisionGlassCut = Value
        End Set
    End Property
    ''' <summary>
    ''' drExMargin is a String, not a Boolean, so the margin answer can carry more than two states.
    ''' Its size, description, material and labor strings sit alongside it without any checks.
    ''' </summary>
    Public Shared Property drExMargin() As String
        Get
            Return mdrExMargin
        End Get
        Set(ByVal Value As String)
            mdrExMargin = Value
        End Set
    End Property
    Public Shared Property drExMarginSize() As String
        Get
            Return mdrExMarginSize
        End Get
        Set(ByVal Value As String)
            mdrExMarginSize = Value
        End Set
    End Property
    Public Shared Property drExMarginDescr() As String
        Get
            Return mdrExMarginDescr
        End Get
        Set(ByVal Value As String)
            mdrExMarginDescr = Value
        End Set
    End Property
    Public Shared Property drExMarginMaterial() As String
        Get
            Return mdrExMarginMaterial
        End Get
        Set(ByVal Value As String)
            mdrExMarginMaterial = Value
        End Set
    End Property
    Public Shared Property drExMarginLabor() As String
        Get
            Return mdrExMarginLabor
        End Get
        Set(ByVal Value As String)
            mdrExMarginLabor = Value
        End Set
    End Property
    Public Shared Property drExUnderCut() As String
        Get
            Return mdrExUnderCut
        End Get
        Set(ByVal Value As String)
            mdrExUnderCut = Value
        End Set
    End Property
    Public Shared Property drExUnderCutSizeUnder() As String
        Get
            Return mdrExUnderCutSizeUnder
        End Get
        Set(ByVal Value As String)
            mdrExUnderCutSizeUnder = Value
        End Set
    End Property
    Public Shared Property drExUnderCutBottom() As String
        Get
            Return mdrExUnderCutBottom
        End Get
        Set(ByVal Value As String)
            mdrExUnderCutBottom = Value
        End Set
    End Property
    Public Shared Property drExUnderCutSizeBottom() As String
        Get
            Return mdrExUnderCutSizeBottom
        End Get
        Set(ByVal Value As String)
            mdrExUnderCutSizeBottom = Value
        End Set
    End Property
    Public Shared Property drExUnderCutOther() As String
        Get
            Return mdrExUnderCutOther
        End Get
        Set(ByVal Value As String)
            mdrExUnderCutOther = Value
        End Set
    End Property
    Public Shared Property drExUnderCutDescr() As String
        Get
            Return mdrExUnderCutDescr
        End Get
        Set(ByVal Value As String)
            mdrExUnderCutDescr = Value
        End Set
    End Property
    Public Shared Property drExUnderCutMaterial() As String
        Get
            Return mdrExUnderCutMaterial
        End Get
        Set(ByVal Value As String)
            mdrExUnderCutMaterial = Value
        End Set
    End Property
    Public Shared Property drExUnderCutLabor() As String
        Get
            Return mdrExUnderCutLabor
        End Get
        Set(ByVal Value As String)
            mdrExUnderCutLabor = Value
        End Set
    End Property
    ''' <summary>
    ''' The damage group's description, material, labor and item strings are four independent
    ''' fields.
    ''' </summary>
    Public Shared Property drDamageDescr() As String
        Get
            Return mdrDamageDescr
        End Get
        Set(ByVal Value As String)
            mdrDamageDescr = Value
        End Set
    End Property
    Public Shared Property drDamageMaterial() As String
        Get
            Return mdrDamageMaterial
        End Get
        Set(ByVal Value As String)
            mdrDamageMaterial = Value
        End Set
    End Property
    Public Shared Property drDamageLabor() As String
        Get
            Return mdrDamageLabor
        End Get
        Set(ByVal Value As String)
            mdrDamageLabor = Value
        End Set
    End Property
    Public Shared Property drDamageItem() As String
        Get
            Return mdrDamageItem
        End Get
        Set(ByVal Value As String)
            mdrDamageItem = Value
        End Set
    End Property
    ''' <summary>
    ''' drNotes accepts a string of any length; the class imposes no limit.
    ''' </summary>
    Public Shared Property drNotes() As String
        Get
            Return mdrNotes
        End Get
        Set(ByVal Value As String)
            mdrNotes = Value
        End Set
    End Property
    Public Shared Property drMaterialType() As String
        Get
            Return mdrMaterialType
        End Get
        Set(ByVal Value As String)
            mdrMaterialType = Value
        End Set
    End Property
    Public Shared Property drVisionCompliance() As String
        Get
            Return mdrVisionCompliance
        End Get
        Set(ByVal Value As String)
            mdrVisionCompliance = Value
        End Set
    End Property

    Public Shared Property drSignage() As Boolean
        Get
            Return mdrSignage
        End Get
        Set(ByVal Value As Boolean)
            mdrSignage = Value
        End Set
    End Property
    Public Shared Property drSignageComp() As String
        Get
            Return mdrSignageComp
        End Get
        Set(ByVal Value As String)
            mdrSignageComp = Value
        End Set
    End Property

    Public Shared Property drSignageDescr() As String
        Get
            Return mdrSignageDescr
        End Get
        Set(ByVal Value As String)
            mdrSignageDescr = Value
        End Set
    End Property

End Class
