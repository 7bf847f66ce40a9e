' Reads and writes tblFrameLabel rows, moving data between DataRows and dalFrameLabel objects. SQL
' text is concatenated and run through dalConnectionHandler. Exceptions are logged via LogManager
' and swallowed, so failures show up only as Nothing or 0 results. The single-row getters fetch,
' check Status.IsOk and fill a new object from the first row with mMakeRowCurrent, and the two
' string lookups first return Nothing for an empty key without touching the database.
Imports System.Data.OleDb

Public Class dalFrameLabelDA
    ''' <summary>
    ''' No method here assigns Status. The getters only read IsOk, so its value comes from utlStatus
    ''' or from callers.
    ''' </summary>
    Public Status As New utlStatus


    ''' <summary>
    ''' id is copied without a DBNull check, so the row needs a non-null id. Null Description or
    ''' AssosiacId columns are skipped and leave the property unchanged.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pFrameLabel As dalFrameLabel)
        pFrameLabel.id = pRow.Item("id")
        If Not IsDBNull(pRow.Item("Description")) Then
            pFrameLabel.Description = pRow.Item("Description")
        End If
        If Not IsDBNull(pRow.Item("AssosiacId")) Then
            pFrameLabel.AssosiacId = pRow.Item("AssosiacId")
        End If
    End Sub

    ''' <summary>
    ''' Returns all rows unsorted, or Nothing if the fetch throws, because dt keeps its initial
    ''' Nothing.
    ''' </summary>
    Public Function GetAll() As DataTable
        Dim dt As DataTable = Nothing

        Dim strSQL As String = "SELECT * " & _
                               "FROM tblFrameLabel"
        Try
            dt = dalConnectionHandler.ExecuteFetch(strSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalFrameLabelDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Only the first matching row is used. If the fetch throws, the error is logged and Nothing is
    ''' returned.
    ''' </summary>
    Public Function GetById(ByVal pId As Integer) As dalFrameLabel
        Dim dt As DataTable = Nothing
        Dim dr As DataRow
        Dim FrameLabelObj As New dalFrameLabel
        ' pId is appended as a number, so 12 becomes WHERE id=12.
        Dim strSQL As String = "SELECT * " & _
                               "FROM tblFrameLabel " & _
                               "WHERE id=" & pId
        Try
            dt = dalConnectionHandler.ExecuteFetch(strSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalFrameLabelDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try
        ' After a fetch, whether the object or Nothing is returned depends only on Status.IsOk. With
        ' no matching row the caller still gets the unfilled object, with id 0.
        If Status.IsOk Then
            If dt.Rows.Count() > 0 Then
                dr = dt.Rows(0)
                mMakeRowCurrent(dr, FrameLabelObj)
            Else
                'Record Not Found
            End If
        End If
        If Status.IsOk Then
            Return FrameLabelObj
        Else
            Return Nothing
        End If
    End Function

    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalFrameLabel
        Dim dt As DataTable = Nothing
        Dim dr As DataRow
        Dim FrameLabelObj As New dalFrameLabel
        Dim strSQL As String
        ' VB string equality treats Nothing as equal to String.Empty, so both Nothing and "" skip
        ' the query and return Nothing. GetById differs: a miss there still returns an object.
        If Not pAssosiacId = String.Empty Then
            strSQL = "SELECT * " & _
                               "FROM tblFrameLabel " & _
                               "WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)
            Try
                dt = dalConnectionHandler.ExecuteFetch(strSQL)
            Catch ex As Exception
                LogManager.CreateLog("dalFrameLabelDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
                Return Nothing
            End Try
            ' From here the steps match GetById: only the first row is copied, and when
            ' Status.IsOk holds a miss yields the unfilled object.
            If Status.IsOk Then
                If dt.Rows.Count() > 0 Then
                    dr = dt.Rows(0)
                    mMakeRowCurrent(dr, FrameLabelObj)
                Else
                    'Record Not Found
                End If
            End If
            If Status.IsOk Then
                Return FrameLabelObj
            Else
                Return Nothing
            End If
        Else
            Return Nothing
        End If

    End Function

    Public Function GetByDescription(ByVal pDescription As String) As dalFrameLabel
        Dim dt As DataTable = Nothing
        Dim dr As DataRow
        Dim FrameLabelObj As New dalFrameLabel
        Dim strSQL As String
        ' Uses the same empty-key guard as GetByAssosiacId, so a Nothing or empty description
        ' returns Nothing with no query. Otherwise the first row whose Description matches is
        ' used.
        If Not pDescription = String.Empty Then
            strSQL = "SELECT * " & _
                               "FROM tblFrameLabel " & _
                               "WHERE Description=" & dalUtility.Parse(pDescription)
            Try
                dt = dalConnectionHandler.ExecuteFetch(strSQL)
            Catch ex As Exception
                LogManager.CreateLog("dalFrameLabelDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
                Return Nothing
            End Try
            If Status.IsOk Then
                If dt.Rows.Count() > 0 Then
                    dr = dt.Rows(0)
                    mMakeRowCurrent(dr, FrameLabelObj)
                Else
                    'Record Not Found
                End If
            End If
            If Status.IsOk Then
                Return FrameLabelObj
            Else
                Return Nothing
            End If
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' The new row's id comes from the table and is not copied back into pFrameLabelObj. Returns
    ''' the ExecuteNonQuery result, or 0 for a Nothing object or a caught exception.
    ''' </summary>
    Public Function Insert(ByVal pFrameLabelObj As dalFrameLabel) As Integer
        Dim strInsert As String = ""
        Dim retValue As Integer = 0
        If Not pFrameLabelObj Is Nothing Then
            strInsert = "INSERT INTO tblFrameLabel(Description,AssosiacId) " & _
                        "VALUES (" & dalUtility.Parse(pFrameLabelObj.Description) & "," & _
                        dalUtility.Parse(pFrameLabelObj.AssosiacId) & _
                        ")"
            Try
                retValue = dalConnectionHandler.ExecuteNonQuery(strInsert)
            Catch ex As Exception
                LogManager.CreateLog("dalFrameLabelDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return retValue
    End Function

    ''' <summary>
    ''' Rewrites Description and AssosiacId for the row whose id equals the object's id. An object
    ''' with id 0, as from a not-found lookup, targets WHERE id = 0.
    ''' </summary>
    Public Function Update(ByVal pFrameLabelObj As dalFrameLabel) As Integer
        Dim strUpdate As String = ""
        Dim retValue As Integer = 0
        If Not pFrameLabelObj Is Nothing Then
            strUpdate = "UPDATE tblFrameLabel SET " & _
                        "Description = " & dalUtility.Parse(pFrameLabelObj.Description) & ", " & _
                        "AssosiacId = " & dalUtility.Parse(pFrameLabelObj.AssosiacId) & _
                        " WHERE id = " & pFrameLabelObj.id
            Try
                retValue = dalConnectionHandler.ExecuteNonQuery(strUpdate)
            Catch ex As Exception
                LogManager.CreateLog("dalFrameLabelDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return retValue
    End Function

    ''' <summary>
    ''' Sets Description alone and leaves the stored AssosiacId untouched, which is its only
    ''' difference from Update.
    ''' </summary>
    Public Function UpdateById(ByVal pFrameLabelObj As dalFrameLabel) As Integer
        Dim strUpdate As String = ""
        Dim retValue As Integer = 0
        If Not pFrameLabelObj Is Nothing Then
            strUpdate = "UPDATE tblFrameLabel SET " & _
                        "Description = " & dalUtility.Parse(pFrameLabelObj.Description) & _
                        " WHERE id = " & pFrameLabelObj.id
            Try
                retValue = dalConnectionHandler.ExecuteNonQuery(strUpdate)
            Catch ex As Exception
                LogManager.CreateLog("dalFrameLabelDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return retValue
    End Function

    ''' <summary>
    ''' The row is chosen by id only. 0 is returned both when Nothing is passed and when the delete
    ''' throws.
    ''' </summary>
    Public Function Delete(ByVal pFrameLabelObj As dalFrameLabel) As Integer
        Dim strDelete As String = ""
        Dim retValue As Integer = 0
        If Not pFrameLabelObj Is Nothing Then
            strDelete = "Delete From tblFrameLabel " & _
                        "where id = " & pFrameLabelObj.id

            Try
                retValue = dalConnectionHandler.ExecuteNonQuery(strDelete)
            Catch ex As Exception
                LogManager.CreateLog("dalFrameLabelDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If
        Return retValue
    End Function

End Class
