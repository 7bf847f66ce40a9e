''' <summary>
''' Reads and writes tblFrameSideLightType rows and fills dalFrameSideLightType objects through
''' mMakeRowCurrent, which always sets id and sets Description and AssosiacId only when not DBNull.
''' GetById, GetByAssosiacId and GetByDescription fill the object from the first row only, so a
''' Description shared by several rows yields the first one returned. They return Nothing after a
''' logged fetch error or when Status.IsOk is false, and a default-filled object when no row
''' matches. Insert, Update, UpdateById and Delete return the integer from ExecuteNonQuery, or 0 for
''' a Nothing argument or a logged exception. UpdateById passes Description through dalUtility.Parse
''' and leaves AssosiacId untouched.
''' </summary>
Public Class dalFrameSideLightTypeDA
    'Construction and Destruction
    Sub New()
    End Sub
    Public Status As New utlStatus
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pFrameSideLightType As dalFrameSideLightType)
        pFrameSideLightType.id = pRow.Item("id")
        If Not IsDBNull(pRow.Item("Description")) Then pFrameSideLightType.Description = pRow.Item("Description")
        If Not IsDBNull(pRow.Item("AssosiacId")) Then pFrameSideLightType.AssosiacId = pRow.Item("AssosiacId")
    End Sub
    Public Function GetAll() As DataTable
        GetAll = Nothing
        Dim pDataTable As DataTable = Nothing
        Dim pQuery As String = "SELECT * FROM tblFrameSideLightType"

        Try
            pDataTable = dalConnectionHandler.ExecuteFetch(pQuery)
            GetAll = pDataTable
        Catch AppException As Exception
            LogManager.CreateLog("dalFrameSideLightTypeDA" & vbNewLine & AppException.Message & vbNewLine & AppException.StackTrace)
        End Try

    End Function

    Public Function GetById(ByVal pId As Integer) As dalFrameSideLightType
        GetById = Nothing
        Dim pDataTable As DataTable = Nothing
        Dim pDataRow As DataRow
        Dim pFrameSideLightTypeObj As New dalFrameSideLightType
        Dim pQuery As String = "SELECT * FROM tblFrameSideLightType WHERE id=" & pId

        Try
            pDataTable = dalConnectionHandler.ExecuteFetch(pQuery)
        Catch AppException As Exception
            LogManager.CreateLog("dalFrameSideLightTypeDA" & vbNewLine & AppException.Message & vbNewLine & AppException.StackTrace)
            Return Nothing
        End Try

        If Status.IsOk Then
            If pDataTable.Rows.Count > 0 Then
                pDataRow = pDataTable.Rows.Item(0)
                mMakeRowCurrent(pDataRow, pFrameSideLightTypeObj)
            Else
            End If
        End If

        If Status.IsOk Then
            Return pFrameSideLightTypeObj
        Else
            Return Nothing
        End If

    End Function
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalFrameSideLightType
        GetByAssosiacId = Nothing
        Dim pDataTable As DataTable = Nothing
        Dim pDataRow As DataRow
        Dim pFrameSideLightTypeObj As New dalFrameSideLightType
        Dim pQuery As String = "SELECT * FROM tblFrameSideLightType WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)

        Try
            pDataTable = dalConnectionHandler.ExecuteFetch(pQuery)
        Catch AppException As Exception
            LogManager.CreateLog("dalFrameSideLightTypeDA" & vbNewLine & AppException.Message & vbNewLine & AppException.StackTrace)
            Return Nothing
        End Try

        If Status.IsOk Then
            If pDataTable.Rows.Count > 0 Then
                pDataRow = pDataTable.Rows.Item(0)
                mMakeRowCurrent(pDataRow, pFrameSideLightTypeObj)
            Else
            End If
        End If

        If Status.IsOk Then
            Return pFrameSideLightTypeObj
        Else
            Return Nothing
        End If

    End Function
    Public Function GetByDescription(ByVal pDescription As String) As dalFrameSideLightType
        GetByDescription = Nothing
        Dim pDataTable As DataTable = Nothing
        Dim pDataRow As DataRow
        Dim pFrameSideLightTypeObj As New dalFrameSideLightType
        Dim pQuery As String = "SELECT * FROM tblFrameSideLightType WHERE Description=" & dalUtility.Parse(pDescription)

        Try
            pDataTable = dalConnectionHandler.ExecuteFetch(pQuery)
        Catch AppException As Exception
            LogManager.CreateLog("dalFrameSideLightTypeDA" & vbNewLine & AppException.Message & vbNewLine & AppException.StackTrace)
            Return Nothing
        End Try

        If Status.IsOk Then
            If pDataTable.Rows.Count > 0 Then
                pDataRow = pDataTable.Rows.Item(0)
                mMakeRowCurrent(pDataRow, pFrameSideLightTypeObj)
            Else
            End If
        End If

        If Status.IsOk Then
            Return pFrameSideLightTypeObj
        Else
            Return Nothing
        End If

    End Function
    Public Function Insert(ByVal pFrameSideLightTypeObj As dalFrameSideLightType) As Integer
        Dim str As String = String.Empty
        Dim pNomero As Integer = 0
        If Not pFrameSideLightTypeObj Is Nothing Then
            str = "INSERT INTO tblFrameSideLightType (Description,AssosiacId) VALUES (" & dalUtility.Parse(pFrameSideLightTypeObj.Description) & "," & dalUtility.Parse(pFrameSideLightTypeObj.AssosiacId) & ")"
            Try
                pNomero = dalConnectionHandler.ExecuteNonQuery(str)
            Catch AppException As Exception
                LogManager.CreateLog("dalFrameSideLightTypeDA" & vbNewLine & AppException.Message & vbNewLine & AppException.StackTrace)
            End Try

        End If
        Return pNomero
    End Function
    Public Function Update(ByVal pFrameSideLightTypeObj As dalFrameSideLightType) As Integer
        Dim str As String = String.Empty
        Dim pNomero As Integer = 0
        If Not pFrameSideLightTypeObj Is Nothing Then
            str = "UPDATE tblFrameSideLightType SET Description = " & dalUtility.Parse(pFrameSideLightTypeObj.Description) & ", AssosiacId = " & dalUtility.Parse(pFrameSideLightTypeObj.AssosiacId) & "WHERE id = " & pFrameSideLightTypeObj.id

            Try
                pNomero = dalConnectionHandler.ExecuteNonQuery(str)
            Catch AppException As Exception
                LogManager.CreateLog("dalFrameSideLightTypeDA" & vbNewLine & AppException.Message & vbNewLine & AppException.StackTrace)
            End Try

        End If
        Return pNomero
    End Function
    Public Function UpdateById(ByVal pFrameSideLightTypeObj As dalFrameSideLightType) As Integer
        Dim str As String = String.Empty
        Dim pNomero As Integer = 0
        If Not pFrameSideLightTypeObj Is Nothing Then
            str = "UPDATE tblFrameSideLightType SET Description = " & dalUtility.Parse(pFrameSideLightTypeObj.Description) & " WHERE id = " & pFrameSideLightTypeObj.id
            Try
                pNomero = dalConnectionHandler.ExecuteNonQuery(str)
            Catch AppException As Exception
                LogManager.CreateLog("dalFrameSideLightTypeDA" & vbNewLine & AppException.Message & vbNewLine & AppException.StackTrace)
            End Try

        End If
        Return pNomero
    End Function
    Public Function Delete(ByVal pFrameSideLightTypeObj As dalFrameSideLightType) As Integer
        Dim str As String = String.Empty
        Dim pNomero As Integer = 0
        If Not pFrameSideLightTypeObj Is Nothing Then
            str = "Delete From tblFrameSideLightType where id = " & pFrameSideLightTypeObj.id
            Try
                pNomero = dalConnectionHandler.ExecuteNonQuery(str)
            Catch AppException As Exception
                LogManager.CreateLog("dalFrameSideLightTypeDA" & vbNewLine & AppException.Message & vbNewLine & AppException.StackTrace)
            End Try

        End If
        Return pNomero
    End Function

End Class
