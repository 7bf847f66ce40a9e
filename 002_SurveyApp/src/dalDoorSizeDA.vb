''' <summary>
''' Reads and writes tblDoorSize rows by concatenating SQL text and running it through
''' dalConnectionHandler, logging exceptions from those calls to LogManager. The write methods take
''' a dalDoorSize, but the single-row lookups map the first matching row into a dalDoorLabel through
''' mMakeRowCurrent. GetAllList turns the table into an AssosiacId-to-Description dictionary. Write
''' methods return the ExecuteNonQuery count, or 0 when the argument is Nothing or the call throws.
''' </summary>
Public Class dalDoorSizeDA
    Public Status As utlStatus
    Sub New()
        status = New utlStatus()
    End Sub
    ''' <summary>
    ''' Description and AssosiacId are copied only when not DBNull, so NULL columns leave the
    ''' label's existing values in place.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pDoorLabel As dalDoorLabel)
        pDoorLabel.id = pRow.Item("id")
		If Not IsDBNull(pRow.Item("Description")) Then
            pDoorLabel.Description = pRow.Item("Description")
        End If
		If Not IsDBNull(pRow.Item("AssosiacId")) Then
            pDoorLabel.AssosiacId = pRow.Item("AssosiacId")
        End If
    End Sub
    Public Function GetAll() As DataTable
        Dim lDt As DataTable = Nothing
		' There is no ORDER BY, so the rows come back in whatever order the database returns them.
		Dim lStrSql As String = "SELECT * FROM tblDoorSize"
        Try
            lDt = dalConnectionHandler.ExecuteFetch(lStrSql)
        Catch ex As Exception
            LogManager.CreateLog("dalDoorSizeDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
        Return lDt
    End Function

    ''' <summary>
    ''' A duplicate AssosiacId makes Dictionary.Add throw, and the Catch then returns only the
    ''' entries added before it; for example, keys A, B, A yield A and B. A failed fetch gives an
    ''' empty dictionary, not Nothing.
    ''' </summary>
    Public Function GetAllList() As Dictionary(Of String, String)
        Dim lDt As DataTable = Nothing
        Dim lDict As New Dictionary(Of String, String)
        Dim lStrSql As String = "SELECT * FROM tblDoorSize"
        Try
            lDt = dalConnectionHandler.ExecuteFetch(lStrSql)
            If Not IsNothing(lDt) Then
                For Each lRow As DataRow In lDt.Rows
                    lDict.Add(lRow.Item("AssosiacId").ToString, lRow.Item("Description"))
                Next
            End If
        Catch ex As Exception
            LogManager.CreateLog("dalDoorSizeDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
        Return lDict
    End Function

    Public Function GetById(ByVal pId As Integer) As dalDoorLabel
        Dim lDt As DataTable = Nothing
        Dim lRow As DataRow
		Dim lDoorLabel As New dalDoorLabel
        Dim lStrSql As String = "SELECT * FROM tblDoorSize WHERE id=" & pId
        Try
            lDt = dalConnectionHandler.ExecuteFetch(lStrSql)
        Catch ex As Exception
            LogManager.CreateLog("dalDoorSizeDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try
        If status.IsOk Then
            ' When no row matches, an unfilled dalDoorLabel is returned, not Nothing.
            If lDt.Rows.Count > 0 Then
                lRow = lDt.Rows(0)
                mMakeRowCurrent(lRow, lDoorLabel)
            Else

            End If
        End If
        If status.IsOk Then
			Return lDoorLabel
        Else
            Return Nothing
        End If
    End Function

 
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalDoorLabel
        Dim lDt As DataTable = Nothing
        Dim lRow As DataRow
		Dim lDoorLabel As New dalDoorLabel
        ' The key goes through dalUtility.Parse, and with several matches only Rows(0) is mapped.
        Dim lStrSql As String = "SELECT * FROM tblDoorSize WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)
        Try
            lDt = dalConnectionHandler.ExecuteFetch(lStrSql)
        Catch ex As Exception
            LogManager.CreateLog("dalDoorSizeDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try
        If status.IsOk Then
            If lDt.Rows.Count > 0 Then
                lRow = lDt.Rows(0)
                mMakeRowCurrent(lRow, lDoorLabel)
            Else

            End If
        End If
        If status.IsOk Then
            Return lDoorLabel
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' id is not in the column list, so pDoorSizeObj.id is not written.
    ''' </summary>
    Public Function Insert(ByVal pDoorSizeObj As dalDoorSize) As Integer
        Dim lDml As String = ""
        Dim lRows As Integer = 0
        If pDoorSizeObj IsNot Nothing Then
            lDml = "INSERT INTO tblDoorSize(" &
									 "Description," &
 									 "AssosiacId) VALUES (" & dalUtility.Parse(pDoorSizeObj.Description) &
                                        "," & dalUtility.Parse(pDoorSizeObj.AssosiacId) & ")"
            Try
                lRows = dalConnectionHandler.ExecuteNonQuery(lDml)
            Catch ex As Exception
                LogManager.CreateLog("dalDoorSizeDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If
        Return lRows
    End Function
    ''' <summary>
    ''' Only Description changes; AssosiacId stays as stored, so GetAllList keys are unaffected.
    ''' </summary>
    Public Function Update(ByVal pDoorSizeObj As dalDoorSize) As Integer
        Dim lDml As String = ""
        Dim lRows As Integer = 0
        If pDoorSizeObj IsNot Nothing Then
            lDml = "UPDATE tblDoorSize SET " & _
                   "Description" & " = " & dalUtility.Parse(pDoorSizeObj.Description) & _
                   " WHERE id = " & pDoorSizeObj.id
            Try
                lRows = dalConnectionHandler.ExecuteNonQuery(lDml)
            Catch ex As Exception
                LogManager.CreateLog("dalDoorSizeDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If
        Return lRows
    End Function

    ''' <summary>
    ''' Only id is read; a Nothing argument returns 0 without touching the database.
    ''' </summary>
    Public Function Delete(ByVal pDoorSizeObj As dalDoorSize) As Integer
        Dim lDml As String = ""
        Dim lRows As Integer = 0
        If pDoorSizeObj IsNot Nothing Then
            lDml = "Delete From tblDoorSize where id = " & pDoorSizeObj.id
            Try
                lRows = dalConnectionHandler.ExecuteNonQuery(lDml)
            Catch ex As Exception
                LogManager.CreateLog("dalDoorSizeDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If
        Return lRows
    End Function

   
End Class
