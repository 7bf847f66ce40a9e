''' <summary>
''' Reads and writes tblNote rows through dalConnectionHandler, mapping them to and from dalNote.
''' Lookups go by NoteId, by AssosiacId, or by Type and Facility together. Writes are insert, update
''' by NoteId, and delete by either NoteId or AssosiacId. Every method catches exceptions, logs them
''' through LogManager and returns Nothing or 0 instead; the single-object lookups also require
''' Status.IsOk, the field created in New.
''' </summary>
Public Class dalNoteDA

    Public Status As utlStatus

    '
    '   [1] Initialization of new object
    '
    Public Sub New()
        Status = New utlStatus()
    End Sub

    '
    '   [1] Makes current row in the loop into custom object
    '
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow,
                               ByRef pItem As dalNote)
        ' NoteId is converted without a DBNull check, so it must be present. The other columns are
        ' copied only when non-null, otherwise the object's earlier values stay.
        pItem.NoteId = CInt(pRow("NoteId"))

        If Not IsDBNull(pRow("Description")) Then
            pItem.Description = CStr(pRow("Description"))
        End If

        If Not IsDBNull(pRow("Facility")) Then
            pItem.Facility = CInt(pRow("Facility"))
        End If

        If Not IsDBNull(pRow("Type")) Then
            pItem.Type = CInt(pRow("Type"))
        End If

        If Not IsDBNull(pRow("AssosiacId")) Then
            pItem.AssosiacId = CStr(pRow("AssosiacId"))
        End If
    End Sub

    '
    '   [1] Get all rows from tblSetting
    '
    Public Function GetAll() As DataTable

        ' mTable stays Nothing if the fetch throws, so callers get Nothing rather than an empty
        ' table.
        Dim mTable As DataTable = Nothing
        Dim mStrSQL As String

        mStrSQL = "SELECT * FROM tblNote"

        Try
            mTable = dalConnectionHandler.ExecuteFetch(mStrSQL)
        Catch mExcept As Exception
            LogManager.CreateLog("dalNoteDA" & vbNewLine & mExcept.Message & vbNewLine & mExcept.StackTrace)
        End Try

        Return mTable

    End Function


    '
    '   [1] Gets rows based on pType.
    '
    Public Function GetAllByType(ByVal pType As Integer, ByVal pFacility As String) As DataTable

        Dim mTable As DataTable = Nothing
        Dim mStrSQL As String

        ' Only NoteId, Facility and Description are selected, sorted by Description, so these rows
        ' lack the Type and AssosiacId columns that mMakeRowCurrent reads. pType is spliced in as
        ' a bare number while pFacility goes through dalUtility.Parse; for example, type 2 gives
        ' WHERE Type=2 AND Facility= followed by the parsed facility.
        mStrSQL = "SELECT NoteId,Facility,Description FROM tblNote WHERE Type=" & pType & " AND Facility=" & dalUtility.Parse(pFacility) & " Order By Description"

        Try
            mTable = dalConnectionHandler.ExecuteFetch(mStrSQL)
        Catch mExcept As Exception
            LogManager.CreateLog("dalNoteDA" & vbNewLine & mExcept.Message & vbNewLine & mExcept.StackTrace)
        End Try

        Return mTable

    End Function

    '
    '   [1] Gets row based on primary key
    '
    Public Function GetById(ByVal pNoteId As Integer) As dalNote

        Dim mTable As DataTable = Nothing
        Dim mRow As DataRow
        Dim mItem As New dalNote
        Dim mStrSQL As String

        ' Ids of zero or less return Nothing with no query.
        If pNoteId > 0 Then

            mStrSQL = "SELECT * FROM tblNote " &
                        "WHERE NoteId=" & pNoteId

            Try
                mTable = dalConnectionHandler.ExecuteFetch(mStrSQL)
            Catch mExcept As Exception
                LogManager.CreateLog("dalNoteDA" & vbNewLine & mExcept.Message & vbNewLine & mExcept.StackTrace)
                ' A fetch error returns Nothing here straight away, so mTable is never read while
                ' it is Nothing.
                Return Nothing
            End Try

            ' The first matching row is mapped. Zero rows give Nothing, and a Status that is not
            ' ok gives Nothing too.
            If Status.IsOk = True Then
                If mTable.Rows.Count > 0 Then
                    mRow = mTable.Rows(0)
                    mMakeRowCurrent(mRow, mItem)
                Else
                    Return Nothing
                End If
            End If

            If Status.IsOk = True Then
                Return mItem
            Else
                Return Nothing
            End If
        Else
            Return Nothing
        End If

    End Function

    '
    '   [1] Gets rows based on pAssosiacId.
    '
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalNote

        Dim mTable As DataTable = Nothing
        Dim mRow As DataRow
        Dim mItem As New dalNote
        Dim mStrSQL As String

        ' In Visual Basic a Nothing string compares equal to String.Empty, so both an empty id and
        ' a missing id return Nothing without a query.
        If pAssosiacId <> String.Empty Then

            mStrSQL = "SELECT * FROM tblNote " &
                        "WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)

            Try
                mTable = dalConnectionHandler.ExecuteFetch(mStrSQL)
            Catch mExcept As Exception
                LogManager.CreateLog("dalNoteDA" & vbNewLine & mExcept.Message & vbNewLine & mExcept.StackTrace)
                Return Nothing
            End Try

            ' If more than one row matches, only the first row returned is mapped, whereas Delete
            ' removes every match.
            If Status.IsOk = True Then
                If mTable.Rows.Count > 0 Then
                    mRow = mTable.Rows(0)
                    mMakeRowCurrent(mRow, mItem)
                Else
                    Return Nothing
                End If
            End If

            If Status.IsOk = True Then
                Return mItem
            Else
                Return Nothing
            End If
        Else
            Return Nothing
        End If

    End Function


    '
    '   [1] Insert
    '
    Public Function Insert(ByVal pItemObj As dalNote) As Integer

        Dim mStrSQL As String = ""
        Dim mResult As Integer = 0

        ' A missing object returns the default 0.
        If pItemObj Is Nothing Then
            Exit Function
        End If

        ' NoteId is not in the column list, so its value is left to the table; Update and
        ' DeleteById later match on it.
        mStrSQL = "INSERT INTO tblNote(Facility,Description,Type,AssosiacId) VALUES (" _
                    & dalUtility.Parse(pItemObj.Facility) & "," _
                    & dalUtility.Parse(pItemObj.Description) & "," _
                    & dalUtility.Parse(pItemObj.Type) & "," _
                    & dalUtility.Parse(pItemObj.AssosiacId) & ")"

        Try
            mResult = dalConnectionHandler.ExecuteNonQuery(mStrSQL)
        Catch mExcept As Exception
            LogManager.CreateLog("dalNoteDA" & vbNewLine & mExcept.Message & vbNewLine & mExcept.StackTrace)
        End Try

        Return mResult

    End Function

    '
    '   [1] Update
    '
    Public Function Update(ByVal pNoteObj As dalNote) As Integer
        Dim mStrSQL As String = ""
        Dim mResult As Integer = 0

        If pNoteObj Is Nothing Then
            Exit Function
        End If

        ' Facility, Description, Type and AssosiacId are all overwritten on the row whose NoteId
        ' matches. NoteId is appended as a bare integer, so a note left at the default 0 matches
        ' only a row whose id is 0.
        mStrSQL = "UPDATE tblNote SET Facility = " & dalUtility.Parse(pNoteObj.Facility) _
                                    & ", Description = " & dalUtility.Parse(pNoteObj.Description) _
                                    & ", Type = " & dalUtility.Parse(pNoteObj.Type) _
                                    & ", AssosiacId = " & dalUtility.Parse(pNoteObj.AssosiacId) _
                                    & "WHERE NoteId = " & pNoteObj.NoteId

        Try
            mResult = dalConnectionHandler.ExecuteNonQuery(mStrSQL)
        Catch mExcept As Exception
            LogManager.CreateLog("dalNoteDA" & vbNewLine & mExcept.Message & vbNewLine & mExcept.StackTrace)
        End Try

        Return mResult
    End Function

    '
    '   [1] Delete
    '
    Public Function Delete(ByVal pItemObj As dalNote) As Integer
        Dim mStrSQL As String = ""
        Dim mResult As Integer = 0

        If pItemObj Is Nothing Then
            Exit Function
        End If

        ' Deletes by AssosiacId, so every note sharing that value goes at once. The return is the
        ' count from ExecuteNonQuery, or 0 on a logged error.
        mStrSQL = "Delete From tblNote where AssosiacId= " & dalUtility.Parse(pItemObj.AssosiacId)

        Try
            mResult = dalConnectionHandler.ExecuteNonQuery(mStrSQL)
        Catch mExcept As Exception
            LogManager.CreateLog("dalNoteDA" & vbNewLine & mExcept.Message & vbNewLine & mExcept.StackTrace)
        End Try

        Return mResult
    End Function

    Public Function DeleteById(ByVal pItemObj As dalNote) As Integer
        Dim mStrSQL As String = ""
        Dim mResult As Integer = 0

        If pItemObj Is Nothing Then
            Exit Function
        End If

        ' Deletes the single row with this NoteId; the rest of the object is ignored.
        mStrSQL = "Delete From tblNote where NoteId= " & pItemObj.NoteId

        Try
            mResult = dalConnectionHandler.ExecuteNonQuery(mStrSQL)
        Catch mExcept As Exception
            LogManager.CreateLog("dalNoteDA" & vbNewLine & mExcept.Message & vbNewLine & mExcept.StackTrace)
        End Try

        Return mResult
    End Function

End Class
