' Persists dalRevisionNumber objects in tblRevisionNumber in the same way as the other data-access
' classes. It runs concatenated SQL through dalConnectionHandler and logs exceptions with
' LogManager.CreateLog, which turns them into Nothing or 0. Rows are keyed by the RevisionNumber
' column, which GetById, Update and Delete all match on.
Option Strict On
Option Explicit On

Public Class dalRevisionNumberDA
    Public Status As New utlStatus
    ''' <summary>
    ''' RevisionNumber is converted unconditionally. A DBNull RevisionDate leaves the object's date
    ''' unchanged, which for a new object is DateTime's default.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pRevisionNumber As dalRevisionNumber)
        pRevisionNumber.RevisionNumber = CInt(pRow("RevisionNumber"))
        If Not IsDBNull(pRow("RevisionDate")) Then pRevisionNumber.RevisionDate = CDate(pRow("RevisionDate"))
    End Sub
    Public Function GetAll() As DataTable

        Dim mSQL As String
        Dim mTable As DataTable = Nothing
        mSQL = "SELECT * FROM tblRevisionNumber"
        Try
            mTable = dalConnectionHandler.ExecuteFetch(mSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalRevisionNumberDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
        Return mTable
    End Function
    Public Function GetById(ByVal pId As Integer) As dalRevisionNumber

        Dim mTable As DataTable = Nothing
        Dim mCurentRow As DataRow
        Dim mObjRevisionNumber As New dalRevisionNumber
        Dim mSQL As String

        ' pId is matched against the RevisionNumber column, e.g. 4 gives WHERE RevisionNumber=4.
        mSQL = "SELECT * FROM tblRevisionNumber WHERE RevisionNumber=" & pId
        Try
            mTable = dalConnectionHandler.ExecuteFetch(mSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalRevisionNumberDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try

        If Status.IsOk = True Then
            If mTable.Rows.Count > 0 Then
                mCurentRow = mTable.Rows(0)
                mMakeRowCurrent(mCurentRow, mObjRevisionNumber)
            Else
            End If
        End If
        ' While Status is OK, a missing row still returns the new object, with RevisionNumber 0.
        If Status.IsOk Then
            Return mObjRevisionNumber
        Else
            Return Nothing
        End If
    End Function
    Public Function Insert(ByVal pRevisionNumberObj As dalRevisionNumber) As Integer
        Dim mRecordAffected As Integer
        Dim mSQL As String = ""
        mRecordAffected = 0
        If Not pRevisionNumberObj Is Nothing Then
            ' Only RevisionDate is inserted; the object's RevisionNumber is not written, and the
            ' call returns rows affected rather than any new number.
            mSQL = "INSERT INTO tblRevisionNumber(RevisionDate) VALUES (" & dalUtility.Parse(pRevisionNumberObj.RevisionDate) & ")"
            Try
                mRecordAffected = dalConnectionHandler.ExecuteNonQuery(mSQL)
            Catch ex As Exception
                LogManager.CreateLog("dalRevisionNumberDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return mRecordAffected
    End Function
    Public Function Update(ByVal pRevisionNumberObj As dalRevisionNumber) As Integer
        Dim mSQL As String = ""
        Dim mIntNoofRowAff As Int32 = 0
        If Not pRevisionNumberObj Is Nothing Then
            ' Rewrites the date of the row whose RevisionNumber equals the object's; returns 0
            ' when nothing matches or on failure.
            mSQL = "UPDATE tblRevisionNumber SET RevisionDate = " & dalUtility.Parse(pRevisionNumberObj.RevisionDate) & "WHERE RevisionNumber = " & pRevisionNumberObj.RevisionNumber
            Try
                mIntNoofRowAff = dalConnectionHandler.ExecuteNonQuery(mSQL)
            Catch ex As Exception

                LogManager.CreateLog("dalRevisionNumberDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return mIntNoofRowAff
    End Function
    Public Function Delete(ByVal pRevisionNumberObj As dalRevisionNumber) As Integer

        Dim mSQL As String = ""
        Dim mintNoofRowAff As Int32 = 0
        If Not pRevisionNumberObj Is Nothing Then
            ' Deletes by RevisionNumber alone; RevisionDate is ignored.
            mSQL = "Delete From tblRevisionNumber where RevisionNumber = " & pRevisionNumberObj.RevisionNumber
            Try
                mintNoofRowAff = dalConnectionHandler.ExecuteNonQuery(mSQL)
            Catch ex As Exception
                LogManager.CreateLog("dalRevisionNumberDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return mintNoofRowAff
    End Function
End Class
