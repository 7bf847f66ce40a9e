' Reads and writes tblRecert rows for dalRecert objects. Each method concatenates one SQL
' statement and runs it through dalConnectionHandler.ExecuteFetch or ExecuteNonQuery. Any
' exception is logged through LogManager.CreateLog rather than rethrown, so errors surface as
' Nothing or 0. The three single-record lookups share one pattern: fetch, copy the first row
' through mMakeRowCurrent, then return the object only while the shared Status field reports OK.
' Unlike the phase lookup, a lookup that matches no row still returns a new, empty dalRecert.
Option Strict On
Option Explicit On

Public Class dalRecertDA
    ''' <summary>
    ''' Read only by the single-record lookups; nothing in this class sets it.
    ''' </summary>
    Public Status As New utlStatus
    ''' <summary>
    ''' The id column is converted unconditionally and throws on DBNull; Description and AssosiacId
    ''' are copied only when present. Here the column is spelled AssosiacId, the same as the
    ''' property.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pRecert As dalRecert)
        pRecert.id = CInt(pRow("id"))
        If Not IsDBNull(pRow("Description")) Then pRecert.Description = CStr(pRow("Description"))
        If Not IsDBNull(pRow("AssosiacId")) Then pRecert.AssosiacId = CStr(pRow("AssosiacId"))
    End Sub
    Public Function GetAll() As DataTable

        Dim mSQL As String
        Dim mTable As DataTable = Nothing
        mSQL = "SELECT * FROM tblRecert order by id"
        Try
            mTable = dalConnectionHandler.ExecuteFetch(mSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalRecertDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
        Return mTable
    End Function
    Public Function GetAllForSingleDoor() As DataTable

        Dim mSQL As String
        Dim mTable As DataTable = Nothing
        ' Rows whose Description is exactly Recert 2 are dropped. Under SQL comparison rules a
        ' NULL Description also fails the <> test, so those rows are dropped too.
        mSQL = "SELECT * FROM tblRecert where Description <> 'Recert 2'  order by id"
        Try
            mTable = dalConnectionHandler.ExecuteFetch(mSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalRecertDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
        Return mTable
    End Function
    Public Function GetById(ByVal pId As Integer) As dalRecert

        Dim mTable As DataTable = Nothing
        Dim mCurentRow As DataRow
        Dim mObjRecert As New dalRecert
        Dim mSQL As String

        ' No range check on pId; any value, including zero or negative, is queried.
        mSQL = "SELECT * FROM tblRecert WHERE id=" & pId
        Try
            mTable = dalConnectionHandler.ExecuteFetch(mSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalRecertDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try

        If Status.IsOk = True Then
            If mTable.Rows.Count > 0 Then
                mCurentRow = mTable.Rows(0)
                mMakeRowCurrent(mCurentRow, mObjRecert)
            Else
            End If
        End If
        ' When no row matched, this returns the fresh dalRecert with id 0 and both strings
        ' Nothing, so callers must test id rather than Nothing to detect a miss.
        If Status.IsOk Then
            Return mObjRecert
        Else
            Return Nothing
        End If
    End Function
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalRecert

        Dim mTable As DataTable = Nothing
        Dim mCurentRow As DataRow
        Dim mObjRecert As New dalRecert
        Dim mSQL As String
        ' In Visual Basic a Nothing string compares equal to String.Empty, so both an empty and a
        ' Nothing argument return Nothing without a query.
        If pAssosiacId <> String.Empty Then

            mSQL = "SELECT * FROM tblRecert WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)
            Try
                mTable = dalConnectionHandler.ExecuteFetch(mSQL)
            Catch ex As Exception
                LogManager.CreateLog("dalRecertDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
                Return Nothing
            End Try

            If Status.IsOk Then
                ' When several rows share the same AssosiacId, only the first returned row is
                ' copied.
                If mTable.Rows.Count > 0 Then
                    mCurentRow = mTable.Rows(0)
                    mMakeRowCurrent(mCurentRow, mObjRecert)
                Else
                End If
            End If
            If Status.IsOk Then
                Return mObjRecert
            Else
                Return Nothing
            End If
        Else
            Return Nothing
        End If
    End Function
    Public Function GetByDescription(ByVal pDescription As String) As dalRecert

        Dim mTable As DataTable = Nothing
        Dim mCurentRow As DataRow
        Dim mObjRecert As New dalRecert
        Dim mSQL As String
        ' Same guard as GetByAssosiacId: an empty or Nothing description skips the query and
        ' returns Nothing.
        If pDescription <> String.Empty Then

            ' Matching is on the whole Description value; with several equal descriptions, the
            ' first returned row wins.
            mSQL = "SELECT * FROM tblRecert WHERE Description =" & dalUtility.Parse(pDescription)
            Try
                mTable = dalConnectionHandler.ExecuteFetch(mSQL)
            Catch ex As Exception
                LogManager.CreateLog("dalRecertDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
                Return Nothing
            End Try

            If Status.IsOk Then
                If mTable.Rows.Count > 0 Then
                    mCurentRow = mTable.Rows(0)
                    mMakeRowCurrent(mCurentRow, mObjRecert)
                Else
                End If
            End If
            If Status.IsOk Then
                Return mObjRecert
            Else
                Return Nothing
            End If
        Else
            Return Nothing
        End If
    End Function
    Public Function Insert(ByVal pRecertObj As dalRecert) As Integer
        Dim mRecordAffected As Integer
        Dim mSQL As String = ""
        mRecordAffected = 0
        If Not pRecertObj Is Nothing Then
            ' The id column is left out of the column list; only Description and AssosiacId are
            ' written.
            mSQL = "INSERT INTO tblRecert(Description,AssosiacId) VALUES (" & dalUtility.Parse(pRecertObj.Description) & "," & dalUtility.Parse(pRecertObj.AssosiacId) & ")"
            Try
                mRecordAffected = dalConnectionHandler.ExecuteNonQuery(mSQL)
            Catch ex As Exception
                LogManager.CreateLog("dalRecertDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return mRecordAffected
    End Function
    Public Function Update(ByVal pRecertObj As dalRecert) As Integer
        Dim mSQL As String = ""
        Dim mIntNoofRowAff As Int32 = 0
        If Not pRecertObj Is Nothing Then
            ' Overwrites both text columns of the row whose id equals the object's id; returns 0
            ' when no row matches or the statement fails.
            mSQL = "UPDATE tblRecert SET Description = " & dalUtility.Parse(pRecertObj.Description) & ", AssosiacId = " & dalUtility.Parse(pRecertObj.AssosiacId) & "WHERE id = " & pRecertObj.id
            Try
                mIntNoofRowAff = dalConnectionHandler.ExecuteNonQuery(mSQL)
            Catch ex As Exception

                LogManager.CreateLog("dalRecertDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return mIntNoofRowAff
    End Function
    Public Function UpdateById(ByVal pRecertObj As dalRecert) As Integer
        Dim mSQL As String = ""
        Dim mIntNoofRowAff As Int32 = 0
        If Not pRecertObj Is Nothing Then
            ' Changes Description alone and leaves the stored AssosiacId as it is, unlike Update.
            mSQL = "UPDATE tblRecert SET Description = " & dalUtility.Parse(pRecertObj.Description) & " WHERE id = " & pRecertObj.id
            Try
                mIntNoofRowAff = dalConnectionHandler.ExecuteNonQuery(mSQL)
            Catch ex As Exception
                LogManager.CreateLog("dalRecertDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return mIntNoofRowAff
    End Function
    Public Function Delete(ByVal pRecertObj As dalRecert) As Integer

        Dim mSQL As String = ""
        Dim mintNoofRowAff As Int32 = 0
        If Not pRecertObj Is Nothing Then
            ' Removes the row by id only; the argument's other properties are ignored.
            mSQL = "Delete From tblRecert where id = " & pRecertObj.id
            Try
                mintNoofRowAff = dalConnectionHandler.ExecuteNonQuery(mSQL)
            Catch ex As Exception
                LogManager.CreateLog("dalRecertDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return mintNoofRowAff
    End Function
End Class
