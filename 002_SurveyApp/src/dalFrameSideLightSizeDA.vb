''' <summary>
''' Maps tblFrameSideLightSize rows to dalFrameSideLightSize objects and back, with mMakeRowCurrent
''' copying id always and Description and AssosiacId only when not DBNull. Each public method builds
''' a SQL string, runs it through dalConnectionHandler inside a Try and logs any exception through
''' LogManager, returning Nothing, the dictionary built so far, or 0 instead of throwing. GetAllList
''' maps AssosiacId text to Description, and a duplicate AssosiacId ends the loop at that row.
''' GetById and GetByAssosiacId give a default-filled object when nothing matches. UpdateById sets
''' only Description, with apostrophes turned into backticks, and a Nothing Description throws
''' inside the Try, so the method logs the error and returns 0.
''' </summary>
Public Class dalFrameSideLightSizeDA
    'Construction and Destruction
    Sub New()
    End Sub
    Public Status As New utlStatus
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pFrameSideLightSize As dalFrameSideLightSize)
        pFrameSideLightSize.id = pRow.Item("id")
        If Not IsDBNull(pRow.Item("Description")) Then pFrameSideLightSize.Description = pRow.Item("Description")
        If Not IsDBNull(pRow.Item("AssosiacId")) Then pFrameSideLightSize.AssosiacId = pRow.Item("AssosiacId")
    End Sub
    Public Function GetAll() As DataTable
        GetAll = Nothing
        Dim pDataTable As DataTable = Nothing
        Dim pQuery As String = "SELECT * FROM tblFrameSideLightSize"

        Try
            pDataTable = dalConnectionHandler.ExecuteFetch(pQuery)
            GetAll = pDataTable
        Catch AppException As Exception
            LogManager.CreateLog("dalFrameSideLightSizeA" & vbNewLine & AppException.Message & vbNewLine & AppException.StackTrace)
        End Try

    End Function
    Public Function GetAllList() As Dictionary(Of String, String)
        Dim pDataTable As DataTable = Nothing
        Dim pFrameSideLightSizeList As New Dictionary(Of String, String)
        Dim pQuery As String = "SELECT * FROM tblFrameSideLightSize"
        Try
            pDataTable = dalConnectionHandler.ExecuteFetch(pQuery)
            If Not IsNothing(pDataTable) Then
                For Each pDataRow As DataRow In pDataTable.Rows
                    pFrameSideLightSizeList.Add(pDataRow.Item("AssosiacId").ToString, pDataRow.Item("Description"))
                Next
            End If
        Catch AppException As Exception
            LogManager.CreateLog("dalFrameSideLightSizeDA" & vbNewLine & AppException.Message & vbNewLine & AppException.StackTrace)
        End Try
        Return pFrameSideLightSizeList
    End Function
    Public Function GetById(ByVal pId As Integer) As dalFrameSideLightSize
        GetById = Nothing
        Dim pDataTable As DataTable = Nothing
        Dim pDataRow As DataRow
        Dim pFrameSideLightSizeObj As New dalFrameSideLightSize
        Dim pQuery As String = "SELECT * FROM tblFrameSideLightSize WHERE id=" & pId

        Try
            pDataTable = dalConnectionHandler.ExecuteFetch(pQuery)
        Catch AppException As Exception
            LogManager.CreateLog("dalFrameSideLightSizeDA" & vbNewLine & AppException.Message & vbNewLine & AppException.StackTrace)
            Return Nothing
        End Try

        If Status.IsOk Then
            If pDataTable.Rows.Count > 0 Then
                pDataRow = pDataTable.Rows.Item(0)
                mMakeRowCurrent(pDataRow, pFrameSideLightSizeObj)
            Else
            End If
        End If

        If Status.IsOk Then
            Return pFrameSideLightSizeObj
        Else
            Return Nothing
        End If

    End Function
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalFrameSideLightSize
        GetByAssosiacId = Nothing
        Dim pDataTable As DataTable = Nothing
        Dim pDataRow As DataRow
        Dim pFrameSideLightSizeObj As New dalFrameSideLightSize
        Dim pQuery As String = "SELECT * FROM tblFrameSideLightSize WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)

        Try
            pDataTable = dalConnectionHandler.ExecuteFetch(pQuery)
        Catch AppException As Exception
            LogManager.CreateLog("dalFrameSideLightSizeDA" & vbNewLine & AppException.Message & vbNewLine & AppException.StackTrace)
            Return Nothing
        End Try

        If Status.IsOk Then
            If pDataTable.Rows.Count > 0 Then
                pDataRow = pDataTable.Rows.Item(0)
                mMakeRowCurrent(pDataRow, pFrameSideLightSizeObj)
            Else
            End If
        End If

        If Status.IsOk Then
            Return pFrameSideLightSizeObj
        Else
            Return Nothing
        End If

    End Function
    Public Function Insert(ByVal pFrameSideLightSizeObj As dalFrameSideLightSize) As Integer
        Dim str As String = String.Empty
        Dim pNomero As Integer = 0
        If Not pFrameSideLightSizeObj Is Nothing Then
            str = "INSERT INTO tblFrameSideLightSize (Description,AssosiacId) VALUES (" & dalUtility.Parse(pFrameSideLightSizeObj.Description) & "," & dalUtility.Parse(pFrameSideLightSizeObj.AssosiacId) & ")"
            Try
                pNomero = dalConnectionHandler.ExecuteNonQuery(str)
            Catch AppException As Exception
                LogManager.CreateLog("dalFrameSideLightSizeDA" & vbNewLine & AppException.Message & vbNewLine & AppException.StackTrace)
            End Try

        End If
        Return pNomero
    End Function
    Public Function Update(ByVal pFrameSideLightSizeObj As dalFrameSideLightSize) As Integer
        Dim str As String = String.Empty
        Dim pNomero As Integer = 0
        If Not pFrameSideLightSizeObj Is Nothing Then
            str = "UPDATE tblFrameSideLightSize SET Description = " & dalUtility.Parse(pFrameSideLightSizeObj.Description) & ", AssosiacId = " & dalUtility.Parse(pFrameSideLightSizeObj.AssosiacId) & "WHERE id = " & pFrameSideLightSizeObj.id

            Try
                pNomero = dalConnectionHandler.ExecuteNonQuery(str)
            Catch AppException As Exception
                LogManager.CreateLog("dalFrameSideLightSizeDA" & vbNewLine & AppException.Message & vbNewLine & AppException.StackTrace)
            End Try

        End If
        Return pNomero
    End Function
    Public Function UpdateById(ByVal pFrameSideLightSizeObj As dalFrameSideLightSize) As Integer
        Dim str As String = String.Empty
        Dim pNomero As Integer = 0
        If Not pFrameSideLightSizeObj Is Nothing Then
            Try
                str = "UPDATE tblFrameSideLightSize SET Description = " & "'" & pFrameSideLightSizeObj.Description.ToString.Replace("'", "`") & "' WHERE id = " & pFrameSideLightSizeObj.id
                pNomero = dalConnectionHandler.ExecuteNonQuery(str)
            Catch AppException As Exception
                LogManager.CreateLog("dalFrameSideLightSizeDA" & vbNewLine & AppException.Message & vbNewLine & AppException.StackTrace)
            End Try
        End If
        Return pNomero
    End Function
    Public Function Delete(ByVal pFrameSideLightSizeObj As dalFrameSideLightSize) As Integer
        Dim str As String = String.Empty
        Dim pNomero As Integer = 0
        If Not pFrameSideLightSizeObj Is Nothing Then
            str = "Delete From tblFrameSideLightSize where id = " & pFrameSideLightSizeObj.id
            Try
                pNomero = dalConnectionHandler.ExecuteNonQuery(str)
            Catch AppException As Exception
                LogManager.CreateLog("dalFrameSideLightSizeDA" & vbNewLine & AppException.Message & vbNewLine & AppException.StackTrace)
            End Try

        End If
        Return pNomero
    End Function

End Class
