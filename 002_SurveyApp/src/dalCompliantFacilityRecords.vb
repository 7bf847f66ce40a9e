''' <summary>
''' Holds one compliant facility record as two strings, Line and Door, each behind a plain
''' read/write property; the empty constructor leaves both as Nothing.
''' </summary>
Public Class dalCompliantFacilityRecords

    Private mLine, mDoor As String

    Public Property Line() As String
        Get
            Return mLine
        End Get
        Set(ByVal Value As String)
            mLine = Value
        End Set
    End Property

    Public Property Door() As String
        Get
            Return mDoor
        End Get
        Set(ByVal Value As String)
            mDoor = Value
        End Set
    End Property

    Public Sub New()
    End Sub


End Class
