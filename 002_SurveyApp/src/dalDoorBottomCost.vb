''' <summary>
''' Holds one door-bottom cost entry as a plain data object: an integer ID, a description, separate
''' material and labor amounts as Decimal, and a string AssosiacId. Each property reads and writes
''' its own backing field with no checks. The empty constructor leaves every field at its type
''' default, 0 or Nothing.
''' </summary>
Public Class dalDoorBottomCost

    Dim mId As Integer
    Dim mDescription As String
    Dim mMaterialCost As Decimal
    Dim mLaborCost As Decimal
    Dim mAssosiacId As String

    Property ID() As Integer
        Get
            Return mId
        End Get
        Set(ByVal Value As Integer)
            mId = Value
        End Set
    End Property

    Property Description() As String
        Get
            Return mDescription
        End Get
        Set(ByVal Value As String)
            mDescription = Value
        End Set
    End Property

    Property MaterialCost() As Decimal
        Get
            Return mMaterialCost
        End Get
        Set(ByVal Value As Decimal)
            mMaterialCost = Value
        End Set
    End Property

    Property LaborCost() As Decimal
        Get
            Return mLaborCost
        End Get
        Set(ByVal Value As Decimal)
            mLaborCost = Value
        End Set
    End Property


    Property AssosiacId() As String
        Get
            Return mAssosiacId
        End Get
        Set(ByVal Value As String)
            mAssosiacId = Value
        End Set
    End Property

    Sub New()

    End Sub

End Class
