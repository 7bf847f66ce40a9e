''' <summary>
''' Holds the recorded values for a single door as plain get/set properties over private fields,
''' with no validation, no computed values, and no conversion beyond the identifier's numeric type.
''' Each property reads and writes exactly one backing field, so all state lives in this instance
''' and callers may set members in any order. Strings start as Nothing, Booleans as False and
''' Integers as 0 until assigned, and any code reading a partly filled instance has to allow for
''' those defaults.
''' </summary>
Public Class dalDoor

#Region "FIELDS"

    ''' <summary>
    ''' Kept as Decimal even though DoorId exposes it as Integer; see that property for how values
    ''' convert in each direction.
    ''' </summary>
    Private mId As Decimal
    ''' <summary>
    ''' Stored and exposed as Decimal with no conversion, unlike the door identifier.
    ''' </summary>
    Private mFacilityId As Decimal

    ''' <summary>
    ''' Width and height are kept as free text, so nothing here checks that they are numeric,
    ''' positive or in any unit; parsing them is left to whoever reads them.
    ''' </summary>
    Private mdrW As String
    Private mdrH As String
    Private mdrMaterial As String
    Private mdrHandling As String
    Private mdrLabel As String
    Private mdrRecert As String
    ''' <summary>
    ''' Defaults to False, so an instance that was never filled in reads the same as one explicitly
    ''' set to False.
    ''' </summary>
    Private mdrSmokeLabel As Boolean

    Private mdrPressureLabel As String
    Private mdrVisionLight As String

    ''' <summary>
    ''' Stored independently of mdrVisionCompliance below; writing either property leaves the other
    ''' field unchanged.
    ''' </summary>
    Private mdrVisionCompl As String

    Private mdrVisionMaterial As String
    Private mdrVisionLabor As String
    Private mdrVisionWireGlass As Boolean
    Private mdrVisionGlassCut As Boolean
    Private mdrExMargin As String
    Private mdrExMarginSize As String
    Private mdrExMarginDescr As String
    Private mdrExMarginMaterial As String
    Private mdrExMarginLabor As String
    Private mdrExUnderCut As String
    Private mdrExUnderCutSizeUnder As String
    Private mdrExUnderCutBottom As String
    Private mdrExUnderCutSizeBottom As String
    Private mdrExUnderCutOther As String
    Private mdrExUnderCutDescr As String
    Private mdrExUnderCutMaterial As String
    Private mdrExUnderCutLabor As String
    Private mdrDamageDescr As String
    Private mdrDamageMaterial As String
    Private mdrDamageLabor As String
    Private mdrNotes As String
    Private mdrDamageItem As String
    Private mdrMaterialType As String
    Private mdrVisionCompliance As String
    ''' <summary>
    ''' The three quantity counts default to 0, so an unset count cannot be told apart from an
    ''' explicit zero.
    ''' </summary>
    Private mdrReplaceLeafQty As Integer
    Private mdrVisionLightQty As Integer
    Private mdrExcessiveUndercutQty As Integer

    ''' <summary>
    ''' The signage flag and its two text fields are separate values; setting the flag to False does
    ''' not clear the compliance or description text.
    ''' </summary>
    Private mdrSignage As Boolean
    Private mdrSignageComp As String
    Private mdrSignageDescr As String


    ''' <summary>
    ''' Accepts any Integer, including negatives; no range check is applied to the quantity.
    ''' </summary>
    Public Property drReplaceLeafQty() As Integer
        Get
            Return Me.mdrReplaceLeafQty
        End Get
        Set(ByVal value As Integer)
            mdrReplaceLeafQty = value
        End Set
    End Property
    Public Property drVisionLightQty() As Integer
        Get
            Return Me.mdrVisionLightQty
        End Get
        Set(ByVal value As Integer)
            mdrVisionLightQty = value
        End Set
    End Property
    Public Property drExcessiveUndercutQty() As Integer
        Get
            Return Me.mdrExcessiveUndercutQty
        End Get
        Set(ByVal value As Integer)
            mdrExcessiveUndercutQty = value
        End Set
    End Property

    ''' <summary>
    ''' The setter widens the Integer to Decimal and the getter narrows it back through Visual
    ''' Basic's implicit conversion. Values set through this property are whole numbers, so a round
    ''' trip returns the same number: set 42, stored as 42D, read back as 42.
    ''' </summary>
    Public Property DoorId() As Integer
        Get
            Return Me.mId
        End Get
        Set(ByVal value As Integer)
            mId = value
        End Set
    End Property


    ''' <summary>
    ''' Passes the Decimal straight through, so any fractional part is kept exactly as given.
    ''' </summary>
    Public Property FacilityId() As Decimal
        Get
            Return Me.mFacilityId
        End Get
        Set(ByVal value As Decimal)
            mFacilityId = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the exact text assigned, including Nothing or an empty string; no trimming or unit
    ''' handling happens here.
    ''' </summary>
    Public Property drW() As String
        Get
            Return mdrW
        End Get
        Set(ByVal value As String)
            mdrW = value
        End Set
    End Property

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

    Public Property drRecert() As String
        Get
            Return mdrRecert
        End Get
        Set(ByVal value As String)
            mdrRecert = value
        End Set
    End Property


    ''' <summary>
    ''' Reads False until something assigns it, because the backing field is an unset Boolean.
    ''' </summary>
    Public Property drSmokeLabel() As Boolean
        Get
            Return mdrSmokeLabel
        End Get
        Set(ByVal value As Boolean)
            mdrSmokeLabel = value
        End Set
    End Property
    Public Property drPressureLabel() As String
        Get
            Return mdrPressureLabel
        End Get
        Set(ByVal value As String)
            mdrPressureLabel = value
        End Set
    End Property


    Public Property drVisionLight() As String
        Get
            Return mdrVisionLight
        End Get
        Set(ByVal value As String)
            mdrVisionLight = value
        End Set
    End Property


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
    ''' Wire glass and glass cut are two separate flags; both may be True or both False at the same
    ''' time, since nothing here relates them.
    ''' </summary>
    Public Property drVisionWireGlass() As Boolean
        Get
            Return mdrVisionWireGlass
        End Get
        Set(ByVal value As Boolean)
            mdrVisionWireGlass = value
        End Set
    End Property
    Public Property drVisionGlassCut() As Boolean
        Get
            Return mdrVisionGlassCut
        End Get
        Set(ByVal value As Boolean)
            mdrVisionGlassCut = value
        End Set
    End Property
    ''' <summary>
    ''' The excessive-margin group (main value, size, description, material, labor) is five
    ''' independent strings; none is cleared or derived when another changes.
    ''' </summary>
    Public Property drExMargin() As String
        Get
            Return mdrExMargin
        End Get
        Set(ByVal value As String)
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
    ''' The excessive-undercut group keeps separate text for the under size, the bottom value and
    ''' its size, an other entry, a description, material and labor; all are independent strings.
    ''' </summary>
    Public Property drExUnderCut() As String
        Get
            Return mdrExUnderCut
        End Get
        Set(ByVal value As String)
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


    Public Property drExUnderCutBottom() As String
        Get
            Return mdrExUnderCutBottom
        End Get
        Set(ByVal value As String)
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
    ''' Damage description, material, labor and the damage item are independent strings; no summing
    ''' or numeric conversion is done on material or labor in this class.
    ''' </summary>
    Public Property drDamageDescr() As String
        Get
            Return mdrDamageDescr
        End Get
        Set(ByVal value As String)
            mdrDamageDescr = value
        End Set
    End Property


    Public Property drDamageMaterial() As String
        Get
            Return mdrDamageMaterial
        End Get
        Set(ByVal value As String)
            mdrDamageMaterial = value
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
    ''' Free-text notes with no length limit or formatting applied by this class.
    ''' </summary>
    Public Property drNotes() As String
        Get
            Return mdrNotes
        End Get
        Set(ByVal value As String)
            mdrNotes = value
        End Set
    End Property

    Public Property drDamageItem() As String
        Get
            Return mdrDamageItem
        End Get
        Set(ByVal value As String)
            mdrDamageItem = value
        End Set
    End Property


    ''' <summary>
    ''' Kept separately from drMaterial; the two material properties share no field.
    ''' </summary>
    Public Property drMaterialType() As String
        Get
            Return mdrMaterialType
        End Get
        Set(ByVal value As String)
            mdrMaterialType = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes mdrVisionCompliance only; drVisionCompl uses its own field.
    ''' </summary>
    Public Property drVisionCompliance() As String
        Get
            Return mdrVisionCompliance
        End Get
        Set(ByVal value As String)
            mdrVisionCompliance = value
        End Set
    End Property

    Public Property drSignage() As Boolean
        Get
            Return mdrSignage
        End Get
        Set(ByVal value As Boolean)
            mdrSignage = value
        End Set
    End Property


    Public Property drSignageComp() As String
        Get
            Return mdrSignageComp
        End Get
        Set(ByVal value As String)
            mdrSignageComp = value
        End Set
    End Property


    ''' <summary>
    ''' Like every other property, this one performs no check and returns exactly what was stored.
    ''' </summary>
    Public Property drSignageDescr() As String
        Get
            Return mdrSignageDescr
        End Get
        Set(ByVal value As String)
            mdrSignageDescr = value
        End Set
    End Property

#End Region

End Class
