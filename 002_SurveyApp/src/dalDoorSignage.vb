Option Strict On
Option Explicit On

''' <summary>
''' Plain holder for one signage item's id, description, two costs and AssosiacId. Each property
''' only reads and writes its backing field, with no checks or conversions.
''' </summary>
Public Class dalDoorSignage

    Private mId As Integer
    Private mDescription As String
    ''' <summary>
    ''' The cost fields are Decimal and start at 0, while mDescription and mAssosiacId start as
    ''' Nothing until a value is set.
    ''' </summary>
    Private mMaterialCost As Decimal
    Private mLaborCost As Decimal
    Private mAssosiacId As String

    Public Property id() As Integer
        Get
            id = mId
        End Get
        Set(ByVal Value As Integer)
            mId = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Description = mDescription
        End Get
        Set(ByVal Value As String)
            mDescription = Value
        End Set
    End Property

    '++
    ' Material Cost
    '--
    Public Property MaterialCost() As Decimal
        Get
            MaterialCost = mMaterialCost
        End Get
        Set(ByVal Value As Decimal)
            mMaterialCost = Value
        End Set
    End Property

    '++
    ' Labor Cost
    '--
    Public Property LaborCost() As Decimal
        Get
            Return mLaborCost
        End Get
        Set(ByVal Value As Decimal)
            mLaborCost = Value
        End Set
    End Property

    '++
    ' Assosiac Id
    '--
    Public Property AssosiacId() As String
        Get
            AssosiacId = mAssosiacId
        End Get
        Set(ByVal Value As String)
            mAssosiacId = Value
        End Set
    End Property

    ''' <summary>
    ''' The constructor sets nothing, so every field keeps its default until it is assigned through
    ''' a property.
    ''' </summary>
    Public Sub New()

    End Sub

End Class
