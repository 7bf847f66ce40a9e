''' <summary>
''' Reads and writes door signage entries in tblDoorSignage by building SQL text and passing it to
''' dalConnectionHandler. Single-record lookups fetch a DataTable, take its first row and copy it
''' into a dalDoorSignage through mMakeRowCurrent. List queries return the DataTable itself. Write
''' methods return the ExecuteNonQuery count. Exceptions from the database calls are caught and
''' logged to LogManager with the class name, message and stack trace, so callers see them only as
''' Nothing or 0.
''' </summary>
Public Class dalDoorSignageDA
    ''' <summary>
    ''' The constructor creates Status and the single-record lookups read it to choose between the
    ''' filled object and Nothing; no method in this class changes it.
    ''' </summary>
    Public Status As utlStatus
    Sub New()
        status = New utlStatus()
    End Sub
    ''' <summary>
    ''' id is copied unconditionally, but every other column is copied only when it is not DBNull,
    ''' so a NULL column leaves that property at the value the object already held, which for a
    ''' fresh object is its default.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pDoorSignage As dalDoorSignage)
        pDoorSignage.id = pRow.Item("id")

		If Not IsDBNull(pRow.Item("Description")) Then
            pDoorSignage.Description = pRow.Item("Description")
        End If
		If Not IsDBNull(pRow.Item("LaborCost")) Then
            pDoorSignage.LaborCost = pRow.Item("LaborCost")
        End If
		If Not IsDBNull(pRow.Item("MaterialCost")) Then
            pDoorSignage.MaterialCost = pRow.Item("MaterialCost")
        End If
		If Not IsDBNull(pRow.Item("AssosiacId")) Then
            pDoorSignage.AssosiacId = pRow.Item("AssosiacId")
        End If
    End Sub
    Public Function GetAll() As DataTable
        Dim lDt As DataTable = Nothing
        ' Sorted by Description; if the fetch throws, the method returns Nothing rather than an
        ' empty table.
        Dim lStrSql As String = "SELECT * FROM tblDoorSignage order by Description"
        Try
            lDt = dalConnectionHandler.ExecuteFetch(lStrSql)
        Catch ex As Exception
            LogManager.CreateLog("dalDoorSignageDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
        Return lDt
    End Function

    Public Function GetAllNonBudgeted() As DataTable
        Dim lDt As DataTable = Nothing
        ' Returns only the Description column, for entries whose labor and material costs are both
        ' exactly 0; a NULL cost does not match because NULL = 0 is not true in SQL.
        ' InsertAllNonBudgeted uses the same filter.
        Dim lStrSql As String = "SELECT tblDoorSignage.Description FROM tblDoorSignage where tblDoorSignage.LaborCost=0 AND tblDoorSignage.MaterialCost=0"
        Try
            lDt = dalConnectionHandler.ExecuteFetch(lStrSql)
        Catch ex As Exception
            LogManager.CreateLog("dalDoorSignageDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
        Return lDt
    End Function

    Public Function GetById(ByVal pId As Integer) As dalDoorSignage
        Dim lDt As DataTable = Nothing
        Dim lRow As DataRow
        Dim lDoorSignage As New dalDoorSignage
        Dim lStrSql As String = "SELECT * FROM tblDoorSignage WHERE id=" & pId
        Try
            lDt = dalConnectionHandler.ExecuteFetch(lStrSql)
        Catch ex As Exception
            LogManager.CreateLog("dalDoorSignageDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try
        If status.IsOk Then
            ' An id with no match still counts as a successful fetch, so the freshly constructed
            ' lDoorSignage is returned below with its fields untouched rather than Nothing.
            If lDt.Rows.Count > 0 Then
                lRow = lDt.Rows(0)
                mMakeRowCurrent(lRow, lDoorSignage)
            Else

            End If
        End If
        ' Nothing is returned when the fetch fails or Status reports not OK.
        If status.IsOk Then
            Return lDoorSignage
        Else
            Return Nothing
        End If
    End Function

    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalDoorSignage
        Dim lDt As DataTable = Nothing
        Dim lRow As DataRow
        Dim lDoorSignage As New dalDoorSignage
        ' The string key goes through dalUtility.Parse before it is joined to the WHERE clause,
        ' unlike the integer id in GetById.
        Dim lStrSql As String = "SELECT * FROM tblDoorSignage WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)
        Try
            lDt = dalConnectionHandler.ExecuteFetch(lStrSql)
        Catch ex As Exception
            LogManager.CreateLog("dalDoorSignageDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try
        If status.IsOk Then
            If lDt.Rows.Count > 0 Then
                ' If several rows share the AssosiacId, only Rows(0) is mapped, and with no ORDER
                ' BY the database decides which row that is.
                lRow = lDt.Rows(0)
                mMakeRowCurrent(lRow, lDoorSignage)
            Else

            End If
        End If
        If status.IsOk Then
            Return lDoorSignage
        Else
            Return Nothing
        End If
    End Function

    Public Function GetByDescription(ByVal pDescr As String) As dalDoorSignage
        Dim lDt As DataTable = Nothing
        Dim lRow As DataRow
        Dim lDoorSignage As New dalDoorSignage
        Dim lStrSql As String = "SELECT * FROM tblDoorSignage WHERE Description=" & dalUtility.Parse(pDescr)
        Try
            lDt = dalConnectionHandler.ExecuteFetch(lStrSql)
        Catch ex As Exception
            LogManager.CreateLog("dalDoorSignageDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try
        If status.IsOk Then
            ' Duplicate descriptions are handled as in GetByAssosiacId: only the first returned
            ' row is mapped and the rest are ignored.
            If lDt.Rows.Count > 0 Then
                lRow = lDt.Rows(0)
                mMakeRowCurrent(lRow, lDoorSignage)
            Else

            End If
        End If
        If status.IsOk Then
            Return lDoorSignage
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' id is not in the column list, so pDoorSignageObj.id is never written; only the four data
    ''' properties are stored.
    ''' </summary>
    Public Function Insert(ByVal pDoorSignageObj As dalDoorSignage) As Integer
        Dim lDml As String = ""
        Dim lRows As Integer = 0
        ' A Nothing argument skips the SQL and returns 0, the same value a caught failure gives,
        ' so callers cannot tell the two apart.
        If pDoorSignageObj IsNot Nothing Then
            lDml = "INSERT INTO tblDoorSignage(" &
									 "Description," &
									 "LaborCost," &
									 "MaterialCost," &
									 "AssosiacId) VALUES (" & dalUtility.Parse(pDoorSignageObj.Description) &
                                      "," & dalUtility.Parse(pDoorSignageObj.LaborCost) &
                                      "," & dalUtility.Parse(pDoorSignageObj.MaterialCost) &
                                      "," & dalUtility.Parse(pDoorSignageObj.AssosiacId) & ")"
            Try
                lRows = dalConnectionHandler.ExecuteNonQuery(lDml)
            Catch ex As Exception
                LogManager.CreateLog("dalDoorSignageDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If
        Return lRows
    End Function

    ''' <summary>
    ''' Copies every zero-cost signage entry into tblNonBudgetedReport with one INSERT ... SELECT
    ''' and tags each with Section 'Door' and Item 'Material'. For example, three zero-cost entries
    ''' add three report rows. Nothing here clears or checks the report table, so a second call adds
    ''' the same rows again.
    ''' </summary>
    Public Function InsertAllNonBudgeted() As Integer
        Dim lDml As String = ""
        Dim lRows As Integer = 0

        Dim lQuery As New dalQuery
        Dim lDt As DataTable = Nothing

        lDml = "Insert Into tblNonBudgetedReport (Section,Item,Description) "

        lDml = lDml & " SELECT 'Door' as Section,'Material' as Item,tblDoorSignage.Description FROM tblDoorSignage where tblDoorSignage.LaborCost=0 AND tblDoorSignage.MaterialCost=0"

        Try
            lRows = dalConnectionHandler.ExecuteNonQuery(lDml)
        Catch ex As Exception
            LogManager.CreateLog("dalDoorSignageDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try

        Return lRows
    End Function


    ''' <summary>
    ''' Overwrites all four data columns of the row with the object's id, so every property must
    ''' hold its intended value first, for example after GetById; otherwise stored values are
    ''' replaced.
    ''' </summary>
    Public Function Update(ByVal pDoorSignageObj As dalDoorSignage) As Integer
        Dim lDml As String = ""
        Dim lRows As Integer = 0
        If pDoorSignageObj IsNot Nothing Then
            lDml = "UPDATE tblDoorSignage SET " & _
                   "Description" & " = " & dalUtility.Parse(pDoorSignageObj.Description) & ", " & _
                   "LaborCost" & " = " & dalUtility.Parse(pDoorSignageObj.LaborCost) & ", " & _
                   "MaterialCost" & " = " & dalUtility.Parse(pDoorSignageObj.MaterialCost) & ", " & _
                   "AssosiacId" & " = " & dalUtility.Parse(pDoorSignageObj.AssosiacId) & _
                   " WHERE id = " & pDoorSignageObj.id
            Try
                lRows = dalConnectionHandler.ExecuteNonQuery(lDml)
            Catch ex As Exception
                LogManager.CreateLog("dalDoorSignageDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If
        Return lRows
    End Function

    ''' <summary>
    ''' Same as Update, except that AssosiacId is left out of the SET list, so the stored AssosiacId
    ''' keeps its value whatever the object holds.
    ''' </summary>
    Public Function UpdateById(ByVal pDoorSignageObj As dalDoorSignage) As Integer
        Dim lDml As String = ""
        Dim lRows As Integer = 0
        If pDoorSignageObj IsNot Nothing Then
            lDml = "UPDATE tblDoorSignage SET " & _
                   "Description" & " = " & dalUtility.Parse(pDoorSignageObj.Description) & ", " & _
                   "LaborCost" & " = " & dalUtility.Parse(pDoorSignageObj.LaborCost) & ", " & _
                   "MaterialCost" & " = " & dalUtility.Parse(pDoorSignageObj.MaterialCost) & _
                   " WHERE id = " & pDoorSignageObj.id
            Try
                lRows = dalConnectionHandler.ExecuteNonQuery(lDml)
            Catch ex As Exception
                LogManager.CreateLog("dalDoorSignageDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If
        Return lRows
    End Function

    ''' <summary>
    ''' Only MaterialCost and id are read from the object; its other properties are ignored.
    ''' </summary>
    Public Function UpdateMaterialCost(ByVal pDoorSignageObj As dalDoorSignage) As Integer
        Dim lDml As String = ""
        Dim lRows As Integer = 0
        If pDoorSignageObj IsNot Nothing Then
            lDml = "UPDATE tblDoorSignage SET " & _
                   "MaterialCost" & " = " & dalUtility.Parse(pDoorSignageObj.MaterialCost) & _
                   " WHERE id = " & pDoorSignageObj.id
            Try
                lRows = dalConnectionHandler.ExecuteNonQuery(lDml)
            Catch ex As Exception
                LogManager.CreateLog("dalDoorSignageDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If
        Return lRows
    End Function

    ''' <summary>
    ''' Only LaborCost and id are read from the object.
    ''' </summary>
    Public Function UpdateLaborCost(ByVal pDoorSignageObj As dalDoorSignage) As Integer
        Dim lDml As String = ""
        Dim lRows As Integer = 0
        If pDoorSignageObj IsNot Nothing Then
            lDml = "UPDATE tblDoorSignage SET " & _
                   "LaborCost" & " = " & dalUtility.Parse(pDoorSignageObj.LaborCost) & _
                   " WHERE id = " & pDoorSignageObj.id
            Try
                lRows = dalConnectionHandler.ExecuteNonQuery(lDml)
            Catch ex As Exception
                LogManager.CreateLog("dalDoorSignageDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If
        Return lRows
    End Function
    ''' <summary>
    ''' Only id is read from the object; an id with no row leaves the table unchanged.
    ''' </summary>
    Public Function Delete(ByVal pDoorSignageObj As dalDoorSignage) As Integer
        Dim lDml As String = ""
        Dim lRows As Integer = 0
        If pDoorSignageObj IsNot Nothing Then
            lDml = "Delete From tblDoorSignage where id = " & pDoorSignageObj.id
            Try
                lRows = dalConnectionHandler.ExecuteNonQuery(lDml)
            Catch ex As Exception
                LogManager.CreateLog("dalDoorSignageDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If
        Return lRows
    End Function
End Class
