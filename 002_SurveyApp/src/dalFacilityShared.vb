' Keeps the facility, building, floor, door and user details being surveyed in Shared fields,
' giving the whole process one record that any screen can read or overwrite through these
' properties. No instance is needed, and nothing in the class clears the values, so each one stays
' until a setter replaces it. A caller starting a new record therefore has to assign every
' property it later reads. Each property passes its value through unchanged, with no validation.
Imports Microsoft.VisualBasic

Public Class dalFacilityShared
    ''' <summary>
    ''' The field is Decimal, but it is only ever assigned from the Integer FacilityId setter. It
    ''' therefore always holds a whole Int32 value, and the getter's Convert.ToInt32 returns it
    ''' exactly, or 0 before any assignment.
    ''' </summary>
    Private Shared mId As Decimal
    ''' <summary>
    ''' Unlike mId, Line exposes this Decimal as is, so fractional values survive.
    ''' </summary>
    Private Shared mLine As Decimal
    'Data for Facility screen
    Private Shared mLPID As String
    ''' <summary>
    ''' String fields start as Nothing rather than an empty string. VB concatenation treats Nothing
    ''' as empty, but calling a String method such as Trim on an unset value throws
    ''' NullReferenceException.
    ''' </summary>
    Private Shared mFacility As String
    Private Shared mCompanyName As String
    Private Shared mFacilityName As String
    Private Shared mBuildingName As String
    Private Shared mBuilding As String
    Private Shared mFloor As String
    ''' <summary>
    ''' Door is a number that defaults to 0 and is kept apart from the DoorAlpha and DoorName
    ''' strings; setting one does not change the others.
    ''' </summary>
    Private Shared mDoor As Integer
    Private Shared mDoorAlpha As String
    Private Shared mDoorName As String
    ''' <summary>
    ''' Until it is assigned, CreatedDate returns DateTime.MinValue, the default for a DateTime
    ''' field.
    ''' </summary>
    Private Shared mCreatedDate As DateTime
    Private Shared mAssosiacId As String
    ''' <summary>
    ''' UserId, like PhaseId, reads 0 until set, which cannot be told apart from an assigned 0.
    ''' </summary>
    Private Shared mUserId As Integer
    Private Shared mFirstName As String
    Private Shared mLastName As String
    Private Shared mWing As String
    Private Shared mPhaseId As Integer

    ''' <summary>
    ''' This FacilityId is Integer, while dalDoorShared.FacilityId and dalFrameShared.FacilityId are
    ''' Decimal. Copying from here to them widens implicitly, but copying back is a narrowing
    ''' conversion.
    ''' </summary>
    Public Shared Property FacilityId() As Integer
        Get
            Return Convert.ToInt32(mId)
        End Get
        Set(ByVal Value As Integer)
            mId = Value
        End Set
    End Property
    Public Shared Property UserId() As Integer
        Get
            Return mUserId
        End Get
        Set(ByVal Value As Integer)
            mUserId = Value
        End Set
    End Property

    Public Shared Property FirstName() As String
        Get
            Return mFirstName
        End Get
        Set(ByVal Value As String)
            mFirstName = Value
        End Set
    End Property

    Public Shared Property LastName() As String
        Get
            Return mLastName
        End Get
        Set(ByVal Value As String)
            mLastName = Value
        End Set
    End Property

    Public Shared Property Wing() As String
        Get
            Return mWing
        End Get
        Set(ByVal Value As String)
            mWing = Value
        End Set
    End Property

    Public Shared Property Line() As Decimal
        Get
            Return mLine
        End Get
        Set(ByVal Value As Decimal)
            mLine = Value
        End Set
    End Property
    Public Shared Property LPID() As String
        Get
            Return mLPID
        End Get
        Set(ByVal Value As String)
            mLPID = Value
        End Set
    End Property
    Public Shared Property Facility() As String
        Get
            Return mFacility
        End Get
        Set(ByVal Value As String)
            mFacility = Value
        End Set
    End Property
    Public Shared Property CompanyName() As String
        Get
            Return mCompanyName
        End Get
        Set(ByVal Value As String)
            mCompanyName = Value
        End Set
    End Property
    Public Shared Property FacilityName() As String
        Get
            Return mFacilityName
        End Get
        Set(ByVal Value As String)
            mFacilityName = Value
        End Set
    End Property
    Public Shared Property BuildingName() As String
        Get
            Return mBuildingName
        End Get
        Set(ByVal Value As String)
            mBuildingName = Value
        End Set
    End Property
    Public Shared Property Building() As String
        Get
            Return mBuilding
        End Get
        Set(ByVal Value As String)
            mBuilding = Value
        End Set
    End Property
    Public Shared Property Floor() As String
        Get
            Return mFloor
        End Get
        Set(ByVal Value As String)
            mFloor = Value
        End Set
    End Property
    Public Shared Property Door() As Integer
        Get
            Return mDoor
        End Get
        Set(ByVal Value As Integer)
            mDoor = Value
        End Set
    End Property
    Public Shared Property DoorAlpha() As String
        Get
            Return mDoorAlpha
        End Get
        Set(ByVal Value As String)
            mDoorAlpha = Value
        End Set
    End Property
    Public Shared Property DoorName() As String
        Get
            Return mDoorName
        End Get
        Set(ByVal Value As String)
            mDoorName = Value
        End Set
    End Property
    Public Shared Property CreatedDate() As DateTime
        Get
            Return mCreatedDate
        End Get
        Set(ByVal Value As DateTime)
            mCreatedDate = Value
        End Set
    End Property
    Public Shared Property AssosiacId() As String
        Get
            Return mAssosiacId
        End Get
        Set(ByVal Value As String)
            mAssosiacId = Value
        End Set
    End Property


    Public Shared Property PhaseId() As Integer
        Get
            Return mPhaseId
        End Get
        Set(ByVal Value As Integer)
            mPhaseId = Value
        End Set
    End Property

End Class
