Option Strict Off
Option Explicit On

''' <summary>
''' Data access for tblNonCompliantFacilityRecords through dalConnectionHandler. It can fetch every
''' row, insert or update one Line/Door pair, or clear the table. Each method logs an exception
''' through LogManager and returns Nothing or 0 instead of rethrowing.
''' </summary>
Public Class dalNonCompliantFacilityRecordsDA

    Public Status As utlStatus

    '
    '   [1] Initialization of new object
    '
    Public Sub New()
        Status = New utlStatus()
    End Sub

    '
    '   [1] Makes current row in the loop into custom object
    '
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow,
                               ByRef pCompliantFacilityRecords As dalCompliantFacilityRecords)
    
        ' Copies Line and Door from a row, skipping DBNull columns so those keep their earlier
        ' values on the target object.
        If Not IsDBNull(pRow("Line")) Then
            pCompliantFacilityRecords.Line = CStr(pRow("Line"))
        End If

        If Not IsDBNull(pRow("Door")) Then
            pCompliantFacilityRecords.Door = CStr(pRow("Door"))
        End If
    End Sub

    '
    '   [1] Get all rows from tblNonCompliantFacilityRecords
    '
    Public Function GetAll() As DataTable

        Dim mTable As DataTable = Nothing
        Dim mStrSQL As String

        mStrSQL = "SELECT * FROM tblNonCompliantFacilityRecords"

        Try
            ' Returns Nothing, not an empty table, when the fetch throws.
            mTable = dalConnectionHandler.ExecuteFetch(mStrSQL)
        Catch mExcept As Exception
            LogManager.CreateLog("dalCompliantFacilityRecordsDA" & vbNewLine & mExcept.Message & vbNewLine & mExcept.StackTrace)
        End Try

        Return mTable

    End Function

    '
    '   [1] Insert
    '
    Public Function Insert(ByVal pCompliantFacilityRecordsObj As dalNonCompliantFacilityRecords) As Integer

        Dim mStrSQL As String = ""
        Dim mResult As Integer = 0

        ' A missing object returns the default 0 without any query.
        If pCompliantFacilityRecordsObj Is Nothing Then
            Exit Function
        End If

        mStrSQL = "INSERT INTO tblNonCompliantFacilityRecords(Line,Door) VALUES (" _
                    & dalUtility.Parse(pCompliantFacilityRecordsObj.Line) & "," _
                    & dalUtility.Parse(pCompliantFacilityRecordsObj.Door) & ")"

        Try
            ' A result of 0 means either nothing was inserted or an exception was logged.
            mResult = dalConnectionHandler.ExecuteNonQuery(mStrSQL)
        Catch mExcept As Exception
            LogManager.CreateLog("dalNonCompliantFacilityRecordsDA" & vbNewLine & mExcept.Message & vbNewLine & mExcept.StackTrace)
        End Try

        Return mResult

    End Function

    '
    '   [1] Update
    '
    Public Function Update(ByVal pCompliantFacilityRecordsObj As dalNonCompliantFacilityRecords) As Integer
        Dim mStrSQL As String = ""
        Dim mResult As Integer = 0

        If pCompliantFacilityRecordsObj Is Nothing Then
            Exit Function
        End If

        ' Door is the match key: every row whose Door equals the given value gets the new Line,
        ' and Door itself is never changed.
        mStrSQL = "UPDATE tblNonCompliantFacilityRecords SET Line = " & dalUtility.Parse(pCompliantFacilityRecordsObj.Line) _
                                   & "WHERE Door = " & dalUtility.Parse(pCompliantFacilityRecordsObj.Door)

        Try
            mResult = dalConnectionHandler.ExecuteNonQuery(mStrSQL)
        Catch mExcept As Exception
            LogManager.CreateLog("dalNonCompliantFacilityRecordsDA" & vbNewLine & mExcept.Message & vbNewLine & mExcept.StackTrace)
        End Try

        Return mResult
    End Function

    Public Function DeleteAll() As Integer
        Dim mStrSQL As String = ""
        Dim mResult As Integer = 0


        ' Removes every row with no filter. The return is the count from ExecuteNonQuery, or 0 if
        ' it threw.
        mStrSQL = "Delete * From tblNonCompliantFacilityRecords"

        Try
            mResult = dalConnectionHandler.ExecuteNonQuery(mStrSQL)
        Catch mExcept As Exception
            LogManager.CreateLog("dalNonCompliantFacilityRecordsDA" & vbNewLine & mExcept.Message & vbNewLine & mExcept.StackTrace)
        End Try

        Return mResult

    End Function

End Class
