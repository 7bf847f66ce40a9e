''' <summary>
''' Reads and writes tblFirepinMaterial by building SQL text, mostly with dalUtility.Parse around
''' the values, and running it through dalConnectionHandler. GetAll returns the raw table, while
''' GetMatetialCost turns the first row into a dalFirepinMaterial through mMakeRowCurrent. Each
''' query method logs any exception through LogManager.CreateLog and swallows it, so a failure shows
''' only as Nothing or a count of 0. Both update methods write just the two cost columns, keyed by
''' Id.
''' </summary>
Public Class dalFirepinMaterialDA
    ''' <summary>
    ''' GetMatetialCost checks this before returning; nothing in this class changes it after the
    ''' constructor.
    ''' </summary>
    Public Status As utlStatus

    Public Sub New()
        Status = New utlStatus()
    End Sub

    ''' <summary>
    ''' Id is cast without a DBNull check and throws on null; other null columns leave their
    ''' properties at 0 or Nothing.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pFirepinMaterial As dalFirepinMaterial)
        ' Populates the object properties with the data retrieved from the database
        pFirepinMaterial.Id = CInt(pRow("Id"))
        If Not IsDBNull(pRow("MaterialCost")) Then pFirepinMaterial.MaterialCost = CDec(pRow("MaterialCost"))
        If Not IsDBNull(pRow("LaborCost")) Then pFirepinMaterial.LaborCost = CDec(pRow("LaborCost"))
        If Not IsDBNull(pRow("Name")) Then pFirepinMaterial.Name = CStr(pRow("Name"))
    End Sub
    ''' <summary>
    ''' Returns the whole table, or Nothing when the fetch throws.
    ''' </summary>
    Public Function GetAll() As DataTable

        Dim tbl As DataTable = Nothing
        Dim lSQL As String = "SELECT * FROM tblFirepinMaterial"

        Try
            tbl = dalConnectionHandler.ExecuteFetch(lSQL)
        Catch ex As Exception
            LogManager.CreateLog( _
                "dalFirepinMaterialDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
        End Try
        Return tbl
    End Function
    ''' <summary>
    ''' Reads every row but keeps only the first, and with no ORDER BY the database decides which
    ''' row that is. No rows gives an object with Id 0 and both costs 0; a thrown fetch or a Status
    ''' that is not OK gives Nothing.
    ''' </summary>
    Public Function GetMatetialCost() As dalFirepinMaterial
        Dim tbl As DataTable = Nothing
        Dim lRow As DataRow
        Dim lFirepinMaterial As New dalFirepinMaterial

        Dim lSQL As String = "SELECT * FROM tblFirepinMaterial"

        Try
            tbl = dalConnectionHandler.ExecuteFetch(lSQL)
        Catch ex As Exception
            LogManager.CreateLog( _
                "dalFirepinMaterialDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
            Return Nothing
        End Try

        If Status.IsOk Then
            If tbl.Rows.Count > 0 Then
                lRow = tbl.Rows(0)
                mMakeRowCurrent(lRow, lFirepinMaterial)
            Else
            End If
        End If
        If Status.IsOk Then
            Return lFirepinMaterial
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Id is left to the table, and the values follow the column order MaterialCost, LaborCost,
    ''' Name; returns rows affected, or 0 for Nothing input or an error.
    ''' </summary>
    Public Function Insert(ByVal pFirepinMaterialObj As dalFirepinMaterial) As Integer
        Dim lSQL As String = ""
        Dim lRowsAffected As Integer = 0

        If Not pFirepinMaterialObj Is Nothing Then
            lSQL = "INSERT INTO tblFirepinMaterial(" & _
                        "MaterialCost,LaborCost,Name" & _
                    ") VALUES (" & _
                        dalUtility.Parse(pFirepinMaterialObj.MaterialCost) & "," & _
                    dalUtility.Parse(pFirepinMaterialObj.LaborCost) & "," & _
                        dalUtility.Parse(pFirepinMaterialObj.Name) & _
                    ")"
            Try
                lRowsAffected = dalConnectionHandler.ExecuteNonQuery(lSQL)
            Catch ex As Exception
                LogManager.CreateLog( _
                    "dalFirepinMaterialDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
            End Try
        End If

        Return lRowsAffected
    End Function
    ''' <summary>
    ''' Sets only the two costs and leaves Name unchanged; Id is inlined directly, so Id 7 gives
    ''' WHERE Id = 7.
    ''' </summary>
    Public Function Update(ByVal pFirepinMaterialObj As dalFirepinMaterial) As Integer
        Dim lSQL As String = ""
        Dim lRowsAffected As Integer = 0

        If Not pFirepinMaterialObj Is Nothing Then
            lSQL = "UPDATE tblFirepinMaterial SET " & _
                    " " & _
                    "MaterialCost = " & dalUtility.Parse(pFirepinMaterialObj.MaterialCost) & " , " & _
                    "LaborCost = " & dalUtility.Parse(pFirepinMaterialObj.LaborCost) & " " & _
                    " WHERE Id = " & pFirepinMaterialObj.Id
            Try
                lRowsAffected = dalConnectionHandler.ExecuteNonQuery(lSQL)
            Catch ex As Exception
                LogManager.CreateLog( _
                    "dalFirepinMaterialDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
            End Try
        End If

        Return lRowsAffected
    End Function
    ''' <summary>
    ''' Uses the same SET as Update, so Name is never changed here; the only difference is that Id
    ''' passes through dalUtility.Parse.
    ''' </summary>
    Public Function UpdateDescription(ByVal pFirepinMaterialObj As dalFirepinMaterial) As Integer
        Dim lSQL As String = ""
        Dim lRowsAffected As Integer = 0

        If Not pFirepinMaterialObj Is Nothing Then
            lSQL = "UPDATE tblFirepinMaterial" & _
                    " SET " & _
                    "MaterialCost = " & dalUtility.Parse(pFirepinMaterialObj.MaterialCost) & " , " & _
                    "LaborCost = " & dalUtility.Parse(pFirepinMaterialObj.LaborCost) & " " & _
                    "WHERE " & _
                    "Id = " & dalUtility.Parse(pFirepinMaterialObj.Id)

            Try
                lRowsAffected = dalConnectionHandler.ExecuteNonQuery(lSQL)
            Catch ex As Exception
                LogManager.CreateLog( _
                    "dalFirepinMaterialDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
            End Try
        End If

        Return lRowsAffected
    End Function
    ''' <summary>
    ''' Deletes by Id and returns the count removed, or 0 for Nothing input or an error.
    ''' </summary>
    Public Function Delete(ByVal pFirepinMaterialObj As dalFirepinMaterial) As Integer
        Dim lSQL As String = ""
        Dim lRowsAffected As Integer = 0

        If Not pFirepinMaterialObj Is Nothing Then
            lSQL = "Delete From tblFirepinMaterial where Id = " & dalUtility.Parse(pFirepinMaterialObj.Id)
            Try
                lRowsAffected = dalConnectionHandler.ExecuteNonQuery(lSQL)
            Catch ex As Exception
                LogManager.CreateLog( _
                    "dalFirepinMaterialDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
            End Try
        End If

        Return lRowsAffected
    End Function
End Class
