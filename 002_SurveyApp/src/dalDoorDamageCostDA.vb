Imports System.Data

Public Class dalDoorDamageCostDA
    ''' <summary>
    ''' Created in the constructor and only read inside this class, by the single-row getters, which
    ''' return Nothing when Status.IsOk is false. Because it is a public field, callers can inspect
    ''' or replace it.
    ''' </summary>
    Public Status As utlStatus
    Public Sub New()
        Status = New utlStatus()
    End Sub

    ''' <summary>
    ''' Copies one row onto an existing object. ID is read without a DBNull check, so the row must
    ''' carry a non-null ID. Every other column that is DBNull is skipped and keeps whatever the
    ''' object already held, which for the getters' freshly built objects is its initial value.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pDoorDamageCost As dalDoorDamageCost)

        pDoorDamageCost.ID = pRow.Item("ID")
        If Not IsDBNull(pRow("Description")) Then pDoorDamageCost.Description = pRow.Item("Description")
        If Not IsDBNull(pRow("MaterialCost")) Then pDoorDamageCost.MaterialCost = pRow.Item("MaterialCost")
        If Not IsDBNull(pRow("LaborCost")) Then pDoorDamageCost.LaborCost = pRow.Item("LaborCost")
        If Not IsDBNull(pRow("AssosiacId")) Then pDoorDamageCost.AssosiacId = pRow.Item("AssosiacId")
    End Sub

    ''' <summary>
    ''' Returns every row of tblDoorDamageCost. If the fetch throws, the error is logged (class
    ''' name, message and stack trace) and Nothing comes back, so test for Nothing before reading
    ''' Rows.
    ''' </summary>
    Public Function GetAll() As DataTable
        Dim lTable As DataTable = Nothing
        Dim lSql As String

        lSql = "SELECT * FROM tblDoorDamageCost"
        Try
            lTable = dalConnectionHandler.ExecuteFetch(lSql)
        Catch ex As Exception
            Dim lMsg As String = "dalDoorDamageCostDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace
            LogManager.CreateLog(lMsg)
        End Try

        Return lTable
    End Function

    ''' <summary>
    ''' The integer is spliced straight into the SQL text, so pId 7 produces "SELECT * FROM
    ''' tblDoorDamageCost WHERE ID=7".
    ''' </summary>
    Public Function GetById(ByVal pId As Integer) As dalDoorDamageCost
        Dim lTable As DataTable = Nothing
        Dim lRow As DataRow
        Dim lDoorDamageCost As New dalDoorDamageCost()
        Dim lSql As String

        lSql = "SELECT * FROM tblDoorDamageCost WHERE ID=" & pId
        ' An exception here is logged and ends the method with Nothing before Status is ever
        ' consulted.
        Try
            lTable = dalConnectionHandler.ExecuteFetch(lSql)
        Catch ex As Exception
            Dim lMsg As String = "dalDoorDamageCostDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace
            LogManager.CreateLog(lMsg)
            Return Nothing
        End Try


        If Status.IsOk Then


            ' When no row matches, the freshly constructed object is still returned with nothing
            ' filled from the table, so a miss is not signalled by Nothing. When several rows
            ' match, only the first is mapped.
            If lTable.Rows.Count > 0 Then
                lRow = lTable.Rows(0)
                mMakeRowCurrent(lRow, lDoorDamageCost)
            Else
            End If

        End If

        ' If Status.IsOk is false, the built object is discarded. Otherwise assigning to the
        ' function name sets the value returned when control reaches End Function.
        If Status.IsOk Then
            GetById = lDoorDamageCost
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' The string key passes through dalUtility.Parse before being joined to the WHERE clause,
    ''' whereas GetById concatenates its integer directly. Fetching, first-row mapping and Status
    ''' handling are the same as in GetById.
    ''' </summary>
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalDoorDamageCost
        Dim lTable As DataTable = Nothing
        Dim lRow As DataRow
        Dim lDoorDamageCost As New dalDoorDamageCost()
        Dim lSql As String

        lSql = "SELECT * FROM tblDoorDamageCost WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)
        Try
            lTable = dalConnectionHandler.ExecuteFetch(lSql)
        Catch ex As Exception
            Dim lMsg As String = "dalDoorDamageCostDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace
            LogManager.CreateLog(lMsg)
            Return Nothing
        End Try


        If Status.IsOk Then


            If lTable.Rows.Count > 0 Then
                lRow = lTable.Rows(0)
                mMakeRowCurrent(lRow, lDoorDamageCost)
            Else
            End If

        End If

        If Status.IsOk Then
            GetByAssosiacId = lDoorDamageCost
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Nothing limits Description to one row, so only the first row the database returns is mapped;
    ''' the rest of the flow matches GetByAssosiacId.
    ''' </summary>
    Public Function GetByDescription(ByVal pDescription As String) As dalDoorDamageCost
        Dim lTable As DataTable = Nothing
        Dim lRow As DataRow
        Dim lDoorDamageCost As New dalDoorDamageCost()
        Dim lSql As String

        lSql = "SELECT * FROM tblDoorDamageCost WHERE Description=" & dalUtility.Parse(pDescription)
        Try
            lTable = dalConnectionHandler.ExecuteFetch(lSql)
        Catch ex As Exception
            Dim lMsg As String = "dalDoorDamageCostDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace
            LogManager.CreateLog(lMsg)
            Return Nothing
        End Try


        If Status.IsOk Then


            If lTable.Rows.Count > 0 Then
                lRow = lTable.Rows(0)
                mMakeRowCurrent(lRow, lDoorDamageCost)
            Else
            End If

        End If

        If Status.IsOk Then
            GetByDescription = lDoorDamageCost
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' ID is not in the column list, so the database must supply it. The four values are parsed in
    ''' the same order as the columns. The method returns what ExecuteNonQuery reports, or 0 when
    ''' the object is Nothing or the call throws.
    ''' </summary>
    Public Function Insert(ByVal pDoorDamageCostObj As dalDoorDamageCost) As Integer
        Dim lResult As Integer
        Dim lSql As String = ""

        lResult = 0
        If Not pDoorDamageCostObj Is Nothing Then
            lSql = "INSERT INTO tblDoorDamageCost(" _
                    & "Description," _
                    & "MaterialCost," _
                    & "LaborCost," _
                    & "AssosiacId" _
                    & ") VALUES (" _
                    & dalUtility.Parse(pDoorDamageCostObj.Description) & "," _
                    & dalUtility.Parse(pDoorDamageCostObj.MaterialCost) & "," _
                    & dalUtility.Parse(pDoorDamageCostObj.LaborCost) & "," _
                    & dalUtility.Parse(pDoorDamageCostObj.AssosiacId) & ")"

            Try
                lResult = dalConnectionHandler.ExecuteNonQuery(lSql)
            Catch ex As Exception
                Dim lMsg As String = "dalDoorDamageCostDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace
                LogManager.CreateLog(lMsg)
            End Try
        End If

        Return lResult
    End Function

    ''' <summary>
    ''' Rewrites all four data columns of the row whose ID equals the object's ID and never changes
    ''' ID itself. The object must therefore carry the ID of an existing row, such as one read
    ''' through GetById.
    ''' </summary>
    Public Function Update(ByVal pDoorDamageCostObj As dalDoorDamageCost) As Integer
        Dim lSql As String = ""
        Dim lResult As Integer

        lResult = 0

        If Not pDoorDamageCostObj Is Nothing Then
            lSql = "UPDATE tblDoorDamageCost SET" _
                    & " Description = " & dalUtility.Parse(pDoorDamageCostObj.Description) & "," _
                    & " MaterialCost = " & dalUtility.Parse(pDoorDamageCostObj.MaterialCost) & "," _
                    & " LaborCost = " & dalUtility.Parse(pDoorDamageCostObj.LaborCost) & "," _
                    & " AssosiacId = " & dalUtility.Parse(pDoorDamageCostObj.AssosiacId) _
                    & "WHERE ID = " & pDoorDamageCostObj.ID
            Try
                lResult = dalConnectionHandler.ExecuteNonQuery(lSql)
            Catch ex As Exception
                Dim lMsg As String = "dalDoorDamageCostDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace
                LogManager.CreateLog(lMsg)
            End Try
        End If

        Return lResult
    End Function

    ''' <summary>
    ''' Like Update, except that AssosiacId is not written, so that column keeps its stored value.
    ''' </summary>
    Public Function UpdateById(ByVal pDoorDamageCostObj As dalDoorDamageCost) As Integer
        Dim lSql As String = ""
        Dim lResult As Integer

        lResult = 0

        If Not pDoorDamageCostObj Is Nothing Then
            lSql = "UPDATE tblDoorDamageCost SET" _
                    & " Description = " & dalUtility.Parse(pDoorDamageCostObj.Description) & "," _
                    & " MaterialCost = " & dalUtility.Parse(pDoorDamageCostObj.MaterialCost) & "," _
                    & " LaborCost = " & dalUtility.Parse(pDoorDamageCostObj.LaborCost) & " " _
                    & " WHERE ID = " & pDoorDamageCostObj.ID
            Try
                lResult = dalConnectionHandler.ExecuteNonQuery(lSql)
            Catch ex As Exception
                Dim lMsg As String = "dalDoorDamageCostDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace
                LogManager.CreateLog(lMsg)
            End Try
        End If

        Return lResult
    End Function

    ''' <summary>
    ''' Writes only MaterialCost for the row with the object's ID; all other properties are ignored.
    ''' </summary>
    Public Function UpdateMaterialCost(ByVal pDoorDamageCostObj As dalDoorDamageCost) As Integer
        Dim lSql As String = ""
        Dim lResult As Integer

        lResult = 0

        If Not pDoorDamageCostObj Is Nothing Then
            lSql = "UPDATE tblDoorDamageCost SET" _
                    & " MaterialCost = " & dalUtility.Parse(pDoorDamageCostObj.MaterialCost) & " " _
                    & " WHERE ID = " & pDoorDamageCostObj.ID
            Try
                lResult = dalConnectionHandler.ExecuteNonQuery(lSql)
            Catch ex As Exception
                Dim lMsg As String = "dalDoorDamageCostDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace
                LogManager.CreateLog(lMsg)
            End Try
        End If

        Return lResult
    End Function


    ''' <summary>
    ''' Writes only LaborCost, keyed by ID in the same way as UpdateMaterialCost.
    ''' </summary>
    Public Function UpdateLaborCost(ByVal pDoorDamageCostObj As dalDoorDamageCost) As Integer
        Dim lSql As String = ""
        Dim lResult As Integer

        lResult = 0

        If Not pDoorDamageCostObj Is Nothing Then
            lSql = "UPDATE tblDoorDamageCost SET" _
                    & " LaborCost = " & dalUtility.Parse(pDoorDamageCostObj.LaborCost) & " " _
                    & " WHERE ID = " & pDoorDamageCostObj.ID
            Try
                lResult = dalConnectionHandler.ExecuteNonQuery(lSql)
            Catch ex As Exception
                Dim lMsg As String = "dalDoorDamageCostDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace
                LogManager.CreateLog(lMsg)
            End Try
        End If

        Return lResult
    End Function

    ''' <summary>
    ''' Only the object's ID is used. A result of 0 means the object was Nothing, the call threw, or
    ''' ExecuteNonQuery itself returned 0.
    ''' </summary>
    Public Function Delete(ByVal pDoorDamageCostObj As dalDoorDamageCost) As Integer
        Dim lSql As String = ""
        Dim lResult As Integer

        lResult = 0

        If Not pDoorDamageCostObj Is Nothing Then
            lSql = "Delete From tblDoorDamageCost where ID = " & pDoorDamageCostObj.ID
            Try
                lResult = dalConnectionHandler.ExecuteNonQuery(lSql)
            Catch ex As Exception
                Dim lMsg As String = "dalDoorDamageCostDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace
                LogManager.CreateLog(lMsg)
            End Try
        End If

        Return lResult
    End Function

End Class
