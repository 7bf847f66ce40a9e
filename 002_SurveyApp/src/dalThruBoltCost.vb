Option Strict On
Option Explicit On

Public Class dalThruBoltCost
#Region " Class Memeber Declarations "
    Private mId As Int32
    Private mDescription As String
    Private mMaterialCost As Decimal
    Private mLaborCost As Decimal
    Private mAssosiacId As String
#End Region

    ''' <summary>
    ''' Gets or sets ID
    ''' </summary>
    Public Property ID() As Int32
        Get
            Return mId
        End Get
        Set(ByVal Value As Int32)
            mId = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets Description
    ''' </summary>
    Public Property Description() As String
        Get
            Return mDescription
        End Get
        Set(ByVal Value As String)
            mDescription = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets MaterialCost
    ''' </summary>
    Public Property MaterialCost() As Decimal
        Get
            Return mMaterialCost
        End Get
        Set(ByVal Value As Decimal)
            mMaterialCost = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets LaborCost
    ''' </summary>
    Public Property LaborCost() As Decimal
        Get
            Return mLaborCost
        End Get
        Set(ByVal Value As Decimal)
            mLaborCost = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets AssosiacId
    ''' </summary>
    Public Property AssosiacId() As String
        Get
            Return mAssosiacId
        End Get
        Set(ByVal Value As String)
            mAssosiacId = Value
        End Set
    End Property

    ''' <summary>
    ''' Constructor
    ''' </summary>
    Public Sub New()

    End Sub
End Class
