''' <summary>
''' Holds one facility's twelve margin position flags, with the ids that tie it to its records. A
''' new object has every flag False, PositionId and FacilityId 0, and AssosiacId Nothing.
''' </summary>
Public Class dalExcessiveMarginPosition

    ''' <summary>
    ''' Negative ids are kept as given too, since neither setter checks the value.
    ''' </summary>
    Private mPositionId As Integer
    Private mFacilityId As Integer
    ''' <summary>
    ''' Position1 to Position12 are separate fields, not an array, so code that reads all of them
    ''' must name each property in turn.
    ''' </summary>
    Private mPosition1 As Boolean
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
    ''' <summary>
    ''' Until AssosiacId is assigned, this field is Nothing rather than a String, so a caller that
    ''' calls a string method on it first gets a NullReferenceException.
    ''' </summary>
    Private mAssosiacId As String

#Region "Public Properties"

    ''' <summary>
    ''' PositionId and FacilityId are stored as given. Nothing here checks that they point to
    ''' existing rows.
    ''' </summary>
    Public Property PositionId() As Integer
        Get
            Return mPositionId
        End Get
        Set(ByVal Value As Integer)
            mPositionId = Value
        End Set
    End Property
    ''' <summary>
    ''' Setting FacilityId leaves PositionId, the twelve flags and AssosiacId unchanged; no member
    ''' here keeps any two of them consistent.
    ''' </summary>
    Public Property FacilityId() As Integer
        Get
            Return mFacilityId
        End Get
        Set(ByVal Value As Integer)
            mFacilityId = Value
        End Set
    End Property
    ''' <summary>
    ''' Each flag's getter returns its field and each setter overwrites it with no other effect, so
    ''' setting the same flag twice is harmless and the order in which the twelve flags are assigned
    ''' makes no difference.
    ''' </summary>
    Public Property Position1() As Boolean
        Get
            Return mPosition1
        End Get
        Set(ByVal Value As Boolean)
            mPosition1 = Value
        End Set
    End Property
    Public Property Position2() As Boolean
        Get
            Return mPosition2
        End Get
        Set(ByVal Value As Boolean)
            mPosition2 = Value
        End Set
    End Property
    Public Property Position3() As Boolean
        Get
            Return mPosition3
        End Get
        Set(ByVal Value As Boolean)
            mPosition3 = Value
        End Set
    End Property
    Public Property Position4() As Boolean
        Get
            Return mPosition4
        End Get
        Set(ByVal Value As Boolean)
            mPosition4 = Value
        End Set
    End Property
    Public Property Position5() As Boolean
        Get
            Return mPosition5
        End Get
        Set(ByVal Value As Boolean)
            mPosition5 = Value
        End Set
    End Property
    Public Property Position6() As Boolean
        Get
            Return mPosition6
        End Get
        Set(ByVal Value As Boolean)
            mPosition6 = Value
        End Set
    End Property
    Public Property Position7() As Boolean
        Get
            Return mPosition7
        End Get
        Set(ByVal Value As Boolean)
            mPosition7 = Value
        End Set
    End Property
    Public Property Position8() As Boolean
        Get
            Return mPosition8
        End Get
        Set(ByVal Value As Boolean)
            mPosition8 = Value
        End Set
    End Property
    Public Property Position9() As Boolean
        Get
            Return mPosition9
        End Get
        Set(ByVal Value As Boolean)
            mPosition9 = Value
        End Set
    End Property
    Public Property Position10() As Boolean
        Get
            Return mPosition10
        End Get
        Set(ByVal Value As Boolean)
            mPosition10 = Value
        End Set
    End Property
    Public Property Position11() As Boolean
        Get
            Return mPosition11
        End Get
        Set(ByVal Value As Boolean)
            mPosition11 = Value
        End Set
    End Property
    Public Property Position12() As Boolean
        Get
            Return mPosition12
        End Get
        Set(ByVal Value As Boolean)
            mPosition12 = Value
        End Set
    End Property
    ''' <summary>
    ''' The setter stores whatever reference it receives, including Nothing, without trimming or
    ''' checking length, so the getter returns that same reference.
    ''' </summary>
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
    ''' The constructor runs no code, so a fresh object's values are the language defaults for each
    ''' field type: False for Boolean, 0 for Integer, Nothing for String. Adding field initializers
    ''' or statements here would change what every new object starts with.
    ''' </summary>
    Public Sub New()

    End Sub
End Class
