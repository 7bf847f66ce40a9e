' Plain holder for an id and two text values, Description and AssosiacId, with no logic beyond
' storing them.
Imports System.Data.OleDb

Public Class dalFrameSideLightHeight
    Private mId As Integer
    Public Property id() As Integer
        Get
            Return mId
        End Get
        Set(ByVal value As Integer)
            mId = value
        End Set
    End Property
    Private mDescription As String
    Public Property Description() As String
        Get
            Return mDescription
        End Get
        Set(ByVal value As String)
            mDescription = value
        End Set
    End Property
    Private mAssosiacId As String
    Public Property AssosiacId() As String
        Get
            Return mAssosiacId
        End Get
        Set(ByVal value As String)
            mAssosiacId = value
        End Set
    End Property

    ''' <summary>
    ''' Leaves id at 0 and Description and AssosiacId as Nothing until a caller sets them.
    ''' </summary>
    Public Sub New()

    End Sub
End Class
