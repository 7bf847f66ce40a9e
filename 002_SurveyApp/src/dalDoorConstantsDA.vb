' Reads and updates tblDoorConstants, whose rows map onto dalDoorConstants through
' mMakeRowCurrent. GetById looks up one row by ID, while GetDoorConstants reads the whole table
' and keeps only its first row. Both return the record only when Status reports OK. Update writes
' all seven value columns back by Id. Failures are logged through LogManager.CreateLog with the
' class name and not rethrown, leaving Nothing or 0 as the result.
Option Strict Off
Option Explicit On

Public Class dalDoorConstantsDA
    Public Status As utlStatus

    Public Sub New()

        Status = New utlStatus

    End Sub

    ''' <summary>
    ''' Reads the key from the column named Id. Each of the seven value columns is copied only when
    ''' it is not DBNull, so a null column leaves that field at the default of the new
    ''' dalDoorConstants.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pDoorConstants As dalDoorConstants)
        pDoorConstants.ID = pRow.Item("Id")
        If Not IsDBNull(pRow.Item("OverSizeCostFactor")) Then pDoorConstants.OverSizeCostFactor = pRow.Item("OverSizeCostFactor")
        If Not IsDBNull(pRow.Item("StdCost1")) Then pDoorConstants.StdCost1 = pRow.Item("StdCost1")
        If Not IsDBNull(pRow.Item("StdCost2")) Then pDoorConstants.StdCost2 = pRow.Item("StdCost2")
        If Not IsDBNull(pRow.Item("StdHeight1")) Then pDoorConstants.StdHeight1 = pRow.Item("StdHeight1")
        If Not IsDBNull(pRow.Item("StdHeight2")) Then pDoorConstants.StdHeight2 = pRow.Item("StdHeight2")
        If Not IsDBNull(pRow.Item("StdWidth1")) Then pDoorConstants.StdWidth1 = pRow.Item("StdWidth1")
        If Not IsDBNull(pRow.Item("StdWidth2")) Then pDoorConstants.StdWidth2 = pRow.Item("StdWidth2")
    End Sub
    ''' <summary>
    ''' Returns the whole table, or Nothing when the fetch throws, since vDataTable starts as
    ''' Nothing.
    ''' </summary>
    Public Function GetAll() As DataTable

        Dim vDataTable As DataTable = Nothing

        Dim vCriteria As String

        vCriteria = "SELECT *" _
                   & " FROM tblDoorConstants"

        Try

            vDataTable = dalConnectionHandler.ExecuteFetch(vCriteria)

        Catch vException As Exception

            LogManager.CreateLog("dalDoorConstantsDA" & vbCrLf & _
                                                                vException.Message & vbCrLf & vException.StackTrace)

        End Try
        Return vDataTable

    End Function

    ''' <summary>
    ''' Returns a default-valued dalDoorConstants when no row has ID = pId. Returns Nothing when the
    ''' fetch throws or Status is not OK.
    ''' </summary>
    Public Function GetById(ByVal pId As Integer) As dalDoorConstants

        Dim vDataTable As DataTable = Nothing
        Dim vRow As DataRow
        Dim vDoorConstants As New dalDoorConstants
        Dim vSelect As String

        vSelect = "SELECT * FROM tblDoorConstants WHERE ID=" & pId
        Try
            vDataTable = dalConnectionHandler.ExecuteFetch(vSelect)
        Catch vException As Exception
            LogManager.CreateLog("dalDoorConstantsDA" & vbCrLf & _
                                                   vException.Message & vbCrLf & vException.StackTrace)
            Return Nothing
        End Try

        If Status.IsOk Then

            If vDataTable.Rows.Count > 0 Then
                vRow = vDataTable.Rows(0)
                Call mMakeRowCurrent(vRow, vDoorConstants)
            Else
            End If

        End If

        If Status.IsOk Then

            Return vDoorConstants

        Else

            Return Nothing

        End If

    End Function


    Public Function GetDoorConstants() As dalDoorConstants

        Dim vDataTable As DataTable = Nothing
        Dim vRow As DataRow
        Dim vDoorConstants As New dalDoorConstants
        Dim vSelect As String

        ' The query has no WHERE or ORDER BY, so with more than one row the one mapped is
        ' whichever the database returns first. An empty table yields a default-valued object
        ' rather than Nothing.
        vSelect = "SELECT * FROM tblDoorConstants "
        Try
            vDataTable = dalConnectionHandler.ExecuteFetch(vSelect)
        Catch vException As Exception
            LogManager.CreateLog("dalDoorConstantsDA" & vbCrLf & _
                                                   vException.Message & vbCrLf & vException.StackTrace)
            Return Nothing
        End Try

        If Status.IsOk Then

            If vDataTable.Rows.Count > 0 Then
                vRow = vDataTable.Rows(0)
                Call mMakeRowCurrent(vRow, vDoorConstants)
            Else
            End If

        End If

        If Status.IsOk Then

            Return vDoorConstants

        Else

            Return Nothing

        End If

    End Function


    ''' <summary>
    ''' Writes every constant back to the row whose Id equals pDoorConstantsObj.ID, so all seven
    ''' fields must be filled in, not only the changed one. Returns 0 for Nothing or for a failure,
    ''' which is logged.
    ''' </summary>
    Public Function Update(ByVal pDoorConstantsObj As dalDoorConstants) As Integer

        Dim vUpdateQuery As String = ""
        Dim vResult As Integer = 0
        If Not pDoorConstantsObj Is Nothing Then
            vUpdateQuery = "UPDATE tblDoorConstants SET " _
                & "OverSizeCostFactor = " & dalUtility.Parse(pDoorConstantsObj.OverSizeCostFactor) _
& ", StdCost1 = " & dalUtility.Parse(pDoorConstantsObj.StdCost1) _
& ", StdCost2 = " & dalUtility.Parse(pDoorConstantsObj.StdCost2) _
& ", StdHeight1 = " & dalUtility.Parse(pDoorConstantsObj.StdHeight1) _
& ", StdHeight2 = " & dalUtility.Parse(pDoorConstantsObj.StdHeight2) _
& ", StdWidth1 = " & dalUtility.Parse(pDoorConstantsObj.StdWidth1) _
& ", StdWidth2 = " & dalUtility.Parse(pDoorConstantsObj.StdWidth2) _
            & "WHERE Id = " & pDoorConstantsObj.ID

            Try

                vResult = dalConnectionHandler.ExecuteNonQuery(vUpdateQuery)

            Catch vException As Exception

                LogManager.CreateLog("dalDoorConstantsDA" & vbCrLf & _
                                                   vException.Message & vbCrLf & vException.StackTrace)
            End Try

        End If

        Return vResult

    End Function


End Class
