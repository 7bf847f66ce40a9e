Imports System.Data.SqlClient
''' <summary>
''' Holds one tblFirepinMaterial row; dalFirepinMaterialDA fills it and uses its costs and Name when
''' writing.
''' </summary>
Public Class dalFirepinMaterial
    ' FIREPIN MATERIAL Management
    Private mId As Integer
    Private mName As String
    ''' <summary>
    ''' Both costs stay 0 when their columns are null, because mMakeRowCurrent skips DBNull values.
    ''' </summary>
    Private mMaterialCost As Decimal
    Private mLaborCost As Decimal
    Public Property Id() As Integer
        Get
            Return mId
        End Get
        Set(ByVal Value As Integer)
            mId = Value
        End Set
    End Property
    Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal Value As String)
            mName = Value
        End Set
    End Property
    Public Property LaborCost() As Decimal
        Get
            Return mLaborCost
        End Get
        Set(ByVal Value As Decimal)
            mLaborCost = Value
        End Set
    End Property
    Public Property MaterialCost() As Decimal
        Get
            Return mMaterialCost
        End Get
        Set(ByVal Value As Decimal)
            mMaterialCost = Value
        End Set
    End Property
End Class
