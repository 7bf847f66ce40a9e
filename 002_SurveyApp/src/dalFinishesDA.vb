''' <summary>
''' Reads and writes tblFinishes rows by building SQL text, with most values wrapped by
''' dalUtility.Parse, and running it through dalConnectionHandler. Reads return either a whole
''' DataTable or a dalFinishes that mMakeRowCurrent fills from the first matching row. Each query
''' method logs any exception's message and stack trace through LogManager.CreateLog and swallows
''' it, so a failure shows only as a Nothing result or a row count of 0. The single-row lookups also
''' check the public Status before they hand back a result.
''' </summary>
Public Class dalFinishesDA
    ''' <summary>
    ''' The single-row lookups check this; no method in this class changes it after the constructor,
    ''' so its state comes from callers.
    ''' </summary>
    Public Status As utlStatus

    Public Sub New()
        Status = New utlStatus()
    End Sub

    ''' <summary>
    ''' FinishesId is cast without a DBNull check, so a null there throws; any other null column
    ''' leaves that property at its default, Nothing or 0.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pFinishes As dalFinishes)
        ' Populates the object properties with the data retrieved from the database
        pFinishes.FinishesId = CInt(pRow("FinishesId"))
        If Not IsDBNull(pRow("finishesDescr")) Then pFinishes.finishesDescr = CStr(pRow("finishesDescr"))
        If Not IsDBNull(pRow("finishesType")) Then pFinishes.finishesType = CInt(pRow("finishesType"))
        If Not IsDBNull(pRow("AssosiacId")) Then pFinishes.AssosiacId = CStr(pRow("AssosiacId"))
    End Sub
    ''' <summary>
    ''' Returns every row, or Nothing when the fetch throws, so callers must test for Nothing.
    ''' </summary>
    Public Function GetAll() As DataTable

        Dim tbl As DataTable = Nothing
        Dim lSQL As String = "SELECT * FROM tblFinishes"

        Try
            tbl = dalConnectionHandler.ExecuteFetch(lSQL)
        Catch ex As Exception
            LogManager.CreateLog( _
                "dalFinishesDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
        End Try
        Return tbl
    End Function
    Public Function GetByItemType(ByVal pFinishesType As Integer) As DataTable
        Dim tbl As DataTable = Nothing
        ' The type number is inlined as text: 3 gives WHERE finishesType=3, then spaces, then
        ' ORDER BY finishesDescr, so the list comes back sorted by description.
        Dim lSQL As String = "SELECT * FROM tblFinishes WHERE finishesType=" & CStr(pFinishesType) & _
                "   ORDER BY finishesDescr"
        Try
            tbl = dalConnectionHandler.ExecuteFetch(lSQL)
        Catch ex As Exception
            LogManager.CreateLog( _
                "dalFinishesDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
        End Try
        Return tbl
    End Function
    ''' <summary>
    ''' Returns Nothing when no row matches both the description and the type, or when the fetch
    ''' failed; when Status is not OK, the freshly created, empty dalFinishes is returned instead.
    ''' </summary>
    Public Function GetFinishesByDescriptionAndType(ByVal pDescr As String, ByVal pType As Integer) As dalFinishes
        Dim tbl As DataTable = Nothing
        Dim lRow As DataRow
        Dim lFinishes As New dalFinishes

        Dim lSQL As String = "SELECT * FROM tblFinishes WHERE finishesDescr=" & dalUtility.Parse(pDescr) & " AND finishesType=" & CStr(pType)

        Try
            tbl = dalConnectionHandler.ExecuteFetch(lSQL)
        Catch ex As Exception
            LogManager.CreateLog( _
                "dalFinishesDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)

        End Try

        If Status.IsOk Then
            If Not IsNothing(tbl) Then
                If tbl.Rows.Count > 0 Then
                    ' If several rows match, only the first in the returned order is used.
                    lRow = tbl.Rows(0)
                    mMakeRowCurrent(lRow, lFinishes)
                Else
                    lFinishes = Nothing
                End If
            Else
                lFinishes = Nothing
            End If
        End If

        Return lFinishes
    End Function
    ''' <summary>
    ''' A query that finds no row returns an empty dalFinishes (FinishesId 0, AssosiacId Nothing)
    ''' rather than Nothing; Nothing comes back only after a thrown fetch or when Status is not OK.
    ''' </summary>
    Public Function GetById(ByVal pAssosiacId As String) As dalFinishes
        Dim tbl As DataTable = Nothing
        Dim lRow As DataRow
        Dim lFinishes As New dalFinishes

        Dim lSQL As String = "SELECT * FROM tblFinishes WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)

        Try
            tbl = dalConnectionHandler.ExecuteFetch(lSQL)
        Catch ex As Exception
            LogManager.CreateLog( _
                "dalFinishesDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
            ' Returning here skips the Status checks, so a logged exception always yields Nothing.
            Return Nothing
        End Try

        If Status.IsOk Then
            If Not IsNothing(tbl) AndAlso tbl.Rows.Count > 0 Then
                lRow = tbl.Rows(0)
                mMakeRowCurrent(lRow, lFinishes)
            Else
            End If
        End If
        If Status.IsOk Then
            Return lFinishes
        Else
            Return Nothing
        End If
    End Function
    ''' <summary>
    ''' Runs the same query as GetById but returns Nothing when no row matches or the fetch failed;
    ''' when Status is not OK it returns the empty object built above.
    ''' </summary>
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalFinishes
        Dim tbl As DataTable = Nothing
        Dim lRow As DataRow
        Dim lFinishes As New dalFinishes


        Dim lSQL As String = "SELECT * FROM tblFinishes WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)

        Try
            tbl = dalConnectionHandler.ExecuteFetch(lSQL)
        Catch ex As Exception
            LogManager.CreateLog( _
                "dalFinishesDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
        End Try
        If Status.IsOk Then
            If Not IsNothing(tbl) Then
                If tbl.Rows.Count > 0 Then
                    lRow = tbl.Rows(0)
                    mMakeRowCurrent(lRow, lFinishes)
                Else
                    lFinishes = Nothing
                End If
            Else
                lFinishes = Nothing
            End If

        End If

        Return lFinishes
    End Function
    ''' <summary>
    ''' FinishesId is not in the column list, so the row's id comes from the table and is not copied
    ''' back to pFinishesObj; returns 0 for Nothing input or a thrown command.
    ''' </summary>
    Public Function Insert(ByVal pFinishesObj As dalFinishes) As Integer
        Dim lSQL As String = ""
        Dim lRowsAffected As Integer = 0

        If Not pFinishesObj Is Nothing Then
            lSQL = "INSERT INTO tblFinishes(" & _
                        "finishesDescr,finishesType,AssosiacId" & _
                    ") VALUES (" & _
                        dalUtility.Parse(pFinishesObj.finishesDescr) & "," & _
                    dalUtility.Parse(pFinishesObj.finishesType) & "," & _
                        dalUtility.Parse(pFinishesObj.AssosiacId) & _
                    ")"
            Try
                lRowsAffected = dalConnectionHandler.ExecuteNonQuery(lSQL)
            Catch ex As Exception
                LogManager.CreateLog( _
                    "dalFinishesDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
            End Try
        End If

        Return lRowsAffected
    End Function
    ''' <summary>
    ''' Rewrites all three data columns of the row whose FinishesId matches; an object never loaded
    ''' from the database still has FinishesId 0.
    ''' </summary>
    Public Function Update(ByVal pFinishesObj As dalFinishes) As Integer
        Dim lSQL As String = ""
        Dim lRowsAffected As Integer = 0

        If Not pFinishesObj Is Nothing Then
            lSQL = "UPDATE tblFinishes SET " & _
                    "finishesDescr = " & dalUtility.Parse(pFinishesObj.finishesDescr) & ", " & _
                    "finishesType = " & dalUtility.Parse(pFinishesObj.finishesType) & _
                    "," & _
                    "AssosiacId = " & dalUtility.Parse(pFinishesObj.AssosiacId) & _
                    "WHERE FinishesId = " & pFinishesObj.FinishesId
            Try
                lRowsAffected = dalConnectionHandler.ExecuteNonQuery(lSQL)
            Catch ex As Exception
                LogManager.CreateLog( _
                    "dalFinishesDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
            End Try
        End If

        Return lRowsAffected
    End Function
    ''' <summary>
    ''' Changes only finishesDescr, selected by AssosiacId, so every row sharing that AssosiacId
    ''' gets the new description and the count can exceed 1.
    ''' </summary>
    Public Function UpdateDescription(ByVal pFinishesObj As dalFinishes) As Integer
        Dim lSQL As String = ""
        Dim lRowsAffected As Integer = 0

        If Not pFinishesObj Is Nothing Then
            lSQL = "UPDATE tblFinishes SET " & _
                    "finishesDescr = " & dalUtility.Parse(pFinishesObj.finishesDescr) & _
                    "WHERE AssosiacId = " & dalUtility.Parse(pFinishesObj.AssosiacId)
            Try
                lRowsAffected = dalConnectionHandler.ExecuteNonQuery(lSQL)
            Catch ex As Exception
                LogManager.CreateLog( _
                    "dalFinishesDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
            End Try
        End If

        Return lRowsAffected
    End Function
    ''' <summary>
    ''' Removes every row with the object's AssosiacId, not only the one named by FinishesId;
    ''' returns how many were deleted.
    ''' </summary>
    Public Function Delete(ByVal pFinishesObj As dalFinishes) As Integer
        Dim lSQL As String = ""
        Dim lRowsAffected As Integer = 0

        If Not pFinishesObj Is Nothing Then
            lSQL = "Delete From tblFinishes where AssosiacId = " & dalUtility.Parse(pFinishesObj.AssosiacId)
            Try
                lRowsAffected = dalConnectionHandler.ExecuteNonQuery(lSQL)
            Catch ex As Exception
                LogManager.CreateLog( _
                    "dalFinishesDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
            End Try
        End If

        Return lRowsAffected
    End Function
End Class
