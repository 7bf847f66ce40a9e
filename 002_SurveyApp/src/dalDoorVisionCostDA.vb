''' <summary>
''' Data access for tblDoorVisionCost. Each method builds its SQL as text and passes it to
''' dalConnectionHandler. Each write method returns the affected row count, and 0 when nothing was
''' written.
''' </summary>
Public Class dalDoorVisionCostDA
#Region "Instance Variables"
    ''' <summary>
    ''' The Get methods return an object only while Status.IsOk is true, and Nothing otherwise.
    ''' </summary>
    Public Status As utlStatus
#End Region

#Region "Contructor Region"
    Public Sub New()
        ' Status is created here, so it is never Nothing when a Get method reads it.
        Status = New utlStatus
    End Sub
#End Region
    ''' <summary>
    ''' Description:
    '''     Make a datarow the current record.
    ''' </summary>
    ''' <param name="pRow">a DataRow object</param>
    ''' <param name="pDoorVisionCost">the dalDoorVisionCost object that receives the values</param>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pDoorVisionCost As dalDoorVisionCost)
        ' ID is copied without a DBNull check, so the row must hold a non-null ID. All five
        ' columns must exist in the row, because pRow.Item throws on an unknown column name.
        pDoorVisionCost.ID = pRow.Item("ID")
        Dim val As Boolean
        ' Each optional column is copied only when it holds a value. A NULL column leaves the
        ' property as it was, which on a new object is Nothing for strings and 0 for the costs.
        val = Not (IsDBNull(pRow.Item("Description")))
        If (val = True) Then
            pDoorVisionCost.Description = pRow.Item("Description")
        End If

        val = Not (IsDBNull(pRow.Item("MaterialCost")))
        If (val = True) Then
            pDoorVisionCost.MaterialCost = pRow.Item("MaterialCost")
        End If

        val = Not (IsDBNull(pRow.Item("LaborCost")))
        If (val = True) Then
            pDoorVisionCost.LaborCost = pRow.Item("LaborCost")
        End If
        val = Not (IsDBNull(pRow.Item("AssosiacId")))
        If (val = True) Then
            pDoorVisionCost.AssosiacId = pRow.Item("AssosiacId")
        End If
    End Sub
    ''' <summary>
    ''' Gets all defined door vision costs from the database.
    ''' </summary>
    ''' <returns>DataTable of all door vision costs or Nothing</returns>
    ''' <remarks>This function/sub does not throw an exception.</remarks>
    Public Function GetAll() As DataTable
        Dim lFacilities As DataTable = Nothing
        Dim lSql As String

        ' If the fetch throws, the error is logged and Nothing is returned. Callers must test for
        ' Nothing; there is no exception to catch.
        lSql = "SELECT * FROM tblDoorVisionCost"
        Try
            lFacilities = dalConnectionHandler.ExecuteFetch(lSql)
        Catch ex As Exception
            LogManager.CreateLog("dalDoorVisionCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try

        Return lFacilities
    End Function
    ''' <summary>
    ''' Obtains the door vision cost with the specified ID from the database.
    ''' </summary>
    ''' <returns>dalDoorVisionCost object or Nothing</returns>
    Public Function GetById(ByVal pId As Integer) As dalDoorVisionCost
        Dim lTable As DataTable = Nothing
        Dim lRow As DataRow
        Dim lDoorVisionCost As New dalDoorVisionCost
        Dim lSql As String

        ' pId is an Integer, so only digits are added to the SQL text.
        lSql = "SELECT * FROM tblDoorVisionCost WHERE ID=" & pId
        Try
            lTable = dalConnectionHandler.ExecuteFetch(lSql)
        Catch ex As Exception
            LogManager.CreateLog("dalDoorVisionCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try

        If (Status.IsOk) Then
            ' Only the first matching row is read. With no match, the new object is still
            ' returned, with ID 0 and default values, so check ID to tell a miss from a hit.
            If lTable.Rows.Count > 0 Then
                lRow = lTable.Rows.Item(0)
                'Set current values from Data Row
                mMakeRowCurrent(lRow, lDoorVisionCost)
            Else
            End If
        End If
        If (Status.IsOk) Then
            Return lDoorVisionCost
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Obtains the dalDoorVisionCost object with the specified AssosiacId from the database.
    ''' </summary>
    ''' <param name="pAssosiacId">the AssosiacId to look for</param>
    ''' <returns>dalDoorVisionCost object or Nothing</returns>
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalDoorVisionCost
        Dim lTable As DataTable = Nothing
        Dim lRow As DataRow
        Dim lDoorVisionCost As New dalDoorVisionCost
        Dim lSql As String

        ' Text values are joined into the SQL only after going through dalUtility.Parse, as
        ' everywhere else in this class.
        lSql = "SELECT * FROM tblDoorVisionCost WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)
        Try
            lTable = dalConnectionHandler.ExecuteFetch(lSql)
        Catch ex As Exception
            LogManager.CreateLog("dalDoorVisionCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try

        If (Status.IsOk) Then
            If lTable.Rows.Count > 0 Then
                lRow = lTable.Rows.Item(0)
                'Set current values from Data Row
                mMakeRowCurrent(lRow, lDoorVisionCost)
            Else
            End If
        End If
        If (Status.IsOk) Then
            Return lDoorVisionCost
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Optains specification of DoorVision task from database
    ''' </summary>
    ''' <param name="pDescr">the description to look for</param>
    ''' <returns>dalDoorVisionCost</returns>
    Public Function GetByDesctiption(ByVal pDescr As String) As dalDoorVisionCost
        Dim lTable As DataTable = Nothing
        Dim lRow As DataRow
        Dim lSystemRating As New dalDoorVisionCost
        Dim lSql As String

        ' Description is matched with "=". When several rows share a description, only the first
        ' row the database returns is used.
        lSql = "SELECT * FROM tblDoorVisionCost WHERE Description=" & dalUtility.Parse(pDescr)
        Try
            lTable = dalConnectionHandler.ExecuteFetch(lSql)
        Catch ex As Exception
            LogManager.CreateLog("dalDoorVisionCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try

        If (Status.IsOk) Then
            If lTable.Rows.Count > 0 Then
                lRow = lTable.Rows.Item(0)
                'Set current values from Data Row
                mMakeRowCurrent(lRow, lSystemRating)
            Else
            End If
        End If
        If (Status.IsOk) Then
            Return lSystemRating
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Inserts a new record into the database with values from the passed pDoorVisionCostObj.
    ''' </summary>
    ''' <param name="pDoorVisionCostObj">A populated dalDoorVisionCost object</param>
    ''' <returns>Number of rows affected</returns>
    ''' <remarks>If an error occurs during insertion then it is logged.
    '''  This function/sub does not throw an exception.
    ''' </remarks>
    Public Function Insert(ByVal pDoorVisionCostObj As dalDoorVisionCost) As Integer
        Dim lSQL As String = ""
        Dim lRowsAffected As Integer = 0
        ' A Nothing argument writes nothing and returns 0, the same result as a failed insert.
        ' Errors are logged, not thrown.
        If Not pDoorVisionCostObj Is Nothing Then
            ' ID is not written here. The column list and the VALUES list must stay in the same
            ' order, because values are matched to columns by position. The new ID is not
            ' returned.
            lSQL = "INSERT INTO tblDoorVisionCost(Description,MaterialCost,LaborCost,AssosiacId) VALUES (" & dalUtility.Parse(pDoorVisionCostObj.Description) & "," & dalUtility.Parse(pDoorVisionCostObj.MaterialCost) & "," & dalUtility.Parse(pDoorVisionCostObj.LaborCost) & "," & dalUtility.Parse(pDoorVisionCostObj.AssosiacId) & ")"
            Try
                lRowsAffected = dalConnectionHandler.ExecuteNonQuery(lSQL)
            Catch ex As Exception
                Logmanager.CreateLog("dalDoorVisionCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return lRowsAffected
    End Function
    ''' <summary>
    ''' Updates the door vision cost record with values from the given dalDoorVisionCost object.
    ''' </summary>
    ''' <param name="pDoorVisionCostObj">A populated dalDoorVisionCost object</param>
    ''' <returns>Number of rows affected</returns>
    ''' <remarks>If an error occurs during update then it is logged.
    '''  This function/sub does not throw an exception.
    ''' </remarks>
    Public Function Update(ByVal pDoorVisionCostObj As dalDoorVisionCost) As Integer
        Dim lSQL As String = ""
        Dim lRowsAffected As Integer = 0

        If Not pDoorVisionCostObj Is Nothing Then
            ' Writes all four data columns, AssosiacId included, to the row whose ID matches. The
            ' result is 0 when no row has that ID.
            lSQL = "UPDATE tblDoorVisionCost SET Description = " & dalUtility.Parse(pDoorVisionCostObj.Description) & _
                   ", MaterialCost = " & dalUtility.Parse(pDoorVisionCostObj.MaterialCost) & _
                   ", LaborCost = " & dalUtility.Parse(pDoorVisionCostObj.LaborCost) & _
                   ", AssosiacId = " & dalUtility.Parse(pDoorVisionCostObj.AssosiacId) & _
                    " WHERE ID = " & pDoorVisionCostObj.ID
            Try
                lRowsAffected = dalConnectionHandler.ExecuteNonQuery(lSQL)
            Catch ex As Exception
                Logmanager.CreateLog("dalDoorVisionCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return lRowsAffected
    End Function

    ''' <summary>
    ''' Updated  dalDoorVisionCost object  in the database of tblDoorVisionCost
    ''' using the given dalDoorVisionCost values.
    ''' </summary>
    ''' <param name="pDoorVisionCostObj">A populated dalDoorVisionCost object</param>
    ''' <returns>Number of rows affected</returns>
    ''' <remarks>If an error occurs during update then it is logged.
    '''  This function/sub does not throw an exception.
    ''' </remarks>
    Public Function UpdateById(ByVal pDoorVisionCostObj As dalDoorVisionCost) As Integer
        Dim lSQL As String = ""
        Dim lRowsAffected As Integer = 0

        If Not pDoorVisionCostObj Is Nothing Then
            ' Unlike Update, AssosiacId is not written, so the stored AssosiacId keeps its value.
            lSQL = "UPDATE tblDoorVisionCost SET Description = " & dalUtility.Parse(pDoorVisionCostObj.Description) & _
                   ", MaterialCost = " & dalUtility.Parse(pDoorVisionCostObj.MaterialCost) & _
                   ", LaborCost = " & dalUtility.Parse(pDoorVisionCostObj.LaborCost) & _
                    "  WHERE ID = " & pDoorVisionCostObj.ID
            Try
                lRowsAffected = dalConnectionHandler.ExecuteNonQuery(lSQL)
            Catch ex As Exception
                Logmanager.CreateLog("dalDoorVisionCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return lRowsAffected
    End Function
    ''' <summary>
    ''' Updated  dalDoorVisionCost object  in the database of tblDoorVisionCost
    ''' using the given value of MaterialCost.
    ''' </summary>
    ''' <param name="pDoorVisionCostObj">A populated dalDoorVisionCost object</param>
    ''' <returns>Number of rows affected</returns>
    Public Function UpdateMaterialCost(ByVal pDoorVisionCostObj As dalDoorVisionCost) As Integer
        Dim lSQL As String = ""
        Dim lRowsAffected As Integer = 0

        If Not pDoorVisionCostObj Is Nothing Then
            ' Only MaterialCost and ID are read from the object. Description, LaborCost and
            ' AssosiacId in the database stay as they are.
            lSQL = "UPDATE tblDoorVisionCost SET MaterialCost = " & dalUtility.Parse(pDoorVisionCostObj.MaterialCost) & _
                    "  WHERE ID = " & pDoorVisionCostObj.ID
            Try
                lRowsAffected = dalConnectionHandler.ExecuteNonQuery(lSQL)
            Catch ex As Exception
                Logmanager.CreateLog("dalDoorVisionCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return lRowsAffected
    End Function

    ''' <summary>
    ''' Updated  dalDoorVisionCost object  in the database of tblDoorVisionCost
    ''' using the given value of LaborCost.
    ''' </summary>
    ''' <param name="pDoorVisionCostObj">A populated dalDoorVisionCost object</param>
    ''' <returns>Number of rows affected</returns>
    Public Function UpdateLaborCost(ByVal pDoorVisionCostObj As dalDoorVisionCost) As Integer
        Dim lSQL As String = ""
        Dim lRowsAffected As Integer = 0

        If Not pDoorVisionCostObj Is Nothing Then
            ' Only LaborCost and ID are read from the object. The other stored columns stay as
            ' they are.
            lSQL = "UPDATE tblDoorVisionCost SET LaborCost = " & dalUtility.Parse(pDoorVisionCostObj.LaborCost) & _
                    "  WHERE ID = " & pDoorVisionCostObj.ID
            Try
                lRowsAffected = dalConnectionHandler.ExecuteNonQuery(lSQL)
            Catch ex As Exception
                Logmanager.CreateLog("dalDoorVisionCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return lRowsAffected
    End Function

    ''' <summary>
    ''' Delete a dalDoorVisionCost object from a database of tblDoorVisionCost.
    ''' </summary>
    ''' <param name="pDoorVisionCostObj">A populated dalDoorVisionCost object</param>
    ''' <returns>Number of rows affected</returns>
    ''' <remarks>If an error occurs during deletion then it is logged.
    '''  This function/sub does not throw an exception.
    ''' </remarks>
    Public Function Delete(ByVal pDoorVisionCostObj As dalDoorVisionCost) As Integer
        Dim lSQL As String = ""
        Dim lRowsAffected As Integer = 0

        If Not pDoorVisionCostObj Is Nothing Then
            ' Only ID is read from the object, so the other fields need not be loaded before a
            ' delete.
            lSQL = "Delete From tblDoorVisionCost where ID = " & pDoorVisionCostObj.ID
            Try
                lRowsAffected = dalConnectionHandler.ExecuteNonQuery(lSQL)
            Catch ex As Exception
                Logmanager.CreateLog("dalDoorVisionCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return lRowsAffected
    End Function
End Class
