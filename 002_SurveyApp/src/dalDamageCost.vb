''' <summary>
''' Holds one damage cost record with the same fields as dalCoordinatorCost. Its key is exposed as
''' DamageCostId rather than id, so code moving values between the two classes must map that
''' property by hand.
''' </summary>
Public Class dalDamageCost
#Region "class level variables"

    ''' <summary>
    ''' mId backs DamageCostId and is 0 until set. The costs also default to 0 and the strings to
    ''' Nothing.
    ''' </summary>
    Dim mId As Int32
    Dim mDescription As String
    Dim mMaterialCost As Decimal
    Dim mLaborCost As Decimal
    Dim mAssosiacId As String
#End Region
#Region "class Properties"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Gets and sets the value for the property DamageCostId 
    ''' </summary>
    ''' <value>mId(Integer) as DamageCostId </value>
    ''' -----------------------------------------------------------------------------
    Public Property DamageCostId() As Int32
        Get
            Return Me.mId
        End Get
        Set(ByVal Value As Int32)
            Me.mId = Value
        End Set
    End Property
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Gets and sets the value for the property mDescription 
    ''' </summary>
    ''' <value>mDescription(String) as Description </value>
    ''' -----------------------------------------------------------------------------
    Public Property Description() As String
        Get
            Return Me.mDescription
        End Get
        Set(ByVal Value As String)
            Me.mDescription = Value
        End Set
    End Property
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Gets and sets the value for the property mMaterialCost 
    ''' </summary>
    ''' <value>mMaterialCost(Decimal) as MaterialCost </value>
    ''' -----------------------------------------------------------------------------
    Public Property MaterialCost() As Decimal
        Get
            Return Me.mMaterialCost
        End Get
        Set(ByVal Value As Decimal)
            Me.mMaterialCost = Value
        End Set
    End Property
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Gets and sets the value for the property mLaborCost 
    ''' </summary>
    ''' <value>mLaborCost(Decimal) as LaborCost </value>
    ''' -----------------------------------------------------------------------------
    Public Property LaborCost() As Decimal
        Get
            Return Me.mLaborCost
        End Get
        Set(ByVal Value As Decimal)
            Me.mLaborCost = Value
        End Set
    End Property
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Gets and sets the value for the property mAssosiacId 
    ''' </summary>
    ''' <value>mAssosiacId(String) as AssosiacId </value>
    ''' -----------------------------------------------------------------------------
    Public Property AssosiacId() As String
        Get
            Return Me.mAssosiacId
        End Get
        Set(ByVal Value As String)
            Me.mAssosiacId = Value
        End Set
    End Property
#End Region
End Class
