Imports System
Imports System.Data.SqlClient

''' <summary>
''' Holds one license record as plain fields with properties. Each value is stored as given, except
''' DateActivated, which converts between String and Date.
''' </summary>
Public Class dalLicense
#Region "Fields"
    Dim mLicenseNumber As String
    Dim mCompanyName As String
    Dim mContactName As String
    Dim mAddress As String
    Dim mCity As String
    Dim mState As String
    Dim mZip As String
    Dim mPhone As String
    Dim mEmail As String
    ''' <summary>
    ''' Stored as a Date but exposed as a String through DateActivated.
    ''' </summary>
    Dim mDateActivated As Date
    Dim mExpireDate As Date
    ''' <summary>
    ''' Exposed as the Boolean Status property; its default is False until set.
    ''' </summary>
    Dim mStatus As Boolean
    Dim mLastName As String

#End Region
#Region "Properties"
    Public Property LicenseNumber() As String
        Get
            Return mLicenseNumber
        End Get
        Set(ByVal Value As String)
            mLicenseNumber = Value
        End Set
    End Property
    Public Property CompanyName() As String
        Get
            Return mCompanyName
        End Get
        Set(ByVal Value As String)
            mCompanyName = Value
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes mContactName, since there is no separate first-name field. Setting
    ''' FirstName and reading the contact name therefore always agree.
    ''' </summary>
    Public Property FirstName() As String
        Get
            Return mContactName
        End Get
        Set(ByVal Value As String)
            mContactName = Value
        End Set
    End Property
    Public Property LastName() As String
        Get
            Return mLastName
        End Get
        Set(ByVal Value As String)
            mLastName = Value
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
    Public Property Phone() As String
        Get
            Return mPhone
        End Get
        Set(ByVal Value As String)
            mPhone = Value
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
    ''' <summary>
    ''' The getter formats the Date with CStr in the current culture, and the setter parses with
    ''' CDate in the same culture. A string that CDate cannot read throws InvalidCastException.
    ''' Before any set, the getter returns the Date default formatted as text.
    ''' </summary>
    Public Property DateActivated() As String
        Get
            Return CStr(mDateActivated)
        End Get
        Set(ByVal Value As String)
            mDateActivated = CDate(Value)
        End Set
    End Property
    Public Property Status() As Boolean
        Get
            Return mStatus
        End Get
        Set(ByVal Value As Boolean)
            mStatus = Value
        End Set
    End Property
    ''' <summary>
    ''' Unlike DateActivated, it is kept and exposed as a Date, so no culture conversion happens
    ''' here.
    ''' </summary>
    Public Property ExpireDate() As Date
        Get
            Return mExpireDate
        End Get
        Set(ByVal Value As Date)
            mExpireDate = Value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Leaves all strings Nothing, both dates at the Date default and Status False.
    ''' </summary>
    Public Sub New()
    End Sub
End Class
