Option Strict On
Option Explicit On

''' <summary>
''' Data access for tblServerPath.
''' </summary>
Public Class dalServerPathDA
    ''' <summary>
    ''' GetById reads this field twice to decide whether to return its result or Nothing.
    ''' </summary>
    Public Status As New utlStatus
    ''' <summary>
    ''' id must never be null. A null Spath leaves the property as it was.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pServerPath As dalServerPath)
        pServerPath.id = CInt(pRow("id"))
        If Not IsDBNull(pRow("Spath")) Then pServerPath.Spath = CStr(pRow("Spath"))
    End Sub
    ''' <summary>
    ''' Returns every row of tblServerPath, or Nothing if the fetch throws, because the exception is
    ''' logged and swallowed.
    ''' </summary>
    Public Function GetAll() As DataTable

        Dim mSQL As String
        Dim mTable As DataTable = Nothing
        mSQL = "SELECT * FROM tblServerPath"
        Try
            mTable = dalConnectionHandler.ExecuteFetch(mSQL)
        Catch ex As Exception
            ' Each method logs the same way: the class name, the exception message and the stack
            ' trace, on separate lines.
            LogManager.CreateLog("dalServerPathDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
        Return mTable
    End Function
    ''' <summary>
    ''' A missing row gives back an unfilled dalServerPath with id 0 when Status.IsOk holds, not
    ''' Nothing.
    ''' </summary>
    Public Function GetById(ByVal pId As Integer) As dalServerPath

        Dim mTable As DataTable = Nothing
        Dim mCurentRow As DataRow
        Dim mObjServerPath As New dalServerPath
        Dim mSQL As String

        ' pId is an Integer, so the SQL gets a plain number; for example, pId 7 gives "SELECT *
        ' FROM tblServerPath WHERE id=7".
        mSQL = "SELECT * FROM tblServerPath WHERE id=" & pId
        Try
            mTable = dalConnectionHandler.ExecuteFetch(mSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalServerPathDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            ' A fetch that throws returns Nothing right away, before Status is checked, so callers
            ' get the same Nothing as when Status is not ok.
            Return Nothing
        End Try

        If Status.IsOk = True Then
            ' If several rows come back, only the first one is mapped.
            If mTable.Rows.Count > 0 Then
                mCurentRow = mTable.Rows(0)
                mMakeRowCurrent(mCurentRow, mObjServerPath)
            Else
            End If
        End If
        If Status.IsOk Then
            Return mObjServerPath
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Only Spath is written, so the database supplies id.
    ''' </summary>
    Public Function Insert(ByVal pServerPathObj As dalServerPath) As Integer
        Dim mRecordAffected As Integer
        Dim mSQL As String = ""
        ' Zero comes back for a Nothing argument, for a failed statement and for one that affected
        ' no rows, so callers cannot tell these apart.
        mRecordAffected = 0
        If Not pServerPathObj Is Nothing Then
            ' Spath goes into the VALUES list through dalUtility.Parse and is never concatenated
            ' raw.
            mSQL = "INSERT INTO tblServerPath(Spath) VALUES (" & dalUtility.Parse(pServerPathObj.Spath) & ")"
            Try
                mRecordAffected = dalConnectionHandler.ExecuteNonQuery(mSQL)
            Catch ex As Exception
                LogManager.CreateLog("dalServerPathDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return mRecordAffected
    End Function
    ''' <summary>
    ''' Matches on id and changes only Spath.
    ''' </summary>
    Public Function Update(ByVal pServerPathObj As dalServerPath) As Integer
        Dim mSQL As String = ""
        Dim mIntNoofRowAff As Int32 = 0
        If Not pServerPathObj Is Nothing Then
            ' The id is concatenated as a number, while Spath goes through dalUtility.Parse as in
            ' Insert.
            mSQL = "UPDATE tblServerPath SET Spath = " & dalUtility.Parse(pServerPathObj.Spath) & "WHERE id = " & pServerPathObj.id
            Try
                mIntNoofRowAff = dalConnectionHandler.ExecuteNonQuery(mSQL)
            Catch ex As Exception

                LogManager.CreateLog("dalServerPathDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        ' This count is the row count from ExecuteNonQuery; it stays 0 when the argument is
        ' Nothing or the statement throws.
        Return mIntNoofRowAff
    End Function

    ''' <summary>
    ''' Only id from the argument is used.
    ''' </summary>
    Public Function Delete(ByVal pServerPathObj As dalServerPath) As Integer

        Dim mSQL As String = ""
        Dim mintNoofRowAff As Int32 = 0
        If Not pServerPathObj Is Nothing Then
            ' For example, id 12 gives "Delete From tblServerPath where id = 12".
            mSQL = "Delete From tblServerPath where id = " & pServerPathObj.id
            Try
                mintNoofRowAff = dalConnectionHandler.ExecuteNonQuery(mSQL)
            Catch ex As Exception
                LogManager.CreateLog("dalServerPathDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return mintNoofRowAff
    End Function

End Class
