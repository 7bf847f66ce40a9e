Imports System.Data

''' <summary>
''' Reads and writes tblDoorExcessiveUnderCutSize by building SQL text per call and running it
''' through dalConnectionHandler. Any exception is logged with the class name, message and stack
''' trace and then swallowed, so failures show up only as Nothing, 0 or an incomplete dictionary.
''' </summary>
Public Class dalDoorExcessiveUnderCutSizeDA
    ''' <summary>
    ''' Set up in the constructor and read by GetById and GetByAssosiacId, which return Nothing if
    ''' Status.IsOk is false.
    ''' </summary>
    Public Status As utlStatus
    Public Sub New()
        Status = New utlStatus()
    End Sub

    ''' <summary>
    ''' The row must have a non-null id. Description and AssosiacId are copied only when not DBNull,
    ''' otherwise the object's existing values stay.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pDoorExcessiveUnderCutSize As dalDoorExcessiveUnderCutSize)

        pDoorExcessiveUnderCutSize.id = pRow.Item("id")
        If Not IsDBNull(pRow("Description")) Then pDoorExcessiveUnderCutSize.Description = pRow.Item("Description")

        If Not IsDBNull(pRow("AssosiacId")) Then pDoorExcessiveUnderCutSize.AssosiacId = pRow.Item("AssosiacId")
    End Sub

    ''' <summary>
    ''' Returns Nothing after logging if the fetch throws.
    ''' </summary>
    Public Function GetAll() As DataTable
        Dim lTable As DataTable = Nothing
        Dim lSql As String

        lSql = "SELECT * FROM tblDoorExcessiveUnderCutSize"
        Try
            lTable = dalConnectionHandler.ExecuteFetch(lSql)
        Catch ex As Exception
            Dim lMsg As String = "dalDoorExcessiveUnderCutSizeDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace
            LogManager.CreateLog(lMsg)
        End Try

        Return lTable
    End Function
    ''' <summary>
    ''' Maps AssosiacId (as text) to Description for every row. A duplicate AssosiacId or a DBNull
    ''' Description throws inside the loop; the error is logged and the dictionary built so far is
    ''' returned. The result is never Nothing and is empty when the fetch fails.
    ''' </summary>
    Public Function GetAllList() As Dictionary(Of String, String)
        Dim lTable As DataTable = Nothing

        Dim DictionaryList As Dictionary(Of String, String) = New Dictionary(Of String, String)
        Dim lSql As String

        lSql = "SELECT * FROM tblDoorExcessiveUnderCutSize"
        Try
            lTable = dalConnectionHandler.ExecuteFetch(lSql)
            If Not IsNothing(lTable) Then
                For Each row As DataRow In lTable.Rows
                    DictionaryList.Add(row("AssosiacId").ToString, CStr(row("Description")))
                Next
            End If
        Catch ex As Exception
            Dim lMsg As String = "dalDoorExcessiveUnderCutSizeDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace
            LogManager.CreateLog(lMsg)
        End Try

        Return DictionaryList
    End Function


    ''' <summary>
    ''' A miss still returns a new object whose id is 0, and only the first matching row is mapped.
    ''' A fetch exception returns Nothing.
    ''' </summary>
    Public Function GetById(ByVal pId As Integer) As dalDoorExcessiveUnderCutSize
        Dim lTable As DataTable = Nothing
        Dim lRow As DataRow
        Dim lDoorExcessiveUnderCutSize As New dalDoorExcessiveUnderCutSize()
        Dim lSql As String

        lSql = "SELECT * FROM tblDoorExcessiveUnderCutSize WHERE id=" & pId
        Try
            lTable = dalConnectionHandler.ExecuteFetch(lSql)
        Catch ex As Exception
            Dim lMsg As String = "dalDoorExcessiveUnderCutSizeDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace
            LogManager.CreateLog(lMsg)
            Return Nothing
        End Try


        If Status.IsOk Then


            If lTable.Rows.Count > 0 Then
                lRow = lTable.Rows(0)
                mMakeRowCurrent(lRow, lDoorExcessiveUnderCutSize)
            Else
            End If

        End If

        If Status.IsOk Then
            GetById = lDoorExcessiveUnderCutSize
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' The key goes through dalUtility.Parse before being concatenated into the WHERE clause; the
    ''' rest of the flow is the same as GetById.
    ''' </summary>
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalDoorExcessiveUnderCutSize
        Dim lTable As DataTable = Nothing
        Dim lRow As DataRow
        Dim lDoorExcessiveUnderCutSize As New dalDoorExcessiveUnderCutSize()
        Dim lSql As String

        lSql = "SELECT * FROM tblDoorExcessiveUnderCutSize WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)
        Try
            lTable = dalConnectionHandler.ExecuteFetch(lSql)
        Catch ex As Exception
            Dim lMsg As String = "dalDoorExcessiveUnderCutSizeDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace
            LogManager.CreateLog(lMsg)
            Return Nothing
        End Try


        If Status.IsOk Then


            If lTable.Rows.Count > 0 Then
                lRow = lTable.Rows(0)
                mMakeRowCurrent(lRow, lDoorExcessiveUnderCutSize)
            Else
            End If

        End If

        If Status.IsOk Then
            GetByAssosiacId = lDoorExcessiveUnderCutSize
        Else
            Return Nothing
        End If

    End Function


    ''' <summary>
    ''' id is omitted from the column list for the database to assign. The method returns
    ''' ExecuteNonQuery's result, or 0 when the object is Nothing or the call throws.
    ''' </summary>
    Public Function Insert(ByVal pDoorExcessiveUnderCutSizeObj As dalDoorExcessiveUnderCutSize) As Integer
        Dim lResult As Integer
        Dim lSql As String = ""

        lResult = 0
        If Not pDoorExcessiveUnderCutSizeObj Is Nothing Then
            lSql = "INSERT INTO tblDoorExcessiveUnderCutSize(" _
                    & "Description," _
                    & "AssosiacId" _
                    & ") VALUES (" _
                    & dalUtility.Parse(pDoorExcessiveUnderCutSizeObj.Description) & "," _
                    & dalUtility.Parse(pDoorExcessiveUnderCutSizeObj.AssosiacId) & ")"
            Try
                lResult = dalConnectionHandler.ExecuteNonQuery(lSql)
            Catch ex As Exception
                Dim lMsg As String = "dalDoorExcessiveUnderCutSizeDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace
                LogManager.CreateLog(lMsg)
            End Try
        End If

        Return lResult
    End Function

    ''' <summary>
    ''' Only Description is written, for the row whose id matches; AssosiacId and id are left as
    ''' stored.
    ''' </summary>
    Public Function Update(ByVal pDoorExcessiveUnderCutSizeObj As dalDoorExcessiveUnderCutSize) As Integer
        Dim lSql As String = ""
        Dim lResult As Integer

        lResult = 0

        If Not pDoorExcessiveUnderCutSizeObj Is Nothing Then
            lSql = "UPDATE tblDoorExcessiveUnderCutSize SET " _
                    & " Description = " & dalUtility.Parse(pDoorExcessiveUnderCutSizeObj.Description) _
                     & " WHERE id = " & pDoorExcessiveUnderCutSizeObj.id
            Try
                lResult = dalConnectionHandler.ExecuteNonQuery(lSql)
            Catch ex As Exception
                Dim lMsg As String = "dalDoorExcessiveUnderCutSizeDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace
                LogManager.CreateLog(lMsg)
            End Try
        End If

        Return lResult
    End Function

    ''' <summary>
    ''' Deletes by the object's id alone; 0 comes back for Nothing input or a logged exception.
    ''' </summary>
    Public Function Delete(ByVal pDoorExcessiveUnderCutSizeObj As dalDoorExcessiveUnderCutSize) As Integer
        Dim lSql As String = ""
        Dim lResult As Integer

        lResult = 0

        If Not pDoorExcessiveUnderCutSizeObj Is Nothing Then
            lSql = "Delete From tblDoorExcessiveUnderCutSize where id = " & pDoorExcessiveUnderCutSizeObj.id
            Try
                lResult = dalConnectionHandler.ExecuteNonQuery(lSql)
            Catch ex As Exception
                Dim lMsg As String = "dalDoorExcessiveUnderCutSizeDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace
                LogManager.CreateLog(lMsg)
            End Try
        End If

        Return lResult
    End Function

End Class
