''' <summary>
''' Holds a database path entry, made of a numeric Id, a Description and a Path, filled either
''' through the properties or all at once by the three-argument constructor.
''' </summary>
Public Class dalDBPath

    Private mId As Decimal
    Private mDescription, mPath As String

    ''' <summary>
    ''' Id is kept in a Decimal field; the Integer widens on set and is converted back on get.
    ''' </summary>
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

    Public Property Path() As String
        Get
            Return mPath
        End Get
        Set(ByVal Value As String)
            mPath = Value
        End Set
    End Property

    Public Sub New()

    End Sub

    Public Sub New(ByVal pId As Integer, ByVal pDescription As String, ByVal pPath As String)
        mId = pId
        mDescription = pDescription
        mPath = pPath
    End Sub

End Class
