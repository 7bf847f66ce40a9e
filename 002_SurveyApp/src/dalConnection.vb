''' <summary>
''' Keeps one process-wide connection string in shared fields; a private constructor, run once on
''' first get or set, loads the default from My.Settings.
''' </summary>
Public Class dalConnection
    Private Shared mConnString As String
    Private Shared mObjConn As dalConnection
    Private Sub New()
        mConnString = My.Settings.SurveyDataConnectionString
    End Sub
    Public Shared Property ConnectionString() As String
        Get
            If IsNothing(mObjConn) Then
                mObjConn = New dalConnection
            End If
            Return mConnString
        End Get
        Set(ByVal Value As String)
            ' The instance is created before Value is stored, so the constructor's settings load
            ' cannot later overwrite an explicitly set string.
            If IsNothing(mObjConn) Then
                mObjConn = New dalConnection
            End If
            mConnString = Value
        End Set
    End Property

End Class
