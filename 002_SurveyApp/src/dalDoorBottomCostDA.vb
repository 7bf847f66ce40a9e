' Reads and writes rows of tblDoorBottomCost for the dalDoorBottomCost record by building SQL text
' and handing it to dalConnectionHandler. The lookup methods fetch a DataTable, copy its first row
' into a new record through mMakeRowCurrent, and return that record only when Status reports OK.
' The write methods return the integer from ExecuteNonQuery, or 0 when given Nothing or when the
' call throws. Every failure is caught and passed to LogManager.CreateLog with the class name,
' message and stack trace, and is not rethrown.
Option Strict Off
Option Explicit On

Public Class dalDoorBottomCostDA
    ''' <summary>
    ''' Created in New. GetById, GetByAssosiacId and GetByDescription each read it after their
    ''' fetch; when IsOk is false they return Nothing even if a row was found.
    ''' </summary>
    Public Status As utlStatus

    Public Sub New()

        Status = New utlStatus

    End Sub

    ''' <summary>
    ''' Copies one row into the record. ID is read without a DBNull check. Each other column is
    ''' skipped when it holds DBNull, so that field keeps the value the record already had, which in
    ''' every caller here is the default of a freshly created record.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pDoorBottomCost As dalDoorBottomCost)
        pDoorBottomCost.ID = pRow.Item("ID")
        If Not IsDBNull(pRow.Item("Description")) Then pDoorBottomCost.Description = pRow.Item("Description")
        If Not IsDBNull(pRow.Item("MaterialCost")) Then pDoorBottomCost.MaterialCost = pRow.Item("MaterialCost")
        If Not IsDBNull(pRow.Item("LaborCost")) Then pDoorBottomCost.LaborCost = pRow.Item("LaborCost")
        If Not IsDBNull(pRow.Item("AssosiacId")) Then pDoorBottomCost.AssosiacId = pRow.Item("AssosiacId")
    End Sub
    ''' <summary>
    ''' Returns every row of tblDoorBottomCost as a DataTable. If the fetch throws, the error is
    ''' logged and Nothing is returned, because vDataTable starts as Nothing.
    ''' </summary>
    Public Function GetAll() As DataTable

        Dim vDataTable As DataTable = Nothing

        Dim vCriteria As String

        vCriteria = "SELECT *" _
                   & " FROM tblDoorBottomCost"

        Try

            vDataTable = dalConnectionHandler.ExecuteFetch(vCriteria)

        Catch vException As Exception

            LogManager.CreateLog("dalDoorBottomCostDA" & vbCrLf & _
                                                                vException.Message & vbCrLf & vException.StackTrace)

        End Try
        Return vDataTable

    End Function

    ''' <summary>
    ''' When no row matches, the result is a new dalDoorBottomCost with default values, not Nothing.
    ''' Nothing comes back when Status is not OK or when the fetch throws; the error is then logged.
    ''' </summary>
    Public Function GetById(ByVal pId As Integer) As dalDoorBottomCost

        Dim vDataTable As DataTable = Nothing
        Dim vRow As DataRow
        Dim vdalDoorBottomCost As New dalDoorBottomCost
        Dim vSelect As String

        ' pId is an Integer, so it is appended to the SQL as plain digits; for example, 7 gives
        ' WHERE ID=7.
        vSelect = "SELECT * FROM tblDoorBottomCost WHERE ID=" & pId
        Try
            vDataTable = dalConnectionHandler.ExecuteFetch(vSelect)
        Catch vException As Exception
            LogManager.CreateLog("dalDoorBottomCostDA" & vbCrLf & _
                                     vException.Message & vbCrLf & vException.StackTrace)
            Return Nothing
        End Try

        If Status.IsOk Then

            ' Only the first row is mapped. An empty table leaves vdalDoorBottomCost holding its
            ' default values.
            If vDataTable.Rows.Count > 0 Then
                vRow = vDataTable.Rows(0)
                Call mMakeRowCurrent(vRow, vdalDoorBottomCost)
            Else
            End If

        End If

        If Status.IsOk Then

            Return vdalDoorBottomCost

        Else

            Return Nothing

        End If

    End Function


    ''' <summary>
    ''' Follows the same flow as GetById but filters on AssosiacId, which goes through
    ''' dalUtility.Parse before being joined into the SQL. If several rows share the value, only the
    ''' first row returned is mapped; if none match, a default record comes back.
    ''' </summary>
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalDoorBottomCost

        Dim vDataTable As DataTable = Nothing
        Dim vRow As DataRow
        Dim vdalDoorBottomCost As New dalDoorBottomCost
        Dim vSelect As String

        vSelect = "SELECT * FROM tblDoorBottomCost WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)
        Try
            vDataTable = dalConnectionHandler.ExecuteFetch(vSelect)
        Catch vException As Exception
            LogManager.CreateLog("dalDoorBottomCostDA" & vbCrLf & _
                                     vException.Message & vbCrLf & vException.StackTrace)
            Return Nothing
        End Try

        If Status.IsOk Then

            If vDataTable.Rows.Count > 0 Then
                vRow = vDataTable.Rows(0)
                Call mMakeRowCurrent(vRow, vdalDoorBottomCost)
            Else
            End If

        End If

        If Status.IsOk Then

            Return vdalDoorBottomCost

        Else

            Return Nothing

        End If

    End Function

    ''' <summary>
    ''' Follows the same flow as GetById but matches on Description, passed through
    ''' dalUtility.Parse. When more than one row has the same description, only the first row
    ''' returned is used.
    ''' </summary>
    Public Function GetByDescription(ByVal pDescription As String) As dalDoorBottomCost

        Dim vDataTable As DataTable = Nothing
        Dim vRow As DataRow
        Dim vdalDoorBottomCost As New dalDoorBottomCost
        Dim vSelect As String

        vSelect = "SELECT * FROM tblDoorBottomCost WHERE Description=" & dalUtility.Parse(pDescription)
        Try
            vDataTable = dalConnectionHandler.ExecuteFetch(vSelect)
        Catch vException As Exception
            LogManager.CreateLog("dalDoorBottomCostDA" & vbCrLf & _
                                     vException.Message & vbCrLf & vException.StackTrace)
            Return Nothing
        End Try

        If Status.IsOk Then

            If vDataTable.Rows.Count > 0 Then
                vRow = vDataTable.Rows(0)
                Call mMakeRowCurrent(vRow, vdalDoorBottomCost)
            Else
            End If

        End If

        If Status.IsOk Then

            Return vdalDoorBottomCost

        Else

            Return Nothing

        End If

    End Function


    'Content Column(s).
    '"ID"
    '"Description"
    '"MaterialCost"
    '"LaborCost"
    '"AssosiacId"

    Public Function Insert(ByVal pDoorBottomCostObj As dalDoorBottomCost) As Integer

        Dim vInsertQuery As String = ""
        Dim vResult As Integer = 0

        ' A Nothing argument skips the query entirely and returns 0. ID is not in the column list,
        ' so only Description, MaterialCost, LaborCost and AssosiacId are written, each passed
        ' through dalUtility.Parse before concatenation.
        If Not pDoorBottomCostObj Is Nothing Then

            vInsertQuery = "INSERT INTO tblDoorBottomCost(" _
                              & "Description" _
& "," & "MaterialCost" _
& "," & "LaborCost" _
& "," & "AssosiacId" _
& ") VALUES (" & dalUtility.Parse(pDoorBottomCostObj.Description) _
& "," & dalUtility.Parse(pDoorBottomCostObj.MaterialCost) _
& "," & dalUtility.Parse(pDoorBottomCostObj.LaborCost) _
& "," & dalUtility.Parse(pDoorBottomCostObj.AssosiacId) _
                                    & ")"

            Try

                vResult = dalConnectionHandler.ExecuteNonQuery(vInsertQuery)

            Catch vException As Exception

                LogManager.CreateLog("dalDoorBottomCostDA" & vbCrLf & _
                                         vException.Message & vbCrLf & vException.StackTrace)
            End Try

        End If
        ' A result of 0 means one of three things: the object was Nothing, the call threw and was
        ' logged, or ExecuteNonQuery itself returned 0.
        Return vResult
    End Function

    ''' <summary>
    ''' Rewrites all four data columns of the row whose ID matches pDoorBottomCostObj.ID. The ID is
    ''' appended directly, not through dalUtility.Parse, so every field on the object must hold the
    ''' intended value, not just the changed one.
    ''' </summary>
    Public Function Update(ByVal pDoorBottomCostObj As dalDoorBottomCost) As Integer

        Dim vUpdateQuery As String = ""
        Dim vResult As Integer = 0
        If Not pDoorBottomCostObj Is Nothing Then
            vUpdateQuery = "UPDATE tblDoorBottomCost SET " _
                & "Description = " & dalUtility.Parse(pDoorBottomCostObj.Description) _
& ", MaterialCost = " & dalUtility.Parse(pDoorBottomCostObj.MaterialCost) _
& ", LaborCost = " & dalUtility.Parse(pDoorBottomCostObj.LaborCost) _
& ", AssosiacId = " & dalUtility.Parse(pDoorBottomCostObj.AssosiacId) _
            & "WHERE ID = " & pDoorBottomCostObj.ID

            Try

                vResult = dalConnectionHandler.ExecuteNonQuery(vUpdateQuery)

            Catch vException As Exception

                LogManager.CreateLog("dalDoorBottomCostDA" & vbCrLf & _
                                                   vException.Message & vbCrLf & vException.StackTrace)
            End Try

        End If

        Return vResult

    End Function


    ''' <summary>
    ''' Unlike Update, this leaves AssosiacId untouched. It writes only Description, MaterialCost
    ''' and LaborCost for the row with the given ID.
    ''' </summary>
    Public Function UpdateById(ByVal pDoorBottomCostObj As dalDoorBottomCost) As Integer

        Dim vUpdateQuery As String = ""
        Dim vResult As Integer = 0
        If Not pDoorBottomCostObj Is Nothing Then
            vUpdateQuery = "UPDATE tblDoorBottomCost SET " _
                & "Description = " & dalUtility.Parse(pDoorBottomCostObj.Description) _
& ", MaterialCost = " & dalUtility.Parse(pDoorBottomCostObj.MaterialCost) _
& ", LaborCost = " & dalUtility.Parse(pDoorBottomCostObj.LaborCost) _
            & " WHERE ID = " & pDoorBottomCostObj.ID

            Try

                vResult = dalConnectionHandler.ExecuteNonQuery(vUpdateQuery)

            Catch vException As Exception

                LogManager.CreateLog("dalDoorBottomCostDA" & vbCrLf & _
                                                   vException.Message & vbCrLf & vException.StackTrace)
            End Try

        End If

        Return vResult

    End Function


    ''' <summary>
    ''' Changes only MaterialCost for the row matching ID. The other fields of the passed object are
    ''' ignored, so a record holding just ID and MaterialCost is enough.
    ''' </summary>
    Public Function UpdateMaterialCost(ByVal pDoorBottomCostObj As dalDoorBottomCost) As Integer

        Dim vUpdateQuery As String = ""
        Dim vResult As Integer = 0
        If Not pDoorBottomCostObj Is Nothing Then
            vUpdateQuery = "UPDATE tblDoorBottomCost SET " _
                & "MaterialCost = " & dalUtility.Parse(pDoorBottomCostObj.MaterialCost) _
            & " WHERE ID = " & pDoorBottomCostObj.ID

            Try

                vResult = dalConnectionHandler.ExecuteNonQuery(vUpdateQuery)

            Catch vException As Exception

                LogManager.CreateLog("dalDoorBottomCostDA" & vbCrLf & _
                                                   vException.Message & vbCrLf & vException.StackTrace)
            End Try

        End If

        Return vResult

    End Function


    ''' <summary>
    ''' Changes only LaborCost for the row matching ID. Description, MaterialCost and AssosiacId on
    ''' the passed object are not read.
    ''' </summary>
    Public Function UpdateLaborCost(ByVal pDoorBottomCostObj As dalDoorBottomCost) As Integer

        Dim vUpdateQuery As String = ""
        Dim vResult As Integer = 0
        If Not pDoorBottomCostObj Is Nothing Then
            vUpdateQuery = "UPDATE tblDoorBottomCost SET " _
                & "LaborCost = " & dalUtility.Parse(pDoorBottomCostObj.LaborCost) _
            & " WHERE ID = " & pDoorBottomCostObj.ID

            Try

                vResult = dalConnectionHandler.ExecuteNonQuery(vUpdateQuery)

            Catch vException As Exception

                LogManager.CreateLog("dalDoorBottomCostDA" & vbCrLf & _
                                                   vException.Message & vbCrLf & vException.StackTrace)
            End Try

        End If

        Return vResult

    End Function


    ''' <summary>
    ''' Reads only ID from the object and removes the row with that ID. Returns 0 for Nothing or for
    ''' a failure, which is logged.
    ''' </summary>
    Public Function Delete(ByVal pDoorBottomCostObj As dalDoorBottomCost) As Integer

        Dim vDeleteQuery As String = ""
        Dim vResult As Integer = 0

        If Not pDoorBottomCostObj Is Nothing Then
            vDeleteQuery = "Delete From tblDoorBottomCost" _
                            & " where ID = " & pDoorBottomCostObj.ID
            Try
                vResult = dalConnectionHandler.ExecuteNonQuery(vDeleteQuery)
            Catch vException As Exception

                LogManager.CreateLog("dalDoorBottomCostDA" & vbCrLf &
                                                               vException.Message & vbCrLf & vException.StackTrace)
            End Try

        End If

        Return vResult

    End Function

End Class
