Option Strict Off
Option Explicit On

''' <summary>
''' Data access for door materials: each method builds a SQL string against tblDoorMaterial, runs it
''' through dalConnectionHandler, and logs any exception instead of rethrowing it. Callers therefore
''' see a failure as a Nothing or 0 result rather than as an exception.
''' </summary>
Public Class dalDoorMaterialDA

    ''' <summary>
    ''' Created in the constructor and read by the three GetBy methods. When Status.IsOk is false
    ''' they return Nothing, even after a successful fetch.
    ''' </summary>
    Public Status As utlStatus

    Sub New()
        Status = New utlStatus
    End Sub

    ''' <summary>
    ''' Copies one tblDoorMaterial row into the caller's object. id is read without a DBNull check,
    ''' so the row must carry an id. Any other column that is DBNull is skipped, and that property
    ''' keeps the value it already had. Under Option Strict Off each Object value is converted to
    ''' the property's type at run time.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As System.Data.DataRow, ByRef pDoorMaterial As dalDoorMaterial)


        pDoorMaterial.id = pRow("id")

        If (Not IsDBNull(pRow("Description"))) Then
            pDoorMaterial.Description = pRow("Description")
        End If
        If (Not IsDBNull(pRow("LaborCost"))) Then
            pDoorMaterial.LaborCost = pRow("LaborCost")
        End If
        If (Not IsDBNull(pRow("MaterialCost"))) Then
            pDoorMaterial.MaterialCost = pRow("MaterialCost")
        End If
        If (Not IsDBNull(pRow("AssosiacId"))) Then
            pDoorMaterial.AssosiacId = pRow("AssosiacId")
        End If
    End Sub

    '++
    ' get door material collection
    '--
    Public Function GetAll() As System.Data.DataTable

        Dim rTable As System.Data.DataTable = Nothing
        Dim sSQL As String

        ' Returns every column of every material, sorted by Description. If the fetch throws, the
        ' error is logged and rTable stays Nothing, so callers must check for Nothing before
        ' reading rows.
        sSQL = "SELECT * FROM tblDoorMaterial order by Description"

        Try
            rTable = dalConnectionHandler.ExecuteFetch(sSQL)
        Catch ex As Exception
            ' The log entry puts the class name, the exception message and its stack trace on
            ' separate lines, and the exception is not rethrown.
            LogManager.CreateLog("dalDoorMaterialDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try

        Return rTable

    End Function
    '++
    ' get door material collection
    '--
    Public Function GetAllNonBudgeted() As System.Data.DataTable

        Dim rTable As System.Data.DataTable = Nothing
        Dim sSQL As String

        ' A material counts as non-budgeted only when both costs are exactly zero. For example,
        ' LaborCost 0 with MaterialCost 0 is listed, but LaborCost 0 with MaterialCost 12.50 is
        ' not. Only the Description column comes back, and a fetch exception leaves the result as
        ' Nothing.
        sSQL = "SELECT tblDoorMaterial.Description FROM tblDoorMaterial where tblDoorMaterial.LaborCost=0 AND tblDoorMaterial.MaterialCost=0"


        Try
            rTable = dalConnectionHandler.ExecuteFetch(sSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalDoorMaterialDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try

        Return rTable

    End Function
    '++
    ' Get By Id
    '--
    Public Function GetById(ByVal pId As Integer) As dalDoorMaterial

        Dim rTable As System.Data.DataTable = Nothing
        Dim currentRow As System.Data.DataRow
        Dim sSQL As String
        ' Created before the query so that a lookup with no match still returns an object. When no
        ' row has the id, this instance comes back as constructed rather than Nothing.
        Dim rDoorMaterial As New dalDoorMaterial

        ' pId is an Integer, so it is concatenated directly instead of going through
        ' dalUtility.Parse.
        sSQL = "SELECT * FROM tblDoorMaterial WHERE id=" & pId

        Try
            rTable = dalConnectionHandler.ExecuteFetch(sSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalDoorMaterialDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            ' A failed fetch returns Nothing at once and skips the Status checks below.
            Return Nothing
        End Try

        ' Only the first row is mapped; any further rows are ignored.
        If (Status.IsOk) Then
            If (rTable.Rows.Count > 0) Then
                currentRow = rTable.Rows(0)
                mMakeRowCurrent(currentRow, rDoorMaterial)
            Else

            End If
        End If

        ' Callers must handle both outcomes: Nothing when Status is not OK, otherwise an object
        ' that is filled only if a row matched.
        If (Status.IsOk) Then
            Return rDoorMaterial
        Else
            Return Nothing
        End If


    End Function

    '++
    ' Get By AssosiacId
    '--
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalDoorMaterial

        Dim rTable As System.Data.DataTable = Nothing
        Dim currentRow As System.Data.DataRow
        Dim sSQL As String
        Dim rDoorMaterial As New dalDoorMaterial

        ' The string key goes through dalUtility.Parse before it is concatenated. The rest follows
        ' GetById: Nothing on a fetch exception, the first matching row if any, and an unfilled
        ' object when nothing matches.
        sSQL = "SELECT * FROM tblDoorMaterial WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)

        Try
            rTable = dalConnectionHandler.ExecuteFetch(sSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalDoorMaterialDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try

        If (Status.IsOk) Then
            ' There is no ORDER BY, so when several rows share this AssosiacId, the database
            ' decides which one lands in Rows(0).
            If (rTable.Rows.Count > 0) Then
                currentRow = rTable.Rows(0)
                mMakeRowCurrent(currentRow, rDoorMaterial)
            Else

            End If
        End If

        If (Status.IsOk) Then
            Return rDoorMaterial
        Else
            Return Nothing
        End If


    End Function

    '++
    ' Get By Description
    '--
    Public Function GetByDescription(ByVal pDescr As String) As dalDoorMaterial

        Dim rTable As System.Data.DataTable = Nothing
        Dim currentRow As System.Data.DataRow
        Dim sSQL As String
        Dim rDoorMaterial As New dalDoorMaterial

        ' Same flow as GetByAssosiacId but matched on Description. A description that is not in
        ' the table yields an unfilled object, not Nothing.
        sSQL = "SELECT * FROM tblDoorMaterial WHERE Description=" & dalUtility.Parse(pDescr)

        Try
            rTable = dalConnectionHandler.ExecuteFetch(sSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalDoorMaterialDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try

        If (Status.IsOk) Then
            ' Duplicate descriptions resolve to whichever row the database returns first.
            If (rTable.Rows.Count > 0) Then
                currentRow = rTable.Rows(0)
                mMakeRowCurrent(currentRow, rDoorMaterial)
            Else

            End If
        End If

        If (Status.IsOk) Then
            Return rDoorMaterial
        Else
            Return Nothing
        End If


    End Function
    '++
    ' Insert
    '--
    Public Function Insert(ByVal pDoorMaterialObj As dalDoorMaterial) As Integer

        Dim sSQL As String = ""
        Dim nRetVal As Integer = 0

        ' A Nothing argument skips the database call and returns 0, the same result as a failed
        ' insert.
        If (pDoorMaterialObj IsNot Nothing) Then
            ' id is left out of the column list, so the object's own id is not written by the
            ' insert.
            sSQL = "INSERT INTO tblDoorMaterial(Description,LaborCost,MaterialCost,AssosiacId) VALUES (" & _
                                           dalUtility.Parse(pDoorMaterialObj.Description) & "," & _
                                           dalUtility.Parse(pDoorMaterialObj.LaborCost) & "," & _
                                           dalUtility.Parse(pDoorMaterialObj.MaterialCost) & "," & _
                                           dalUtility.Parse(pDoorMaterialObj.AssosiacId) & ")"

            Try
                nRetVal = dalConnectionHandler.ExecuteNonQuery(sSQL)

            Catch ex As Exception
                LogManager.CreateLog("dalDoorMaterialDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If

        ' Holds whatever ExecuteNonQuery returned, or 0 when the object was Nothing or the call
        ' threw.
        Return nRetVal

    End Function
    Public Function InsertAllNonBudgeted() As Integer

        Dim sSQL As String = ""
        Dim nRetVal As Integer = 0
        Dim dta As System.Data.DataTable

        Dim rQuery As New dalQuery

        dta = Nothing

        ' Copies each zero-cost material into tblNonBudgetedReport inside the database with one
        ' INSERT ... SELECT, tagging every row with Section 'Door' and Item 'Material'. The WHERE
        ' filter is the same as in GetAllNonBudgeted, so both work on the same set of rows.
        sSQL = "Insert Into tblNonBudgetedReport (Section,Item,Description) "
        sSQL += " SELECT 'Door' as Section,'Material' as Item,tblDoorMaterial.Description FROM tblDoorMaterial where tblDoorMaterial.LaborCost=0 AND tblDoorMaterial.MaterialCost=0"
        Try
            nRetVal = dalConnectionHandler.ExecuteNonQuery(sSQL)

        Catch ex As Exception
            LogManager.CreateLog("dalDoorMaterialDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try

        ' The result of ExecuteNonQuery, or 0 if it threw.
        Return nRetVal

    End Function


    '++
    ' Update
    '--
    Public Function Update(ByVal pDoorMaterialObj As dalDoorMaterial) As Integer

        Dim sSQL As String = ""
        Dim nRetVal As Integer = 0

        If (pDoorMaterialObj IsNot Nothing) Then
            ' Rewrites all four data columns of the row whose id equals the object's id.
            ' Properties left unset on the object therefore overwrite the stored values.
            sSQL = "UPDATE tblDoorMaterial SET Description = " & dalUtility.Parse(pDoorMaterialObj.Description) & _
                                         ", LaborCost = " & dalUtility.Parse(pDoorMaterialObj.LaborCost) & _
                                         ", MaterialCost = " & dalUtility.Parse(pDoorMaterialObj.MaterialCost) & _
                                         ", AssosiacId = " & dalUtility.Parse(pDoorMaterialObj.AssosiacId) & _
                                         " WHERE id = " & pDoorMaterialObj.id

            Try
                nRetVal = dalConnectionHandler.ExecuteNonQuery(sSQL)

            Catch ex As Exception
                LogManager.CreateLog("dalDoorMaterialDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If

        Return nRetVal

    End Function

    '++
    ' Update By Id
    '--
    Public Function UpdateById(ByVal pDoorMaterialObj As dalDoorMaterial) As Integer

        Dim sSQL As String = ""
        Dim nRetVal As Integer = 0

        If (pDoorMaterialObj IsNot Nothing) Then
            ' Differs from Update only in leaving AssosiacId as stored, so it suits objects whose
            ' AssosiacId was never loaded.
            sSQL = "UPDATE tblDoorMaterial SET Description = " & dalUtility.Parse(pDoorMaterialObj.Description) & _
                                         ", LaborCost = " & dalUtility.Parse(pDoorMaterialObj.LaborCost) & _
                                         ", MaterialCost = " & dalUtility.Parse(pDoorMaterialObj.MaterialCost) & _
                                         " WHERE id = " & pDoorMaterialObj.id
            Try
                nRetVal = dalConnectionHandler.ExecuteNonQuery(sSQL)

            Catch ex As Exception
                LogManager.CreateLog("dalDoorMaterialDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If

        Return nRetVal

    End Function
    
    '++
    ' Update MaterialCost By Id
    '--
    Public Function UpdateMaterialCost(ByVal pDoorMaterialObj As dalDoorMaterial) As Integer

        Dim sSQL As String = ""
        Dim nRetVal As Integer = 0

        If (pDoorMaterialObj IsNot Nothing) Then
            ' Changes only MaterialCost for the matching id; the object's Description, LaborCost
            ' and AssosiacId are ignored.
            sSQL = "UPDATE tblDoorMaterial SET MaterialCost = " & dalUtility.Parse(pDoorMaterialObj.MaterialCost) & _
                                         " WHERE id = " & pDoorMaterialObj.id
            Try
                nRetVal = dalConnectionHandler.ExecuteNonQuery(sSQL)

            Catch ex As Exception
                LogManager.CreateLog("dalDoorMaterialDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If

        Return nRetVal

    End Function
    '++
    ' Update LaborCost
    '--
    Public Function UpdateLaborCost(ByVal pDoorMaterialObj As dalDoorMaterial) As Integer

        Dim sSQL As String = ""
        Dim nRetVal As Integer = 0

        If (pDoorMaterialObj IsNot Nothing) Then
            ' Changes only LaborCost. Once both this and MaterialCost are 0, the row joins the set
            ' read by GetAllNonBudgeted and InsertAllNonBudgeted.
            sSQL = "UPDATE tblDoorMaterial SET LaborCost = " & dalUtility.Parse(pDoorMaterialObj.LaborCost) & _
                                         " WHERE id = " & pDoorMaterialObj.id
            Try
                nRetVal = dalConnectionHandler.ExecuteNonQuery(sSQL)

            Catch ex As Exception
                LogManager.CreateLog("dalDoorMaterialDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If

        Return nRetVal

    End Function

    '++
    ' Delete
    '--
    Public Function Delete(ByVal pDoorMaterialObj As dalDoorMaterial) As Integer

        Dim sSQL As String = ""
        Dim nRetVal As Integer = 0

        If (pDoorMaterialObj IsNot Nothing) Then
            ' Only the id is used. If no row has that id, nothing is deleted and the method
            ' returns whatever ExecuteNonQuery reports.
            sSQL = "Delete From tblDoorMaterial where id = " & pDoorMaterialObj.id
            Try
                nRetVal = dalConnectionHandler.ExecuteNonQuery(sSQL)

            Catch ex As Exception
                LogManager.CreateLog("dalDoorMaterialDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If

        Return nRetVal

    End Function


End Class
