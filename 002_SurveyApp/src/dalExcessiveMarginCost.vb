''' <summary>
''' One cost row of tblExcessiveMarginCost. Until set, Description and AssosiacId are Nothing and
''' both costs are 0. dalExcessiveMarginCostDA leaves them that way when the matching column is
''' NULL.
''' </summary>
Public Class dalExcessiveMarginCost

#Region "Instance Variables"
    Private mId As Integer
    Private mDescription As String
    ''' <summary>
    ''' Costs are Decimal, so amounts such as 12.10 are held without binary rounding.
    ''' </summary>
    Private mMaterialCost As Decimal
    Private mLaborCost As Decimal
    Private mAssosiacId As String
#End Region

#Region "Public Properties"
    Public Property ID() As Integer
        Get
            Return mId

        End Get
        Set(ByVal Value As Integer)
            mId = Value
        End Set
    End Property
    ''' <summary>
    ''' "Description" property is mDescription String variable
    ''' </summary>
    Public Property Description() As String
        Get
            Return mDescription

        End Get
        Set(ByVal Value As String)
            mDescription = Value
        End Set
    End Property
    ''' <summary>
    ''' "MaterilCost" property is mMaterialCost Decimal variable
    ''' </summary>
    Public Property MaterialCost() As Decimal
        Get
            Return mMaterialCost

        End Get
        Set(ByVal Value As Decimal)
            mMaterialCost = Value
        End Set
    End Property
    ''' <summary>
    ''' "LaborCost" property is mLaborCost Decimal variable
    ''' </summary>
    Public Property LaborCost() As Decimal
        Get
            Return mLaborCost

        End Get
        Set(ByVal Value As Decimal)
            mLaborCost = Value
        End Set
    End Property
    ''' <summary>
    ''' AssosiacId property is mAssosiacId String variable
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

    Public Sub New()
    End Sub
End Class
