''' <summary>
''' Reads and writes rows of tblExcessiveCost by building SQL text and handing it to
''' dalConnectionHandler. Fetches come back as a DataTable. The single-row lookups copy the first
''' matching row into a dalExcessiveCost through mMakeRowCurrent. Insert, Update, Delete and the
''' narrower updates return whatever integer ExecuteNonQuery gives, or 0 when the object is Nothing
''' or the call throws. Every caught exception is written to LogManager together with the class name
''' and stack trace, and is not rethrown. The lookups also read the shared Status field before
''' returning a result.
''' </summary>
Public Class dalExcessiveCostDA
    ''' <summary>
    ''' Only the three GetBy methods read this field, and nothing in this class assigns it, so its
    ''' IsOk value depends on the utlStatus constructor and on any outside code that shares this
    ''' instance.
    ''' </summary>
    Public Status As New utlStatus

    ''' <summary>
    ''' Copies one row's columns onto the given object. A column that holds DBNull is skipped, so
    ''' that field keeps whatever the object already had; on a freshly created object that is its
    ''' default.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pExcessiveCost As dalExcessiveCost)
       ' The ID is copied without a DBNull check, so every row passed in must carry a value in
       ' this column.
       pExcessiveCost.ExcessiveCostID = _
            pRow("ExcessiveCostID")
       If Not IsDBNull(pRow("Description")) Then
          pExcessiveCost.Description = _
            pRow("Description")
       End If
       If Not IsDBNull(pRow("MaterialCost")) Then
          pExcessiveCost.MaterialCost = _
            pRow("MaterialCost")
       End If
       If Not IsDBNull(pRow("LaborCost")) Then
          pExcessiveCost.LaborCost = _
            pRow("LaborCost")
       End If
       If Not IsDBNull(pRow("AssosiacId")) Then
          pExcessiveCost.AssosiacId = _
            pRow("AssosiacId")
       End If
    End Sub

    ''' <summary>
    ''' Returns every row unfiltered. If the fetch throws, the table variable is still Nothing, so
    ''' callers receive Nothing rather than an empty table.
    ''' </summary>
    Public Function GetAll() As DataTable
       Dim lStrSQL As String
       Dim lTblExcessiveCosts As DataTable = Nothing

       ' SELECT * means the column set follows the table itself, so callers reading this DataTable
       ' depend on the table's current column names.
       lStrSQL = "SELECT *" & _
       " FROM tblExcessiveCost"

       Try
          lTblExcessiveCosts = _
           dalConnectionHandler.ExecuteFetch(lStrSQL)
       Catch ex As Exception
          LogManager.CreateLog("dalExcessiveCostDA" & vbCrLf & ex.Message & _
                      vbCrLf & ex.StackTrace)
       End Try
       Return lTblExcessiveCosts
    End Function

    ''' <summary>
    ''' The integer is appended to the SQL as is; for example, pId 7 gives "SELECT * FROM
    ''' tblExcessiveCost WHERE ExcessiveCostID=7".
    ''' </summary>
    Public Function GetById(ByVal pId As Integer) As dalExcessiveCost
       Dim lStrSQL As String
       Dim lRow As DataRow
       Dim lDt As DataTable = Nothing
       Dim lObjExcessiveCost As New dalExcessiveCost

       lStrSQL = "SELECT * FROM tblExcessiveCost" & _
       " WHERE ExcessiveCostID=" & pId
       Try
          lDt = dalConnectionHandler.ExecuteFetch(lStrSQL)
       Catch ex As Exception
          LogManager.CreateLog("dalExcessiveCostDA" & vbCrLf & ex.Message & _
                      vbCrLf & ex.StackTrace)
          ' A failed fetch returns Nothing at once, before Status is consulted, so callers cannot
          ' tell a failed query from a false IsOk.
          Return Nothing
       End Try
       If Status.IsOk = True Then
          ' When no row matches, the method still returns the new object that mMakeRowCurrent
          ' never filled, not Nothing, as long as Status.IsOk is True.
          If lDt.Rows.Count > 0 Then
             lRow = lDt.Rows(0)
             mMakeRowCurrent(lRow, lObjExcessiveCost)
          Else
          End If
       End If
       If Status.IsOk = True Then
          Return lObjExcessiveCost
       Else
          Return Nothing
       End If
    End Function

    ''' <summary>
    ''' Works like GetById, but the key is passed through dalUtility.Parse before it is
    ''' concatenated, so its quoting follows whatever that helper produces for a String.
    ''' </summary>
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalExcessiveCost
       Dim lStrSQL As String
       Dim lRow As DataRow
       Dim lDt As DataTable = Nothing
       Dim lObjExcessiveCost As New dalExcessiveCost

       lStrSQL = "SELECT * FROM tblExcessiveCost" & _
       " WHERE AssosiacId=" & _
         dalUtility.Parse(pAssosiacId)
       Try
          lDt = dalConnectionHandler.ExecuteFetch(lStrSQL)
       Catch ex As Exception
          LogManager.CreateLog("dalExcessiveCostDA" & vbCrLf & ex.Message & _
                      vbCrLf & ex.StackTrace)
          Return Nothing
       End Try
       If Status.IsOk = True Then
          If lDt.Rows.Count > 0 Then
             lRow = lDt.Rows(0)
             mMakeRowCurrent(lRow, lObjExcessiveCost)
          Else
          End If
       End If
       If Status.IsOk = True Then
          Return lObjExcessiveCost
       Else
          Return Nothing
       End If
    End Function

    ''' <summary>
    ''' Several rows may share a description; only Rows(0) is used, and the query sets no ORDER BY,
    ''' so which match wins is up to the database.
    ''' </summary>
    Public Function GetByDescription(ByVal pDescription As String) As dalExcessiveCost
       Dim lStrSQL As String
       Dim lRow As DataRow
       Dim lDt As DataTable = Nothing
       Dim lObjExcessiveCost As New dalExcessiveCost

       lStrSQL = "SELECT * FROM tblExcessiveCost" & _
       " WHERE Description=" & _
         dalUtility.Parse(pDescription)
       Try
          lDt = dalConnectionHandler.ExecuteFetch(lStrSQL)
       Catch ex As Exception
          LogManager.CreateLog("dalExcessiveCostDA" & vbCrLf & ex.Message & _
                      vbCrLf & ex.StackTrace)
          Return Nothing
       End Try
       If Status.IsOk = True Then
          If lDt.Rows.Count > 0 Then
             lRow = lDt.Rows(0)
             mMakeRowCurrent(lRow, lObjExcessiveCost)
          Else
          End If
       End If
       If Status.IsOk = True Then
          Return lObjExcessiveCost
       Else
          Return Nothing
       End If
    End Function

    ''' <summary>
    ''' ExcessiveCostID is left out of the column list, so the new row's ID comes from the database
    ''' and the object's own ID value is ignored.
    ''' </summary>
    Public Function Insert(ByVal pExcessiveCostObj As dalExcessiveCost) As Integer
       Dim lStrSQL As String = ""
       Dim lRtnVal As Integer = 0

       If pExcessiveCostObj IsNot Nothing Then
          lStrSQL = "INSERT INTO tblExcessiveCost(Description,MaterialCost,LaborCost,AssosiacId) " & _
          "VALUES (" & _
            dalUtility.Parse(pExcessiveCostObj.Description) & "," & _
            dalUtility.Parse(pExcessiveCostObj.MaterialCost) & "," & _
            dalUtility.Parse(pExcessiveCostObj.LaborCost) & "," & _
            dalUtility.Parse(pExcessiveCostObj.AssosiacId) & ")"
          Try
             ' The result stays 0 when the call throws, which is the same value returned for a
             ' Nothing object.
             lRtnVal = dalConnectionHandler.ExecuteNonQuery(lStrSQL)
          Catch ex As Exception
             LogManager.CreateLog("dalExcessiveCostDA" & vbCrLf & ex.Message & _
                         vbCrLf & ex.StackTrace)
          End Try
       End If
       Return lRtnVal
    End Function
    ''' <summary>
    ''' Overwrites all four data columns of the row whose ID matches the object, including
    ''' AssosiacId.
    ''' </summary>
    Public Function Update(ByVal pExcessiveCostObj As dalExcessiveCost) As Integer
       Dim lStrSQL As String = ""
       Dim lRtnVal As Integer = 0

       If pExcessiveCostObj IsNot Nothing Then
          lStrSQL = "UPDATE tblExcessiveCost" & _
          " SET Description = " & _
            dalUtility.Parse(pExcessiveCostObj.Description) & ", " & _
            "MaterialCost = " & _
            dalUtility.Parse(pExcessiveCostObj.MaterialCost) & ", " & _
            "LaborCost = " & _
            dalUtility.Parse(pExcessiveCostObj.LaborCost) & ", " & _
            "AssosiacId = " & _
            dalUtility.Parse(pExcessiveCostObj.AssosiacId) & _
           " WHERE ExcessiveCostID = " & pExcessiveCostObj.ExcessiveCostID


          Try
             lRtnVal = dalConnectionHandler.ExecuteNonQuery(lStrSQL)
          Catch ex As Exception
             LogManager.CreateLog("dalExcessiveCostDA" & vbCrLf & ex.Message & _
                         vbCrLf & ex.StackTrace)
          End Try
       End If
       Return lRtnVal
    End Function

    ''' <summary>
    ''' Same as Update except that AssosiacId is not written, so that column keeps its stored value.
    ''' </summary>
    Public Function UpdateById(ByVal pExcessiveCostObj As dalExcessiveCost) As Integer
       Dim lStrSQL As String = ""
       Dim lRtnVal As Integer = 0

       If pExcessiveCostObj IsNot Nothing Then
          lStrSQL = "UPDATE tblExcessiveCost" & _
          " SET Description = " & _
            dalUtility.Parse(pExcessiveCostObj.Description) & ", " & _
          "MaterialCost = " & _
            dalUtility.Parse(pExcessiveCostObj.MaterialCost) & ", " & _
          "LaborCost = " & _
            dalUtility.Parse(pExcessiveCostObj.LaborCost) & _
            " WHERE ExcessiveCostID = " & pExcessiveCostObj.ExcessiveCostID


          Try
             lRtnVal = dalConnectionHandler.ExecuteNonQuery(lStrSQL)
          Catch ex As Exception
             LogManager.CreateLog("dalExcessiveCostDA" & vbCrLf & ex.Message & _
                         vbCrLf & ex.StackTrace)
          End Try
       End If
       Return lRtnVal
    End Function

    ''' <summary>
    ''' Changes only MaterialCost; the object's other fields are not read, apart from the ID used to
    ''' find the row.
    ''' </summary>
    Public Function UpdateMaterialCost(ByVal pExcessiveCostObj As dalExcessiveCost) As Integer
       Dim lStrSQL As String = ""
       Dim lRtnVal As Integer = 0

       If pExcessiveCostObj IsNot Nothing Then
          lStrSQL = "UPDATE tblExcessiveCost" & _
          " SET MaterialCost = " & _
            dalUtility.Parse(pExcessiveCostObj.MaterialCost) & _
           " WHERE ExcessiveCostID = " & pExcessiveCostObj.ExcessiveCostID


          Try
             lRtnVal = dalConnectionHandler.ExecuteNonQuery(lStrSQL)
          Catch ex As Exception
             LogManager.CreateLog("dalExcessiveCostDA" & vbCrLf & ex.Message & _
                         vbCrLf & ex.StackTrace)
          End Try
       End If
       Return lRtnVal
    End Function

    ''' <summary>
    ''' Changes only LaborCost, locating the row by the object's ExcessiveCostID.
    ''' </summary>
    Public Function UpdateLaborCost(ByVal pExcessiveCostObj As dalExcessiveCost) As Integer
       Dim lStrSQL As String = ""
       Dim lRtnVal As Integer = 0

       If pExcessiveCostObj IsNot Nothing Then
          lStrSQL = "UPDATE tblExcessiveCost" & _
          " SET LaborCost = " & _
            dalUtility.Parse(pExcessiveCostObj.LaborCost) & _
           "  WHERE ExcessiveCostID = " & pExcessiveCostObj.ExcessiveCostID


          Try
             lRtnVal = dalConnectionHandler.ExecuteNonQuery(lStrSQL)
          Catch ex As Exception
             LogManager.CreateLog("dalExcessiveCostDA" & vbCrLf & ex.Message & _
                         vbCrLf & ex.StackTrace)
          End Try
       End If
       Return lRtnVal
    End Function

    ''' <summary>
    ''' Only ExcessiveCostID is read from the object, so a partly filled object with the right ID is
    ''' enough to delete the row.
    ''' </summary>
    Public Function Delete(ByVal pExcessiveCostObj As dalExcessiveCost) As Integer
       Dim lStrSQL As String = ""
       Dim lRtnVal As Integer = 0

       If pExcessiveCostObj IsNot Nothing Then
          lStrSQL = "Delete From tblExcessiveCost" & _
              " where ExcessiveCostID = " & pExcessiveCostObj.ExcessiveCostID
          Try
             lRtnVal = dalConnectionHandler.ExecuteNonQuery(lStrSQL)
          Catch ex As Exception
             LogManager.CreateLog("dalExcessiveCostDA" & vbCrLf & ex.Message & _
                         vbCrLf & ex.StackTrace)
          End Try
       End If
       Return lRtnVal
    End Function

End Class
