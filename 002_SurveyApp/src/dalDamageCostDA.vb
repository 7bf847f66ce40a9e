Imports System.Data.SqlClient
Imports DALSync

Public Class dalDamageCostDA

    ''' <summary>
    ''' Shared by every lookup on this instance: GetById, GetByAssosiacId and GetByDescription check
    ''' Status.IsOk before reading rows and again before returning. They give back Nothing when it
    ''' is false. This class only reads it.
    ''' </summary>
    Public Status As New utlStatus

#Region "Methods"
    ''' <summary>
    ''' Copies one tblDamageCost row into pDamageCost. DamageCostId is assigned without a DBNull
    ''' check, so the row must carry an id. Each other column is copied only when it is not DBNull,
    ''' so a NULL column leaves that property at whatever the object already held.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pDamageCost As dalDamageCost)
        pDamageCost.DamageCostId = pRow("DamageCostId")

        If Not IsDBNull(pRow("Description")) Then pDamageCost.Description = pRow("Description")
        If Not IsDBNull(pRow("MaterialCost")) Then pDamageCost.MaterialCost = pRow("MaterialCost")
        If Not IsDBNull(pRow("LaborCost")) Then pDamageCost.LaborCost = pRow("LaborCost")
        If Not IsDBNull(pRow("AssosiacId")) Then pDamageCost.AssosiacId = pRow("AssosiacId")

    End Sub

#End Region

#Region "Database Operations"

    ''' <summary>
    ''' Returns every row of tblDamageCost as a DataTable from dalConnectionHandler.ExecuteFetch. If
    ''' the fetch throws, the error is logged with the class name, message and stack trace, and
    ''' Nothing is returned, so callers must test for Nothing.
    ''' </summary>
    Public Function GetAll() As DataTable

        Dim Table As DataTable = Nothing
        Dim SqlString As String = "SELECT * FROM tblDamageCost"

        Try
            Table = dalConnectionHandler.ExecuteFetch(SqlString)
        Catch ex As Exception
            LogManager.CreateLog("dalDamageCostDA" + vbCrLf + ex.Message + vbCrLf + ex.StackTrace)
        End Try

        Return Table
    End Function

    ''' <summary>
    ''' The integer id is joined into the SQL text directly; for example, pId = 7 gives SELECT *
    ''' FROM tblDamageCost WHERE DamageCostId=7.
    ''' </summary>
    Public Function GetById(ByVal pId As Integer) As dalDamageCost

        Dim Table As DataTable = Nothing
        Dim vDamageCostObj As New dalDamageCost
        Dim SqlString As String = "SELECT * FROM tblDamageCost WHERE DamageCostId=" & pId

        Try
            Table = dalConnectionHandler.ExecuteFetch(SqlString)
        Catch ex As Exception
            LogManager.CreateLog("dalDamageCostDA" + vbCrLf + ex.Message + vbCrLf + ex.StackTrace)
            ' Leaving here on a failed fetch skips both Status checks, so an exception always
            ' yields Nothing.
            Return Nothing
        End Try

        If Status.IsOk Then
            ' With no matching row, the object created at the top of the method is still returned
            ' unfilled, so a caller cannot tell not-found from found by testing for Nothing alone.
            If Table.Rows.Count > 0 Then
                Dim vRow As DataRow = Table.Rows(0)
                mMakeRowCurrent(vRow, vDamageCostObj)
            Else
                'The requested record is not found in the database
            End If
        End If

        If Status.IsOk Then

            Return vDamageCostObj

        Else

            Return Nothing

        End If

    End Function

    ''' <summary>
    ''' Same flow as GetById, but the string key is passed through dalUtility.Parse before it is
    ''' joined into the WHERE clause.
    ''' </summary>
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalDamageCost

        Dim Table As DataTable = Nothing
        Dim vDamageCostObj As New dalDamageCost
        Dim SqlString As String = "SELECT * FROM tblDamageCost WHERE AssosiacId=" & _
                                   dalUtility.Parse(pAssosiacId)

        Try
            Table = dalConnectionHandler.ExecuteFetch(SqlString)
        Catch ex As Exception
            LogManager.CreateLog("dalDamageCostDA" + vbCrLf + ex.Message + vbCrLf + ex.StackTrace)
            Return Nothing
        End Try

        If Status.IsOk Then
            If Table.Rows.Count > 0 Then
                Dim vRow As DataRow = Table.Rows(0)
                mMakeRowCurrent(vRow, vDamageCostObj)
            Else
                'The requested record is not found in the database
            End If
        End If

        If Status.IsOk Then

            Return vDamageCostObj

        Else

            Return Nothing

        End If

    End Function

    ''' <summary>
    ''' Descriptions need not be unique. When several rows match, only Table.Rows(0) is copied, and
    ''' without ORDER BY the database decides which row comes first.
    ''' </summary>
    Public Function GetByDescription(ByVal pDescription As String) As dalDamageCost

        Dim Table As DataTable = Nothing
        Dim vDamageCostObj As New dalDamageCost
        Dim SqlString As String = "SELECT * FROM tblDamageCost WHERE Description=" & _
                                   dalUtility.Parse(pDescription)

        Try
            Table = dalConnectionHandler.ExecuteFetch(SqlString)
        Catch ex As Exception
            LogManager.CreateLog("dalDamageCostDA" + vbCrLf + ex.Message + vbCrLf + ex.StackTrace)
            Return Nothing
        End Try

        If Status.IsOk Then
            If Table.Rows.Count > 0 Then
                Dim vRow As DataRow = Table.Rows(0)
                mMakeRowCurrent(vRow, vDamageCostObj)
            Else
                'The requested record is not found in the database
            End If
        End If

        If Status.IsOk Then

            Return vDamageCostObj

        Else

            Return Nothing

        End If

    End Function

    ''' <summary>
    ''' Builds one INSERT from the object's four data properties, each formatted by
    ''' dalUtility.Parse, and returns what ExecuteNonQuery returns. It returns 0 when pDamageCostObj
    ''' is Nothing or the call throws; a thrown exception is logged.
    ''' </summary>
    Public Function Insert(ByVal pDamageCostObj As dalDamageCost) As Integer
        Dim SqlString As String = ""
        Dim vResult As Integer = 0


        If Not pDamageCostObj Is Nothing Then

            ' DamageCostId is not in the column list, so the value in pDamageCostObj.DamageCostId
            ' is ignored here.
            SqlString = "INSERT INTO tblDamageCost(Description,MaterialCost,LaborCost,AssosiacId) VALUES (" & _
                            dalUtility.Parse(pDamageCostObj.Description) & "," & _
                            dalUtility.Parse(pDamageCostObj.MaterialCost) & "," & _
                            dalUtility.Parse(pDamageCostObj.LaborCost) & "," & _
                            dalUtility.Parse(pDamageCostObj.AssosiacId) & ")"

            Try
                vResult = dalConnectionHandler.ExecuteNonQuery(SqlString)
            Catch ex As Exception
                LogManager.CreateLog("dalDamageCostDA" + vbCrLf + ex.Message + vbCrLf + ex.StackTrace)
            End Try

        End If

        Return vResult
    End Function

    ''' <summary>
    ''' Rewrites Description, MaterialCost, LaborCost and AssosiacId of the row whose DamageCostId
    ''' equals the object's. The result is 0 for a Nothing argument or a logged exception, otherwise
    ''' ExecuteNonQuery's return value.
    ''' </summary>
    Public Function Update(ByVal pDamageCostObj As dalDamageCost) As Integer
        Dim SqlString As String = ""
        Dim vResult As Integer = 0

        If Not pDamageCostObj Is Nothing Then
            SqlString = "UPDATE tblDamageCost SET " & _
                        "Description = " & dalUtility.Parse(pDamageCostObj.Description) & ", " & _
                        "MaterialCost = " & dalUtility.Parse(pDamageCostObj.MaterialCost) & ", " & _
                        "LaborCost = " & dalUtility.Parse(pDamageCostObj.LaborCost) & ", " & _
                        "AssosiacId = " & dalUtility.Parse(pDamageCostObj.AssosiacId) & "" & _
                        "WHERE DamageCostId = " & pDamageCostObj.DamageCostId

            Try
                vResult = dalConnectionHandler.ExecuteNonQuery(SqlString)
            Catch ex As Exception
                LogManager.CreateLog("dalDamageCostDA" + vbCrLf + ex.Message + vbCrLf + ex.StackTrace)
            End Try
        Else

        End If

        Return vResult
    End Function


    ''' <summary>
    ''' Like Update, but leaves AssosiacId as stored, so a caller can change the text and costs
    ''' without touching the association.
    ''' </summary>
    Public Function UpdateById(ByVal pDamageCostObj As dalDamageCost) As Integer
        Dim SqlString As String = ""
        Dim vResult As Integer = 0

        If Not pDamageCostObj Is Nothing Then
            SqlString = "UPDATE tblDamageCost SET " & _
                        "Description = " & dalUtility.Parse(pDamageCostObj.Description) & ", " & _
                        "MaterialCost = " & dalUtility.Parse(pDamageCostObj.MaterialCost) & ", " & _
                        "LaborCost = " & dalUtility.Parse(pDamageCostObj.LaborCost) & " " & _
                        "WHERE DamageCostId = " & pDamageCostObj.DamageCostId

            Try
                vResult = dalConnectionHandler.ExecuteNonQuery(SqlString)
            Catch ex As Exception
                LogManager.CreateLog("dalDamageCostDA" + vbCrLf + ex.Message + vbCrLf + ex.StackTrace)
            End Try
        Else

        End If

        Return vResult
    End Function


    ''' <summary>
    ''' Changes only MaterialCost. For example, DamageCostId = 12 gives UPDATE tblDamageCost SET
    ''' MaterialCost = followed by the parsed cost and WHERE DamageCostId = 12. The object's other
    ''' properties are not read.
    ''' </summary>
    Public Function UpdateMaterialCost(ByVal pDamageCostObj As dalDamageCost) As Integer

        Dim SqlString As String = ""
        Dim vResult As Integer = 0

        If Not pDamageCostObj Is Nothing Then
            SqlString = "UPDATE tblDamageCost SET " & _
                              "MaterialCost = " & dalUtility.Parse(pDamageCostObj.MaterialCost) & _
                              " WHERE DamageCostId = " & pDamageCostObj.DamageCostId
            Try
                vResult = dalConnectionHandler.ExecuteNonQuery(SqlString)
            Catch ex As Exception
                LogManager.CreateLog("dalDamageCostDA" + vbCrLf + ex.Message + vbCrLf + ex.StackTrace)
            End Try
        Else

        End If
        Return vResult

    End Function

    ''' <summary>
    ''' Mirror of UpdateMaterialCost for the LaborCost column alone, keyed the same way by
    ''' DamageCostId.
    ''' </summary>
    Public Function UpdateLaborCost(ByVal pDamageCostObj As dalDamageCost) As Integer

        Dim SqlString As String = ""
        Dim vResult As Integer = 0

        If Not pDamageCostObj Is Nothing Then
            SqlString = "UPDATE tblDamageCost SET " & _
                              "LaborCost = " & dalUtility.Parse(pDamageCostObj.LaborCost) & _
                              " WHERE DamageCostId = " & pDamageCostObj.DamageCostId
            Try
                vResult = dalConnectionHandler.ExecuteNonQuery(SqlString)
            Catch ex As Exception
                LogManager.CreateLog("dalDamageCostDA" + vbCrLf + ex.Message + vbCrLf + ex.StackTrace)
            End Try
        Else

        End If
        Return vResult

    End Function
    ''' <summary>
    ''' Only DamageCostId is read from the object, so an object holding nothing but the id is enough
    ''' to delete its row. Returns 0 for Nothing or a logged failure.
    ''' </summary>
    Public Function Delete(ByVal pDamageCostObj As dalDamageCost) As Integer
        Dim SqlString As String = ""
        Dim vResult As Integer = 0

        If Not pDamageCostObj Is Nothing Then
            SqlString = "Delete From tblDamageCost " & _
                        "where DamageCostId = " & pDamageCostObj.DamageCostId
            Try
                vResult = dalConnectionHandler.ExecuteNonQuery(SqlString)
            Catch ex As Exception
                LogManager.CreateLog("dalDamageCostDA" + vbCrLf + ex.Message + vbCrLf + ex.StackTrace)
            End Try
        Else

        End If

        Return vResult
    End Function


#End Region
End Class
