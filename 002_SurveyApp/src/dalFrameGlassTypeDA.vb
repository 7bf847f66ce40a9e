' Reads and writes rows of tblFrameGlassType, mapping each one to a dalFrameGlassType that holds
' id, Description and AssosiacId. Each method builds its SQL by string concatenation and passes it
' to dalConnectionHandler: ExecuteFetch for reads and ExecuteNonQuery for writes. Any exception is
' caught and logged through LogManager with the class name, message and stack trace, and it is not
' rethrown. The single-row getters share one path: fetch, check Status.IsOk, then copy the first
' row into a new object through mMakeRowCurrent. Status is the only state kept across calls.
Imports System.Data.OleDb

Public Class dalFrameGlassTypeDA
    ''' <summary>
    ''' Every single-row getter reads this, but nothing in this class assigns it. Whether those
    ''' getters return an object therefore depends on what utlStatus starts with or what a caller
    ''' sets.
    ''' </summary>
    Public Status As New utlStatus


    ''' <summary>
    ''' id is read with no DBNull check, so the row needs a non-null id. The two text columns are
    ''' copied only when they are not DBNull, so a null column leaves the property as it was, which
    ''' is Nothing on a new object. Row values come out as Object and convert implicitly on
    ''' assignment.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pFrameGlassType As dalFrameGlassType)
        pFrameGlassType.id = pRow.Item("id")
        If Not IsDBNull(pRow.Item("Description")) Then
            pFrameGlassType.Description = pRow.Item("Description")
        End If
        If Not IsDBNull(pRow.Item("AssosiacId")) Then
            pFrameGlassType.AssosiacId = pRow.Item("AssosiacId")
        End If
    End Sub

    ''' <summary>
    ''' The query has no ORDER BY, so the database decides the row order. If the fetch throws, dt is
    ''' still Nothing and the caller gets Nothing, not an empty table.
    ''' </summary>
    Public Function GetAll() As DataTable
        Dim dt As DataTable = Nothing

        Dim strSQL As String = "SELECT * " & _
                               "FROM tblFrameGlassType"
        Try
            dt = dalConnectionHandler.ExecuteFetch(strSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalFrameGlassTypeDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Only the first matching row is used. If the fetch throws, the error is logged and Nothing is returned.
    ''' </summary>
    Public Function GetById(ByVal pId As Integer) As dalFrameGlassType
        Dim dt As DataTable = Nothing
        Dim dr As DataRow
        Dim FrameGlassTypeObj As New dalFrameGlassType
        ' The integer is concatenated as is: pId 7 gives WHERE id=7.
        Dim strSQL As String = "SELECT * " & _
                               "FROM tblFrameGlassType " & _
                               "WHERE id=" & pId
        Try
            dt = dalConnectionHandler.ExecuteFetch(strSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalFrameGlassTypeDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try
        ' After a successful fetch, whether the object or Nothing is returned depends only on
        ' Status.IsOk. When no row matches, the caller still gets the object, unfilled.
        If Status.IsOk Then
            If dt.Rows.Count() > 0 Then
                dr = dt.Rows(0)
                mMakeRowCurrent(dr, FrameGlassTypeObj)
            Else
                'Record Not Found
            End If
        End If
        If Status.IsOk Then
            Return FrameGlassTypeObj
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Follows the same fetch, Status.IsOk and first-row path as GetById, keyed on AssosiacId. An
    ''' empty string is not screened out and still reaches the database after passing through
    ''' dalUtility.Parse.
    ''' </summary>
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalFrameGlassType
        Dim dt As DataTable = Nothing
        Dim dr As DataRow
        Dim FrameGlassTypeObj As New dalFrameGlassType
        Dim strSQL As String = "SELECT * " & _
                               "FROM tblFrameGlassType " & _
                               "WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)
        Try
            dt = dalConnectionHandler.ExecuteFetch(strSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalFrameGlassTypeDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try
        If Status.IsOk Then
            If dt.Rows.Count() > 0 Then
                dr = dt.Rows(0)
                mMakeRowCurrent(dr, FrameGlassTypeObj)
            Else
                'Record Not Found
            End If
        End If
        If Status.IsOk Then
            Return FrameGlassTypeObj
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Keyed on Description. When several rows share it, only the first one the database returns is
    ''' used, and without ORDER BY which row that is isn't fixed.
    ''' </summary>
    Public Function GetByDescription(ByVal pDescription As String) As dalFrameGlassType
        Dim dt As DataTable = Nothing
        Dim dr As DataRow
        Dim FrameGlassTypeObj As New dalFrameGlassType
        Dim strSQL As String = "SELECT * " & _
                               "FROM tblFrameGlassType " & _
                               "WHERE Description=" & dalUtility.Parse(pDescription)
        Try
            dt = dalConnectionHandler.ExecuteFetch(strSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalFrameGlassTypeDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try
        If Status.IsOk Then
            If dt.Rows.Count() > 0 Then
                dr = dt.Rows(0)
                mMakeRowCurrent(dr, FrameGlassTypeObj)
            Else
                'Record Not Found
            End If
        End If
        If Status.IsOk Then
            Return FrameGlassTypeObj
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' The table assigns id, and the new id is not written back to the passed object. The result is
    ''' whatever ExecuteNonQuery returns, or 0 when the object is Nothing or the call throws, so 0
    ''' alone does not tell those cases apart.
    ''' </summary>
    Public Function Insert(ByVal pFrameGlassTypeObj As dalFrameGlassType) As Integer
        Dim strInsert As String = ""
        Dim retValue As Integer = 0
        If Not pFrameGlassTypeObj Is Nothing Then
            strInsert = "INSERT INTO tblFrameGlassType " & _
                        "(Description,AssosiacId) " & _
                        "VALUES (" & dalUtility.Parse(pFrameGlassTypeObj.Description) & "," & _
                        dalUtility.Parse(pFrameGlassTypeObj.AssosiacId) & _
                        ")"
            Try
                retValue = dalConnectionHandler.ExecuteNonQuery(strInsert)
            Catch ex As Exception
                LogManager.CreateLog("dalFrameGlassTypeDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return retValue
    End Function

    ''' <summary>
    ''' Overwrites both text columns of the row that matches the object's id. An object from a
    ''' not-found lookup still has id 0, so it targets WHERE id = 0.
    ''' </summary>
    Public Function Update(ByVal pFrameGlassTypeObj As dalFrameGlassType) As Integer
        Dim strUpdate As String = ""
        Dim retValue As Integer = 0
        If Not pFrameGlassTypeObj Is Nothing Then
            strUpdate = "UPDATE tblFrameGlassType SET " & _
                        "Description = " & dalUtility.Parse(pFrameGlassTypeObj.Description) & ", " & _
                        "AssosiacId = " & dalUtility.Parse(pFrameGlassTypeObj.AssosiacId) & _
                        " WHERE id = " & pFrameGlassTypeObj.id
            Try
                retValue = dalConnectionHandler.ExecuteNonQuery(strUpdate)
            Catch ex As Exception
                LogManager.CreateLog("dalFrameGlassTypeDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return retValue
    End Function

    ''' <summary>
    ''' Unlike Update, this sets only Description, so the stored AssosiacId stays as it is whatever
    ''' the object holds.
    ''' </summary>
    Public Function UpdateById(ByVal pFrameGlassTypeObj As dalFrameGlassType) As Integer
        Dim strUpdate As String = ""
        Dim retValue As Integer = 0
        If Not pFrameGlassTypeObj Is Nothing Then
            strUpdate = "UPDATE tblFrameGlassType SET " & _
                        "Description = " & dalUtility.Parse(pFrameGlassTypeObj.Description) & _
                        " WHERE id = " & pFrameGlassTypeObj.id
            Try
                retValue = dalConnectionHandler.ExecuteNonQuery(strUpdate)
            Catch ex As Exception
                LogManager.CreateLog("dalFrameGlassTypeDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return retValue
    End Function

    ''' <summary>
    ''' Only the object's id picks the row; its other fields are ignored. Returns 0 on Nothing input
    ''' or a caught exception.
    ''' </summary>
    Public Function Delete(ByVal pFrameGlassTypeObj As dalFrameGlassType) As Integer
        Dim strDelete As String = ""
        Dim retValue As Integer = 0
        If Not pFrameGlassTypeObj Is Nothing Then
            strDelete = "Delete From tblFrameGlassType " & _
                        "where id = " & pFrameGlassTypeObj.id

            Try
                retValue = dalConnectionHandler.ExecuteNonQuery(strDelete)
            Catch ex As Exception
                LogManager.CreateLog("dalFrameGlassTypeDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If
        Return retValue
    End Function

End Class
