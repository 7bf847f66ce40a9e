''' <summary>
''' Maps tblFrameExtension rows to dalFrameExtension objects and back. It builds SQL by
''' concatenation, passes strings and decimals through dalUtility.Parse, appends the integer id as
''' it is, and runs the text through dalConnectionHandler. The lookups by id and by AssosiacId map
''' only the first returned row through mMakeRowCurrent, and they return Nothing when Status.IsOk is
''' false. GetAll and the write methods log exceptions through LogManager and return Nothing or 0
''' instead of rethrowing.
''' </summary>
Public Class dalFrameExtensionDA
	''' <summary>
	''' A public field checked by both single-row lookups: a false IsOk makes them return Nothing
	''' whatever was fetched. No method in this class changes it.
	''' </summary>
	Public Status As utlStatus = New utlStatus

       ''' <summary>
       ''' Copies one row onto the object, reading the id column without a DBNull check, so that
       ''' column must hold a value. Description, MaterialCost, LaborCost and AssosiacId are copied
       ''' only when not DBNull, so a NULL leaves the property at its earlier value. For a new
       ''' object that value is Nothing or 0.
       ''' </summary>
       Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pFrameExtension As dalFrameExtension)
           pFrameExtension.id = pRow.Item("id")

           If Not IsDBNull(pRow.Item("Description")) Then
               pFrameExtension.Description = pRow.Item("Description")
           End If

           If Not IsDBNull(pRow.Item("MaterialCost")) Then
               pFrameExtension.MaterialCost = pRow.Item("MaterialCost")
           End If

           If Not IsDBNull(pRow.Item("LaborCost")) Then
               pFrameExtension.LaborCost = pRow.Item("LaborCost")
           End If

           If Not IsDBNull(pRow.Item("AssosiacId")) Then
               pFrameExtension.AssosiacId = pRow.Item("AssosiacId")
           End If
       End Sub

       ''' <summary>
       ''' Returns the whole table as a DataTable, or Nothing after logging when the fetch throws.
       ''' </summary>
       Public Function GetAll() As DataTable
           Dim vTable As DataTable = Nothing

           Dim vStrSQL As String = "SELECT * FROM tblFrameExtension"

           Try
               vTable = dalConnectionHandler.ExecuteFetch(vStrSQL)
           Catch ex As Exception
               LogManager.CreateLog("dalFrameExtensionDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
           End Try
           Return vTable
       End Function

	''' <summary>
	''' Returns an object filled from the first row with the given id. When no row matches, it
	''' returns an object still at its defaults (id 0, costs 0, strings Nothing), so a returned
	''' object does not prove that the row exists.
	''' </summary>
	Public Function GetById(ByVal pId As Integer) As dalFrameExtension
           Dim vTable As DataTable = Nothing
           Dim vRow As DataRow
           Dim vFrameExtension As dalFrameExtension
           ' For pId = 5 the query is SELECT * FROM tblFrameExtension WHERE id=5.
           Dim vStrSQL As String = "SELECT * FROM tblFrameExtension WHERE id=" & pId

           ' Created before the fetch so that the no-match case yields an empty instance rather
           ' than Nothing.
           vFrameExtension = New dalFrameExtension
           Try
               vTable = dalConnectionHandler.ExecuteFetch(vStrSQL)
           Catch ex As Exception

           End Try

           If Status.IsOk = True Then
               If vTable.Rows.Count > 0 Then
                   vRow = vTable.Rows(0)
                   mMakeRowCurrent(vRow, vFrameExtension)
               Else

               End If
           End If
           If Status.IsOk = True Then
               Return vFrameExtension
           Else
               Return Nothing
           End If
	End Function

       ''' <summary>
       ''' Like GetById, but it matches the AssosiacId string after dalUtility.Parse. When several
       ''' rows share the key, only the first one returned is mapped.
       ''' </summary>
       Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalFrameExtension
           Dim vTable As DataTable = Nothing
           Dim vRow As DataRow
           Dim vFrameExtension As dalFrameExtension
           Dim vStrSQL As String = "SELECT * FROM tblFrameExtension WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)

           vFrameExtension = New dalFrameExtension
           Try
               vTable = dalConnectionHandler.ExecuteFetch(vStrSQL)
           Catch ex As Exception

           End Try

           If Status.IsOk = True Then
               If vTable.Rows.Count > 0 Then
                   vRow = vTable.Rows(0)
                   mMakeRowCurrent(vRow, vFrameExtension)
               Else

               End If
           End If
           If Status.IsOk = True Then
               Return vFrameExtension
           Else
               Return Nothing
           End If
       End Function
	
       ''' <summary>
       ''' Inserts Description, MaterialCost, LaborCost and AssosiacId in that order. The object's
       ''' id is not written. It returns 0 when the object is Nothing or the insert throws.
       ''' </summary>
       Public Function Insert(ByVal pFrameExtensionObj As dalFrameExtension) As Integer
           Dim vStrSQL As String = ""
           Dim vReturnValue As Integer = 0
           If (pFrameExtensionObj IsNot Nothing) Then
               vStrSQL = "INSERT INTO tblFrameExtension(Description,MaterialCost,LaborCost,AssosiacId) VALUES (" & _
                           dalUtility.Parse(pFrameExtensionObj.Description) & "," & _
                           dalUtility.Parse(pFrameExtensionObj.MaterialCost) & "," & _
                           dalUtility.Parse(pFrameExtensionObj.LaborCost) & "," & _
                           dalUtility.Parse(pFrameExtensionObj.AssosiacId) & ")"
               Try
                   vReturnValue = dalConnectionHandler.ExecuteNonQuery(vStrSQL)
               Catch ex As Exception
                   LogManager.CreateLog("dalFrameExtensionDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
               End Try
           End If

           Return vReturnValue
       End Function
	
	''' <summary>
	''' Overwrites all four data columns, AssosiacId included, of the row whose id equals the
	''' object's id. Every column takes the object's current value, so load the object fully first.
	''' It returns 0 on Nothing or on an exception.
	''' </summary>
	Public Function Update(ByVal pFrameExtensionObj As dalFrameExtension) As Integer
		Dim vStrSQL As String = ""
		Dim vReturnValue As Integer = 0
           If (pFrameExtensionObj IsNot Nothing) Then
               vStrSQL = "UPDATE tblFrameExtension SET Description = " & dalUtility.Parse(pFrameExtensionObj.Description) & _
                           ", MaterialCost = " & dalUtility.Parse(pFrameExtensionObj.MaterialCost) & _
                           ", LaborCost = " & dalUtility.Parse(pFrameExtensionObj.LaborCost) & _
                           ", AssosiacId = " & dalUtility.Parse(pFrameExtensionObj.AssosiacId) & _
                           " WHERE id = " & pFrameExtensionObj.id
               Try
                   vReturnValue = dalConnectionHandler.ExecuteNonQuery(vStrSQL)
               Catch ex As Exception
                   LogManager.CreateLog("dalFrameExtensionDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
               End Try
           End If

           Return vReturnValue
	End Function

       ''' <summary>
       ''' Same as Update, except that AssosiacId is left out of the SET list, so the row's
       ''' association is never changed here.
       ''' </summary>
       Public Function UpdateById(ByVal pFrameExtensionObj As dalFrameExtension) As Integer
           Dim vStrSQL As String = ""
           Dim vReturnValue As Integer = 0
           If (pFrameExtensionObj IsNot Nothing) Then
               vStrSQL = "UPDATE tblFrameExtension SET Description = " & dalUtility.Parse(pFrameExtensionObj.Description) & _
                           ", MaterialCost = " & dalUtility.Parse(pFrameExtensionObj.MaterialCost) & _
                           ", LaborCost = " & dalUtility.Parse(pFrameExtensionObj.LaborCost) & _
                           " WHERE id = " & pFrameExtensionObj.id
               Try
                   vReturnValue = dalConnectionHandler.ExecuteNonQuery(vStrSQL)
               Catch ex As Exception
                   LogManager.CreateLog("dalFrameExtensionDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
               End Try
           End If

           Return vReturnValue
       End Function

       ''' <summary>
       ''' Updates only MaterialCost of the row with the object's id. It reads only the id and
       ''' MaterialCost properties.
       ''' </summary>
       Public Function UpdateMaterialCost(ByVal pFrameExtensionObj As dalFrameExtension) As Integer
           Dim vStrSQL As String = ""
           Dim vReturnValue As Integer = 0
           If (pFrameExtensionObj IsNot Nothing) Then
               vStrSQL = "UPDATE tblFrameExtension SET MaterialCost = " & dalUtility.Parse(pFrameExtensionObj.MaterialCost) & _
                           " WHERE id = " & pFrameExtensionObj.id
               Try
                   vReturnValue = dalConnectionHandler.ExecuteNonQuery(vStrSQL)
               Catch ex As Exception
                   LogManager.CreateLog("dalFrameExtensionDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
               End Try
           End If

           Return vReturnValue
       End Function

       ''' <summary>
       ''' Updates only LaborCost of the row with the object's id. The other properties are ignored.
       ''' </summary>
       Public Function UpdateLaborCost(ByVal pFrameExtensionObj As dalFrameExtension) As Integer
           Dim vStrSQL As String = ""
           Dim vReturnValue As Integer = 0
           If (pFrameExtensionObj IsNot Nothing) Then
               vStrSQL = "UPDATE tblFrameExtension SET LaborCost = " & dalUtility.Parse(pFrameExtensionObj.LaborCost) & _
                           " WHERE id = " & pFrameExtensionObj.id
               Try
                   vReturnValue = dalConnectionHandler.ExecuteNonQuery(vStrSQL)
               Catch ex As Exception
                   LogManager.CreateLog("dalFrameExtensionDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
               End Try
           End If

           Return vReturnValue
       End Function

	''' <summary>
	''' Deletes by id alone. For id 5 the statement is Delete From tblFrameExtension where id = 5.
	''' It returns 0 when the object is Nothing or the delete throws.
	''' </summary>
	Public Function Delete(ByVal pFrameExtensionObj As dalFrameExtension) As Integer
		Dim vStrSQL As String = ""
		Dim vReturnValue As Integer = 0
		If (pFrameExtensionObj IsNot Nothing) Then
               vStrSQL = "Delete From tblFrameExtension where id = " & pFrameExtensionObj.id
			Try
				vReturnValue = dalConnectionHandler.ExecuteNonQuery(vStrSQL)
			Catch ex As Exception
				LogManager.CreateLog("dalFrameExtensionDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
			End Try
		End If

		Return vReturnValue
	End Function

End Class
