''' <summary>
''' Reads and writes rows of tblCompliantFacilityRecords by building SQL text from a
''' dalCompliantFacilityRecords object and handing it to the shared dalConnectionHandler. Every
''' public method catches any exception, logs the class name, message and stack trace through
''' LogManager, and returns a default instead of rethrowing: Nothing for GetAll and 0 for the write
''' methods. Callers must therefore check the result to detect a failure.
''' </summary>
Public Class dalCompliantFacilityRecordsDA

    Public Status As utlStatus

    Public Sub New()
        Status = New utlStatus
    End Sub
    ''' <summary>
    ''' Copies the Line and Door columns of pRow onto the object; a DBNull column leaves the
    ''' matching property as it was rather than overwriting it.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pCompliantFacilityRecords As dalCompliantFacilityRecords)
        If Not IsDBNull(pRow("Line")) Then pCompliantFacilityRecords.Line = pRow("Line")
        If Not IsDBNull(pRow("Door")) Then pCompliantFacilityRecords.Door = pRow("Door")
    End Sub
    Public Function GetAll() As DataTable
        Dim lDataTable As DataTable = Nothing
        Dim lSQL As String
        lSQL = "SELECT * FROM tblCompliantFacilityRecords"
        Try
            ' Fetches every row and column of the table; if the fetch throws, lDataTable stays
            ' Nothing, so callers must test for Nothing before use.
            lDataTable = dalConnectionHandler.ExecuteFetch(lSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalCompliantFacilityRecordsDA" + vbNewLine + ex.Message + vbNewLine + ex.StackTrace)
        End Try
        Return lDataTable
    End Function
    Public Function Insert(ByVal pCompliantFacilityRecordsObj As dalCompliantFacilityRecords) As Integer
        Dim lReturnValue As Integer
        Dim lSQL As String = ""
        lReturnValue = 0

        ' A Nothing object skips the SQL entirely and the method returns 0, the same value a
        ' failed execution yields.
        If pCompliantFacilityRecordsObj IsNot Nothing Then
            ' Both values go into the statement text through dalUtility.Parse rather than as
            ' parameters, so the SQL is exactly what Parse produces for each string.
            lSQL = "INSERT INTO tblCompliantFacilityRecords(Line,Door) VALUES (" + _
                    dalUtility.Parse(pCompliantFacilityRecordsObj.Line) + "," + _
                    dalUtility.Parse(pCompliantFacilityRecordsObj.Door) + ")"
            Try
                lReturnValue = dalConnectionHandler.ExecuteNonQuery(lSQL)
            Catch ex As Exception
                LogManager.CreateLog("dalCompliantFacilityRecordsDA" + vbNewLine + ex.Message + vbNewLine + ex.StackTrace)
            End Try

        End If

        Return lReturnValue
    End Function
    Public Function Update(ByVal pCompliantFacilityRecordsObj As dalCompliantFacilityRecords) As Integer
        Dim lReturnValue As Integer
        Dim lSQL As String = ""
        lReturnValue = 0

        If pCompliantFacilityRecordsObj IsNot Nothing Then
            ' Door acts as the key: every row whose Door matches the object's Door gets its Line
            ' replaced, and Door itself is never changed; for example Door D4 with Line L2 sets
            ' Line to L2 on all D4 rows.
            lSQL = "UPDATE tblCompliantFacilityRecords " + _
                    "SET " + _
                    "Line = " + dalUtility.Parse(pCompliantFacilityRecordsObj.Line) + " " + _
                    "WHERE " + _
                    "Door = " + dalUtility.Parse(pCompliantFacilityRecordsObj.Door)
            Try
                lReturnValue = dalConnectionHandler.ExecuteNonQuery(lSQL)
            Catch ex As Exception
                LogManager.CreateLog("dalCompliantFacilityRecordsDA" + vbNewLine + ex.Message + vbNewLine + ex.StackTrace)
            End Try
        End If
        Return lReturnValue
    End Function
    Public Function DeleteAll() As Integer
        Dim lReturnValue As Integer
        Dim lSQL As String = ""
        lReturnValue = 0


        ' There is no filter, so every row of the table is removed; the ExecuteNonQuery result is
        ' returned, or 0 if it throws.
        lSQL = "Delete * From tblCompliantFacilityRecords"
        Try
            lReturnValue = dalConnectionHandler.ExecuteNonQuery(lSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalCompliantFacilityRecordsDA" + vbNewLine + ex.Message + vbNewLine + ex.StackTrace)
        End Try

        Return lReturnValue
    End Function

End Class
