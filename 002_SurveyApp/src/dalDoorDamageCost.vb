''' <summary>
''' One door damage repair item: a description with separate material and labour costs. AssosiacId
''' is held as text, not a number.
''' </summary>
Public Class dalDoorDamageCost
    ''' <summary>
    ''' ID and both costs start at 0, and Description and AssosiacId start as Nothing, until they
    ''' are assigned.
    ''' </summary>
    Private mId As Integer
    Private mDescription As String
    ''' <summary>
    ''' Material and labour costs are kept apart, and nothing here adds them, so any total cost is
    ''' worked out by the caller.
    ''' </summary>
    Private mMaterialCost As Decimal
    Private mLaborCost As Decimal
    Private mAssosiacId As String

    Public Property ID() As Integer
        Get
            Return mId
        End Get
        Set(ByVal value As Integer)
            mId = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return mDescription
        End Get
        Set(ByVal value As String)
            mDescription = value
        End Set
    End Property

    Public Property MaterialCost() As Decimal
        Get
            Return mMaterialCost
        End Get
        Set(ByVal value As Decimal)
            mMaterialCost = value
        End Set
    End Property

    Public Property LaborCost() As Decimal
        Get
            Return mLaborCost
        End Get
        Set(ByVal value As Decimal)
            mLaborCost = value
        End Set
    End Property

    ''' <summary>
    ''' The value is stored as given with no parsing, so matching it against an integer key needs a
    ''' conversion first.
    ''' </summary>
    Public Property AssosiacId() As String
        Get
            Return mAssosiacId
        End Get
        Set(ByVal value As String)
            mAssosiacId = value
        End Set
    End Property

    ''' <summary>
    ''' The constructor is empty, so the object is filled only through its setters.
    ''' </summary>
    Public Sub New()

    End Sub

End Class
