Imports System.Data.SqlClient
''' <summary>
''' Plain holder for one tblFinishes row; dalFinishesDA fills it from a DataRow and reads it back
''' when building its INSERT, UPDATE and DELETE text.
''' </summary>
Public Class dalFinishes
    'Finishes Table
    Private mId As Integer
    Private mfinishesDescr As String
    Private mfinishesType As Integer
    ''' <summary>
    ''' The lookups, UpdateDescription and Delete in dalFinishesDA match rows by this string, not by
    ''' FinishesId.
    ''' </summary>
    Private mAssosiacId As String

    ''' <summary>
    ''' Stays 0 until it is read from the database; Insert never writes it, and Update uses it as
    ''' the row key.
    ''' </summary>
    Public Property FinishesId() As Integer
        Get
            Return mId
        End Get
        Set(ByVal Value As Integer)
            mId = Value
        End Set
    End Property
    Public Property finishesDescr() As String
        Get
            Return mfinishesDescr
        End Get
        Set(ByVal Value As String)
            mfinishesDescr = Value
        End Set
    End Property
    Public Property finishesType() As Integer
        Get
            Return mfinishesType
        End Get
        Set(ByVal Value As Integer)
            mfinishesType = Value
        End Set
    End Property
    Public Property AssosiacId() As String
        Get
            Return mAssosiacId
        End Get
        Set(ByVal Value As String)
            mAssosiacId = Value
        End Set
    End Property
End Class
