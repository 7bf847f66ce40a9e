' Reads and writes tblFrameMaterial rows through dalConnectionHandler, converting between DataRows
' and dalFrameMaterial objects. Queries are built by concatenating SQL text, with text values
' passed through dalUtility.Parse and ids appended as numbers. Exceptions are logged with
' LogManager and not rethrown. Lookups by id, AssosiacId or Description fetch, check the shared
' Status.IsOk and fill a new object from the first row via mMakeRowCurrent, while GetAll returns
' the whole table sorted by Description.
Imports System.Data.OleDb

Public Class dalFrameMaterialDA
    ''' <summary>
    ''' Only the lookup methods read this, through IsOk; nothing in this class changes it.
    ''' </summary>
    Public Status As New utlStatus


    ''' <summary>
    ''' Copies id unconditionally and each text column only when it is not DBNull. A null
    ''' Description or AssosiacId therefore leaves that property at Nothing on a fresh object.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pFrameMaterial As dalFrameMaterial)
        pFrameMaterial.id = pRow.Item("id")
        If Not IsDBNull(pRow.Item("Description")) Then
            pFrameMaterial.Description = pRow.Item("Description")
        End If
        If Not IsDBNull(pRow.Item("AssosiacId")) Then
            pFrameMaterial.AssosiacId = pRow.Item("AssosiacId")
        End If
    End Sub

    ''' <summary>
    ''' Unlike the lookups, this orders by Description, so lists built from it come out sorted by
    ''' that column. Nothing is returned if the fetch throws, because dt is never assigned.
    ''' </summary>
    Public Function GetAll() As DataTable
        Dim dt As DataTable = Nothing

        Dim strSQL As String = "SELECT * " & _
                               "FROM tblFrameMaterial order by Description"
        Try
            dt = dalConnectionHandler.ExecuteFetch(strSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalFrameMaterialDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Only the first matching row is used. If the fetch throws, the error is logged and Nothing is
    ''' returned.
    ''' </summary>
    Public Function GetById(ByVal pId As Integer) As dalFrameMaterial
        Dim dt As DataTable = Nothing
        Dim dr As DataRow
        Dim FrameMaterialObj As New dalFrameMaterial
        ' pId 3 becomes WHERE id=3.
        Dim strSQL As String = "SELECT * " & _
                               "FROM tblFrameMaterial " & _
                               "WHERE id=" & pId
        Try
            dt = dalConnectionHandler.ExecuteFetch(strSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalFrameMaterialDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try
        ' After a successful fetch, whether the object or Nothing is returned depends only on
        ' Status.IsOk. With no matching
        ' row the caller still gets the unfilled object, with id 0.
        If Status.IsOk Then
            If dt.Rows.Count() > 0 Then
                dr = dt.Rows(0)
                mMakeRowCurrent(dr, FrameMaterialObj)
            Else
                'Record Not Found
            End If
        End If
        If Status.IsOk Then
            Return FrameMaterialObj
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Mirrors GetById but is keyed on AssosiacId. An empty or Nothing key is not checked here and
    ''' goes straight to dalUtility.Parse and the query.
    ''' </summary>
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalFrameMaterial
        Dim dt As DataTable = Nothing
        Dim dr As DataRow
        Dim FrameMaterialObj As New dalFrameMaterial
        Dim strSQL As String = "SELECT * " & _
                               "FROM tblFrameMaterial " & _
                               "WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)
        Try
            dt = dalConnectionHandler.ExecuteFetch(strSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalFrameMaterialDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try
        If Status.IsOk Then
            If dt.Rows.Count() > 0 Then
                dr = dt.Rows(0)
                mMakeRowCurrent(dr, FrameMaterialObj)
            Else
                'Record Not Found
            End If
        End If
        If Status.IsOk Then
            Return FrameMaterialObj
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Keyed on Description. If several rows match, only the first one returned is mapped, and the
    ''' query sets no order among them.
    ''' </summary>
    Public Function GetByDescription(ByVal pDescr As String) As dalFrameMaterial
        Dim dt As DataTable = Nothing
        Dim dr As DataRow
        Dim FrameMaterialObj As New dalFrameMaterial
        Dim strSQL As String = "SELECT * " & _
                               "FROM tblFrameMaterial " & _
                               "WHERE Description=" & dalUtility.Parse(pDescr)
        Try
            dt = dalConnectionHandler.ExecuteFetch(strSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalFrameMaterialDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try
        If Status.IsOk Then
            If dt.Rows.Count() > 0 Then
                dr = dt.Rows(0)
                mMakeRowCurrent(dr, FrameMaterialObj)
            Else
                'Record Not Found
            End If
        End If
        If Status.IsOk Then
            Return FrameMaterialObj
        Else
            Return Nothing
        End If
    End Function


    ''' <summary>
    ''' The table supplies the new id, and pFrameMaterialObj.id is left unchanged. Returns 0 for a
    ''' Nothing object or a caught exception, otherwise the ExecuteNonQuery result.
    ''' </summary>
    Public Function Insert(ByVal pFrameMaterialObj As dalFrameMaterial) As Integer
        Dim strInsert As String = ""
        Dim retValue As Integer = 0
        If Not pFrameMaterialObj Is Nothing Then
            strInsert = "INSERT INTO tblFrameMaterial(Description,AssosiacId) " & _
                        "VALUES (" & dalUtility.Parse(pFrameMaterialObj.Description) & "," & _
                        dalUtility.Parse(pFrameMaterialObj.AssosiacId) & _
                        ")"
            Try
                retValue = dalConnectionHandler.ExecuteNonQuery(strInsert)
            Catch ex As Exception
                LogManager.CreateLog("dalFrameMaterialDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return retValue
    End Function

    ''' <summary>
    ''' Writes both text columns to the row with the object's id. An object built with New and never
    ''' loaded therefore targets id 0.
    ''' </summary>
    Public Function Update(ByVal pFrameMaterialObj As dalFrameMaterial) As Integer
        Dim strUpdate As String = ""
        Dim retValue As Integer = 0
        If Not pFrameMaterialObj Is Nothing Then
            strUpdate = "UPDATE tblFrameMaterial SET " & _
                        "Description = " & dalUtility.Parse(pFrameMaterialObj.Description) & ", " & _
                        "AssosiacId = " & dalUtility.Parse(pFrameMaterialObj.AssosiacId) & _
                        " WHERE id = " & pFrameMaterialObj.id
            Try
                retValue = dalConnectionHandler.ExecuteNonQuery(strUpdate)
            Catch ex As Exception
                LogManager.CreateLog("dalFrameMaterialDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return retValue
    End Function

    ''' <summary>
    ''' Differs from Update only in leaving AssosiacId out of the SET list, so that column keeps its
    ''' stored value.
    ''' </summary>
    Public Function UpdateById(ByVal pFrameMaterialObj As dalFrameMaterial) As Integer
        Dim strUpdate As String = ""
        Dim retValue As Integer = 0
        If Not pFrameMaterialObj Is Nothing Then
            strUpdate = "UPDATE tblFrameMaterial SET " & _
                        "Description = " & dalUtility.Parse(pFrameMaterialObj.Description) & _
                        " WHERE id = " & pFrameMaterialObj.id
            Try
                retValue = dalConnectionHandler.ExecuteNonQuery(strUpdate)
            Catch ex As Exception
                LogManager.CreateLog("dalFrameMaterialDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return retValue
    End Function

    ''' <summary>
    ''' Uses only id to pick the row. Returns 0 when given Nothing or when the delete throws.
    ''' </summary>
    Public Function Delete(ByVal pFrameMaterialObj As dalFrameMaterial) As Integer
        Dim strDelete As String = ""
        Dim retValue As Integer = 0
        If Not pFrameMaterialObj Is Nothing Then
            strDelete = "Delete From tblFrameMaterial " & _
                        "where id = " & pFrameMaterialObj.id

            Try
                retValue = dalConnectionHandler.ExecuteNonQuery(strDelete)
            Catch ex As Exception
                LogManager.CreateLog("dalFrameMaterialDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If
        Return retValue
    End Function

End Class
