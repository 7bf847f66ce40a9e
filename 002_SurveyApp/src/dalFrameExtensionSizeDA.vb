Option Explicit On
Public Class dalFrameExtensionSizeDA
    ''' <summary>
    ''' Separate status object per instance. GetById and GetByAssosiacId check its IsOk, and this
    ''' class never assigns it.
    ''' </summary>
    Public Status As New utlStatus() '-- Only data accessed via this object will be filled in by DB.
    '-----------------------------------------------------------------------------
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pFrameExtensionSize As dalFrameExtensionSize)
        ' id is copied without a DBNull check. Description and AssosiacId are copied only when
        ' present, so a null column leaves the existing property value, Nothing on a new object.
        pFrameExtensionSize.id = pRow("id")
        If Not IsDBNull(pRow("Description")) Then pFrameExtensionSize.Description = pRow("Description")
        If Not IsDBNull(pRow("AssosiacId")) Then pFrameExtensionSize.AssosiacId = pRow("AssosiacId")
    End Sub
    Public Function GetAll() As DataTable
        Dim lSql As String, dt As DataTable
        dt = Nothing
        lSql = "SELECT * FROM tblFrameExtensionSize"
        Try
            ' On an exception the error is logged and Nothing is returned instead of a table.
            dt = dalConnectionHandler.ExecuteFetch(lSql) 'Status.IsOk is current
        Catch lEx As Exception
            LogManager.CreateLog("dalFrameExtensionSizeA" & vbNewLine & lEx.Message & vbNewLine & lEx.StackTrace)
        End Try
        GetAll = dt
    End Function

    ''' <summary>
    ''' Unlike the indexer used in the other lookup lists, Dic.Add throws on a repeated AssosiacId.
    ''' The Catch logs it and returns only the rows added before the duplicate: rows (S1, "a"), (S1,
    ''' "b"), (S2, "c") give {S1: "a"}. A DBNull Description passed without ToString also fails
    ''' conversion to String and ends the loop the same way.
    ''' </summary>
    Public Function GetAllList() As Dictionary(Of String, String)
        Dim lSql As String, dt As DataTable
        Dim Dic As New Dictionary(Of String, String)
        dt = Nothing
        lSql = "SELECT * FROM tblFrameExtensionSize"
        Try
            dt = dalConnectionHandler.ExecuteFetch(lSql) 'Status.IsOk is current
            If Not IsNothing(dt) Then
                Dim dr As DataRow
                For Each dr In dt.Rows
                    Dic.Add(dr("AssosiacId").ToString, dr("Description"))
                Next
            End If
        Catch lEx As Exception
            LogManager.CreateLog("dalFrameExtensionSizeDA" & vbNewLine & lEx.Message & vbNewLine & lEx.StackTrace)
        End Try
        GetAllList = Dic
    End Function
    '-----------------------------------------------------------------------------
    Public Function GetById(ByVal pId As Integer) As dalFrameExtensionSize
        Dim lSql As String, dt As DataTable, dr As DataRow
        Dim FrameExtensionSizeObj As New dalFrameExtensionSize()
        dt = Nothing
        ' The integer id is appended as text. If Status.IsOk holds and no row matches, the caller
        ' gets an object with id 0 instead of Nothing.
        lSql = "SELECT * FROM tblFrameExtensionSize WHERE id=" & pId
        Try
            ' The exception is swallowed without logging, and dt remains Nothing.
            dt = dalConnectionHandler.ExecuteFetch(lSql) 'Status.IsOk is current
        Catch lEx As Exception

        End Try
        If Status.IsOk Then
            ' Only the first returned row is used.
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                mMakeRowCurrent(dr, FrameExtensionSizeObj)
            End If
        End If
        If Status.IsOk Then
            Return FrameExtensionSizeObj
        Else
            Return Nothing
        End If
    End Function
    '-----------------------------------------------------------------------------
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalFrameExtensionSize
        Dim lSql As String, dt As DataTable, dr As DataRow
        Dim FrameExtensionSizeObj As New dalFrameExtensionSize()
        dt = Nothing
        ' Matches on AssosiacId after dalUtility.Parse formatting. Results follow the same rules
        ' as GetById: the first row only, or an empty object when nothing is found.
        lSql = "SELECT * FROM tblFrameExtensionSize WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)
        Try
            dt = dalConnectionHandler.ExecuteFetch(lSql) 'Status.IsOk is current
        Catch lEx As Exception

        End Try
        If Status.IsOk Then
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                mMakeRowCurrent(dr, FrameExtensionSizeObj)
            End If
        End If
        If Status.IsOk Then
            Return FrameExtensionSizeObj
        Else
            Return Nothing
        End If
    End Function
    '-----------------------------------------------------------------------------
    Public Function Insert(ByVal pFrameExtensionSizeObj As dalFrameExtensionSize) As Integer
        Dim lCmd As String = "", lNoOfRows As Integer = 0
        ' Returns 0 for a Nothing argument. Otherwise it inserts Description and AssosiacId, never
        ' the id, and returns rows affected, or 0 after a logged exception.
        If pFrameExtensionSizeObj Is Nothing Then
        Else
            lCmd = "INSERT INTO tblFrameExtensionSize (" & _
               "Description,AssosiacId) VALUES (" & _
               dalUtility.Parse(pFrameExtensionSizeObj.Description) & "," & _
               dalUtility.Parse(pFrameExtensionSizeObj.AssosiacId) & ")"
            Try
                lNoOfRows = dalConnectionHandler.ExecuteNonQuery(lCmd)
            Catch lEx As Exception
                LogManager.CreateLog("dalFrameExtensionSizeDA" & vbNewLine & lEx.Message & vbNewLine & lEx.StackTrace)
            End Try
        End If
        Return lNoOfRows
    End Function
    '-----------------------------------------------------------------------------
    Public Function Update(ByVal pFrameExtensionSizeObj As dalFrameExtensionSize) As Integer
        Dim lCmd As String = "", lNoOfRows As Integer = 0
        If pFrameExtensionSizeObj Is Nothing Then
        Else
            ' Overwrites both columns on the row with the object's id and returns the affected row
            ' count, 0 when nothing matches or the call fails.
            lCmd = "UPDATE tblFrameExtensionSize SET " & _
                "Description = " & dalUtility.Parse(pFrameExtensionSizeObj.Description) & ", " & _
                "AssosiacId = " & dalUtility.Parse(pFrameExtensionSizeObj.AssosiacId) & _
                "WHERE id = " & pFrameExtensionSizeObj.id
            Try
                lNoOfRows = dalConnectionHandler.ExecuteNonQuery(lCmd)
            Catch lEx As Exception
                LogManager.CreateLog("dalFrameExtensionSizeDA" & vbNewLine & lEx.Message & vbNewLine & lEx.StackTrace)
            End Try
        End If
        Return lNoOfRows
    End Function
    '-----------------------------------------------------------------------------
    Public Function UpdateById(ByVal pFrameExtensionSizeObj As dalFrameExtensionSize) As Integer
        Dim lCmd As String = "", lNoOfRows As Integer = 0
        If pFrameExtensionSizeObj Is Nothing Then
        Else
            ' Touches Description only. Nothing becomes an empty string through "" &, and single
            ' quotes turn into backticks before hand-quoting, so 2' ext becomes 2` ext.
            lCmd = "UPDATE tblFrameExtensionSize SET " & _
                "Description = " & "'" & ("" & pFrameExtensionSizeObj.Description).Replace("'", "`") & "' " & _
                " WHERE id = " & pFrameExtensionSizeObj.id
            Try
                lNoOfRows = dalConnectionHandler.ExecuteNonQuery(lCmd)
            Catch lEx As Exception
                LogManager.CreateLog("dalFrameExtensionSizeDA" & vbNewLine & lEx.Message & vbNewLine & lEx.StackTrace)
            End Try
        End If
        Return lNoOfRows
    End Function
    '-----------------------------------------------------------------------------
    Public Function Delete(ByVal pFrameExtensionSizeObj As dalFrameExtensionSize) As Integer
        Dim lCmd As String = "", lNoOfRows As Integer = 0
        If pFrameExtensionSizeObj Is Nothing Then
        Else
            ' Uses only the id to choose the row and returns the number deleted, or 0.
            lCmd = "Delete From tblFrameExtensionSize where id = " & pFrameExtensionSizeObj.id
            Try
                lNoOfRows = dalConnectionHandler.ExecuteNonQuery(lCmd)
            Catch lEx As Exception
                LogManager.CreateLog("dalFrameExtensionSizeDA" & vbNewLine & lEx.Message & vbNewLine & lEx.StackTrace)
            End Try
        End If
        Return lNoOfRows
    End Function
End Class
