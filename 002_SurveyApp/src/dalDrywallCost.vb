''' <summary>
''' Holds the values of one tblDrywallCost row in memory: an integer id, a description, Decimal
''' material and labor costs and an AssosiacId string. dalDrywallCostDA fills it through
''' mMakeRowCurrent and reads it back when building INSERT, UPDATE and DELETE statements. The
''' properties only get and set their fields.
''' </summary>
Public Class dalDrywallCost

#Region "Members"
    '
    Private mId As Integer
    Private mDescription As String
    Private mMaterialCost As Decimal
    Private mLaborCost As Decimal
    Private mAssosiacId As String
    '
#End Region

#Region "Properties"
    ''' <summary>
    ''' Backed by mId and used as the key in every WHERE clause that dalDrywallCostDA builds for
    ''' updates and deletes.
    ''' </summary>
    Public Property DrywallCostID() As Integer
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

    Public Property MaterialCost() As Decimal
        Get
            Return mMaterialCost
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

    Public Property AssosiacId() As String
        Get
            Return mAssosiacId
        End Get
        Set(ByVal Value As String)
            mAssosiacId = Value
        End Set
    End Property

#End Region

End Class
