' Holds one pair-hardware record in memory: decimal id and facility id, item, finish and
' compliance text, material and labor amounts as strings, a fire-pin flag and an association key,
' with only plain get and set logic.
#Region "  DAO "
Public Class dalPairHardware

    ''' <summary>
    ''' Stored as Decimal but exposed as Integer through PairHardwareId; the only writer here is
    ''' that setter, so it always holds a whole number and CInt reads back exactly what was set,
    ''' e.g. 42 stored as 42D returns 42.
    ''' </summary>
    Private mId As Decimal
    Private mFacilityId As Decimal
    Private mphHWPairItem As String
    Private mphHWPairFinishes As String
    Private mphHWPairCompl As String
    Private mphMaterial As String
    Private mphLabor As String
    Private mphFirePin As Boolean
    Private mAssosiacId As String

    Public Property PairHardwareId() As Integer

        Get
            Return CInt(mId)
        End Get
        Set(ByVal value As Integer)
            mId = CDec(value)
        End Set
    End Property
    Public Property FacilityId() As Decimal
        Get
            Return mFacilityId
        End Get
        Set(ByVal value As Decimal)
            mFacilityId = value
        End Set
    End Property
    Public Property phHWPairItem() As String
        Get
            Return mphHWPairItem
        End Get
        Set(ByVal value As String)
            mphHWPairItem = value
        End Set
    End Property
    Public Property phHWPairFinishes() As String
        Get
            Return mphHWPairFinishes
        End Get
        Set(ByVal value As String)
            mphHWPairFinishes = value
        End Set
    End Property
    Public Property phHWPairCompl() As String
        Get
            Return mphHWPairCompl
        End Get
        Set(ByVal value As String)
            mphHWPairCompl = value
        End Set
    End Property
    ''' <summary>
    ''' Material and labor are strings, so callers must convert them before doing any arithmetic.
    ''' </summary>
    Public Property phMaterial() As String
        Get
            Return mphMaterial
        End Get
        Set(ByVal value As String)
            mphMaterial = value
        End Set
    End Property
    Public Property phLabor() As String
        Get
            Return mphLabor
        End Get
        Set(ByVal value As String)
            mphLabor = value
        End Set
    End Property
    ''' <summary>
    ''' Stays False until set, as a Boolean field defaults.
    ''' </summary>
    Public Property phFirePin() As Boolean
        Get
            Return mphFirePin
        End Get
        Set(ByVal value As Boolean)
            mphFirePin = value
        End Set
    End Property
    Public Property AssosiacId() As String
        Get
            Return mAssosiacId
        End Get
        Set(ByVal value As String)
            mAssosiacId = value
        End Set
    End Property
    Public Sub New()

    End Sub

End Class
#End Region
