''' <summary>
''' Reads and writes tblFrameSideLightHeight rows and fills dalFrameSideLightHeight objects through
''' mMakeRowCurrent, which always copies id but copies Description and AssosiacId only when they are
''' not DBNull. Each query is a SQL string run through dalConnectionHandler, and exceptions inside
''' each Try are logged through LogManager rather than rethrown, so callers see failure as Nothing,
''' a short dictionary or 0. GetById and GetByAssosiacId return Nothing after a failed fetch or when
''' Status.IsOk is false, and an object with default fields when no row matches. UpdateById rewrites
''' only Description, turning Nothing into an empty string and apostrophes into backticks, so 2'6
''' becomes 2`6.
''' </summary>
Public Class dalFrameSideLightHeightDA
    'Construction and Destruction
    Sub New()
    End Sub
    Public Status As New utlStatus
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pFrameSideLightHeight As dalFrameSideLightHeight)
        pFrameSideLightHeight.id = pRow.Item("id")
        If Not IsDBNull(pRow.Item("Description")) Then pFrameSideLightHeight.Description = pRow.Item("Description")
        If Not IsDBNull(pRow.Item("AssosiacId")) Then pFrameSideLightHeight.AssosiacId = pRow.Item("AssosiacId")
    End Sub
    Public Function GetAll() As DataTable
        GetAll = Nothing
        Dim pDataTable As DataTable = Nothing
        Dim pQuery As String = "SELECT * FROM tblFrameSideLightHeight"

        Try
            pDataTable = dalConnectionHandler.ExecuteFetch(pQuery)
            GetAll = pDataTable
        Catch AppException As Exception
            LogManager.CreateLog("dalFrameSideLightHeightA" & vbNewLine & AppException.Message & vbNewLine & AppException.StackTrace)
        End Try

    End Function
    Public Function GetAllList() As Dictionary(Of String, String)
        Dim pDataTable As DataTable = Nothing
        Dim pFrameSideLightHeightList As New Dictionary(Of String, String)
        Dim pQuery As String = "SELECT * FROM tblFrameSideLightHeight"
        Try
            pDataTable = dalConnectionHandler.ExecuteFetch(pQuery)
            If Not IsNothing(pDataTable) Then
                For Each pDataRow As DataRow In pDataTable.Rows
                    pFrameSideLightHeightList.Add(pDataRow.Item("AssosiacId").ToString, pDataRow.Item("Description"))
                Next
            End If
        Catch AppException As Exception
            LogManager.CreateLog("dalFrameSideLightHeightDA" & vbNewLine & AppException.Message & vbNewLine & AppException.StackTrace)
        End Try
        Return pFrameSideLightHeightList
    End Function
    Public Function GetById(ByVal pId As Integer) As dalFrameSideLightHeight
        GetById = Nothing
        Dim pDataTable As DataTable = Nothing
        Dim pDataRow As DataRow
        Dim pFrameSideLightHeightObj As New dalFrameSideLightHeight
        Dim pQuery As String = "SELECT * FROM tblFrameSideLightHeight WHERE id=" & pId

        Try
            pDataTable = dalConnectionHandler.ExecuteFetch(pQuery)
        Catch AppException As Exception
            LogManager.CreateLog("dalFrameSideLightHeightDA" & vbNewLine & AppException.Message & vbNewLine & AppException.StackTrace)
            Return Nothing
        End Try

        If Status.IsOk Then
            If pDataTable.Rows.Count > 0 Then
                pDataRow = pDataTable.Rows.Item(0)
                mMakeRowCurrent(pDataRow, pFrameSideLightHeightObj)
            Else
            End If
        End If

        If Status.IsOk Then
            Return pFrameSideLightHeightObj
        Else
            Return Nothing
        End If

    End Function
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalFrameSideLightHeight
        GetByAssosiacId = Nothing
        Dim pDataTable As DataTable = Nothing
        Dim pDataRow As DataRow
        Dim pFrameSideLightHeightObj As New dalFrameSideLightHeight
        Dim pQuery As String = "SELECT * FROM tblFrameSideLightHeight WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)

        Try
            pDataTable = dalConnectionHandler.ExecuteFetch(pQuery)
        Catch AppException As Exception
            LogManager.CreateLog("dalFrameSideLightHeightDA" & vbNewLine & AppException.Message & vbNewLine & AppException.StackTrace)
            Return Nothing
        End Try

        If Status.IsOk Then
            If pDataTable.Rows.Count > 0 Then
                pDataRow = pDataTable.Rows.Item(0)
                mMakeRowCurrent(pDataRow, pFrameSideLightHeightObj)
            Else
            End If
        End If

        If Status.IsOk Then
            Return pFrameSideLightHeightObj
        Else
            Return Nothing
        End If

    End Function
    Public Function Insert(ByVal pFrameSideLightHeightObj As dalFrameSideLightHeight) As Integer
        Dim str As String = String.Empty
        Dim pNomero As Integer = 0
        If Not pFrameSideLightHeightObj Is Nothing Then
            str = "INSERT INTO tblFrameSideLightHeight (Description,AssosiacId) VALUES (" & dalUtility.Parse(pFrameSideLightHeightObj.Description) & "," & dalUtility.Parse(pFrameSideLightHeightObj.AssosiacId) & ")"
            Try
                pNomero = dalConnectionHandler.ExecuteNonQuery(str)
            Catch AppException As Exception
                LogManager.CreateLog("dalFrameSideLightHeightDA" & vbNewLine & AppException.Message & vbNewLine & AppException.StackTrace)
            End Try

        End If
        Return pNomero
    End Function
    Public Function Update(ByVal pFrameSideLightHeightObj As dalFrameSideLightHeight) As Integer
        Dim str As String = String.Empty
        Dim pNomero As Integer = 0
        If Not pFrameSideLightHeightObj Is Nothing Then
            str = "UPDATE tblFrameSideLightHeight SET Description = " & dalUtility.Parse(pFrameSideLightHeightObj.Description) & ", AssosiacId = " & dalUtility.Parse(pFrameSideLightHeightObj.AssosiacId) & "WHERE id = " & pFrameSideLightHeightObj.id

            Try
                pNomero = dalConnectionHandler.ExecuteNonQuery(str)
            Catch AppException As Exception
                LogManager.CreateLog("dalFrameSideLightHeightDA" & vbNewLine & AppException.Message & vbNewLine & AppException.StackTrace)
            End Try

        End If
        Return pNomero
    End Function
    Public Function UpdateById(ByVal pFrameSideLightHeightObj As dalFrameSideLightHeight) As Integer
        Dim str As String = String.Empty
        Dim pNomero As Integer = 0
        If Not pFrameSideLightHeightObj Is Nothing Then
            str = "UPDATE tblFrameSideLightHeight SET Description = " & "'" & If(pFrameSideLightHeightObj.Description, String.Empty).Replace("'", "`") & "' WHERE id = " & pFrameSideLightHeightObj.id
            Try
                pNomero = dalConnectionHandler.ExecuteNonQuery(str)
            Catch AppException As Exception
                LogManager.CreateLog("dalFrameSideLightHeightDA" & vbNewLine & AppException.Message & vbNewLine & AppException.StackTrace)
            End Try

        End If
        Return pNomero
    End Function
    Public Function Delete(ByVal pFrameSideLightHeightObj As dalFrameSideLightHeight) As Integer
        Dim str As String = String.Empty
        Dim pNomero As Integer = 0
        If Not pFrameSideLightHeightObj Is Nothing Then
            str = "Delete From tblFrameSideLightHeight where id = " & pFrameSideLightHeightObj.id
            Try
                pNomero = dalConnectionHandler.ExecuteNonQuery(str)
            Catch AppException As Exception
                LogManager.CreateLog("dalFrameSideLightHeightDA" & vbNewLine & AppException.Message & vbNewLine & AppException.StackTrace)
            End Try
        End If
        Return pNomero
    End Function

End Class
