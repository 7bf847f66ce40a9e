''' <summary>
''' Maps tblUser rows to dalUser objects and back by building SQL text and running it through
''' dalConnectionHandler. GetById fetches a DataTable and copies its first row onto a new dalUser
''' through mMakeRowCurrent. Insert, Update and Delete build statements from the object's properties
''' and return 0 when passed Nothing or when the call throws. Errors are logged with the class name,
''' message and stack trace through LogManager.CreateLog and are not rethrown.
''' </summary>
Public Class dalUserDA
    Public Status As New utlStatus

    ''' <summary>
    ''' UserId is copied without a DBNull check, so the row must have one. Each other column is
    ''' copied only when it is not null; otherwise the property keeps its current value.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pUser As dalUser)
        pUser.UserId = pRow("UserId")
        If Not IsDBNull(pRow("FirstName")) Then pUser.FirstName = pRow("FirstName")
        If Not IsDBNull(pRow("LastName")) Then pUser.LastName = pRow("LastName")
        If Not IsDBNull(pRow("LoginName")) Then pUser.LoginName = pRow("LoginName")
        If Not IsDBNull(pRow("UserPwd")) Then pUser.UserPwd = pRow("UserPwd")
        If Not IsDBNull(pRow("Administrator")) Then pUser.Administrator = pRow("Administrator")
        If Not IsDBNull(pRow("Qualification")) Then pUser.Qualification = pRow("Qualification")
    End Sub


    Public Function GetAll() As DataTable
        Dim lTable As DataTable = Nothing
        Dim lSql As String = "SELECT * FROM tblUser"
        Try
            lTable = dalConnectionHandler.ExecuteFetch(lSql)
        Catch ex As Exception
            LogManager.CreateLog("dalUserDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
        Return lTable
    End Function


    Public Function GetById(ByVal pId As Integer) As dalUser
        Dim lTable As DataTable = Nothing
        Dim lSql As String = "SELECT * FROM tblUser WHERE UserId=" & pId
        Dim lUserObj As New dalUser
        Try
            lTable = dalConnectionHandler.ExecuteFetch(lSql)

        Catch ex As Exception
            LogManager.CreateLog("dalUserDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            ' Returning here skips the table checks below, which read lTable.Rows and would
            ' otherwise run on a Nothing lTable.
            Return Nothing
        End Try
        If Status.IsOk Then
            ' When no row matches, lUserObj stays a new, unfilled dalUser, and it is returned
            ' instead of Nothing when Status is OK.
            If lTable.Rows.Count > 0 Then
                Dim lRow As DataRow = lTable.Rows(0)
                mMakeRowCurrent(lRow, lUserObj)
            Else

            End If
        End If
        If Status.IsOk Then Return lUserObj Else Return Nothing

    End Function

    Public Function Insert(ByVal pUserObj As dalUser) As Integer

        Dim lSql As String = ""
        Dim lResult As Integer = 0
        If pUserObj IsNot Nothing Then
            ' Neither UserId nor Qualification is in the column list, so Insert writes neither
            ' one.
            lSql = "INSERT INTO tblUser(FirstName,LastName,LoginName,UserPwd,Administrator) VALUES (" _
                & dalUtility.Parse(pUserObj.FirstName) & "," _
                & dalUtility.Parse(pUserObj.LastName) & "," _
                & dalUtility.Parse(pUserObj.LoginName) & "," _
                & dalUtility.Parse(pUserObj.UserPwd) & "," _
                & dalUtility.Parse(pUserObj.Administrator) & ")"
            Try
                lResult = dalConnectionHandler.ExecuteNonQuery(lSql)
            Catch ex As Exception
                LogManager.CreateLog("dalUserDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return lResult
    End Function

    Public Function Update(ByVal pUserObj As dalUser) As Integer
        Dim lSql As String = ""
        Dim lResult As Integer = 0
        If pUserObj IsNot Nothing Then
            ' Qualification is left out here as well, so Update never changes that column. The row
            ' is picked by UserId, which must already be set.
            lSql = " UPDATE tblUser SET " & _
                     " FirstName = " & dalUtility.Parse(pUserObj.FirstName) & ", " & _
                     " LastName = " & dalUtility.Parse(pUserObj.LastName) & ", " & _
                     " LoginName = " & dalUtility.Parse(pUserObj.LoginName) & ", " & _
                     " UserPwd = " & dalUtility.Parse(pUserObj.UserPwd) & ", " & _
                     " Administrator = " & dalUtility.Parse(pUserObj.Administrator) & " " & _
                     "WHERE UserId = " & pUserObj.UserId
            Try
                lResult = dalConnectionHandler.ExecuteNonQuery(lSql)
            Catch ex As Exception
                LogManager.CreateLog("dalUserDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If
        Return lResult

    End Function

    Public Function Delete(ByVal pUserObj As dalUser) As Integer
        Dim lSql As String = ""
        Dim lResult As Integer = 0
        If pUserObj IsNot Nothing Then
            ' Only the UserId of the passed object selects the row to remove.
            lSql = "Delete From tblUser where " & _
                   "UserId = " & pUserObj.UserId
            Try
                lResult = dalConnectionHandler.ExecuteNonQuery(lSql)
            Catch ex As Exception
                LogManager.CreateLog("dalUserDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return lResult

    End Function
End Class
