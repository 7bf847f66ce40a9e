' Carries a server path string together with an integer id. The parameterless constructor leaves
' id 0 and Spath Nothing, while the two-argument one sets both fields directly.
Option Strict On
Option Explicit On

Public Class dalServerPath
    Private mId As Integer
    Private mSpath As String

    Public Property id() As Integer
        Get
            Return mId
        End Get
        Set(ByVal Value As Integer)
            mId = Value
        End Set
    End Property
    Public Property Spath() As String
        Get
            Return mSpath
        End Get
        Set(ByVal Value As String)
            mSpath = Value
        End Set
    End Property

    Public Sub New()
    End Sub

    Public Sub New(ByVal pId As Integer, ByVal pSpath As String)

        mId = pId
        mSpath = pSpath

    End Sub
End Class
