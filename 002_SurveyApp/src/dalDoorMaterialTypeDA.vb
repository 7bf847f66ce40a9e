Option Strict Off
Option Explicit On

''' <summary>
''' Data access for tblDoorMaterialType, built the same way as dalDoorMaterialDA. Each call
''' assembles its SQL text, runs it through dalConnectionHandler, and logs any exception, turning it
''' into a Nothing or 0 result.
''' </summary>
Public Class dalDoorMaterialTypeDA

    ''' <summary>
    ''' Read by the three GetBy methods; when Status.IsOk is false they return Nothing.
    ''' </summary>
    Public Status As utlStatus

    Sub New()
        Status = New utlStatus
    End Sub

    ''' <summary>
    ''' Fills the caller's dalDoorMaterialType from one row. The id column is copied
    ''' unconditionally, so it must not be DBNull. Other DBNull columns are skipped and keep the
    ''' object's current values. Under Option Strict Off the Object values are converted to String
    ''' or Decimal at run time, so a value that cannot convert throws here.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As System.Data.DataRow, ByRef pDoorMaterialType As dalDoorMaterialType)


        pDoorMaterialType.id = pRow("id")

        If (Not IsDBNull(pRow("Description"))) Then
            pDoorMaterialType.Description = pRow("Description")
        End If
        If (Not IsDBNull(pRow("LaborCost"))) Then
            pDoorMaterialType.LaborCost = pRow("LaborCost")
        End If
        If (Not IsDBNull(pRow("MaterialCost"))) Then
            pDoorMaterialType.MaterialCost = pRow("MaterialCost")
        End If
        If (Not IsDBNull(pRow("AssosiacId"))) Then
            pDoorMaterialType.AssosiacId = pRow("AssosiacId")
        End If
    End Sub

    '++
    ' get door material type collection
    '--
    Public Function GetAll() As System.Data.DataTable

        Dim rTable As System.Data.DataTable = Nothing
        Dim sSQL As String

        ' There is no ORDER BY, so rows come back in whatever order the database returns them. A
        ' fetch exception leaves rTable as Nothing.
        sSQL = "SELECT * FROM tblDoorMaterialType"

        Try
            rTable = dalConnectionHandler.ExecuteFetch(sSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalDoorMaterialTypeDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try

        Return rTable

    End Function

    '++
    ' Get By Id
    '--
    Public Function GetById(ByVal pId As Integer) As dalDoorMaterialType

        Dim rTable As System.Data.DataTable = Nothing
        Dim currentRow As System.Data.DataRow
        Dim sSQL As String
        ' Created up front so that an id with no row still comes back as a constructed, unfilled
        ' object instead of Nothing.
        Dim rDoorMaterialType As New dalDoorMaterialType

        sSQL = "SELECT * FROM tblDoorMaterialType WHERE id=" & pId

        Try
            rTable = dalConnectionHandler.ExecuteFetch(sSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalDoorMaterialTypeDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            ' Returning here bypasses the Status checks, so a fetch error always gives Nothing.
            Return Nothing
        End Try

        If (Status.IsOk) Then
            ' Only Rows(0) is mapped; any extra matches are ignored.
            If (rTable.Rows.Count > 0) Then
                currentRow = rTable.Rows(0)
                mMakeRowCurrent(currentRow, rDoorMaterialType)
            Else

            End If
        End If

        If (Status.IsOk) Then
            Return rDoorMaterialType
        Else
            Return Nothing
        End If


    End Function

    '++
    ' Get By AssosiacId
    '--
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalDoorMaterialType

        Dim rTable As System.Data.DataTable = Nothing
        Dim currentRow As System.Data.DataRow
        Dim sSQL As String
        Dim rDoorMaterialType As New dalDoorMaterialType

        ' The string key passes through dalUtility.Parse. When several rows share it, the first
        ' row returned wins.
        sSQL = "SELECT * FROM tblDoorMaterialType WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)

        Try
            rTable = dalConnectionHandler.ExecuteFetch(sSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalDoorMaterialTypeDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try

        If (Status.IsOk) Then
            If (rTable.Rows.Count > 0) Then
                currentRow = rTable.Rows(0)
                mMakeRowCurrent(currentRow, rDoorMaterialType)
            Else

            End If
        End If

        If (Status.IsOk) Then
            Return rDoorMaterialType
        Else
            Return Nothing
        End If


    End Function


    '++
    ' Get By Description
    '--
    Public Function GetByDescription(ByVal pDescription As String) As dalDoorMaterialType

        Dim rTable As System.Data.DataTable = Nothing
        Dim currentRow As System.Data.DataRow
        Dim sSQL As String
        Dim rDoorMaterialType As New dalDoorMaterialType

        ' Same pattern keyed on Description: Nothing on an exception or a non-OK Status, otherwise
        ' the first match or an unfilled object.
        sSQL = "SELECT * FROM tblDoorMaterialType WHERE Description=" & dalUtility.Parse(pDescription)

        Try
            rTable = dalConnectionHandler.ExecuteFetch(sSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalDoorMaterialTypeDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try

        If (Status.IsOk) Then
            If (rTable.Rows.Count > 0) Then
                currentRow = rTable.Rows(0)
                mMakeRowCurrent(currentRow, rDoorMaterialType)
            Else

            End If
        End If

        If (Status.IsOk) Then
            Return rDoorMaterialType
        Else
            Return Nothing
        End If


    End Function

    '++
    ' Insert
    '--
    Public Function Insert(ByVal pDoorMaterialTypeObj As dalDoorMaterialType) As Integer

        Dim sSQL As String = ""
        Dim nRetVal As Integer = 0

        If (pDoorMaterialTypeObj IsNot Nothing) Then
            ' The column list must stay in the same order as the VALUES list, because values are
            ' matched to columns by position. id is not listed, so the object's id is not written.
            sSQL = "INSERT INTO tblDoorMaterialType (Description,AssosiacId,LaborCost,MaterialCost) VALUES (" & _
                                           dalUtility.Parse(pDoorMaterialTypeObj.Description) & "," & _
                                           dalUtility.Parse(pDoorMaterialTypeObj.AssosiacId) & "," & _
                                           dalUtility.Parse(pDoorMaterialTypeObj.LaborCost) & "," & _
                                           dalUtility.Parse(pDoorMaterialTypeObj.MaterialCost) & ")"
            Try
                nRetVal = dalConnectionHandler.ExecuteNonQuery(sSQL)

            Catch ex As Exception
                LogManager.CreateLog("dalDoorMaterialTypeDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If

        Return nRetVal

    End Function

    '++
    ' Update
    '--
    Public Function Update(ByVal pDoorMaterialTypeObj As dalDoorMaterialType) As Integer

        Dim sSQL As String = ""
        Dim nRetVal As Integer = 0

        If (pDoorMaterialTypeObj IsNot Nothing) Then
            ' Overwrites all four data columns for the row whose id matches, so values left unset
            ' on the object replace what was stored.
            sSQL = "UPDATE tblDoorMaterialType SET Description = " & dalUtility.Parse(pDoorMaterialTypeObj.Description) & _
                                         ", AssosiacId = " & dalUtility.Parse(pDoorMaterialTypeObj.AssosiacId) & _
                                         ", LaborCost = " & dalUtility.Parse(pDoorMaterialTypeObj.LaborCost) & _
                                         ", MaterialCost = " & dalUtility.Parse(pDoorMaterialTypeObj.MaterialCost) & _
                                         " WHERE id = " & pDoorMaterialTypeObj.id
            Try
                nRetVal = dalConnectionHandler.ExecuteNonQuery(sSQL)

            Catch ex As Exception
                LogManager.CreateLog("dalDoorMaterialTypeDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If

        Return nRetVal

    End Function


    '++
    ' Update By Id
    '--
    Public Function UpdateById(ByVal pDoorMaterialTypeObj As dalDoorMaterialType) As Integer

        Dim sSQL As String = ""
        Dim nRetVal As Integer = 0

        If (pDoorMaterialTypeObj IsNot Nothing) Then
            ' Same as Update, except that AssosiacId is left as stored.
            sSQL = "UPDATE tblDoorMaterialType SET Description = " & dalUtility.Parse(pDoorMaterialTypeObj.Description) & _
                                         ", LaborCost = " & dalUtility.Parse(pDoorMaterialTypeObj.LaborCost) & _
                                         ", MaterialCost = " & dalUtility.Parse(pDoorMaterialTypeObj.MaterialCost) & _
                                         "  WHERE id = " & pDoorMaterialTypeObj.id
            Try
                nRetVal = dalConnectionHandler.ExecuteNonQuery(sSQL)

            Catch ex As Exception
                LogManager.CreateLog("dalDoorMaterialTypeDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If

        Return nRetVal

    End Function

    '++
    ' Delete
    '--
    Public Function Delete(ByVal pDoorMaterialTypeObj As dalDoorMaterialType) As Integer

        Dim sSQL As String = ""
        Dim nRetVal As Integer = 0

        If (pDoorMaterialTypeObj IsNot Nothing) Then
            ' Keyed on id alone. If no row matches, nothing is deleted and ExecuteNonQuery's
            ' result is still returned.
            sSQL = "Delete From tblDoorMaterialType where id = " & pDoorMaterialTypeObj.id
            Try
                nRetVal = dalConnectionHandler.ExecuteNonQuery(sSQL)

            Catch ex As Exception
                LogManager.CreateLog("dalDoorMaterialTypeDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If

        ' 0 when the object was Nothing or the delete threw.
        Return nRetVal

    End Function


End Class
