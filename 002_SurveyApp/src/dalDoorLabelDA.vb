' Maps tblDoorLabel rows to dalDoorLabel objects with the same build-query, fetch, log-and-swallow
' flow as dalDoorHandlingDA. Lookups return Nothing when the fetch throws or Status is not ok.
' Otherwise they return an object filled from the first row, or left blank with id 0. Update
' rewrites both text columns, UpdateById changes only Description, and Delete keys on id; each
' returns the ExecuteNonQuery result or 0.
Option Explicit On
Imports System.Data.SqlClient
Imports WizardBase

Public Class dalDoorLabelDA

	''' <summary>
	''' Each lookup consults this twice; its IsOk decides between returning the object and returning
	''' Nothing.
	''' </summary>
	Public Status As utlStatus

	Sub New()
		Status = New utlStatus()
	End Sub

	''' <summary>
	''' Skips NULL text columns so they stay Nothing on a new object; id is assigned with no NULL
	''' check.
	''' </summary>
	Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pDoorLabel As dalDoorLabel)
		pDoorLabel.id = pRow("id")
		If Not IsDBNull(pRow("Description")) Then
			pDoorLabel.Description = pRow("Description")
		End If
		If Not IsDBNull(pRow("AssosiacId")) Then
			pDoorLabel.AssosiacId = pRow("AssosiacId")
		End If
	End Sub

	''' <summary>
	''' Returns the whole table, or Nothing if the fetch throws.
	''' </summary>
	Public Function GetAll() As DataTable
		Dim myDT As DataTable = Nothing
		Dim query As String
		query = "SELECT * FROM tblDoorLabel"
		Try
			myDT = dalConnectionHandler.ExecuteFetch(query)
		Catch ex As Exception
			LogManager.CreateLog("dalDoorLabelDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
		End Try
		Return myDT
	End Function

	Public Function GetById(ByVal pId As Int32) As dalDoorLabel
		Dim myDT As DataTable = Nothing
		Dim myRow As DataRow
		Dim myOb As New dalDoorLabel()
		Dim query As String
		query = "SELECT * FROM tblDoorLabel WHERE id=" & CStr(pId)
		Try
			myDT = dalConnectionHandler.ExecuteFetch(query)
		Catch ex As Exception
			LogManager.CreateLog("dalDoorLabelDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
			' Returning here keeps the Rows access below from running on a Nothing table.
			Return Nothing
		End Try
		If Me.Status.IsOk Then
			' Zero rows leaves myOb untouched, so the caller gets an object with id 0 and Nothing
			' text fields rather than Nothing.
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

	Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalDoorLabel
		Dim myDT As DataTable = Nothing
		Dim myRow As DataRow
		Dim myOb As New dalDoorLabel()
		Dim query As String
		' Exact match; when there are duplicates, the first row the database returns wins.
		query = "SELECT * FROM tblDoorLabel WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)
		Try
			myDT = dalConnectionHandler.ExecuteFetch(query)
		Catch ex As Exception
			LogManager.CreateLog("dalDoorLabelDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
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

	Public Function GetByDescription(ByVal pDescr As String) As dalDoorLabel
		Dim myDT As DataTable = Nothing
		Dim myRow As DataRow
		Dim myOb As New dalDoorLabel()
		Dim query As String
		' Uses equality, not LIKE, so whether case or trailing spaces matter depends on the
		' database.
		query = "SELECT * FROM tblDoorLabel WHERE Description=" & dalUtility.Parse(pDescr)
		Try
			myDT = dalConnectionHandler.ExecuteFetch(query)
		Catch ex As Exception
			LogManager.CreateLog("dalDoorLabelDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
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
	''' The object's id is not written; the insert sends only Description and AssosiacId.
	''' </summary>
	Public Function Insert(ByVal pDoorLabelObj As dalDoorLabel) As Int32
		Dim query As String = ""
		Dim ret As Int32 = 0
		If Not pDoorLabelObj Is Nothing Then
			query = "INSERT INTO tblDoorLabel(Description,AssosiacId) " & _
						  "VALUES (" & dalUtility.Parse(pDoorLabelObj.Description) & _
						  "," & dalUtility.Parse(pDoorLabelObj.AssosiacId) & ")"
			Try
				ret = dalConnectionHandler.ExecuteNonQuery(query)
			Catch ex As Exception
				LogManager.CreateLog("dalDoorLabelDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
			End Try
		End If
		Return ret
	End Function

	Public Function Update(ByVal pDoorLabelObj As dalDoorLabel) As Int32
		Dim query As String = ""
		Dim ret As Int32 = 0
		If Not pDoorLabelObj Is Nothing Then
			' Both columns are overwritten, so a property left as Nothing still passes through
			' dalUtility.Parse into the SET clause.
			query = "UPDATE tblDoorLabel SET " & _
					 "Description = " & dalUtility.Parse(pDoorLabelObj.Description) & _
					 ", AssosiacId = " & dalUtility.Parse(pDoorLabelObj.AssosiacId) & _
					 " WHERE id = " & CStr(pDoorLabelObj.id)
			Try
				ret = dalConnectionHandler.ExecuteNonQuery(query)
			Catch ex As Exception
				LogManager.CreateLog("dalDoorLabelDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
			End Try
		End If
		Return ret
	End Function

	''' <summary>
	''' AssosiacId is left as stored; only Description changes for the matching id.
	''' </summary>
	Public Function UpdateById(ByVal pDoorLabelObj As dalDoorLabel) As Int32
		Dim query As String = ""
		Dim ret As Int32 = 0
		If Not pDoorLabelObj Is Nothing Then
			query = "UPDATE tblDoorLabel SET " & _
					 "Description = " & dalUtility.Parse(pDoorLabelObj.Description) & " WHERE " & _
					 "id = " & CStr(pDoorLabelObj.id)
			Try
				ret = dalConnectionHandler.ExecuteNonQuery(query)
			Catch ex As Exception
				LogManager.CreateLog("dalDoorLabelDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
			End Try
		End If
		Return ret
	End Function

	Public Function Delete(ByVal pDoorLabelObj As dalDoorLabel) As Int32
		Dim query As String = ""
		Dim ret As Int32 = 0
		If Not pDoorLabelObj Is Nothing Then
			' Only id is used; an object from a not-found lookup carries id 0, so this targets id
			' 0.
			query = "Delete From tblDoorLabel where id = " & CStr(pDoorLabelObj.id)
			Try
				ret = dalConnectionHandler.ExecuteNonQuery(query)
			Catch ex As Exception
				LogManager.CreateLog("dalDoorLabelDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
			End Try
		End If
		Return ret
	End Function

End Class
