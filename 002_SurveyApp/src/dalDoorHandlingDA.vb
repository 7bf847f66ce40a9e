' Reads and writes tblDoorHandling rows as dalDoorHandling objects. Each method builds a SQL
' string and runs it through dalConnectionHandler. On an exception it logs the class name, message
' and stack trace through LogManager and does not rethrow. Lookups copy only the first returned
' row through mMakeRowCurrent and also gate their result on Status, which the constructor creates
' and no method here changes. Writes return the ExecuteNonQuery result, or 0 when the object is
' Nothing or the call throws.
Option Explicit On
Imports System.Data.SqlClient
Imports WizardBase

Public Class dalDoorHandlingDA

	''' <summary>
	''' The lookups check this after the fetch; when IsOk is false they return Nothing even if a row
	''' was read.
	''' </summary>
	Public Status As utlStatus

	Sub New()
		Status = New utlStatus()
	End Sub

	''' <summary>
	''' Copies one row into pDoorHandling. The id is assigned with no NULL check, while a NULL
	''' Description or AssosiacId is skipped, so that property keeps its prior value (Nothing on a
	''' fresh object).
	''' </summary>
	Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pDoorHandling As dalDoorHandling)
		pDoorHandling.id = pRow("id")
		If Not IsDBNull(pRow("Description")) Then
			pDoorHandling.Description = pRow("Description")
		End If
		If Not IsDBNull(pRow("AssosiacId")) Then
			pDoorHandling.AssosiacId = pRow("AssosiacId")
		End If
	End Sub

	''' <summary>
	''' Returns every row as the fetched table, or Nothing when the fetch throws, so callers must
	''' test for Nothing.
	''' </summary>
	Public Function GetAll() As DataTable
		Dim myDT As DataTable = Nothing
		Dim query As String
		query = "SELECT * FROM tblDoorHandling"
		Try
			myDT = dalConnectionHandler.ExecuteFetch(query)
		Catch ex As Exception
			LogManager.CreateLog("dalDoorHandlingDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
		End Try
		Return myDT
	End Function

	''' <summary>
	''' If no row matches, the result is a new object with id 0, not Nothing, so callers must check
	''' id. Nothing comes back when Status is not ok or the fetch throws. Only the first matching row is used.
	''' </summary>
	Public Function GetById(ByVal pId As Int32) As dalDoorHandling
		Dim myDT As DataTable = Nothing
		Dim myRow As DataRow
		Dim myOb As New dalDoorHandling()
		Dim query As String
		' pId is an Int32, so CStr yields only digits and an optional minus sign; for example, 42
		' gives WHERE id=42.
		query = "SELECT * FROM tblDoorHandling WHERE id=" & CStr(pId)
		Try
			myDT = dalConnectionHandler.ExecuteFetch(query)
		Catch ex As Exception
			LogManager.CreateLog("dalDoorHandlingDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
			Return Nothing

		End Try
		If Me.Status.IsOk Then
			If myDT.Rows.Count > 0 Then
				myRow = myDT.Rows(0)
				mMakeRowCurrent(myRow, myOb)
			Else
				'No Records found
			End If
		End If
		If Me.Status.IsOk Then
			Return myOb
		Else
			Return Nothing
		End If
	End Function

	''' <summary>
	''' Same flow as GetById but matches AssosiacId exactly; when several rows share the value, only
	''' the first one returned is mapped.
	''' </summary>
	Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalDoorHandling
		Dim myDT As DataTable = Nothing
		Dim myRow As DataRow
		Dim myOb As New dalDoorHandling()
		Dim query As String
		' The value passes through dalUtility.Parse before concatenation, as every text value in
		' this class does.
		query = "SELECT * FROM tblDoorHandling WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)
		Try
			myDT = dalConnectionHandler.ExecuteFetch(query)
		Catch ex As Exception
			LogManager.CreateLog("dalDoorHandlingDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
			Return Nothing

		End Try
		If Me.Status.IsOk Then
			If myDT.Rows.Count > 0 Then
				myRow = myDT.Rows(0)
				mMakeRowCurrent(myRow, myOb)
			Else
				'No Records found
			End If
		End If
		If Me.Status.IsOk Then
			Return myOb
		Else
			Return Nothing
		End If
	End Function

	''' <summary>
	''' Exact equality on Description, unlike the LIKE match in dalDoorHeightDA.GetByDescription; a
	''' not-found result is a blank object with id 0.
	''' </summary>
	Public Function GetByDescription(ByVal pDescr As String) As dalDoorHandling
		Dim myDT As DataTable = Nothing
		Dim myRow As DataRow
		Dim myOb As New dalDoorHandling()
		Dim query As String
		query = "SELECT * FROM tblDoorHandling WHERE Description=" & dalUtility.Parse(pDescr)
		Try
			myDT = dalConnectionHandler.ExecuteFetch(query)
		Catch ex As Exception
			LogManager.CreateLog("dalDoorHandlingDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
			Return Nothing

		End Try
		If Me.Status.IsOk Then
			If myDT.Rows.Count > 0 Then
				myRow = myDT.Rows(0)
				mMakeRowCurrent(myRow, myOb)
			Else
				'No Records found
			End If
		End If
		If Me.Status.IsOk Then
			Return myOb
		Else
			Return Nothing
		End If
	End Function

	''' <summary>
	''' id is not in the column list, so the object's id is ignored and is not updated to the new
	''' row's id.
	''' </summary>
	Public Function Insert(ByVal pDoorHandlingObj As dalDoorHandling) As Int32
		Dim query As String = ""
		Dim ret As Int32 = 0
		If Not pDoorHandlingObj Is Nothing Then
			query = "INSERT INTO tblDoorHandling(Description,AssosiacId) " & _
						  "VALUES (" & dalUtility.Parse(pDoorHandlingObj.Description) & _
						  "," & dalUtility.Parse(pDoorHandlingObj.AssosiacId) & ")"
			Try
				ret = dalConnectionHandler.ExecuteNonQuery(query)
			Catch ex As Exception
				LogManager.CreateLog("dalDoorHandlingDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
			End Try
		End If
		Return ret
	End Function

	''' <summary>
	''' Overwrites both Description and AssosiacId of the row whose id matches; an object from a
	''' not-found lookup carries id 0, so its update targets id 0.
	''' </summary>
	Public Function Update(ByVal pDoorHandlingObj As dalDoorHandling) As Int32
		Dim query As String = ""
		Dim ret As Int32 = 0
		If Not pDoorHandlingObj Is Nothing Then
			query = "UPDATE tblDoorHandling SET " & _
					 "Description = " & dalUtility.Parse(pDoorHandlingObj.Description) & _
					 ", AssosiacId = " & dalUtility.Parse(pDoorHandlingObj.AssosiacId) & _
					 " WHERE id = " & CStr(pDoorHandlingObj.id)
			Try
				ret = dalConnectionHandler.ExecuteNonQuery(query)
			Catch ex As Exception
				LogManager.CreateLog("dalDoorHandlingDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
			End Try
		End If
		Return ret
	End Function

	''' <summary>
	''' Like Update but leaves AssosiacId untouched, changing only Description.
	''' </summary>
	Public Function UpdateById(ByVal pDoorHandlingObj As dalDoorHandling) As Int32
		Dim query As String = ""
		Dim ret As Int32 = 0
		If Not pDoorHandlingObj Is Nothing Then
			query = "UPDATE tblDoorHandling SET " & _
					 "Description = " & dalUtility.Parse(pDoorHandlingObj.Description) & " WHERE " & _
					 "id = " & CStr(pDoorHandlingObj.id)
			Try
				ret = dalConnectionHandler.ExecuteNonQuery(query)
			Catch ex As Exception
				LogManager.CreateLog("dalDoorHandlingDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
			End Try
		End If
		Return ret
	End Function

	''' <summary>
	''' Removes by id alone; the object's other fields are ignored.
	''' </summary>
	Public Function Delete(ByVal pDoorHandlingObj As dalDoorHandling) As Int32
		Dim query As String = ""
		Dim ret As Int32 = 0
		If Not pDoorHandlingObj Is Nothing Then
			query = "Delete From tblDoorHandling where id = " & CStr(pDoorHandlingObj.id)
			Try
				ret = dalConnectionHandler.ExecuteNonQuery(query)
			Catch ex As Exception
				LogManager.CreateLog("dalDoorHandlingDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
			End Try
		End If
		Return ret
	End Function

End Class
