''' <summary>
''' Keeps one program-wide status, a severity code and message, in shared fields. Shared SetError
''' and SetWarning record a severity with trimmed text, while the instance properties IsOk,
''' IsWarning and IsError test that shared severity, so every instance reports the same status.
''' Constructing an instance resets it to OK with an empty message, discarding any earlier error.
''' </summary>
Public Class utlStatus

    Public Shared mSevOK As Long = 0
    Public Shared mSevWarning As Long = 1
    ''' <summary>
    ''' Error is 3, not 2; if mSeverity holds any value other than these three codes, IsOk,
    ''' IsWarning and IsError all return False.
    ''' </summary>
    Public Shared mSevError As Long = 3

    Public Shared mSeverity As Long
    Public Shared mMessage As String


    Public Shared Property Message() As String

        Get
            Return mMessage
        End Get

        Set(ByVal Value As String)
            mMessage = Value
        End Set

    End Property

    Public ReadOnly Property IsOk() As Boolean

        Get
            If mSeverity = mSevOK Then
                Return True
            Else
                Return False
            End If
        End Get

    End Property

    Public ReadOnly Property IsWarning() As Boolean

        Get
            If mSeverity = mSevWarning Then
                Return True
            Else
                Return False
            End If
        End Get

    End Property

    Public ReadOnly Property IsError() As Boolean

        Get
            If mSeverity = mSevError Then
                Return True
            Else
                Return False
            End If
        End Get

    End Property

    Public Shared Sub SetError(ByVal pText As String)

        mSeverity = mSevError
        ' Trim drops leading and trailing spaces, so " disk full " is stored as "disk full".
        mMessage = Trim(pText)

    End Sub

    Public Shared Sub SetWarning(ByVal pText As String)

        mSeverity = mSevWarning
        mMessage = Trim(pText)

    End Sub

    Public Sub Clear()

        mSeverity = mSevOK
        mMessage = ""

    End Sub

    Public Sub New()

        mSeverity = mSevOK
        mMessage = ""

    End Sub

End Class
