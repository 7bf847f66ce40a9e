Imports System
Imports System.Data.SqlClient

''' <summary>
''' Holds one facility record as plain fields with matching properties.
''' dalFacilityInfoDA.mMakeRowCurrent fills it from a tblFacilityInfo row, and Insert and Update
''' read it back into SQL text. No property checks or trims its value.
''' </summary>
Public Class dalFacilityInfo
#Region "Fields"
    ''' <summary>
    ''' Kept as Decimal but exposed only through the Integer property Id. A value set through Id
    ''' therefore always widens exactly and converts back unchanged.
    ''' </summary>
    Dim mId As Decimal
    Dim mFacilityCode As String
    Dim mFacilityName As String
    Dim mCompanyName As String
    Dim mContactName As String
    Dim mAddress As String
    Dim mCity As String
    Dim mState As String
    Dim mZip As String
    Dim mSupportPhone As String
    Dim mFax As String
    Dim mBusinessPhone As String
    Dim mWeb As String
    Dim mPager As String
    Dim mEmail As String
    ''' <summary>
    ''' Stays at the Date default until set. mMakeRowCurrent skips it when the CreatedDate column is
    ''' null, so such records keep that default.
    ''' </summary>
    Dim mCreatedDate As Date
    ''' <summary>
    ''' Can be looked up directly with dalFacilityInfoDA.GetByAssosiacId, which matches it against
    ''' the AssosiacId column.
    ''' </summary>
    Dim mAssosiacId As String
#End Region
#Region "Properties"
    ''' <summary>
    ''' The getter applies CInt to the Decimal field. CInt rounds a fractional value and throws
    ''' OverflowException outside the Integer range, but the Integer-typed setter never stores
    ''' either kind of value.
    ''' </summary>
    Public Property Id() As Integer
        Get
            Return CInt(mId)
        End Get
        Set(ByVal Value As Integer)
            mId = Value
        End Set
    End Property
    Public Property FacilityCode() As String
        Get
            Return mFacilityCode
        End Get
        Set(ByVal Value As String)
            mFacilityCode = Value
        End Set
    End Property
    Public Property FacilityName() As String
        Get
            Return mFacilityName
        End Get
        Set(ByVal Value As String)
            mFacilityName = Value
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
    Public Property ContactName() As String
        Get
            Return mContactName
        End Get
        Set(ByVal Value As String)
            mContactName = Value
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
    Public Property Fax() As String
        Get
            Return mFax
        End Get
        Set(ByVal Value As String)
            mFax = Value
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
    Public Property Pager() As String
        Get
            Return mPager
        End Get
        Set(ByVal Value As String)
            mPager = Value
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
    Public Property CreatedDate() As Date
        Get
            Return mCreatedDate
        End Get
        Set(ByVal Value As Date)
            mCreatedDate = Value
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

    ''' <summary>
    ''' Leaves every field at its default: strings are Nothing and the dates are the Date default. A
    ''' new instance written by Insert or Update passes those defaults straight to dalUtility.Parse.
    ''' </summary>
    Public Sub New()

    End Sub
End Class
