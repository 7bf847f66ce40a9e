' Reads and writes tblDoorHeight rows as dalDoorHeight objects, and can also return all rows as an
' AssosiacId-to-Description dictionary. SQL is built as strings and run through
' dalConnectionHandler; exceptions are logged via LogManager and swallowed. Unlike the other door
' DA classes, the single-row lookups do not return Nothing when the fetch throws. Instead they
' skip the Nothing table and, if Status is ok, hand back a blank object with id 0. Update here
' changes Description only.
Imports System.Data.SqlClient
Imports WizardBase

Public Class dalDoorHeightDA

	''' <summary>
	''' Only the lookups read this; no method here changes it after the constructor.
	''' </summary>
	Public Status As utlStatus

	Sub New()
		Status = New utlStatus()
	End Sub

	''' <summary>
	''' A NULL Description or AssosiacId leaves the property at its current value; id is converted
	''' with no NULL check.
	''' </summary>
	Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pDoorLabel As dalDoorHeight)
		pDoorLabel.id = pRow("id")
		If Not IsDBNull(pRow("Description")) Then
            pDoorLabel.Description = pRow("Description")
        End If
        If Not IsDBNull(pRow("AssosiacId")) Then
            pDoorLabel.AssosiacId = pRow("AssosiacId")
        End If
    End Sub

    ''' <summary>
    ''' Returns Nothing when the fetch throws.
    ''' </summary>
    Public Function GetAll() As DataTable
        Dim myDT As DataTable = Nothing
        Dim query As String
        query = "SELECT * FROM tblDoorHeight"
        Try
            myDT = dalConnectionHandler.ExecuteFetch(query)
        Catch ex As Exception
            LogManager.CreateLog("dalDoorHeightDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
        End Try
        Return myDT
    End Function

    ''' <summary>
    ''' Never returns Nothing: on any failure the dictionary holds whatever rows were added before
    ''' the exception.
    ''' </summary>
    Public Function GetAllList() As Dictionary(Of String, String)
        Dim lstDoorHeights As Dictionary(Of String, String) = New Dictionary(Of String, String)
        Dim myDT As DataTable = Nothing
        Dim myRow As DataRow
        Dim query As String
        query = "SELECT * FROM tblDoorHeight "
        Try
            myDT = dalConnectionHandler.ExecuteFetch(query)
            If Not IsNothing(myDT) Then
                For Each myRow In myDT.Rows
                    ' A duplicate AssosiacId makes Add throw, and a NULL Description cannot
                    ' convert to String; either one ends the loop through the Catch, leaving a
                    ' partly filled dictionary.
                    lstDoorHeights.Add(myRow.Item("AssosiacId").ToString, myRow.Item("Description"))
                Next
            End If
        Catch ex As Exception
            LogManager.CreateLog("dalDoorHeightDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
        End Try
        Return lstDoorHeights
    End Function

    Public Function GetById(ByVal pId As Int32) As dalDoorHeight
		Dim myDT As DataTable = Nothing
		Dim myRow As DataRow
		Dim myOb As New dalDoorHeight()
		Dim query As String
		query = "SELECT * FROM tblDoorHeight WHERE id=" & CStr(pId)
		Try
			myDT = dalConnectionHandler.ExecuteFetch(query)
		Catch ex As Exception
			LogManager.CreateLog("dalDoorHeightDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
		End Try
		If Me.Status.IsOk Then
			' The IsNothing test stands in for a Return in the Catch: a failed fetch falls through
			' here and yields an empty object rather than Nothing.
			If Not IsNothing(myDT) AndAlso myDT.Rows.Count > 0 Then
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
	''' Exact match on AssosiacId; only the first returned row is used.
	''' </summary>
	Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalDoorHeight
		Dim myDT As DataTable = Nothing
		Dim myRow As DataRow
		Dim myOb As New dalDoorHeight()
		Dim query As String
		query = "SELECT * FROM tblDoorHeight WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)
		Try
			myDT = dalConnectionHandler.ExecuteFetch(query)
		Catch ex As Exception
			LogManager.CreateLog("dalDoorHeightDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
		End Try
		If Me.Status.IsOk Then
			If Not IsNothing(myDT) AndAlso myDT.Rows.Count > 0 Then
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

	Public Function GetByDescription(ByVal pDescr As String) As dalDoorHeight
		Dim myDT As DataTable = Nothing
		Dim myRow As DataRow
		Dim myOb As New dalDoorHeight()
		Dim query As String
        ' Wrapping the text in % makes this a substring match; for example, "Std" becomes "%Std%"
        ' and matches "Standard". Any % or _ the caller passes also acts as a wildcard, and only
        ' the first matching row is mapped.
        pDescr = "%" & pDescr & "%"
        query = "SELECT * FROM tblDoorHeight WHERE Description like " & dalUtility.Parse(pDescr)
        Try
            myDT = dalConnectionHandler.ExecuteFetch(query)
        Catch ex As Exception
            LogManager.CreateLog("dalDoorHeightDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
        End Try
        If Me.Status.IsOk Then
            If Not IsNothing(myDT) AndAlso myDT.Rows.Count > 0 Then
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
    ''' Inserts Description and AssosiacId; returns 0 when the object is Nothing or the call throws.
    ''' </summary>
    Public Function Insert(ByVal pDoorHeightObj As dalDoorHeight) As Int32

        Dim query As String = ""
        Dim ret As Int32 = 0

        If Not pDoorHeightObj Is Nothing Then
            query = "INSERT INTO tblDoorHeight(Description,AssosiacId) " & _
                          "VALUES (" & dalUtility.Parse(pDoorHeightObj.Description) & _
                          "," & dalUtility.Parse(pDoorHeightObj.AssosiacId) & ")"
            Try
                ret = dalConnectionHandler.ExecuteNonQuery(query)
            Catch ex As Exception
                LogManager.CreateLog("dalDoorHeightDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
            End Try
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Only Description is written and AssosiacId stays as stored, so this behaves like UpdateById
    ''' in the other DA classes rather than like their Update.
    ''' </summary>
    Public Function Update(ByVal pDoorHeightObj As dalDoorHeight) As Int32
        Dim query As String = ""
        Dim ret As Int32 = 0
        If Not pDoorHeightObj Is Nothing Then
            query = "UPDATE tblDoorHeight SET " & _
                     "Description = " & dalUtility.Parse(pDoorHeightObj.Description) & _
                     " WHERE id = " & CStr(pDoorHeightObj.id)
            Try
                ret = dalConnectionHandler.ExecuteNonQuery(query)
            Catch ex As Exception
                LogManager.CreateLog("dalDoorHeightDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
            End Try
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Deletes by id only.
    ''' </summary>
    Public Function Delete(ByVal pDoorHeightObj As dalDoorHeight) As Int32
        Dim query As String = ""
        Dim ret As Int32 = 0
        If Not pDoorHeightObj Is Nothing Then
            query = "Delete From tblDoorHeight where id = " & CStr(pDoorHeightObj.id)
            Try
                ret = dalConnectionHandler.ExecuteNonQuery(query)
            Catch ex As Exception
                LogManager.CreateLog("dalDoorHeightDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
            End Try
        End If
        Return ret
    End Function

End Class
