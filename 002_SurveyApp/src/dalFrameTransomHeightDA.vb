Imports System.Data
Imports SurveyApp.dalUtility

''' <summary>
''' Each public method builds one SQL string for tblFrameTransomHeight and runs it through
''' ExecuteFetch or ExecuteNonQuery. Any exception is written to LogManager and not rethrown, so
''' callers learn of a failure only from a Nothing, empty or zero result.
''' </summary>
Public Class dalFrameTransomHeightDA
  ' ======================================================================================
  '   Class State Properties and Methods
  ' ======================================================================================
    Public Status As New utlStatus

  ''' <summary>
  ''' Copies one fetched row into an existing object in place. A column holding DBNull leaves its
  ''' property untouched, so on a freshly created object it stays Nothing. The id column is assigned
  ''' without a DBNull test, so a null id would throw here.
  ''' </summary>
  Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pFrameTransomHeight As dalFrameTransomHeight)
    Dim lFieldValue As Object
    pFrameTransomHeight.id = pRow("id")
    lFieldValue = pRow("Description")
    If Not IsDBNull(lFieldValue) Then pFrameTransomHeight.Description = CStr(lFieldValue)
    lFieldValue = pRow("AssosiacId")
    If Not IsDBNull(lFieldValue) Then pFrameTransomHeight.AssosiacId = CStr(lFieldValue)
  End Sub
  ' CRUD =============================================================================
  ''' <summary>
  ''' Function gets all FrameTransomHeight and returns a DataTable
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function GetAll() As DataTable
    Dim lDataTable As DataTable = Nothing
    Dim lSql As String = "SELECT * FROM tblFrameTransomHeight"
    Try
      ' On failure the exception is logged and lDataTable stays Nothing, so callers must test for
      ' Nothing as well as for an empty table.
      lDataTable = ExecuteFetch(lSql)
    Catch eExcept As Exception
      LogManager.CreateLog("dalFrameTransomHeightA" & vbCrLf & eExcept.Message & vbCrLf & eExcept.StackTrace)
    End Try
    Return lDataTable
  End Function
  ''' <summary>
  ''' Function gets all FrameTransomHeight for list returns a Dictionary
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function GetAllList() As Dictionary(Of String, String)
    Dim lDataTable As DataTable = Nothing
    ' The dictionary is created before the Try, so even a failed fetch returns an object rather
    ' than Nothing.
    Dim lList = New Dictionary(Of String, String)()
    Dim lSql As String = "SELECT * FROM tblFrameTransomHeight"

    Try
      lDataTable = ExecuteFetch(lSql)
      If Not IsNothing(lDataTable) Then
        For Each lRow As DataRow In lDataTable.Rows
          ' Keys come from AssosiacId via ToString, so a NULL AssosiacId becomes an empty-string
          ' key. A repeated key makes Add throw, and CStr throws on a NULL Description. Either way
          ' the catch logs the error and the method returns only the entries added before that
          ' row.
          lList.Add(CStr(lRow("AssosiacId").ToString()), CStr(lRow("Description")))
        Next
      End If
    Catch eExcept As Exception
      LogManager.CreateLog("dalFrameTransomHeightDA" & vbCrLf & eExcept.Message & vbCrLf & eExcept.StackTrace)
    End Try
    Return lList
  End Function
  ''' <summary>
  ''' Returns a single FrameTransomHeight based on the Primary Key
  ''' </summary>
  ''' <param name="pId"></param>
  ''' <returns>dalFrameTransomHeight</returns>
  ''' <remarks></remarks>
  Public Function GetById(ByVal pId As Integer) As dalFrameTransomHeight
    Dim lDataTable As DataTable = Nothing
    Dim lDataRow As DataRow
    Dim lFrameTransomHeight As New dalFrameTransomHeight
    ' The integer is joined without quotes. For example, pId = 7 gives "SELECT * FROM
    ' tblFrameTransomHeight WHERE id=7".
    Dim lsql As String = "SELECT * FROM tblFrameTransomHeight WHERE id=" & pId
    Try
      lDataTable = ExecuteFetch(lsql)
    Catch eExcept As Exception
      LogManager.CreateLog("dalFrameTransomHeightDA" & vbCrLf & eExcept.Message & vbCrLf & eExcept.StackTrace)
      ' A failed fetch returns Nothing at once and never reaches the Status checks.
      Return Nothing
    End Try
    If Status.IsOk Then
      ' When no row matches, nothing is copied, and the new object is still returned with id 0 and
      ' Nothing strings. A non-Nothing result therefore does not prove a match, and callers should
      ' check id.
      If lDataTable.Rows.Count > 0 Then
        ' Only the first row is used, even if several match.
        lDataRow = lDataTable.Rows(0)
        mMakeRowCurrent(lDataRow, lFrameTransomHeight)
      Else
      End If
    End If
    If Status.IsOk Then Return lFrameTransomHeight
    Return Nothing
  End Function
  ''' <summary>
  ''' Returns a single FrameTransomHeight based on the AssosiacId
  ''' </summary>
  ''' <param name="pAssosiacId"></param>
  ''' <returns>dalFrameTransomHeight</returns>
  ''' <remarks></remarks>
  Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalFrameTransomHeight
    Dim lDataTable As DataTable = Nothing
    Dim lDataRow As DataRow
    Dim lFrameTransomHeight As New dalFrameTransomHeight
    ' The text value goes through Parse from dalUtility before it is joined into the WHERE clause.
    ' Results follow the same rules as GetById: Nothing on a logged error, and a blank object when
    ' no row matches.
    Dim lsql As String = "SELECT * FROM tblFrameTransomHeight WHERE AssosiacId=" & Parse(pAssosiacId)
    Try
      lDataTable = ExecuteFetch(lsql)
    Catch eExcept As Exception
      LogManager.CreateLog("dalFrameTransomHeightDA" & vbCrLf & eExcept.Message & vbCrLf & eExcept.StackTrace)
      Return Nothing
    End Try
    If Status.IsOk Then
      If lDataTable.Rows.Count > 0 Then
        lDataRow = lDataTable.Rows(0)
        mMakeRowCurrent(lDataRow, lFrameTransomHeight)
      Else
      End If
    End If
    If Status.IsOk Then Return lFrameTransomHeight
    Return Nothing
  End Function
  ''' <summary>
  ''' Inserts a New FrameTransomHeight and return the insert count
  ''' </summary>
  ''' <param name="pFrameTransomHeightObj"></param>
  ''' <returns>Integer</returns>
  ''' <remarks></remarks>
  Public Function Insert(ByVal pFrameTransomHeightObj As dalFrameTransomHeight) As Integer
    Dim lInsertCount As Integer = 0
    Dim lsql As String = ""
    If Not (pFrameTransomHeightObj Is Nothing) Then
      ' The id property is not part of the statement. Only Description and AssosiacId are written,
      ' each passed through Parse.
      lsql = "INSERT INTO tblFrameTransomHeight (Description,AssosiacId) " _
           & "VALUES (" & Parse(pFrameTransomHeightObj.Description) & "," & Parse(pFrameTransomHeightObj.AssosiacId) & ")"
      Try
        ' The result stays 0 when the object is Nothing or the statement throws, so 0 covers both
        ' "nothing to insert" and "failed".
        lInsertCount = ExecuteNonQuery(lsql)
      Catch eExcept As Exception
        LogManager.CreateLog("dalFrameTransomHeightDA" & vbCrLf & eExcept.Message & vbCrLf & eExcept.StackTrace)
      End Try
    End If
    Return lInsertCount
  End Function
  ''' <summary>
  ''' Updates a FrameTransomHeight and return the update count
  ''' </summary>
  ''' <param name="pFrameTransomHeightObj"></param>
  ''' <returns>Integer</returns>
  ''' <remarks></remarks>
  Public Function Update(ByVal pFrameTransomHeightObj As dalFrameTransomHeight) As Integer
    Dim lUpdateCount As Integer = 0
    Dim lsql As String = ""
    If Not (pFrameTransomHeightObj Is Nothing) Then
      ' Rewrites both text columns of the row whose id matches the object. The id itself is only
      ' used to select the row and is never changed.
      lsql = "UPDATE tblFrameTransomHeight SET Description = " & Parse(pFrameTransomHeightObj.Description) _
           & ", AssosiacId = " & Parse(pFrameTransomHeightObj.AssosiacId) _
           & "WHERE id = " & pFrameTransomHeightObj.id
      Try
        lUpdateCount = ExecuteNonQuery(lsql)
      Catch eExcept As Exception
        LogManager.CreateLog("dalFrameTransomHeightDA" & vbCrLf & eExcept.Message & vbCrLf & eExcept.StackTrace)
      End Try
    End If
    Return lUpdateCount
  End Function
  ''' <summary>
  ''' Updates the Description of a FrameTransomHeight and return the update count
  ''' </summary>
  ''' <param name="pFrameTransomHeightObj"></param>
  ''' <returns>Integer</returns>
  ''' <remarks></remarks>
  Public Function UpdateById(ByVal pFrameTransomHeightObj As dalFrameTransomHeight) As Integer
    Dim lUpdateCount As Integer = 0
    Dim lsql As String = ""
    If Not (pFrameTransomHeightObj Is Nothing) Then
      ' Changes only Description. AssosiacId keeps its stored value whatever the object holds.
      lsql = "UPDATE tblFrameTransomHeight SET Description = " & Parse(pFrameTransomHeightObj.Description) & " WHERE id = " & pFrameTransomHeightObj.id
      Try
        lUpdateCount = ExecuteNonQuery(lsql)
      Catch eExcept As Exception
        LogManager.CreateLog("dalFrameTransomHeightDA" & vbCrLf & eExcept.Message & vbCrLf & eExcept.StackTrace)
      End Try
    End If
    Return lUpdateCount
  End Function
  ''' <summary>
  ''' Deletes a FrameTransomHeight and return the delete count
  ''' </summary>
  ''' <param name="pFrameTransomHeightObj"></param>
  ''' <returns>Integer</returns>
  ''' <remarks></remarks>
  Public Function Delete(ByVal pFrameTransomHeightObj As dalFrameTransomHeight) As Integer
    Dim lDeleteCount As Integer = 0
    Dim lsql As String = ""
    If Not (pFrameTransomHeightObj Is Nothing) Then
      ' Only the id property is read, so an object carrying just the key is enough to delete a
      ' row.
      lsql = "Delete From tblFrameTransomHeight where id = " & pFrameTransomHeightObj.id
      Try
        lDeleteCount = ExecuteNonQuery(lsql)
      Catch eExcept As Exception
        LogManager.CreateLog("dalFrameTransomHeightDA" & vbCrLf & eExcept.Message & vbCrLf & eExcept.StackTrace)
      End Try
    End If
    Return lDeleteCount
  End Function
End Class
