Option Strict On
Option Explicit On
''' <summary>
''' Protection 
''' </summary>
Public Class dalProtection
#Region " Class Memeber Declarations "
    Private mId As Decimal
    Private mFacilityId As Decimal
    Private mproItem As String
    Private mproFinishes As String
    Private mproCompl As String
    Private mproCompliance As String
    Private mproAdjustment As String
    Private mproMaterial As String
    Private mproLabor As String
    Private mAssosiacId As String

#End Region

    ''' <summary>
    ''' Gets or sets ProtectionId
    ''' </summary>
    Public Property ProtectionId() As Integer
        Get
            Return CInt(mId)
        End Get
        Set(ByVal Value As Integer)
            mId = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets FacilityId
    ''' </summary>
    Public Property FacilityId() As Decimal
        Get
            Return mFacilityId
        End Get
        Set(ByVal Value As Decimal)
            mFacilityId = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets proItem
    ''' </summary>
    Public Property proItem() As String
        Get
            Return mproItem
        End Get
        Set(ByVal Value As String)
            mproItem = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets proFinishes
    ''' </summary>
    Public Property proFinishes() As String
        Get
            Return mproFinishes
        End Get
        Set(ByVal Value As String)
            mproFinishes = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets proCompl
    ''' </summary>
    Public Property proCompl() As String
        Get
            Return mproCompl
        End Get
        Set(ByVal Value As String)
            mproCompl = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets proCompliance
    ''' </summary>
    Public Property proCompliance() As String
        Get
            Return mproCompliance
        End Get
        Set(ByVal Value As String)
            mproCompliance = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets proAdjustment
    ''' </summary>
    Public Property proAdjustment() As String
        Get
            Return mproAdjustment
        End Get
        Set(ByVal Value As String)
            mproAdjustment = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets proMaterial
    ''' </summary>
    Public Property proMaterial() As String
        Get
            Return mproMaterial
        End Get
        Set(ByVal Value As String)
            mproMaterial = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets proLabor
    ''' </summary>
    Public Property proLabor() As String
        Get
            Return mproLabor
        End Get
        Set(ByVal Value As String)
            mproLabor = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets AssosiacId
    ''' </summary>
    Public Property AssosiacId() As String
        Get
            Return mAssosiacId
        End Get
        Set(ByVal Value As String)
            mAssosiacId = Value
        End Set
    End Property

    ''' <summary>
    ''' Constructor
    ''' </summary>
    Public Sub New()

    End Sub
End Class
