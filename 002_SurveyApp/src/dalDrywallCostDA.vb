Imports System.Data.SqlClient
Imports DALSync

Public Class dalDrywallCostDA

    ''' <summary>
    ''' Checked by GetById, GetByAssosiacId and GetByDescription. When Status.IsOk is false each
    ''' returns Nothing, otherwise the object it built. This class never assigns it.
    ''' </summary>
    Public Status As New utlStatus

#Region "Methods"
    ''' <summary>
    ''' Fills pDrywallCost from a tblDrywallCost row. DrywallCostID is taken as is and must not be
    ''' DBNull. Description, the two costs and AssosiacId are copied only when present; otherwise
    ''' the dalDrywallCost defaults remain (Nothing for strings, 0 for decimals).
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pDrywallCost As dalDrywallCost)
        pDrywallCost.DrywallCostID = pRow("DrywallCostID")

        If Not IsDBNull(pRow("Description")) Then pDrywallCost.Description = pRow("Description")
        If Not IsDBNull(pRow("MaterialCost")) Then pDrywallCost.MaterialCost = pRow("MaterialCost")
        If Not IsDBNull(pRow("LaborCost")) Then pDrywallCost.LaborCost = pRow("LaborCost")
        If Not IsDBNull(pRow("AssosiacId")) Then pDrywallCost.AssosiacId = pRow("AssosiacId")

    End Sub

#End Region

#Region "Database Operations"

    ''' <summary>
    ''' Returns the whole tblDrywallCost table, or Nothing when ExecuteFetch throws. The exception
    ''' is logged, not rethrown.
    ''' </summary>
    Public Function GetAll() As DataTable

        Dim Table As DataTable = Nothing
        Dim SqlString As String = "SELECT * FROM tblDrywallCost"

        Try
            Table = dalConnectionHandler.ExecuteFetch(SqlString)
        Catch ex As Exception
            LogManager.CreateLog("dalDrywallCostDA" + vbCrLf + ex.Message + vbCrLf + ex.StackTrace)
        End Try

        Return Table
    End Function

    ''' <summary>
    ''' Unlike its dalDamageCostDA counterpart, this method does not return from the Catch block, so
    ''' a failed fetch leaves Table as Nothing and falls through.
    ''' </summary>
    Public Function GetById(ByVal pId As Integer) As dalDrywallCost

        Dim Table As DataTable = Nothing
        Dim vDrywallCostObj As New dalDrywallCost
        Dim SqlString As String = "SELECT * FROM tblDrywallCost WHERE DrywallCostID=" & pId

        Try
            Table = dalConnectionHandler.ExecuteFetch(SqlString)
        Catch ex As Exception
            ' The failure is logged with the class name, message and stack trace separated by
            ' vbCrLf, and is not rethrown.
            LogManager.CreateLog("dalDrywallCostDA" + vbCrLf + ex.Message + vbCrLf + ex.StackTrace)
        End Try

        ' The Table IsNot Nothing test covers that fall-through. With Status.IsOk true, a failed
        ' fetch and a missing row both return a new dalDrywallCost whose DrywallCostID is 0,
        ' strings are Nothing and costs are 0.
        If Status.IsOk AndAlso Table IsNot Nothing Then
            If Table.Rows.Count > 0 Then
                Dim vRow As DataRow = Table.Rows(0)
                mMakeRowCurrent(vRow, vDrywallCostObj)
            Else
                'The requested record is not found in the database
            End If
        End If

        ' Status is read again here rather than relying on the first check, so the object is
        ' returned only when IsOk holds at this point.
        If Status.IsOk Then

            Return vDrywallCostObj

        Else

            Return Nothing

        End If

    End Function

    ''' <summary>
    ''' Looks up by the association key, formatted by dalUtility.Parse. Only the first returned row
    ''' is mapped, and the same not-found and failure rules as GetById apply.
    ''' </summary>
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalDrywallCost

        Dim Table As DataTable = Nothing
        Dim vDrywallCostObj As New dalDrywallCost
        Dim SqlString As String = "SELECT * FROM tblDrywallCost WHERE AssosiacId=" & _
                                   dalUtility.Parse(pAssosiacId)

        Try
            Table = dalConnectionHandler.ExecuteFetch(SqlString)
        Catch ex As Exception
            LogManager.CreateLog("dalDrywallCostDA" + vbCrLf + ex.Message + vbCrLf + ex.StackTrace)
        End Try

        If Status.IsOk AndAlso Table IsNot Nothing Then
            If Table.Rows.Count > 0 Then
                Dim vRow As DataRow = Table.Rows(0)
                mMakeRowCurrent(vRow, vDrywallCostObj)
            Else
                'The requested record is not found in the database
            End If
        End If

        If Status.IsOk Then

            Return vDrywallCostObj

        Else

            Return Nothing

        End If

    End Function

    ''' <summary>
    ''' Matches on the exact Description text. When several rows share it, only Rows(0) is used, and
    ''' since no ORDER BY is given, the database decides which row that is.
    ''' </summary>
    Public Function GetByDescription(ByVal pDescription As String) As dalDrywallCost

        Dim Table As DataTable = Nothing
        Dim vDrywallCostObj As New dalDrywallCost
        Dim SqlString As String = "SELECT * FROM tblDrywallCost WHERE Description=" & _
                                   dalUtility.Parse(pDescription)

        Try
            Table = dalConnectionHandler.ExecuteFetch(SqlString)
        Catch ex As Exception
            LogManager.CreateLog("dalDrywallCostDA" + vbCrLf + ex.Message + vbCrLf + ex.StackTrace)
        End Try

        If Status.IsOk AndAlso Table IsNot Nothing Then
            If Table.Rows.Count > 0 Then
                Dim vRow As DataRow = Table.Rows(0)
                mMakeRowCurrent(vRow, vDrywallCostObj)
            Else
                'The requested record is not found in the database
            End If
        End If

        If Status.IsOk Then

            Return vDrywallCostObj

        Else

            Return Nothing

        End If

    End Function

    ''' <summary>
    ''' Inserts Description, MaterialCost, LaborCost and AssosiacId; DrywallCostID is left out of
    ''' the column list. Returns ExecuteNonQuery's value, or 0 if the object is Nothing or the call
    ''' throws.
    ''' </summary>
    Public Function Insert(ByVal pDrywallCostObj As dalDrywallCost) As Integer
        Dim SqlString As String = ""
        Dim vResult As Integer = 0


        ' A Nothing argument skips the SQL entirely, and the method returns the initial 0.
        If Not pDrywallCostObj Is Nothing Then

            SqlString = "INSERT INTO tblDrywallCost(Description,MaterialCost,LaborCost,AssosiacId) VALUES (" & _
                            dalUtility.Parse(pDrywallCostObj.Description) & "," & _
                            dalUtility.Parse(pDrywallCostObj.MaterialCost) & "," & _
                            dalUtility.Parse(pDrywallCostObj.LaborCost) & "," & _
                            dalUtility.Parse(pDrywallCostObj.AssosiacId) & ")"

            Try
                vResult = dalConnectionHandler.ExecuteNonQuery(SqlString)
            Catch ex As Exception
                LogManager.CreateLog("dalDrywallCostDA" + vbCrLf + ex.Message + vbCrLf + ex.StackTrace)
            End Try

        End If

        Return vResult
    End Function

    ''' <summary>
    ''' Sets Description, MaterialCost and AssosiacId for the row matching DrywallCostID. LaborCost
    ''' is not part of this statement, so UpdateLaborCost or UpdateById is the way to change it.
    ''' </summary>
    Public Function Update(ByVal pDrywallCostObj As dalDrywallCost) As Integer
        Dim SqlString As String = ""
        Dim vResult As Integer = 0

        If Not pDrywallCostObj Is Nothing Then
            SqlString = "UPDATE tblDrywallCost SET " & _
                        "Description = " & dalUtility.Parse(pDrywallCostObj.Description) & ", " & _
                        "MaterialCost = " & dalUtility.Parse(pDrywallCostObj.MaterialCost) & ", " & _
                        "AssosiacId = " & dalUtility.Parse(pDrywallCostObj.AssosiacId) & "" & _
                        "WHERE DrywallCostID = " & pDrywallCostObj.DrywallCostID

            Try
                vResult = dalConnectionHandler.ExecuteNonQuery(SqlString)
            Catch ex As Exception
                LogManager.CreateLog("dalDrywallCostDA" + vbCrLf + ex.Message + vbCrLf + ex.StackTrace)
            End Try
        Else

        End If

        Return vResult
    End Function


    ''' <summary>
    ''' Sets Description and both costs but not AssosiacId, so the row keeps its association.
    ''' </summary>
    Public Function UpdateById(ByVal pDrywallCostObj As dalDrywallCost) As Integer
        Dim SqlString As String = ""
        Dim vResult As Integer = 0

        If Not pDrywallCostObj Is Nothing Then
            SqlString = "UPDATE tblDrywallCost SET " & _
                        "Description = " & dalUtility.Parse(pDrywallCostObj.Description) & ", " & _
                        "MaterialCost = " & dalUtility.Parse(pDrywallCostObj.MaterialCost) & ", " & _
                        "LaborCost = " & dalUtility.Parse(pDrywallCostObj.LaborCost) & " " & _
                        "WHERE DrywallCostID = " & pDrywallCostObj.DrywallCostID

            Try
                vResult = dalConnectionHandler.ExecuteNonQuery(SqlString)
            Catch ex As Exception
                LogManager.CreateLog("dalDrywallCostDA" + vbCrLf + ex.Message + vbCrLf + ex.StackTrace)
            End Try
        Else

        End If

        Return vResult
    End Function


    ''' <summary>
    ''' Single-column update: with DrywallCostID = 5 the text ends in WHERE DrywallCostID = 5, and
    ''' only MaterialCost changes. Returns 0 for a Nothing object or a logged exception.
    ''' </summary>
    Public Function UpdateMaterialCost(ByVal pDrywallCostObj As dalDrywallCost) As Integer

        Dim SqlString As String = ""
        Dim vResult As Integer = 0

        If Not pDrywallCostObj Is Nothing Then
            SqlString = "UPDATE tblDrywallCost SET " & _
                              "MaterialCost = " & dalUtility.Parse(pDrywallCostObj.MaterialCost) & _
                              " WHERE DrywallCostID = " & pDrywallCostObj.DrywallCostID
            Try
                vResult = dalConnectionHandler.ExecuteNonQuery(SqlString)
            Catch ex As Exception
                LogManager.CreateLog("dalDrywallCostDA" + vbCrLf + ex.Message + vbCrLf + ex.StackTrace)
            End Try
        Else

        End If
        Return vResult

    End Function

    ''' <summary>
    ''' Same pattern as UpdateMaterialCost, touching only LaborCost.
    ''' </summary>
    Public Function UpdateLaborCost(ByVal pDrywallCostObj As dalDrywallCost) As Integer

        Dim SqlString As String = ""
        Dim vResult As Integer = 0

        If Not pDrywallCostObj Is Nothing Then
            SqlString = "UPDATE tblDrywallCost SET " & _
                              "LaborCost = " & dalUtility.Parse(pDrywallCostObj.LaborCost) & _
                              " WHERE DrywallCostID = " & pDrywallCostObj.DrywallCostID
            Try
                vResult = dalConnectionHandler.ExecuteNonQuery(SqlString)
            Catch ex As Exception
                LogManager.CreateLog("dalDrywallCostDA" + vbCrLf + ex.Message + vbCrLf + ex.StackTrace)
            End Try
        Else

        End If
        Return vResult

    End Function
    ''' <summary>
    ''' Removes the row whose DrywallCostID matches the object's. The other properties are never
    ''' read, and a DrywallCostID of 0 targets whatever row has id 0, if any.
    ''' </summary>
    Public Function Delete(ByVal pDrywallCostObj As dalDrywallCost) As Integer
        Dim SqlString As String = ""
        Dim vResult As Integer = 0

        If Not pDrywallCostObj Is Nothing Then
            SqlString = "Delete From tblDrywallCost " & _
                        "where DrywallCostID = " & pDrywallCostObj.DrywallCostID
            Try
                vResult = dalConnectionHandler.ExecuteNonQuery(SqlString)
            Catch ex As Exception
                LogManager.CreateLog("dalDrywallCostDA" + vbCrLf + ex.Message + vbCrLf + ex.StackTrace)
            End Try
        Else

        End If

        Return vResult
    End Function


#End Region
End Class
