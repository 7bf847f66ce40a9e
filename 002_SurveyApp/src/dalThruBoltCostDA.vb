''' <summary>
''' Maps rows of tblThruBoltCost to dalThruBoltCost objects and back, building each SQL statement as
''' a string and running it through dalConnectionHandler. Reads use ExecuteFetch, and the single-row
''' lookups copy the first matching row into a new object through mMakeRowCurrent. Writes use
''' ExecuteNonQuery and return its row count. Each public method catches its own exceptions, logs
''' the message and stack trace through LogManager, and reports failure as Nothing or 0 instead of
''' rethrowing. The single-row lookups also check the shared Status field before returning anything.
''' </summary>
Public Class dalThruBoltCostDA

    ''' <summary>
    ''' Read by the lookup methods after each fetch; when IsOk is not True they return Nothing even
    ''' if rows came back. Nothing in this class assigns it.
    ''' </summary>
    Public Status As New utlStatus

    ''' <summary>
    ''' ID is read without a DBNull check, so the row must carry a non-null ID. For the other four
    ''' columns, a DBNull leaves the object's existing value untouched, so a freshly created object
    ''' keeps its defaults.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pThruBoltCost As dalThruBoltCost)
        pThruBoltCost.ID = pRow("ID")
        If Not IsDBNull(pRow("Description")) Then
            pThruBoltCost.Description = pRow("Description")
        End If
        If Not IsDBNull(pRow("MaterialCost")) Then
            pThruBoltCost.MaterialCost = pRow("MaterialCost")
        End If
        If Not IsDBNull(pRow("LaborCost")) Then
            pThruBoltCost.LaborCost = pRow("LaborCost")
        End If
        If Not IsDBNull(pRow("AssosiacId")) Then
            pThruBoltCost.AssosiacId = pRow("AssosiacId")
        End If
    End Sub
    ''' <summary>
    ''' If the fetch throws, the error is logged and Nothing is returned, so callers must test for
    ''' Nothing before reading Rows.
    ''' </summary>
    Public Function GetAll() As DataTable
        Dim dt As DataTable = Nothing
        Dim sql As String
        sql = "SELECT * FROM tblThruBoltCost"
        Try
            dt = dalConnectionHandler.ExecuteFetch(sql)
        Catch ex As Exception
            LogManager.CreateLog("dalThruBoltCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
        Return dt
    End Function
    Public Function GetById(ByVal pId As Integer) As dalThruBoltCost
        Dim dt As DataTable = Nothing
        Dim dr As DataRow
        Dim sql As String
        Dim dalThruBoltCostObj As New dalThruBoltCost
        ' pId is an Integer, so it is appended as digits without passing through dalUtility.Parse.
        sql = "SELECT * FROM tblThruBoltCost WHERE ID=" & pId
        Try
            dt = dalConnectionHandler.ExecuteFetch(sql)
        Catch ex As Exception
            LogManager.CreateLog("dalThruBoltCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try
        ' When no row matches, the new object is still returned holding only default values, so a
        ' miss is not signalled as Nothing here. When several rows match, only the first is used.
        If (Status.IsOk = True) Then
            If (dt.Rows.Count > 0) Then
                dr = dt.Rows(0)
                mMakeRowCurrent(dr, dalThruBoltCostObj)
            Else
            End If
        End If
        If (Status.IsOk = True) Then
            Return dalThruBoltCostObj
        Else
            Return Nothing
        End If
    End Function

    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalThruBoltCost
        Dim dt As DataTable = Nothing
        Dim dr As DataRow
        Dim sql As String
        Dim dalThruBoltCostObj As New dalThruBoltCost
        ' The key passes through dalUtility.Parse before concatenation, as the string values do in
        ' the write methods.
        sql = "SELECT * FROM tblThruBoltCost WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)
        Try
            dt = dalConnectionHandler.ExecuteFetch(sql)
        Catch ex As Exception
            LogManager.CreateLog("dalThruBoltCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try
        If (Status.IsOk = True) Then
            If (dt.Rows.Count > 0) Then
                dr = dt.Rows(0)
                mMakeRowCurrent(dr, dalThruBoltCostObj)
            Else
                ' Unlike GetById and GetByDescription, a miss here yields Nothing, so callers can
                ' test the result directly for existence.
                dalThruBoltCostObj = Nothing
            End If
        End If
        If (Status.IsOk = True) Then
            Return dalThruBoltCostObj
        Else
            Return Nothing
        End If
    End Function
    Public Function GetByDescription(ByVal pDescr As String) As dalThruBoltCost
        Dim dt As DataTable = Nothing
        Dim dr As DataRow
        Dim sql As String
        Dim dalThruBoltCostObj As New dalThruBoltCost
        sql = "SELECT * FROM tblThruBoltCost WHERE Description =" & dalUtility.Parse(pDescr)
        Try
            dt = dalConnectionHandler.ExecuteFetch(sql)
        Catch ex As Exception
            LogManager.CreateLog("dalThruBoltCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try
        ' Handled the same way as GetById: no match returns an unpopulated object, and only the
        ' first of several matching rows is read.
        If (Status.IsOk = True) Then
            If (dt.Rows.Count > 0) Then
                dr = dt.Rows(0)
                mMakeRowCurrent(dr, dalThruBoltCostObj)
            Else
            End If
        End If
        If (Status.IsOk = True) Then
            Return dalThruBoltCostObj
        Else
            Return Nothing
        End If
    End Function

    Public Function Insert(ByVal pThruBoltCostObj As dalThruBoltCost) As Integer
        Dim sql As String = ""
        Dim rows As Integer = 0
        ' A Nothing argument skips the database and returns 0, the same value a logged failure
        ' returns, so 0 alone does not tell the two cases apart.
        If Not pThruBoltCostObj Is Nothing Then
            ' ID is left out of the column list, so the object's ID value is not written.
            sql = "INSERT INTO tblThruBoltCost" _
                & "(Description,MaterialCost,LaborCost,AssosiacId) " _
                & "VALUES (" _
                & dalUtility.Parse(pThruBoltCostObj.Description) & "," _
                & dalUtility.Parse(pThruBoltCostObj.MaterialCost) & "," _
                & dalUtility.Parse(pThruBoltCostObj.LaborCost) & "," _
                & dalUtility.Parse(pThruBoltCostObj.AssosiacId) & ")"
            Try
                rows = dalConnectionHandler.ExecuteNonQuery(sql)
            Catch ex As Exception
                LogManager.CreateLog("dalThruBoltCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return rows
    End Function
    Public Function Update(ByVal pThruBoltCostObj As dalThruBoltCost) As Integer
        Dim sql As String = ""
        Dim rows As Integer = 0
        If Not pThruBoltCostObj Is Nothing Then
            ' Rewrites all four data columns, AssosiacId included, on the row whose ID matches; if
            ' no row has that ID, the count is 0.
            sql = "UPDATE tblThruBoltCost SET " _
                    & "Description = " & dalUtility.Parse(pThruBoltCostObj.Description) & ", " _
                    & "MaterialCost = " & dalUtility.Parse(pThruBoltCostObj.MaterialCost) & ", " _
                    & "LaborCost = " & dalUtility.Parse(pThruBoltCostObj.LaborCost) & ", " _
                    & "AssosiacId = " & dalUtility.Parse(pThruBoltCostObj.AssosiacId) & " WHERE ID = " _
                    & pThruBoltCostObj.ID
            Try
                rows = dalConnectionHandler.ExecuteNonQuery(sql)
            Catch ex As Exception
                LogManager.CreateLog("dalThruBoltCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return rows
    End Function
    Public Function UpdateById(ByVal pThruBoltCostObj As dalThruBoltCost) As Integer
        Dim sql As String = ""
        Dim rows As Integer = 0
        If Not pThruBoltCostObj Is Nothing Then
            ' Same as Update except that AssosiacId is not in the SET list, so that column keeps
            ' its stored value.
            sql = "UPDATE tblThruBoltCost SET " _
                    & "Description = " & dalUtility.Parse(pThruBoltCostObj.Description) & ", " _
                    & "MaterialCost = " & dalUtility.Parse(pThruBoltCostObj.MaterialCost) & ", " _
                    & "LaborCost = " & dalUtility.Parse(pThruBoltCostObj.LaborCost) & " WHERE ID = " _
                    & pThruBoltCostObj.ID
            Try
                rows = dalConnectionHandler.ExecuteNonQuery(sql)
            Catch ex As Exception
                LogManager.CreateLog("dalThruBoltCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return rows
    End Function

    Public Function UpdateMaterialCost(ByVal pThruBoltCostObj As dalThruBoltCost) As Integer
        Dim sql As String = ""
        Dim rows As Integer = 0
        If Not pThruBoltCostObj Is Nothing Then
            ' Only MaterialCost is written; of the object's other fields, only ID is used, to pick
            ' the row.
            sql = "UPDATE tblThruBoltCost SET " _
                & "MaterialCost = " & dalUtility.Parse(pThruBoltCostObj.MaterialCost) & _
                "  WHERE ID = " & pThruBoltCostObj.ID
            Try
                rows = dalConnectionHandler.ExecuteNonQuery(sql)
            Catch ex As Exception
                LogManager.CreateLog("dalThruBoltCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return rows
    End Function

    Public Function UpdateLaborCost(ByVal pThruBoltCostObj As dalThruBoltCost) As Integer
        Dim sql As String = ""
        Dim rows As Integer = 0
        If Not pThruBoltCostObj Is Nothing Then
            ' Only LaborCost is written, on the row picked by the object's ID.
            sql = "UPDATE tblThruBoltCost SET " _
                 & "LaborCost = " & dalUtility.Parse(pThruBoltCostObj.LaborCost) & _
                 " WHERE ID = " & pThruBoltCostObj.ID
            Try
                rows = dalConnectionHandler.ExecuteNonQuery(sql)
            Catch ex As Exception
                LogManager.CreateLog("dalThruBoltCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return rows
    End Function


    Public Function Delete(ByVal pThruBoltCostObj As dalThruBoltCost) As Integer
        Dim sql As String = ""
        Dim rows As Integer = 0
        If Not pThruBoltCostObj Is Nothing Then
            ' Only the object's ID is used; the result is the number of rows removed, or 0 for a
            ' Nothing argument or a logged error.
            sql = "Delete From tblThruBoltCost where ID = " & pThruBoltCostObj.ID
            Try
                rows = dalConnectionHandler.ExecuteNonQuery(sql)
            Catch ex As Exception
                LogManager.CreateLog("dalThruBoltCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return rows
    End Function

End Class
