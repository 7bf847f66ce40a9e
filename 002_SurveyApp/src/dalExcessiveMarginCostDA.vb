''' <summary>
''' Data access for tblExcessiveMarginCost. It has the same shape as the door vision class: SQL
''' built as text, writes returning the affected row count, and 0 when nothing was written.
''' </summary>
Public Class dalExcessiveMarginCostDA
#Region "Instance Variables"
    ''' <summary>
    ''' GetById, GetByAssosiacId and GetByDescription return an object only while Status.IsOk is
    ''' true, and Nothing otherwise.
    ''' </summary>
    Public Status As utlStatus
#End Region

#Region "Contructor Region"
    Public Sub New()
        ' Status is created here, so the Get methods can always read it.
        Status = New utlStatus
    End Sub
#End Region
    ''' <summary>
    ''' Description:
    '''     Make a datarow the current record.
    ''' </summary>
    ''' <param name="pRow">a DataRow object</param>
    ''' <param name="pExcessiveMarginCost">the dalExcessiveMarginCost object that receives the values</param>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pExcessiveMarginCost As dalExcessiveMarginCost)
        ' ID is copied without a DBNull check, so the row must hold a non-null ID. A column name
        ' missing from the row makes pRow.Item throw.
        pExcessiveMarginCost.ID = pRow.Item("ID")
        Dim val As Boolean
        ' A NULL column is skipped, so the property keeps its earlier value. On a new object that
        ' is Nothing for Description and AssosiacId, and 0 for the costs.
        val = Not (IsDBNull(pRow.Item("Description")))
        If (val = True) Then
            pExcessiveMarginCost.Description = pRow.Item("Description")
        End If

        val = Not (IsDBNull(pRow.Item("MaterialCost")))
        If (val = True) Then
            pExcessiveMarginCost.MaterialCost = pRow.Item("MaterialCost")
        End If

        val = Not (IsDBNull(pRow.Item("LaborCost")))
        If (val = True) Then
            pExcessiveMarginCost.LaborCost = pRow.Item("LaborCost")
        End If

        val = Not (IsDBNull(pRow.Item("AssosiacId")))
        If (val = True) Then
            pExcessiveMarginCost.AssosiacId = pRow.Item("AssosiacId")
        End If
    End Sub
    ''' <summary>
    ''' Gets all defined the list of Cost for missing positions in Excessive Margin Diagnostic Types from the database.
    ''' </summary>
    ''' <returns>DataTable of the list of Cost for missing positions in Excessive Margin Diagnostic Types or Nothing</returns>
    ''' <remarks>This function/sub does not throw an exception.</remarks>
    Public Function GetAll() As DataTable
        Dim lFacilities As DataTable = Nothing
        Dim lSql As String

        lSql = "SELECT * FROM tblExcessiveMarginCost"
        Try
            ' A failed fetch is logged and leaves the result as Nothing. This method never passes
            ' the exception on.
            lFacilities = dalConnectionHandler.ExecuteFetch(lSql)
        Catch ex As Exception
            LogManager.CreateLog("dalExcessiveMarginCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try

        Return lFacilities
    End Function
    ''' <summary>
    ''' Obtains the Cost for missing positions in Excessive Margin Diagnostic Types with the specified ID from the database.
    ''' </summary>
    ''' <returns>dalExcessiveMarginCost object or Nothing</returns>
    Public Function GetById(ByVal pId As Integer) As dalExcessiveMarginCost
        Dim lTable As DataTable = Nothing
        Dim lRow As DataRow
        Dim lExcessiveMarginCost As New dalExcessiveMarginCost
        Dim lSql As String

        ' pId is an Integer, so only digits reach the SQL text.
        lSql = "SELECT * FROM tblExcessiveMarginCost WHERE ID=" & pId
        Try
            lTable = dalConnectionHandler.ExecuteFetch(lSql)
        Catch ex As Exception
            LogManager.CreateLog("dalExcessiveMarginCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try

        If (Status.IsOk) Then
            ' Only the first row is read when several match. With no row, the new object is
            ' returned with ID 0 and default values, not Nothing.
            If lTable.Rows.Count > 0 Then
                lRow = lTable.Rows.Item(0)
                'Set current values from Data Row
                mMakeRowCurrent(lRow, lExcessiveMarginCost)
            Else
            End If
        End If
        If (Status.IsOk) Then
            Return lExcessiveMarginCost
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Obtains the dalExcessiveMarginCost object with the specified AssosiacId from the database.
    ''' </summary>
    ''' <param name="pAssosiacId">the AssosiacId to look for</param>
    ''' <returns>dalExcessiveMarginCost object or Nothing</returns>
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalExcessiveMarginCost
        Dim lTable As DataTable = Nothing
        Dim lRow As DataRow
        Dim lExcessiveMarginCost As New dalExcessiveMarginCost
        Dim lSql As String

        ' pAssosiacId goes through dalUtility.Parse before it is joined into the SQL.
        lSql = "SELECT * FROM tblExcessiveMarginCost WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)
        Try
            lTable = dalConnectionHandler.ExecuteFetch(lSql)
        Catch ex As Exception
            LogManager.CreateLog("dalExcessiveMarginCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try

        If (Status.IsOk) Then
            If lTable.Rows.Count > 0 Then
                lRow = lTable.Rows.Item(0)
                'Set current values from Data Row
                mMakeRowCurrent(lRow, lExcessiveMarginCost)
            Else
            End If
        End If
        If (Status.IsOk) Then
            Return lExcessiveMarginCost
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Obtains the dalExcessiveMarginCost object with the specified Description from the database.
    ''' </summary>
    ''' <param name="pAssosiacId">the Description to look for</param>
    ''' <returns>dalExcessiveMarginCost object or Nothing</returns>
    Public Function GetByDescription(ByVal pAssosiacId As String) As dalExcessiveMarginCost
        ' pAssosiacId holds the description to match here, not an AssosiacId.
        Dim lTable As DataTable = Nothing
        Dim lRow As DataRow
        Dim lExcessiveMarginCost As New dalExcessiveMarginCost
        Dim lSql As String

        ' The match is exact with "=", and duplicate descriptions yield only the first row
        ' returned.
        lSql = "SELECT * FROM tblExcessiveMarginCost WHERE Description =" & dalUtility.Parse(pAssosiacId)
        Try
            lTable = dalConnectionHandler.ExecuteFetch(lSql)
        Catch ex As Exception
            LogManager.CreateLog("dalExcessiveMarginCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try

        If (Status.IsOk) Then
            If lTable.Rows.Count > 0 Then
                lRow = lTable.Rows.Item(0)
                'Set current values from Data Row
                mMakeRowCurrent(lRow, lExcessiveMarginCost)
            Else
            End If
        End If
        If (Status.IsOk) Then
            Return lExcessiveMarginCost
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Inserts a new record into the database with values from the passed pExcessiveMarginCostObj.
    ''' </summary>
    ''' <param name="pExcessiveMarginCostObj">A populated dalExcessiveMarginCost object</param>
    ''' <returns>Number of rows affected</returns>
    ''' <remarks>If an error occurs during insertion then it is logged.
    '''  This function/sub does not throw an exception.
    ''' </remarks>
    Public Function Insert(ByVal pExcessiveMarginCostObj As dalExcessiveMarginCost) As Integer
        Dim lSQL As String = ""
        Dim lRowsAffected As Integer = 0
        ' A Nothing argument returns 0 without touching the database, the same as a failed insert.
        If Not pExcessiveMarginCostObj Is Nothing Then
            ' ID is not written. The column list and the VALUES list pair up by position, so they
            ' must change together. The new ID is not returned.
            lSQL = "INSERT INTO tblExcessiveMarginCost(Description,MaterialCost,LaborCost,AssosiacId) VALUES (" & dalUtility.Parse(pExcessiveMarginCostObj.Description) & "," & dalUtility.Parse(pExcessiveMarginCostObj.MaterialCost) & "," & dalUtility.Parse(pExcessiveMarginCostObj.LaborCost) & "," & dalUtility.Parse(pExcessiveMarginCostObj.AssosiacId) & ")"
            Try
                lRowsAffected = dalConnectionHandler.ExecuteNonQuery(lSQL)
            Catch ex As Exception
                Logmanager.CreateLog("dalExcessiveMarginCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return lRowsAffected
    End Function
    ''' <summary>
    ''' Updates the excessive margin cost record with values from the given dalExcessiveMarginCost object.
    ''' </summary>
    ''' <param name="pExcessiveMarginCostObj">A populated dalExcessiveMarginCost object</param>
    ''' <returns>Number of rows affected</returns>
    ''' <remarks>If an error occurs during update then it is logged.
    '''  This function/sub does not throw an exception.
    ''' </remarks>
    Public Function Update(ByVal pExcessiveMarginCostObj As dalExcessiveMarginCost) As Integer
        Dim lSQL As String = ""
        Dim lRowsAffected As Integer = 0

        If Not pExcessiveMarginCostObj Is Nothing Then
            ' Writes Description, both costs and AssosiacId to the row with a matching ID, and
            ' returns 0 if no row has that ID.
            lSQL = "UPDATE tblExcessiveMarginCost SET Description = " & dalUtility.Parse(pExcessiveMarginCostObj.Description) & _
                   ", MaterialCost = " & dalUtility.Parse(pExcessiveMarginCostObj.MaterialCost) & _
                   ", LaborCost = " & dalUtility.Parse(pExcessiveMarginCostObj.LaborCost) & _
                   ", AssosiacId = " & dalUtility.Parse(pExcessiveMarginCostObj.AssosiacId) & _
                    " WHERE ID = " & pExcessiveMarginCostObj.ID
            Try
                lRowsAffected = dalConnectionHandler.ExecuteNonQuery(lSQL)
            Catch ex As Exception
                Logmanager.CreateLog("dalExcessiveMarginCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return lRowsAffected
    End Function
    ''' <summary>
    ''' Updated  dalExcessiveMarginCost object  in the database of tblExcessiveMarginCost
    ''' using the given dalExcessiveMarginCost values.
    ''' </summary>
    ''' <param name="pExcessiveMarginCostObj">A populated dalExcessiveMarginCost object</param>
    ''' <returns>Number of rows affected</returns>
    ''' <remarks>If an error occurs during update then it is logged.
    '''  This function/sub does not throw an exception.
    ''' </remarks>
    Public Function UpdateById(ByVal pExcessiveMarginCostObj As dalExcessiveMarginCost) As Integer
        Dim lSQL As String = ""
        Dim lRowsAffected As Integer = 0

        If Not pExcessiveMarginCostObj Is Nothing Then
            ' AssosiacId is left out, so the stored AssosiacId is kept.
            lSQL = "UPDATE tblExcessiveMarginCost SET Description = " & dalUtility.Parse(pExcessiveMarginCostObj.Description) & _
                   ", MaterialCost = " & dalUtility.Parse(pExcessiveMarginCostObj.MaterialCost) & _
                   ", LaborCost = " & dalUtility.Parse(pExcessiveMarginCostObj.LaborCost) & _
                    " WHERE ID = " & pExcessiveMarginCostObj.ID
            Try
                lRowsAffected = dalConnectionHandler.ExecuteNonQuery(lSQL)
            Catch ex As Exception
                Logmanager.CreateLog("dalExcessiveMarginCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return lRowsAffected
    End Function

    ''' <summary>
    ''' Updated  dalExcessiveMarginCost object  in the database of tblExcessiveMarginCost
    ''' using the given value of MaterialCost.
    ''' </summary>
    ''' <param name="pExcessiveMarginCostObj">A populated dalExcessiveMarginCost object</param>
    ''' <returns>Number of rows affected</returns>
    Public Function UpdateMaterialCost(ByVal pExcessiveMarginCostObj As dalExcessiveMarginCost) As Integer
        Dim lSQL As String = ""
        Dim lRowsAffected As Integer = 0

        If Not pExcessiveMarginCostObj Is Nothing Then
            ' Only MaterialCost and ID are read from the object. The other stored columns are
            ' unchanged.
            lSQL = "UPDATE tblExcessiveMarginCost SET MaterialCost = " & dalUtility.Parse(pExcessiveMarginCostObj.MaterialCost) & _
                    "  WHERE ID = " & pExcessiveMarginCostObj.ID
            Try
                lRowsAffected = dalConnectionHandler.ExecuteNonQuery(lSQL)
            Catch ex As Exception
                Logmanager.CreateLog("dalExcessiveMarginCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return lRowsAffected
    End Function

    ''' <summary>
    ''' Updated  dalExcessiveMarginCost object  in the database of tblExcessiveMarginCost
    ''' using the given value of LaborCost.
    ''' </summary>
    ''' <param name="pExcessiveMarginCostObj">A populated dalExcessiveMarginCost object</param>
    ''' <returns>Number of rows affected</returns>
    Public Function UpdateLaborCost(ByVal pExcessiveMarginCostObj As dalExcessiveMarginCost) As Integer
        Dim lSQL As String = ""
        Dim lRowsAffected As Integer = 0

        If Not pExcessiveMarginCostObj Is Nothing Then
            ' Only LaborCost and ID are read from the object. The other stored columns are
            ' unchanged.
            lSQL = "UPDATE tblExcessiveMarginCost SET LaborCost = " & dalUtility.Parse(pExcessiveMarginCostObj.LaborCost) & _
                   " WHERE ID = " & pExcessiveMarginCostObj.ID
            Try
                lRowsAffected = dalConnectionHandler.ExecuteNonQuery(lSQL)
            Catch ex As Exception
                Logmanager.CreateLog("dalExcessiveMarginCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return lRowsAffected
    End Function
    ''' <summary>
    ''' Delete a dalExcessiveMarginCost object from a database of tblExcessiveMarginCost.
    ''' </summary>
    ''' <param name="pExcessiveMarginCostObj">A populated dalExcessiveMarginCost object</param>
    ''' <returns>Number of rows affected</returns>
    ''' <remarks>If an error occurs during deletion then it is logged.
    '''  This function/sub does not throw an exception.
    ''' </remarks>
    Public Function Delete(ByVal pExcessiveMarginCostObj As dalExcessiveMarginCost) As Integer
        Dim lSQL As String = ""
        Dim lRowsAffected As Integer = 0

        If Not pExcessiveMarginCostObj Is Nothing Then
            ' Only ID matters for the delete. An object with ID 0 deletes a row only if one has ID
            ' 0.
            lSQL = "Delete From tblExcessiveMarginCost where ID = " & pExcessiveMarginCostObj.ID
            Try
                lRowsAffected = dalConnectionHandler.ExecuteNonQuery(lSQL)
            Catch ex As Exception
                Logmanager.CreateLog("dalExcessiveMarginCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return lRowsAffected
    End Function
End Class
