''' <summary>
''' Holds a description with separate material and labor cost amounts plus an Id and an AssosiacId,
''' exposed through plain get/set properties with no validation or computed values.
''' </summary>
Public Class dalFrameDamageReplaceCost
    Private mId As Integer
    Private mDescription As String
    Private mMaterialCost As Decimal
    Private mLaborCost As Decimal
    ''' <summary>
    ''' Typed String, unlike the Integer Id, so values are kept as text without numeric conversion.
    ''' </summary>
    Private mAssosiacId As String

#Region "properties"
    Public Property Id() As Integer
        Get
            Return mId
        End Get
        Set(ByVal Value As Integer)
            mId = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return mDescription
        End Get
        Set(ByVal Value As String)
            mDescription = Value
        End Set
    End Property

    Public Property MaterialCost() As Decimal
        Get
            Return mMaterialCost
        End Get
        Set(ByVal Value As Decimal)
            mMaterialCost = Value
        End Set
    End Property

    Public Property LaborCost() As Decimal
        Get
            Return mLaborCost
        End Get
        Set(ByVal Value As Decimal)
            mLaborCost = Value
        End Set
    End Property

    Public Property AssosiacId() As String
        Get
            Return mAssosiacId
        End Get
        Set(ByVal Value As String)
            mAssosiacId = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Leaves every field at its default: 0 for Id and both Decimal costs, Nothing for Description
    ''' and AssosiacId.
    ''' </summary>
    Public Sub New()

    End Sub
End Class
