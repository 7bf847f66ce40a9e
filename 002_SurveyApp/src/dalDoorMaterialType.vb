Option Strict On
Option Explicit On

''' <summary>
''' Holds one tblDoorMaterialType row, filled by dalDoorMaterialTypeDA.mMakeRowCurrent and read back
''' by that class's Insert and Update methods.
''' </summary>
Public Class dalDoorMaterialType

    Private mId As Integer
    Private mDescription As String
    ''' <summary>
    ''' AssosiacId is a String key, unlike the Integer id, and stays Nothing until it is set or
    ''' loaded from a non-null column.
    ''' </summary>
    Private mAssosiacId As String
    ''' <summary>
    ''' Both costs are Decimal, so an object that was never loaded reads 0 for each.
    ''' </summary>
    Private mMaterialCost As Decimal
    Private mLaborCost As Decimal


    Public Property id() As Integer
        Get
            id = mId
        End Get
        Set(ByVal Value As Integer)
            mId = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Description = mDescription
        End Get
        Set(ByVal Value As String)
            mDescription = Value
        End Set
    End Property

    Public Property AssosiacId() As String
        Get
            AssosiacId = mAssosiacId
        End Get
        Set(ByVal Value As String)
            mAssosiacId = Value
        End Set
    End Property

    Public Property MaterialCost() As Decimal
        Get
            MaterialCost = mMaterialCost
        End Get
        Set(ByVal Value As Decimal)
            mMaterialCost = Value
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


    Public Sub New()

    End Sub

End Class
