' Holds a revision number and its date; RevisionNumber is backed by the field mId. The
' two-argument constructor sets both values, while the empty one leaves 0 and DateTime's default
' value.
Option Strict On
Option Explicit On

Public Class dalRevisionNumber
    Private mId As Integer
    Private mRevisionDate As DateTime
   
    Public Property RevisionNumber() As Integer
        Get
            Return mId
        End Get
        Set(ByVal Value As Integer)
            mId = Value
        End Set
    End Property
    Public Property RevisionDate() As DateTime
        Get
            Return mRevisionDate
        End Get
        Set(ByVal Value As DateTime)
            mRevisionDate = Value
        End Set
    End Property
    
    Public Sub New(ByVal pId As Integer, ByVal pRevisionDate As DateTime)

        mId = pId
        mRevisionDate = pRevisionDate

    End Sub

    Public Sub New()
    End Sub
End Class
