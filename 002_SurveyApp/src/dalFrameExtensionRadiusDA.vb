Option Explicit On
Public Class dalFrameExtensionRadiusDA

    ''' <summary>
    ''' A per-instance status object. Both single-row lookups test its IsOk before and after reading
    ''' the result, and no method here changes it.
    ''' </summary>
    Public Status As New utlStatus() '-- Only data accessed via this object will be filled in by DB.
    '-----------------------------------------------------------------------------
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pFrameExtensionRadius As dalFrameExtensionRadius)
        pFrameExtensionRadius.id = pRow("id")
        If Not IsDBNull(pRow("Description")) Then pFrameExtensionRadius.Description = pRow("Description")
        If Not IsDBNull(pRow("AssosiacId")) Then pFrameExtensionRadius.AssosiacId = pRow("AssosiacId")
    End Sub
    Public Function GetAll() As DataTable
        Dim lSql As String, dt As DataTable
        dt = Nothing
        lSql = "SELECT * FROM tblFrameExtensionRadius"
        Try
            ' Hands back the fetched table unchanged. On an exception it logs and returns Nothing
            ' instead.
            dt = dalConnectionHandler.ExecuteFetch(lSql) 'Status.IsOk is current
        Catch lEx As Exception
            LogManager.CreateLog("dalFrameExtensionRadiusDA" & vbNewLine & lEx.Message & vbNewLine & lEx.StackTrace)
        End Try
        GetAll = dt
    End Function

    ''' <summary>
    ''' The keys are AssosiacId text and the values are Description text. Assigning through the
    ''' indexer means a repeated AssosiacId replaces the earlier entry instead of failing. Null
    ''' columns become "" through DBNull.ToString. A fetch that returns Nothing gives an empty
    ''' dictionary.
    ''' </summary>
    Public Function GetAllList() As Dictionary(Of String, String)
        Dim lSql As String, dt As DataTable
        Dim Dic As New Dictionary(Of String, String)
        dt = Nothing
        lSql = "SELECT * FROM tblFrameExtensionRadius"
        Try
            dt = dalConnectionHandler.ExecuteFetch(lSql) 'Status.IsOk is current
            If Not IsNothing(dt) Then
                Dim dr As DataRow
                For Each dr In dt.Rows
                    Dic(dr("AssosiacId").ToString) = dr("Description").ToString
                Next
            End If
        Catch lEx As Exception
            LogManager.CreateLog("dalFrameExtensionRadiusDA" & vbNewLine & lEx.Message & vbNewLine & lEx.StackTrace)
        End Try
        GetAllList = Dic
    End Function
    '-----------------------------------------------------------------------------
    Public Function GetById(ByVal pId As Integer) As dalFrameExtensionRadius
        ' If Status.IsOk is true, the result is never Nothing: a missing id yields an object with
        ' id 0 and empty properties. Callers that test for Nothing therefore cannot detect an
        ' absent row.
        Dim lSql As String, dt As DataTable, dr As DataRow
        Dim FrameExtensionRadiusObj As New dalFrameExtensionRadius()
        dt = Nothing
        lSql = "SELECT * FROM tblFrameExtensionRadius WHERE id=" & pId
        Try
            ' An exception from the fetch is discarded unlogged, leaving dt as Nothing. The next
            ' step then relies only on Status.IsOk.
            dt = dalConnectionHandler.ExecuteFetch(lSql) 'Status.IsOk is current
        Catch lEx As Exception

        End Try
        If Status.IsOk Then
            ' When several rows match, only the first is copied into the result.
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                mMakeRowCurrent(dr, FrameExtensionRadiusObj)
            End If
        End If
        If Status.IsOk Then
            Return FrameExtensionRadiusObj
        Else
            Return Nothing
        End If
    End Function
    '-----------------------------------------------------------------------------
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalFrameExtensionRadius
        Dim lSql As String, dt As DataTable, dr As DataRow
        Dim FrameExtensionRadiusObj As New dalFrameExtensionRadius()
        dt = Nothing
        ' The AssosiacId is formatted by dalUtility.Parse and appended to the SQL. Apart from the
        ' key column, the flow matches GetById, including the empty object returned when no row
        ' matches.
        lSql = "SELECT * FROM tblFrameExtensionRadius WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)
        Try
            dt = dalConnectionHandler.ExecuteFetch(lSql) 'Status.IsOk is current
        Catch lEx As Exception

        End Try
        If Status.IsOk Then
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                mMakeRowCurrent(dr, FrameExtensionRadiusObj)
            End If
        End If
        If Status.IsOk Then
            Return FrameExtensionRadiusObj
        Else
            Return Nothing
        End If
    End Function
    '-----------------------------------------------------------------------------
    Public Function Insert(ByVal pFrameExtensionRadiusObj As dalFrameExtensionRadius) As Integer
        ' A Nothing object returns 0 without touching the database. Otherwise it inserts
        ' Description and AssosiacId only, leaves the id unwritten, and returns the affected row
        ' count, or 0 if the command throws and is logged.
        Dim lCmd As String = "", lNoOfRows As Integer = 0
        If pFrameExtensionRadiusObj Is Nothing Then
        Else
            lCmd = "INSERT INTO tblFrameExtensionRadius (" & _
               "Description,AssosiacId) VALUES (" & _
               dalUtility.Parse(pFrameExtensionRadiusObj.Description) & "," & _
               dalUtility.Parse(pFrameExtensionRadiusObj.AssosiacId) & ")"
            Try
                lNoOfRows = dalConnectionHandler.ExecuteNonQuery(lCmd)
            Catch lEx As Exception
                LogManager.CreateLog("dalFrameExtensionRadiusDA" & vbNewLine & lEx.Message & vbNewLine & lEx.StackTrace)
            End Try
        End If
        Return lNoOfRows
    End Function
    '-----------------------------------------------------------------------------
    Public Function Update(ByVal pFrameExtensionRadiusObj As dalFrameExtensionRadius) As Integer
        Dim lCmd As String = "", lNoOfRows As Integer = 0
        If pFrameExtensionRadiusObj Is Nothing Then
        Else
            ' Sets both Description and AssosiacId for the row whose id matches. The return value
            ' is the number of rows changed: 0 for no match, a Nothing argument, or a logged
            ' exception.
            lCmd = "UPDATE tblFrameExtensionRadius SET " & _
                "Description = " & dalUtility.Parse(pFrameExtensionRadiusObj.Description) & ", " & _
                "AssosiacId = " & dalUtility.Parse(pFrameExtensionRadiusObj.AssosiacId) & _
                "WHERE id = " & pFrameExtensionRadiusObj.id
            Try
                lNoOfRows = dalConnectionHandler.ExecuteNonQuery(lCmd)
            Catch lEx As Exception
                LogManager.CreateLog("dalFrameExtensionRadiusDA" & vbNewLine & lEx.Message & vbNewLine & lEx.StackTrace)
            End Try
        End If
        Return lNoOfRows
    End Function
    '-----------------------------------------------------------------------------
    Public Function UpdateById(ByVal pFrameExtensionRadiusObj As dalFrameExtensionRadius) As Integer
        Dim lCmd As String = "", lNoOfRows As Integer = 0
        If pFrameExtensionRadiusObj Is Nothing Then
        Else
            ' Updates Description alone. "" & turns Nothing into an empty string, and each single
            ' quote is replaced by a backtick before hand-quoting, so O'Neil is written as O`Neil.
            lCmd = "UPDATE tblFrameExtensionRadius" & " SET " & _
                "Description = " & "'" & ("" & pFrameExtensionRadiusObj.Description).Replace("'", "`") & "'" & " WHERE id = " & pFrameExtensionRadiusObj.id
            Try
                lNoOfRows = dalConnectionHandler.ExecuteNonQuery(lCmd)
            Catch lEx As Exception
                LogManager.CreateLog("dalFrameExtensionRadiusDA" & vbNewLine & lEx.Message & vbNewLine & lEx.StackTrace)
            End Try
        End If
        Return lNoOfRows
    End Function
    '-----------------------------------------------------------------------------
    Public Function Delete(ByVal pFrameExtensionRadiusObj As dalFrameExtensionRadius) As Integer
        Dim lCmd As String = "", lNoOfRows As Integer = 0
        If pFrameExtensionRadiusObj Is Nothing Then
        Else
            ' Deletes by id alone. It returns the rows removed, or 0 for a Nothing argument or a
            ' logged exception.
            lCmd = "Delete From tblFrameExtensionRadius where id = " & pFrameExtensionRadiusObj.id
            Try
                lNoOfRows = dalConnectionHandler.ExecuteNonQuery(lCmd)
            Catch lEx As Exception
                LogManager.CreateLog("dalFrameExtensionRadiusDA" & vbNewLine & lEx.Message & vbNewLine & lEx.StackTrace)
            End Try
        End If
        Return lNoOfRows
    End Function
End Class
