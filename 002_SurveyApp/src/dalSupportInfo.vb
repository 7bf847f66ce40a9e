' Holds a support contact record: an id, postal address parts, support and business phone numbers,
' web and email strings, and an AssosiacId, all as plain read/write properties. The constructor
' does nothing, so every string starts as Nothing and Id as 0. Apart from the Id conversion, the
' class only stores values.
Option Strict On
Option Explicit On

Public Class dalSupportInfo
    ''' <summary>
    ''' Stored as Decimal although the property is Integer; the setter's Integer widens to Decimal
    ''' implicitly, which Option Strict allows.
    ''' </summary>
    Private mId As Decimal
    Private mAddress As String
    Private mCity As String
    Private mState As String
    Private mZip As String
    Private mSupportPhone As String
    Private mBusinessPhone As String
    Private mWeb As String
    Private mEmail As String
    Private mAssosiacId As String


    ''' <summary>
    ''' The getter converts back with CInt. Because the setter accepts only Integers, the value
    ''' always round-trips unchanged, e.g. setting 42 reads back 42.
    ''' </summary>
    Public Property Id() As Integer
        Get
            Return CInt(mId)
        End Get
        Set(ByVal Value As Integer)
            mId = Value
        End Set
    End Property
    Public Property Address() As String
        Get
            Return mAddress
        End Get
        Set(ByVal Value As String)
            mAddress = Value
        End Set
    End Property
    Public Property City() As String
        Get
            Return mCity
        End Get
        Set(ByVal Value As String)
            mCity = Value
        End Set
    End Property
    Public Property State() As String
        Get
            Return mState
        End Get
        Set(ByVal Value As String)
            mState = Value
        End Set
    End Property
    Public Property Zip() As String
        Get
            Return mZip
        End Get
        Set(ByVal Value As String)
            mZip = Value
        End Set
    End Property
    Public Property SupportPhone() As String
        Get
            Return mSupportPhone
        End Get
        Set(ByVal Value As String)
            mSupportPhone = Value
        End Set
    End Property
    Public Property BusinessPhone() As String
        Get
            Return mBusinessPhone
        End Get
        Set(ByVal Value As String)
            mBusinessPhone = Value
        End Set
    End Property
    Public Property Web() As String
        Get
            Return mWeb
        End Get
        Set(ByVal Value As String)
            mWeb = Value
        End Set
    End Property
    Public Property Email() As String
        Get
            Return mEmail
        End Get
        Set(ByVal Value As String)
            mEmail = Value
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

    Public Sub New()


    End Sub
End Class
