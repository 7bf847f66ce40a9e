''' <summary>
''' Reads and writes rows of tblFrameDamageReplaceCost by building SQL text and passing it to
''' dalConnectionHandler. The lookups fetch a DataTable, keep only its first row and copy it into a
''' dalFrameDamageReplaceCost through mMakeRowCurrent. The write methods turn an object's properties
''' into INSERT, UPDATE or DELETE text: string and decimal values go through dalUtility.Parse, and
''' the integer Id is appended as it is. Each public method catches exceptions from the handler and
''' logs them through LogManager with the class name, message and stack trace. It then reports
''' failure by returning Nothing or 0 rather than rethrowing.
''' </summary>
Public Class dalFrameDamageReplaceCostDA
	''' <summary>
	''' A public field that gates the three single-row lookups: when IsOk is false they return
	''' Nothing even after a successful fetch. No method in this class sets it, so its state depends
	''' on whoever holds the instance.
	''' </summary>
	Public Status As utlStatus = New utlStatus

       ''' <summary>
       ''' Copies one fetched row onto the object. Id is read without a DBNull check, so the row
       ''' must have an Id column holding a value. The other four columns are copied only when they
       ''' are not DBNull, so a NULL column leaves that property at its earlier value, which is the
       ''' default for a freshly created object. Each value is assigned from Object and converted at
       ''' run time.
       ''' </summary>
       Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pDamageCost As dalFrameDamageReplaceCost)
           pDamageCost.Id = pRow.Item("Id")

           If Not IsDBNull(pRow.Item("Description")) Then
               pDamageCost.Description = pRow.Item("Description")
           End If

           If Not IsDBNull(pRow.Item("MaterialCost")) Then
               pDamageCost.MaterialCost = pRow.Item("MaterialCost")
           End If

           If Not IsDBNull(pRow.Item("LaborCost")) Then
               pDamageCost.LaborCost = pRow.Item("LaborCost")
           End If

           If Not IsDBNull(pRow.Item("AssosiacId")) Then
               pDamageCost.AssosiacId = pRow.Item("AssosiacId")
           End If
       End Sub

	''' <summary>
	''' Returns every row, unfiltered, as a DataTable. If the fetch throws, the error is logged and
	''' vTable is still Nothing, so callers must check for Nothing before reading Rows.
	''' </summary>
	Public Function GetAll() As DataTable
		Dim vTable As DataTable = Nothing

		Dim vStrSQL As String = "SELECT * FROM tblFrameDamageReplaceCost"

		Try
			vTable = dalConnectionHandler.ExecuteFetch(vStrSQL)
		Catch ex As Exception
			LogManager.CreateLog("dalFrameDamageReplaceCostDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
		End Try
		Return vTable
	End Function

	''' <summary>
	''' When no row matches, this still returns a new object holding default values. It returns
	''' Nothing when Status.IsOk is false or when the fetch throws, after logging the error.
	''' </summary>
	Public Function GetById(ByVal pId As Integer) As dalFrameDamageReplaceCost
		Dim vDamageCost As dalFrameDamageReplaceCost = New dalFrameDamageReplaceCost
		Dim vTable As DataTable = Nothing
		Dim vRow As DataRow
		' pId is an Integer and is appended directly, so for pId = 7 the query is SELECT * FROM
		' tblFrameDamageReplaceCost WHERE ID=7.
		Dim vStrSQL As String = "SELECT * FROM tblFrameDamageReplaceCost WHERE ID=" & pId

		Try
			vTable = dalConnectionHandler.ExecuteFetch(vStrSQL)
		Catch ex As Exception
			LogManager.CreateLog("dalFrameDamageReplaceCostDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
			Return Nothing
		End Try

		If Status.IsOk = True Then
			' Only the first row is mapped; any further rows in the table are ignored.
			If vTable.Rows.Count > 0 Then
				vRow = vTable.Rows(0)
				mMakeRowCurrent(vRow, vDamageCost)
			Else

			End If
		End If
		If Status.IsOk = True Then
			Return vDamageCost
		Else
			Return Nothing
		End If
	End Function

       ''' <summary>
       ''' Works like GetById, but the key is the AssosiacId string, passed through dalUtility.Parse
       ''' before it is appended. When several rows share the key, only the first row the database
       ''' returns is mapped, and with no ORDER BY the order of those rows is not fixed. No match
       ''' gives an object with default values. A fetch exception is logged and gives Nothing, and a
       ''' false Status.IsOk also gives Nothing.
       ''' </summary>
       Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalFrameDamageReplaceCost
           Dim vDamageCost As dalFrameDamageReplaceCost = New dalFrameDamageReplaceCost
           Dim vTable As DataTable = Nothing
           Dim vRow As DataRow
           Dim vStrSQL As String = "SELECT * FROM tblFrameDamageReplaceCost WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)

           Try
               vTable = dalConnectionHandler.ExecuteFetch(vStrSQL)
           Catch ex As Exception
               LogManager.CreateLog("dalFrameDamageReplaceCostDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
               Return Nothing
           End Try

           If Status.IsOk = True Then
               If vTable.Rows.Count > 0 Then
                   vRow = vTable.Rows(0)
                   mMakeRowCurrent(vRow, vDamageCost)
               Else

               End If
           End If
           If Status.IsOk = True Then
               Return vDamageCost
           Else
               Return Nothing
           End If
       End Function
	
       ''' <summary>
       ''' Same flow as GetByAssosiacId, but it matches on Description with an equality test, so it
       ''' finds only a row whose stored description equals the argument under the database's
       ''' comparison rules. Of several equal descriptions, only the first returned is mapped.
       ''' </summary>
       Public Function GetByDescription(ByVal pDescription As String) As dalFrameDamageReplaceCost
           Dim vDamageCost As dalFrameDamageReplaceCost = New dalFrameDamageReplaceCost
           Dim vTable As DataTable = Nothing
           Dim vRow As DataRow
           Dim vStrSQL As String = "SELECT * FROM tblFrameDamageReplaceCost WHERE Description=" & dalUtility.Parse(pDescription)

           Try
               vTable = dalConnectionHandler.ExecuteFetch(vStrSQL)
           Catch ex As Exception
               LogManager.CreateLog("dalFrameDamageReplaceCostDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
               Return Nothing
           End Try

           If Status.IsOk = True Then
               If vTable.Rows.Count > 0 Then
                   vRow = vTable.Rows(0)
                   mMakeRowCurrent(vRow, vDamageCost)
               Else

               End If
           End If
           If Status.IsOk = True Then
               Return vDamageCost
           Else
               Return Nothing
           End If
       End Function
	
       ''' <summary>
       ''' Writes a new row from Description, MaterialCost, LaborCost and AssosiacId. Id is not in
       ''' the column list, so the object's Id is not written.
       ''' </summary>
       Public Function Insert(ByVal pDamageCostObj As dalFrameDamageReplaceCost) As Integer
           Dim vStrSQL As String = ""
           ' Stays 0 when the object is Nothing or the statement throws, so 0 tells the caller
           ' nothing was executed successfully; otherwise it holds what ExecuteNonQuery returned.
           Dim vReturnValue As Integer = 0
           If (pDamageCostObj IsNot Nothing) Then
               ' The four values are each passed through dalUtility.Parse and joined with commas
               ' in the same order as the column list. Adding a column means adding it in both
               ' places at the same position.
               vStrSQL = "INSERT INTO tblFrameDamageReplaceCost(Description,MaterialCost,LaborCost,AssosiacId) VALUES (" & dalUtility.Parse(pDamageCostObj.Description) & "," & dalUtility.Parse(pDamageCostObj.MaterialCost) & "," & dalUtility.Parse(pDamageCostObj.LaborCost) & "," & dalUtility.Parse(pDamageCostObj.AssosiacId) & ")"
               Try
                   vReturnValue = dalConnectionHandler.ExecuteNonQuery(vStrSQL)
               Catch ex As Exception
                   LogManager.CreateLog("dalFrameDamageReplaceCostDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
               End Try
           End If

           Return vReturnValue
       End Function
	
	''' <summary>
	''' Overwrites all four data columns, AssosiacId included, of the row whose ID equals the
	''' object's Id. Every column takes the object's current value, so the object should be fully
	''' populated first, for example by GetById. It returns 0 when the object is Nothing or the
	''' statement throws.
	''' </summary>
	Public Function Update(ByVal pDamageCostObj As dalFrameDamageReplaceCost) As Integer
		Dim vStrSQL As String = ""
		Dim vReturnValue As Integer = 0
		If (pDamageCostObj IsNot Nothing) Then
               ' For Id 12 the statement ends in WHERE ID = 12. An Id of 0 on an object that was
               ' never loaded targets whatever row has ID 0.
               vStrSQL = "UPDATE tblFrameDamageReplaceCost SET Description = " & dalUtility.Parse(pDamageCostObj.Description) & _
                           ", MaterialCost = " & dalUtility.Parse(pDamageCostObj.MaterialCost) & _
                           ", LaborCost = " & dalUtility.Parse(pDamageCostObj.LaborCost) & _
                           ", AssosiacId = " & dalUtility.Parse(pDamageCostObj.AssosiacId) & _
                           " WHERE ID = " & pDamageCostObj.Id
			Try
				vReturnValue = dalConnectionHandler.ExecuteNonQuery(vStrSQL)
			Catch ex As Exception
				LogManager.CreateLog("dalFrameDamageReplaceCostDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
			End Try
		End If

		Return vReturnValue
	End Function

       ''' <summary>
       ''' Like Update, but AssosiacId is left out of the SET list, so the row keeps its current
       ''' association whatever the object holds.
       ''' </summary>
       Public Function UpdateById(ByVal pDamageCostObj As dalFrameDamageReplaceCost) As Integer
           Dim vStrSQL As String = ""
           Dim vReturnValue As Integer = 0
           If (pDamageCostObj IsNot Nothing) Then
               vStrSQL = "UPDATE tblFrameDamageReplaceCost SET Description = " & dalUtility.Parse(pDamageCostObj.Description) & _
                           ", MaterialCost = " & dalUtility.Parse(pDamageCostObj.MaterialCost) & _
                           ", LaborCost = " & dalUtility.Parse(pDamageCostObj.LaborCost) & _
                           "  WHERE ID = " & pDamageCostObj.Id
               Try
                   vReturnValue = dalConnectionHandler.ExecuteNonQuery(vStrSQL)
               Catch ex As Exception
                   LogManager.CreateLog("dalFrameDamageReplaceCostDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
               End Try
           End If

           Return vReturnValue
       End Function

       ''' <summary>
       ''' Changes only MaterialCost of the row with the object's Id. The only properties read are
       ''' Id and MaterialCost.
       ''' </summary>
       Public Function UpdateMaterialCost(ByVal pDamageCostObj As dalFrameDamageReplaceCost) As Integer
           Dim vStrSQL As String = ""
           Dim vReturnValue As Integer = 0
           If (pDamageCostObj IsNot Nothing) Then
               vStrSQL = "UPDATE tblFrameDamageReplaceCost SET MaterialCost = " & dalUtility.Parse(pDamageCostObj.MaterialCost) & _
                           "  WHERE ID = " & pDamageCostObj.Id
               Try
                   vReturnValue = dalConnectionHandler.ExecuteNonQuery(vStrSQL)
               Catch ex As Exception
                   LogManager.CreateLog("dalFrameDamageReplaceCostDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
               End Try
           End If

           Return vReturnValue
       End Function

       ''' <summary>
       ''' Changes only LaborCost of the row with the object's Id. The other cost and the text
       ''' fields on the object are not read.
       ''' </summary>
       Public Function UpdateLaborCost(ByVal pDamageCostObj As dalFrameDamageReplaceCost) As Integer
           Dim vStrSQL As String = ""
           Dim vReturnValue As Integer = 0
           If (pDamageCostObj IsNot Nothing) Then
               vStrSQL = "UPDATE tblFrameDamageReplaceCost SET LaborCost = " & dalUtility.Parse(pDamageCostObj.LaborCost) & _
                           "  WHERE ID = " & pDamageCostObj.Id
               Try
                   vReturnValue = dalConnectionHandler.ExecuteNonQuery(vStrSQL)
               Catch ex As Exception
                   LogManager.CreateLog("dalFrameDamageReplaceCostDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
               End Try
           End If

           Return vReturnValue
       End Function
	
	''' <summary>
	''' Uses only the object's Id. For Id 12 the statement is Delete From tblFrameDamageReplaceCost
	''' where ID = 12. It returns 0 when the object is Nothing or the delete throws, after logging.
	''' </summary>
	Public Function Delete(ByVal pDamageCostObj As dalFrameDamageReplaceCost) As Integer
		Dim vStrSQL As String = ""
		Dim vReturnValue As Integer = 0
		If (pDamageCostObj IsNot Nothing) Then
			vStrSQL = "Delete From tblFrameDamageReplaceCost where ID = " & pDamageCostObj.Id
			Try
				vReturnValue = dalConnectionHandler.ExecuteNonQuery(vStrSQL)
			Catch ex As Exception
				LogManager.CreateLog("dalFrameDamageReplaceCostDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
			End Try
		End If

		Return vReturnValue
	End Function

End Class
