Option Explicit On
Public Class dalFrameExtensionHeightDA

    ''' <summary>
    ''' Each instance has its own status object. GetById and GetByAssosiacId read its IsOk to choose
    ''' between returning an object and returning Nothing. No method in this class sets it.
    ''' </summary>
    Public Status As New utlStatus() '-- Only data accessed via this object will be filled in by DB.
    '-----------------------------------------------------------------------------
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pFrameExtensionHeight As dalFrameExtensionHeight)
        pFrameExtensionHeight.id = pRow("id")
        If Not IsDBNull(pRow("Description")) Then pFrameExtensionHeight.Description = pRow("Description")
        If Not IsDBNull(pRow("AssosiacId")) Then pFrameExtensionHeight.AssosiacId = pRow("AssosiacId")
    End Sub
    ''' <summary>
    ''' Returns the whole table exactly as ExecuteFetch gives it. If the fetch throws, the message
    ''' and stack trace are logged and Nothing is returned, so callers must check for Nothing before
    ''' reading rows.
    ''' </summary>
    Public Function GetAll() As DataTable
        Dim lSql As String, dt As DataTable
        dt = Nothing
        lSql = "SELECT * FROM tblFrameExtensionHeight"
        Try
            dt = dalConnectionHandler.ExecuteFetch(lSql) 'Status.IsOk is current
        Catch lEx As Exception
            LogManager.CreateLog("dalFrameExtensionHeightA" & vbNewLine & lEx.Message & vbNewLine & lEx.StackTrace)
        End Try
        GetAll = dt
    End Function

    ''' <summary>
    ''' Builds an AssosiacId-to-Description lookup. The indexer assignment overwrites duplicates, so
    ''' the last row read wins: rows (A1, "10cm") then (A1, "12cm") give {A1: "12cm"}.
    ''' DBNull.ToString yields an empty string, so a null AssosiacId becomes the key "". On an
    ''' exception, the entries added so far are returned after logging.
    ''' </summary>
    Public Function GetAllList() As Dictionary(Of String, String)
        Dim lSql As String, dt As DataTable
        Dim Dic As New Dictionary(Of String, String)
        dt = Nothing
        lSql = "SELECT * FROM tblFrameExtensionHeight"
        Try
            dt = dalConnectionHandler.ExecuteFetch(lSql) 'Status.IsOk is current
            If Not IsNothing(dt) Then
                Dim dr As DataRow
                For Each dr In dt.Rows
                    Dic(dr("AssosiacId").ToString) = dr("Description").ToString
                Next
            End If
        Catch lEx As Exception
            LogManager.CreateLog("dalFrameExtensionHeightDA" & vbNewLine & lEx.Message & vbNewLine & lEx.StackTrace)
        End Try
        GetAllList = Dic
    End Function
    '-----------------------------------------------------------------------------
    Public Function GetById(ByVal pId As Integer) As dalFrameExtensionHeight
        ' Fetches by numeric id, with pId concatenated into the SQL as plain integer text. If
        ' Status.IsOk is true but no row matches, the result is the fresh object with id 0 and
        ' Nothing strings. For example, GetById(999) on a missing row returns that empty object,
        ' not Nothing.
        Dim lSql As String, dt As DataTable, dr As DataRow
        Dim FrameExtensionHeightObj As New dalFrameExtensionHeight()
        dt = Nothing
        lSql = "SELECT * FROM tblFrameExtensionHeight WHERE id=" & pId
        Try
            ' An exception here is dropped without a log entry and dt stays Nothing. What follows
            ' depends only on Status.IsOk.
            dt = dalConnectionHandler.ExecuteFetch(lSql) 'Status.IsOk is current
        Catch lEx As Exception

        End Try
        If Status.IsOk Then
            ' Only the first row is copied. Any further rows with the same key are ignored.
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                mMakeRowCurrent(dr, FrameExtensionHeightObj)
            End If
        End If
        If Status.IsOk Then
            Return FrameExtensionHeightObj
        Else
            Return Nothing
        End If
    End Function
    '-----------------------------------------------------------------------------
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalFrameExtensionHeight
        ' Works the same way as GetById but matches on AssosiacId, formatted by dalUtility.Parse
        ' before concatenation. It has the same empty-object result when nothing matches.
        Dim lSql As String, dt As DataTable, dr As DataRow
        Dim FrameExtensionHeightObj As New dalFrameExtensionHeight()
        dt = Nothing
        lSql = "SELECT * FROM tblFrameExtensionHeight WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)
        Try
            dt = dalConnectionHandler.ExecuteFetch(lSql) 'Status.IsOk is current
        Catch lEx As Exception

        End Try
        If Status.IsOk Then
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                mMakeRowCurrent(dr, FrameExtensionHeightObj)
            End If
        End If
        If Status.IsOk Then
            Return FrameExtensionHeightObj
        Else
            Return Nothing
        End If
    End Function
    '-----------------------------------------------------------------------------
    Public Function Insert(ByVal pFrameExtensionHeightObj As dalFrameExtensionHeight) As Integer
        ' A Nothing argument skips the database and returns 0. Otherwise only Description and
        ' AssosiacId are written, so the object's id is not inserted. The result is the affected
        ' row count, or 0 after logging an exception.
        Dim lCmd As String = "", lNoOfRows As Integer = 0
        If pFrameExtensionHeightObj Is Nothing Then
        Else
            lCmd = "INSERT INTO tblFrameExtensionHeight (" & _
               "Description,AssosiacId) VALUES (" & _
               dalUtility.Parse(pFrameExtensionHeightObj.Description) & "," & _
               dalUtility.Parse(pFrameExtensionHeightObj.AssosiacId) & ")"
            Try
                lNoOfRows = dalConnectionHandler.ExecuteNonQuery(lCmd)
            Catch lEx As Exception
                LogManager.CreateLog("dalFrameExtensionHeightDA" & vbNewLine & lEx.Message & vbNewLine & lEx.StackTrace)
            End Try
        End If
        Return lNoOfRows
    End Function
    '-----------------------------------------------------------------------------
    Public Function Update(ByVal pFrameExtensionHeightObj As dalFrameExtensionHeight) As Integer
        Dim lCmd As String = "", lNoOfRows As Integer = 0
        If pFrameExtensionHeightObj Is Nothing Then
        Else
            ' Rewrites both Description and AssosiacId on the row whose id equals the object's id.
            ' It returns the affected row count, which is 0 when no id matches, the object is
            ' Nothing, or the command throws.
            lCmd = "UPDATE tblFrameExtensionHeight SET " & _
                "Description = " & dalUtility.Parse(pFrameExtensionHeightObj.Description) & ", " & _
                "AssosiacId = " & dalUtility.Parse(pFrameExtensionHeightObj.AssosiacId) & _
                "WHERE id = " & pFrameExtensionHeightObj.id
            Try
                lNoOfRows = dalConnectionHandler.ExecuteNonQuery(lCmd)
            Catch lEx As Exception
                LogManager.CreateLog("dalFrameExtensionHeightDA" & vbNewLine & lEx.Message & vbNewLine & lEx.StackTrace)
            End Try
        End If
        Return lNoOfRows
    End Function
    '-----------------------------------------------------------------------------
    Public Function UpdateById(ByVal pFrameExtensionHeightObj As dalFrameExtensionHeight) As Integer
        Dim lCmd As String = "", lNoOfRows As Integer = 0
        If pFrameExtensionHeightObj Is Nothing Then
        Else
            ' Changes Description only and leaves AssosiacId alone. Prefixing "" turns Nothing
            ' into an empty string. Single quotes become backticks before the value is wrapped in
            ' quotes by hand, so 4' ext is stored as 4` ext.
            lCmd = "UPDATE tblFrameExtensionHeight" & " SET " & _
                "Description = " & "'" & ("" & pFrameExtensionHeightObj.Description).Replace("'", "`") & "'" & " WHERE id = " & pFrameExtensionHeightObj.id
            Try
                lNoOfRows = dalConnectionHandler.ExecuteNonQuery(lCmd)
            Catch lEx As Exception
                LogManager.CreateLog("dalFrameExtensionHeightDA" & vbNewLine & lEx.Message & vbNewLine & lEx.StackTrace)
            End Try
        End If
        Return lNoOfRows
    End Function
    '-----------------------------------------------------------------------------
    Public Function Delete(ByVal pFrameExtensionHeightObj As dalFrameExtensionHeight) As Integer
        Dim lCmd As String = "", lNoOfRows As Integer = 0
        If pFrameExtensionHeightObj Is Nothing Then
        Else
            ' Only the object's id is used to pick the row; its other properties play no part. It
            ' returns the number of rows removed, or 0.
            lCmd = "Delete From tblFrameExtensionHeight where id = " & pFrameExtensionHeightObj.id
            Try
                lNoOfRows = dalConnectionHandler.ExecuteNonQuery(lCmd)
            Catch lEx As Exception
                LogManager.CreateLog("dalFrameExtensionHeightDA" & vbNewLine & lEx.Message & vbNewLine & lEx.StackTrace)
            End Try
        End If
        Return lNoOfRows
    End Function
End Class
