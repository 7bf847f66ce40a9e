''' <summary>
''' Holds one user's name, login, password, administrator flag and qualification as plain properties
''' over private fields, with no validation; UserId reads and writes mId.
''' </summary>
Public Class dalUser
    Private mId As Integer
    Private mFirstName As String
    Private mLastName As String
    Private mLoginName As String
    Private mUserPwd As String
    Private mAdministrator As Boolean
    Private mQualification As String


    Public Property UserId() As Integer
        Get
            Return mId
        End Get
        Set(ByVal Value As Integer)
            mId = Value
        End Set
    End Property

    Public Property FirstName() As String
        Get
            Return mFirstName
        End Get
        Set(ByVal Value As String)
            mFirstName = Value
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

    Public Property LoginName() As String
        Get
            Return mLoginName
        End Get
        Set(ByVal Value As String)
            mLoginName = Value
        End Set
    End Property

    Public Property UserPwd() As String
        Get
            Return mUserPwd
        End Get
        Set(ByVal Value As String)
            mUserPwd = Value
        End Set
    End Property

    Public Property Administrator() As Boolean
        Get
            Return mAdministrator
        End Get
        Set(ByVal Value As Boolean)
            mAdministrator = Value
        End Set
    End Property

    Public Property Qualification() As String
        Get
            Return mQualification
        End Get
        Set(ByVal Value As String)
            mQualification = Value
        End Set
    End Property

    ''' <summary>
    ''' Leaves every field at its type default; dalUserDA.GetById creates users this way and then
    ''' fills them from a row.
    ''' </summary>
    Public Sub New()
        ' new object initialize sub-function
    End Sub

    ''' <summary>
    ''' pAdministrator arrives as a String and is converted to Boolean on assignment, so text such
    ''' as "True" or "False" works, while text VB cannot convert raises an exception. Qualification
    ''' is not set here and stays Nothing.
    ''' </summary>
    Public Sub New(ByVal pId As Integer, ByVal pFirstName As String, ByVal pLastName As String, ByVal pLoginName As String, ByVal pUserPwd As String, ByVal pAdministrator As String)
        mId = pId
        mFirstName = pFirstName
        mLastName = pLastName
        mLoginName = pLoginName
        mUserPwd = pUserPwd
        mAdministrator = pAdministrator
    End Sub

End Class
