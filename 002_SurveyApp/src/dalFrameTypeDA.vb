Imports System.Data
Imports SurveyApp.dalUtility

''' <summary>
''' Reads and writes tblFrameType rows through ExecuteFetch and ExecuteNonQuery from dalUtility.
''' Each method catches any exception, logs it to LogManager, and reports failure only as Nothing or
''' a zero count. Lookups by id, AssosiacId or Description all share one row-copy routine.
''' </summary>
Public Class dalFrameTypeDA
  ' ======================================================================================
  '   Class State Properties and Methods
  ' ======================================================================================
    Public Status As New utlStatus

  ''' <summary>
  ''' Copies id, then Description and AssosiacId when they are not DBNull, into the supplied object
  ''' in place. Null columns leave properties untouched, so they stay Nothing on a new object.
  ''' </summary>
  Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pFrameType As dalFrameType)
    Dim lFieldValue As Object
    pFrameType.id = pRow("id")
    lFieldValue = pRow("Description")
    If Not IsDBNull(lFieldValue) Then pFrameType.Description = CStr(lFieldValue)
    lFieldValue = pRow("AssosiacId")
    If Not IsDBNull(lFieldValue) Then pFrameType.AssosiacId = CStr(lFieldValue)
  End Sub
  ' CRUD =============================================================================
  ''' <summary>
  ''' Function gets all FrameType and returns a DataTable
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function GetAll() As DataTable
    Dim lDataTable As DataTable = Nothing
    Dim lSql As String = "SELECT * FROM tblFrameType"
    Try
      ' A thrown error leaves lDataTable as Nothing, which is then returned to the caller.
      lDataTable = ExecuteFetch(lSql)
    Catch eExcept As Exception
      LogManager.CreateLog("dalFrameTypeDA" & vbCrLf & eExcept.Message & vbCrLf & eExcept.StackTrace)
    End Try
    Return lDataTable
  End Function
  ''' <summary>
  ''' Returns a single FrameType based on the Primary Key
  ''' </summary>
  ''' <param name="pId"></param>
  ''' <returns>dalFrameType</returns>
  ''' <remarks></remarks>
  Public Function GetById(ByVal pId As Integer) As dalFrameType
    Dim lDataTable As DataTable = Nothing
    Dim lDataRow As DataRow
    Dim lFrameType As New dalFrameType
    ' For pId = 3 the query is "SELECT * FROM tblFrameType WHERE id=3".
    Dim lsql As String = "SELECT * FROM tblFrameType WHERE id=" & pId
    Try
      lDataTable = ExecuteFetch(lsql)
    Catch eExcept As Exception
      LogManager.CreateLog("dalFrameTypeDA" & vbCrLf & eExcept.Message & vbCrLf & eExcept.StackTrace)
      ' Errors return Nothing immediately, bypassing the Status checks.
      Return Nothing
    End Try
    If Status.IsOk Then
      ' With no rows, the object is returned unfilled (id 0), so callers need to check id to
      ' detect "not found".
      If lDataTable.Rows.Count > 0 Then
        lDataRow = lDataTable.Rows(0)
        mMakeRowCurrent(lDataRow, lFrameType)
      Else
      End If
    End If
    If Status.IsOk Then Return lFrameType
    Return Nothing
  End Function
  ''' <summary>
  ''' Returns a single FrameType based on the AssosiacId
  ''' </summary>
  ''' <param name="pAssosiacId"></param>
  ''' <returns>dalFrameType</returns>
  ''' <remarks></remarks>
  Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalFrameType
    Dim lDataTable As DataTable = Nothing
    Dim lDataRow As DataRow
    Dim lFrameType As New dalFrameType
    ' The argument goes through Parse before being joined into the WHERE clause. The result rules
    ' match GetById.
    Dim lsql As String = "SELECT * FROM tblFrameType WHERE AssosiacId=" & Parse(pAssosiacId)
    Try
      lDataTable = ExecuteFetch(lsql)
    Catch eExcept As Exception
      LogManager.CreateLog("dalFrameTypeDA" & vbCrLf & eExcept.Message & vbCrLf & eExcept.StackTrace)
      Return Nothing
    End Try
    If Status.IsOk Then
      If lDataTable.Rows.Count > 0 Then
        lDataRow = lDataTable.Rows(0)
        mMakeRowCurrent(lDataRow, lFrameType)
      Else
      End If
    End If
    If Status.IsOk Then Return lFrameType
    Return Nothing
  End Function
  ''' <summary>
  ''' Returns a single FrameType based on the Description
  ''' </summary>
  ''' <param name="pDescription"></param>
  ''' <returns>dalFrameType</returns>
  ''' <remarks></remarks>
  Public Function GetByDescription(ByVal pDescription As String) As dalFrameType
    Dim lDataTable As DataTable = Nothing
    Dim lDataRow As DataRow
    Dim lFrameType As New dalFrameType
    ' Matches on the full Description text after Parse. If several rows share a description, only
    ' the first returned row is copied. No match yields a blank object, and an error yields
    ' Nothing.
    Dim lsql As String = "SELECT * FROM tblFrameType WHERE Description=" & Parse(pDescription)
    Try
      lDataTable = ExecuteFetch(lsql)
    Catch eExcept As Exception
      LogManager.CreateLog("dalFrameTypeDA" & vbCrLf & eExcept.Message & vbCrLf & eExcept.StackTrace)
      Return Nothing
    End Try
    If Status.IsOk Then
      If lDataTable.Rows.Count > 0 Then
        lDataRow = lDataTable.Rows(0)
        mMakeRowCurrent(lDataRow, lFrameType)
      Else
      End If
    End If
    If Status.IsOk Then Return lFrameType
    Return Nothing
  End Function

  ''' <summary>
  ''' Inserts a New FrameType and return the insert count
  ''' </summary>
  ''' <param name="pFrameTypeObj"></param>
  ''' <returns>Integer</returns>
  ''' <remarks></remarks>
  Public Function Insert(ByVal pFrameTypeObj As dalFrameType) As Integer
    Dim lInsertCount As Integer = 0
    Dim lsql As String = ""
    If Not (pFrameTypeObj Is Nothing) Then
      ' Only Description and AssosiacId are inserted, and id is not supplied.
      lsql = "INSERT INTO tblFrameType(Description,AssosiacId) " _
           & "VALUES (" & Parse(pFrameTypeObj.Description) & "," & Parse(pFrameTypeObj.AssosiacId) & ")"
      Try
        ' The count stays 0 when the object is Nothing or the statement throws.
        lInsertCount = ExecuteNonQuery(lsql)
      Catch eExcept As Exception
        LogManager.CreateLog("dalFrameTypeDA" & vbCrLf & eExcept.Message & vbCrLf & eExcept.StackTrace)
      End Try
    End If
    Return lInsertCount
  End Function
  ''' <summary>
  ''' Updates a FrameType and return the update count
  ''' </summary>
  ''' <param name="pFrameTypeObj"></param>
  ''' <returns>Integer</returns>
  ''' <remarks></remarks>
  Public Function Update(ByVal pFrameTypeObj As dalFrameType) As Integer
    Dim lUpdateCount As Integer = 0
    Dim lsql As String = ""
    If Not (pFrameTypeObj Is Nothing) Then
      ' Sets both text columns on the row whose id equals the object's id. The key is never
      ' changed.
      lsql = "UPDATE tblFrameType SET Description = " & Parse(pFrameTypeObj.Description) _
           & ", AssosiacId = " & Parse(pFrameTypeObj.AssosiacId) _
           & "WHERE id = " & pFrameTypeObj.id
      Try
        lUpdateCount = ExecuteNonQuery(lsql)
      Catch eExcept As Exception
        LogManager.CreateLog("dalFrameTypeDA" & vbCrLf & eExcept.Message & vbCrLf & eExcept.StackTrace)
      End Try
    End If
    Return lUpdateCount
  End Function
  ''' <summary>
  ''' Updates the Description of a FrameType and return the update count
  ''' </summary>
  ''' <param name="pFrameTypeObj"></param>
  ''' <returns>Integer</returns>
  ''' <remarks></remarks>
  Public Function UpdateById(ByVal pFrameTypeObj As dalFrameType) As Integer
    Dim lUpdateCount As Integer = 0
    Dim lsql As String = ""
    If Not (pFrameTypeObj Is Nothing) Then
      ' Updates Description only, and the stored AssosiacId is left as it was.
      lsql = "UPDATE tblFrameType SET Description = " & Parse(pFrameTypeObj.Description) &
             " WHERE id = " & pFrameTypeObj.id
      Try
        lUpdateCount = ExecuteNonQuery(lsql)
      Catch eExcept As Exception
        LogManager.CreateLog("dalFrameTypeDA" & vbCrLf & eExcept.Message & vbCrLf & eExcept.StackTrace)
      End Try
    End If
    Return lUpdateCount
  End Function
  ''' <summary>
  ''' Deletes a FrameType and return the delete count
  ''' </summary>
  ''' <param name="pFrameTypeObj"></param>
  ''' <returns>Integer</returns>
  ''' <remarks></remarks>
  Public Function Delete(ByVal pFrameTypeObj As dalFrameType) As Integer
    Dim lDeleteCount As Integer = 0
    Dim lsql As String = ""
    If Not (pFrameTypeObj Is Nothing) Then
      ' Only the id property decides which row is deleted.
      lsql = "Delete From tblFrameType where id = " & pFrameTypeObj.id
      Try
        lDeleteCount = ExecuteNonQuery(lsql)
      Catch eExcept As Exception
        LogManager.CreateLog("dalFrameTypeDA" & vbCrLf & eExcept.Message & vbCrLf & eExcept.StackTrace)
      End Try
    End If
    Return lDeleteCount
  End Function
End Class
