''' <summary>
''' Holds one door size entry, an integer id with a Description and an AssosiacId string behind
''' plain properties; dalDoorSizeDA's Insert, Update and Delete read them.
''' </summary>
Public Class dalDoorSize
	Private mId As Integer
    Private mDescription As String
    Private mAssosiacId As String

    Public Property id() As Integer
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
    Public Property AssosiacId() As String
        Get
            Return mAssosiacId

        End Get
        Set(ByVal value As String)
            mAssosiacId = value
        End Set
    End Property

    Sub New()


    End Sub
End Class
