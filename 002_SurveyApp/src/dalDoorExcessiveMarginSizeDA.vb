Imports System.Data

Public Class dalDoorExcessiveMarginSizeDA
    ''' <summary>
    ''' Created in the constructor and only read in this class, by the single-row getters, which
    ''' return Nothing when Status.IsOk is false.
    ''' </summary>
    Public Status As utlStatus
    Public Sub New()
        Status = New utlStatus()
    End Sub

    ''' <summary>
    ''' id is read without a DBNull check, so a row with a null id fails here. Description and
    ''' AssosiacId are skipped when DBNull and keep the object's current values.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pDoorExcessiveMarginSize As dalDoorExcessiveMarginSize)
        pDoorExcessiveMarginSize.id = pRow.Item("id")
        If Not IsDBNull(pRow("Description")) Then pDoorExcessiveMarginSize.Description = pRow.Item("Description")

        If Not IsDBNull(pRow("AssosiacId")) Then pDoorExcessiveMarginSize.AssosiacId = pRow.Item("AssosiacId")


    End Sub

    ''' <summary>
    ''' On an exception the error is logged and Nothing is returned instead of a table.
    ''' </summary>
    Public Function GetAll() As DataTable
        Dim lTable As DataTable = Nothing
        Dim lSql As String

        lSql = "SELECT * FROM tblDoorExcessiveMarginSize"
        Try
            lTable = dalConnectionHandler.ExecuteFetch(lSql)
        Catch ex As Exception
            Dim lMsg As String = "dalDoorExcessiveMarginSizeDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace
            LogManager.CreateLog(lMsg)
        End Try

        Return lTable
    End Function
    ''' <summary>
    ''' Builds a lookup keyed by AssosiacId (via ToString) with Description as the value; for
    ''' example, rows (A1, "Small") and (A2, "Large") give A1→"Small" and A2→"Large". A repeated
    ''' AssosiacId makes Add throw, and so does CStr on a DBNull Description. In either case the
    ''' error is logged and the partly filled dictionary is returned without the remaining rows. The
    ''' method always returns a dictionary, which is empty when the fetch fails.
    ''' </summary>
    Public Function GetAllList() As Dictionary(Of String, String)
        Dim lTable As DataTable = Nothing

        Dim DictionaryList As Dictionary(Of String, String) = New Dictionary(Of String, String)
        Dim lSql As String

        lSql = "SELECT * FROM tblDoorExcessiveMarginSize"
        Try
            lTable = dalConnectionHandler.ExecuteFetch(lSql)
            ' Skips the loop when the fetch returned Nothing without throwing.
            If Not IsNothing(lTable) Then
                For Each row As DataRow In lTable.Rows
                    DictionaryList.Add(row("AssosiacId").ToString, CStr(row("Description")))
                Next
            End If
        Catch ex As Exception
            Dim lMsg As String = "dalDoorExcessiveMarginSizeDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace
            LogManager.CreateLog(lMsg)
        End Try

        Return DictionaryList
    End Function


    ''' <summary>
    ''' Builds the query from the integer as is, so pId 3 gives "WHERE id=3". On a miss the fresh
    ''' object is returned with id still 0 and both strings Nothing, so callers can treat id 0 as
    ''' not found.
    ''' </summary>
    Public Function GetById(ByVal pId As Integer) As dalDoorExcessiveMarginSize
        Dim lTable As DataTable = Nothing
        Dim lRow As DataRow
        Dim lDoorExcessiveMarginSize As New dalDoorExcessiveMarginSize()
        Dim lSql As String

        lSql = "SELECT * FROM tblDoorExcessiveMarginSize WHERE id=" & pId
        Try
            lTable = dalConnectionHandler.ExecuteFetch(lSql)
        Catch ex As Exception
            Dim lMsg As String = "dalDoorExcessiveMarginSizeDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace
            LogManager.CreateLog(lMsg)
            Return Nothing
        End Try


        If Status.IsOk Then


            If lTable.Rows.Count > 0 Then
                lRow = lTable.Rows(0)
                mMakeRowCurrent(lRow, lDoorExcessiveMarginSize)
            Else
            End If

        End If

        If Status.IsOk Then
            GetById = lDoorExcessiveMarginSize
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Parses the string key with dalUtility.Parse before adding it to the query, then maps only
    ''' the first matching row.
    ''' </summary>
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalDoorExcessiveMarginSize
        Dim lTable As DataTable = Nothing
        Dim lRow As DataRow
        Dim lDoorExcessiveMarginSize As New dalDoorExcessiveMarginSize()
        Dim lSql As String

        lSql = "SELECT * FROM tblDoorExcessiveMarginSize WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)
        Try
            lTable = dalConnectionHandler.ExecuteFetch(lSql)
        Catch ex As Exception
            Dim lMsg As String = "dalDoorExcessiveMarginSizeDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace
            LogManager.CreateLog(lMsg)
            Return Nothing
        End Try


        If Status.IsOk Then


            If lTable.Rows.Count > 0 Then
                lRow = lTable.Rows(0)
                mMakeRowCurrent(lRow, lDoorExcessiveMarginSize)
            Else
            End If

        End If

        If Status.IsOk Then
            GetByAssosiacId = lDoorExcessiveMarginSize
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Several rows may share a description, and only the first one returned is mapped.
    ''' </summary>
    Public Function GetByDescription(ByVal pDescription As String) As dalDoorExcessiveMarginSize
        Dim lTable As DataTable = Nothing
        Dim lRow As DataRow
        Dim lDoorExcessiveMarginSize As New dalDoorExcessiveMarginSize()
        Dim lSql As String

        lSql = "SELECT * FROM tblDoorExcessiveMarginSize WHERE Description=" & dalUtility.Parse(pDescription)
        Try
            lTable = dalConnectionHandler.ExecuteFetch(lSql)
        Catch ex As Exception
            Dim lMsg As String = "dalDoorExcessiveMarginSizeDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace
            LogManager.CreateLog(lMsg)
            Return Nothing
        End Try


        If Status.IsOk Then


            If lTable.Rows.Count > 0 Then
                lRow = lTable.Rows(0)
                mMakeRowCurrent(lRow, lDoorExcessiveMarginSize)
            Else
            End If

        End If

        If Status.IsOk Then
            GetByDescription = lDoorExcessiveMarginSize
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' id is left to the database; Description and AssosiacId are parsed in column order. The
    ''' result is ExecuteNonQuery's value, or 0 on Nothing input or an exception.
    ''' </summary>
    Public Function Insert(ByVal pDoorExcessiveMarginSizeObj As dalDoorExcessiveMarginSize) As Integer
        Dim lResult As Integer
        Dim lSql As String = ""

        lResult = 0
        If Not pDoorExcessiveMarginSizeObj Is Nothing Then
            lSql = "INSERT INTO tblDoorExcessiveMarginSize(" _
                    & "Description," _
                    & "AssosiacId" _
                    & ") VALUES (" _
                    & dalUtility.Parse(pDoorExcessiveMarginSizeObj.Description) & "," _
                    & dalUtility.Parse(pDoorExcessiveMarginSizeObj.AssosiacId) & ")"
            Try
                lResult = dalConnectionHandler.ExecuteNonQuery(lSql)
            Catch ex As Exception
                Dim lMsg As String = "dalDoorExcessiveMarginSizeDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace
                LogManager.CreateLog(lMsg)
            End Try
        End If

        Return lResult
    End Function

    ''' <summary>
    ''' Writes both Description and AssosiacId for the row whose id matches; id itself is never
    ''' changed.
    ''' </summary>
    Public Function Update(ByVal pDoorExcessiveMarginSizeObj As dalDoorExcessiveMarginSize) As Integer
        Dim lSql As String = ""
        Dim lResult As Integer

        lResult = 0

        If Not pDoorExcessiveMarginSizeObj Is Nothing Then
            lSql = "UPDATE tblDoorExcessiveMarginSize SET" _
                    & " Description = " & dalUtility.Parse(pDoorExcessiveMarginSizeObj.Description) & "," _
                     & " AssosiacId = " & dalUtility.Parse(pDoorExcessiveMarginSizeObj.AssosiacId) _
                    & "WHERE id = " & pDoorExcessiveMarginSizeObj.id
            Try
                lResult = dalConnectionHandler.ExecuteNonQuery(lSql)
            Catch ex As Exception
                Dim lMsg As String = "dalDoorExcessiveMarginSizeDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace
                LogManager.CreateLog(lMsg)
            End Try
        End If

        Return lResult
    End Function

    ''' <summary>
    ''' Writes only Description, so the stored AssosiacId is kept.
    ''' </summary>
    Public Function UpdateById(ByVal pDoorExcessiveMarginSizeObj As dalDoorExcessiveMarginSize) As Integer
        Dim lSql As String = ""
        Dim lResult As Integer

        lResult = 0

        If Not pDoorExcessiveMarginSizeObj Is Nothing Then
            lSql = "UPDATE tblDoorExcessiveMarginSize SET" _
                    & " Description = " & dalUtility.Parse(pDoorExcessiveMarginSizeObj.Description) _
                    & " WHERE id = " & pDoorExcessiveMarginSizeObj.id
            Try
                lResult = dalConnectionHandler.ExecuteNonQuery(lSql)
            Catch ex As Exception
                Dim lMsg As String = "dalDoorExcessiveMarginSizeDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace
                LogManager.CreateLog(lMsg)
            End Try
        End If

        Return lResult
    End Function

    ''' <summary>
    ''' Uses only the object's id. It returns 0 when the object is Nothing or the delete throws.
    ''' </summary>
    Public Function Delete(ByVal pDoorExcessiveMarginSizeObj As dalDoorExcessiveMarginSize) As Integer
        Dim lSql As String = ""
        Dim lResult As Integer

        lResult = 0

        If Not pDoorExcessiveMarginSizeObj Is Nothing Then
            lSql = "Delete From tblDoorExcessiveMarginSize where id = " & pDoorExcessiveMarginSizeObj.id
            Try
                lResult = dalConnectionHandler.ExecuteNonQuery(lSql)
            Catch ex As Exception
                Dim lMsg As String = "dalDoorExcessiveMarginSizeDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace
                LogManager.CreateLog(lMsg)
            End Try
        End If

        Return lResult
    End Function

End Class
