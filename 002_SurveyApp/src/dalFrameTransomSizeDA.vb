Imports System.Data
Imports SurveyApp.dalUtility

''' <summary>
''' Data-access class for tblFrameTransomSize. Every method composes SQL by string concatenation,
''' runs it through the dalUtility helpers, and logs any exception to LogManager instead of
''' rethrowing it. Failures surface only as Nothing, a partial dictionary or a zero count.
''' </summary>
Public Class dalFrameTransomSizeDA
  ' ======================================================================================
  '   Class State Properties and Methods
  ' ======================================================================================
    Public Status As New utlStatus

  ''' <summary>
  ''' Fills the passed object in place from one row. Each DBNull column is skipped, so the matching
  ''' property keeps whatever it held before, which is Nothing on a new object. id is copied with no
  ''' DBNull test.
  ''' </summary>
  Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pFrameTransomSize As dalFrameTransomSize)
    Dim lFieldValue As Object
    pFrameTransomSize.id = pRow("id")
    lFieldValue = pRow("Description")
    If Not IsDBNull(lFieldValue) Then pFrameTransomSize.Description = CStr(lFieldValue)
    lFieldValue = pRow("AssosiacId")
    If Not IsDBNull(lFieldValue) Then pFrameTransomSize.AssosiacId = CStr(lFieldValue)
  End Sub
  ' CRUD =============================================================================
  ''' <summary>
  ''' Function gets all FrameTransomSize and returns a DataTable
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function GetAll() As DataTable
    Dim lDataTable As DataTable = Nothing
    Dim lSql As String = "SELECT * FROM tblFrameTransomSize"
    Try
      ' If the fetch throws, lDataTable remains Nothing and that is what the caller receives.
      lDataTable = ExecuteFetch(lSql)
    Catch eExcept As Exception
      LogManager.CreateLog("dalFrameTransomSizeA" & vbCrLf & eExcept.Message & vbCrLf & eExcept.StackTrace)
    End Try
    Return lDataTable
  End Function
  ''' <summary>
  ''' Function gets all FrameTransomSize for list returns a Dictionary
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function GetAllList() As Dictionary(Of String, String)
    Dim lDataTable As DataTable = Nothing
    ' Created up front, so the method never returns Nothing, even when the fetch fails.
    Dim lList = New Dictionary(Of String, String)()
    Dim lSql As String = "SELECT * FROM tblFrameTransomSize"

    Try
      lDataTable = ExecuteFetch(lSql)
      If Not IsNothing(lDataTable) Then
        For Each lRow As DataRow In lDataTable.Rows
          ' AssosiacId becomes the key through ToString, so NULL maps to an empty string. A
          ' duplicate key or a NULL Description throws inside the loop. The error is logged, and
          ' the entries gathered so far are returned.
          lList.Add(CStr(lRow("AssosiacId").ToString()), CStr(lRow("Description")))
        Next
      End If
    Catch eExcept As Exception
      LogManager.CreateLog("dalFrameTransomSizeDA" & vbCrLf & eExcept.Message & vbCrLf & eExcept.StackTrace)
    End Try
    Return lList
  End Function
  ''' <summary>
  ''' Returns a single FrameTransomSize based on the Primary Key
  ''' </summary>
  ''' <param name="pId"></param>
  ''' <returns>dalFrameTransomSize</returns>
  ''' <remarks></remarks>
  Public Function GetById(ByVal pId As Integer) As dalFrameTransomSize
    Dim lDataTable As DataTable = Nothing
    Dim lDataRow As DataRow
    Dim lFrameTransomSize As New dalFrameTransomSize
    ' Example: pId = 12 produces "SELECT * FROM tblFrameTransomSize WHERE id=12", with no quoting
    ' because the value is an Integer.
    Dim lsql As String = "SELECT * FROM tblFrameTransomSize WHERE id=" & pId
    Try
      lDataTable = ExecuteFetch(lsql)
    Catch eExcept As Exception
      LogManager.CreateLog("dalFrameTransomSizeDA" & vbCrLf & eExcept.Message & vbCrLf & eExcept.StackTrace)
      Return Nothing
    End Try
    ' Guards against a fetch that returns Nothing without throwing. Without this line, the
    ' Rows.Count test below would raise a NullReferenceException outside the Try.
    If IsNothing(lDataTable) Then Return Nothing
    If Status.IsOk Then
      ' No matching row leaves the new object blank (id 0). It is still returned, so callers must
      ' inspect id to tell "not found" from a real record.
      If lDataTable.Rows.Count > 0 Then
        ' Only the first matching row is copied.
        lDataRow = lDataTable.Rows(0)
        mMakeRowCurrent(lDataRow, lFrameTransomSize)
      Else
      End If
    End If
    If Status.IsOk Then Return lFrameTransomSize
    Return Nothing
  End Function
  ''' <summary>
  ''' Returns a single FrameTransomSize based on the AssosiacId
  ''' </summary>
  ''' <param name="pAssosiacId"></param>
  ''' <returns>dalFrameTransomSize</returns>
  ''' <remarks></remarks>
  Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalFrameTransomSize
    Dim lDataTable As DataTable = Nothing
    Dim lDataRow As DataRow
    Dim lFrameTransomSize As New dalFrameTransomSize
    ' The string argument is passed through Parse before concatenation. The rest mirrors GetById,
    ' including the Nothing guard and the blank object when nothing matches.
    Dim lsql As String = "SELECT * FROM tblFrameTransomSize WHERE AssosiacId=" & Parse(pAssosiacId)
    Try
      lDataTable = ExecuteFetch(lsql)
    Catch eExcept As Exception
      LogManager.CreateLog("dalFrameTransomSizeDA" & vbCrLf & eExcept.Message & vbCrLf & eExcept.StackTrace)
      Return Nothing
    End Try
    If IsNothing(lDataTable) Then Return Nothing
    If Status.IsOk Then
      If lDataTable.Rows.Count > 0 Then
        lDataRow = lDataTable.Rows(0)
        mMakeRowCurrent(lDataRow, lFrameTransomSize)
      Else
      End If
    End If
    If Status.IsOk Then Return lFrameTransomSize
    Return Nothing
  End Function
  ''' <summary>
  ''' Inserts a New FrameTransomSize and return the insert count
  ''' </summary>
  ''' <param name="pFrameTransomSizeObj"></param>
  ''' <returns>Integer</returns>
  ''' <remarks></remarks>
  Public Function Insert(ByVal pFrameTransomSizeObj As dalFrameTransomSize) As Integer
    Dim lInsertCount As Integer = 0
    Dim lsql As String = ""
    If Not (pFrameTransomSizeObj Is Nothing) Then
      ' id is omitted from the column list. The statement supplies only Description and
      ' AssosiacId.
      lsql = "INSERT INTO tblFrameTransomSize (Description,AssosiacId) " _
           & "VALUES (" & Parse(pFrameTransomSizeObj.Description) & "," & Parse(pFrameTransomSizeObj.AssosiacId) & ")"
      Try
        ' A Nothing argument or a logged exception both leave the count at its initial 0.
        lInsertCount = ExecuteNonQuery(lsql)
      Catch eExcept As Exception
        LogManager.CreateLog("dalFrameTransomSizeDA" & vbCrLf & eExcept.Message & vbCrLf & eExcept.StackTrace)
      End Try
    End If
    Return lInsertCount
  End Function
  ''' <summary>
  ''' Updates a FrameTransomSize and return the update count
  ''' </summary>
  ''' <param name="pFrameTransomSizeObj"></param>
  ''' <returns>Integer</returns>
  ''' <remarks></remarks>
  Public Function Update(ByVal pFrameTransomSizeObj As dalFrameTransomSize) As Integer
    Dim lUpdateCount As Integer = 0
    Dim lsql As String = ""
    If Not (pFrameTransomSizeObj Is Nothing) Then
      ' Overwrites Description and AssosiacId on the row selected by id. id is never modified.
      lsql = "UPDATE tblFrameTransomSize SET Description = " & Parse(pFrameTransomSizeObj.Description) _
           & ", AssosiacId = " & Parse(pFrameTransomSizeObj.AssosiacId) _
           & "WHERE id = " & pFrameTransomSizeObj.id
      Try
        lUpdateCount = ExecuteNonQuery(lsql)
      Catch eExcept As Exception
        LogManager.CreateLog("dalFrameTransomSizeDA" & vbCrLf & eExcept.Message & vbCrLf & eExcept.StackTrace)
      End Try
    End If
    Return lUpdateCount
  End Function
  ''' <summary>
  ''' Updates the Description of a FrameTransomSize and return the update count
  ''' </summary>
  ''' <param name="pFrameTransomSizeObj"></param>
  ''' <returns>Integer</returns>
  ''' <remarks></remarks>
  Public Function UpdateById(ByVal pFrameTransomSizeObj As dalFrameTransomSize) As Integer
    Dim lUpdateCount As Integer = 0
    Dim lsql As String = ""
    If Not (pFrameTransomSizeObj Is Nothing) Then
      ' Narrower than Update: only Description is written, and the stored AssosiacId is kept.
      lsql = "UPDATE tblFrameTransomSize SET Description = " & Parse(pFrameTransomSizeObj.Description) & " WHERE id = " & pFrameTransomSizeObj.id
      Try
        lUpdateCount = ExecuteNonQuery(lsql)
      Catch eExcept As Exception
        LogManager.CreateLog("dalFrameTransomSizeDA" & vbCrLf & eExcept.Message & vbCrLf & eExcept.StackTrace)
      End Try
    End If
    Return lUpdateCount
  End Function
  ''' <summary>
  ''' Deletes a FrameTransomSize and return the delete count
  ''' </summary>
  ''' <param name="pFrameTransomSizeObj"></param>
  ''' <returns>Integer</returns>
  ''' <remarks></remarks>
  Public Function Delete(ByVal pFrameTransomSizeObj As dalFrameTransomSize) As Integer
    Dim lDeleteCount As Integer = 0
    Dim lsql As String = ""
    If Not (pFrameTransomSizeObj Is Nothing) Then
      ' Deletion uses the id property alone, and other properties are ignored.
      lsql = "Delete From tblFrameTransomSize where id = " & pFrameTransomSizeObj.id
      Try
        lDeleteCount = ExecuteNonQuery(lsql)
      Catch eExcept As Exception
        LogManager.CreateLog("dalFrameTransomSizeDA" & vbCrLf & eExcept.Message & vbCrLf & eExcept.StackTrace)
      End Try
    End If
    Return lDeleteCount
  End Function
End Class
