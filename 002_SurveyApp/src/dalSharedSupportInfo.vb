''' <summary>
''' Keeps one process-wide set of support contact details (address, phones, web, email and an
''' association id) in Shared fields exposed through Shared properties. Whatever one caller assigns
''' replaces the value for all later readers, so each property returns the value most recently set.
''' Nothing here loads, validates or clears the values.
''' </summary>
Public Class dalSharedSupportInfo

    ''' <summary>
    ''' Stored as Decimal while the Id property is Int32. The only writer is the Int32 setter, so
    ''' the stored value is always a whole number within Int32 range and converts back unchanged.
    ''' </summary>
    Private Shared mId As Decimal
    ''' <summary>
    ''' All the string fields stay Nothing, not String.Empty, until their setter runs.
    ''' </summary>
    Private Shared mAddress As String
    Private Shared mCity As String
    Private Shared mState As String
    Private Shared mZip As String
    Private Shared mSupportPhone As String
    Private Shared mBusinessPhone As String
    Private Shared mWeb As String
    Private Shared mEmail As String
    Private Shared mAssosiacId As String

    Public Shared Property Id() As Int32
        Get
            ' The implicit Decimal-to-Int32 conversion here compiles only with Option Strict off.
            Return mId
        End Get
        Set(value As Int32)
            mId = value
        End Set
    End Property

    Public Shared Property Address() As String
        Get
            Return mAddress
        End Get
        Set(value As String)
            mAddress = value
        End Set
    End Property

    Public Shared Property City() As String
        Get
            Return mCity
        End Get
        Set(value As String)
            mCity = value
        End Set
    End Property

    Public Shared Property State() As String
        Get
            Return mState
        End Get
        Set(value As String)
            mState = value
        End Set
    End Property

    Public Shared Property Zip() As String
        Get
            Return mZip
        End Get
        Set(value As String)
            mZip = value
        End Set
    End Property

    Public Shared Property SupportPhone() As String
        Get
            Return mSupportPhone
        End Get
        Set(value As String)
            mSupportPhone = value
        End Set
    End Property

    Public Shared Property BusinessPhone() As String
        Get
            Return mBusinessPhone
        End Get
        Set(value As String)
            mBusinessPhone = value
        End Set
    End Property

    Public Shared Property Web() As String
        Get
            Return mWeb
        End Get
        Set(value As String)
            mWeb = value
        End Set
    End Property

    Public Shared Property Email() As String
        Get
            Return mEmail
        End Get
        Set(value As String)
            mEmail = value
        End Set
    End Property

    Public Shared Property AssosiacId() As String
        Get
            Return mAssosiacId
        End Get
        Set(value As String)
            mAssosiacId = value
        End Set
    End Property

End Class
