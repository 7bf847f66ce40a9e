''' <summary>
''' Holds one version record: its Id, number and creation date, plus address, contact, AssosiacId,
''' facility, opening and phase details. Each value is a plain property over a private field, with
''' no validation. The address and contact properties carry the same names as the support-info
''' fields that dalSupportInfoDA reads and writes.
''' </summary>
Public Class dalVersion
    ''' <summary>
    ''' Exposed as versionid, not Id.
    ''' </summary>
    Private mId As Integer
    Private mnumber As String
    ''' <summary>
    ''' Exposed as Createddate. Until it is set it holds the Date type's default value, not the
    ''' current time.
    ''' </summary>
    Private mdate As Date
    Private mAddress As String
    Private mCity As String
    Private mState As String
    Private mZip As String
    Private mSupportPhone As String
    Private mBusinessPhone As String
    Private mWeb As String
    Private mEmail As String
    Private mAssosiacId As String
    Private mFacilityNumber As String
    ''' <summary>
    ''' TotalOpening and SelectedOpening are stored as text, so any count they hold is not checked
    ''' or converted here.
    ''' </summary>
    Private mTotalOpening As String
    Private mSelectedOpening As String
    Private mPhase As String

    Public Property versionid() As Integer
        Get
            Return mId
        End Get
        Set(ByVal Value As Integer)
            mId = Value
        End Set
    End Property

    ''' <summary>
    ''' Held as text, so no numeric format is enforced on the version number.
    ''' </summary>
    Public Property number() As String
        Get
            Return mnumber
        End Get
        Set(ByVal Value As String)
            mnumber = Value
        End Set
    End Property

    Public Property Createddate() As Date
        Get
            Return mdate
        End Get
        Set(ByVal Value As Date)
            mdate = Value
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

    Public Property FacilityNumber() As String
        Get
            Return mFacilityNumber
        End Get
        Set(ByVal Value As String)
            mFacilityNumber = Value
        End Set
    End Property

    Public Property TotalOpening() As String
        Get
            Return mTotalOpening
        End Get
        Set(ByVal Value As String)
            mTotalOpening = Value
        End Set
    End Property

    Public Property SelectedOpening() As String
        Get
            Return mSelectedOpening
        End Get
        Set(ByVal Value As String)
            mSelectedOpening = Value
        End Set
    End Property

    Public Property Phase() As String
        Get
            Return mPhase
        End Get
        Set(ByVal Value As String)
            mPhase = Value
        End Set
    End Property

    ''' <summary>
    ''' Sets nothing, so every String property starts as Nothing and versionid as 0 until a caller
    ''' assigns them.
    ''' </summary>
    Public Sub New()
        ' new object initialize sub-function
    End Sub

End Class
