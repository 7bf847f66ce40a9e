''' <summary>
''' Reads and writes facility and door rows in tblFacility, plus the qryFacilityReport and
''' qryFacilityBudgetReport queries, by building SQL text and passing it to dalConnectionHandler.
''' List and report methods return the fetched DataTable, or Nothing when the fetch throws, after
''' logging the error through LogManager. Single-record lookups copy the first fetched row into a
''' dalFacility through mMakeRowCurrent and are gated by Status.IsOk. Values reach the SQL through
''' dalUtility.Parse, or through mSqlText and mSqlNumber where the code writes its own quotes or
''' expects a bare number. Many filters separate numbered door rows, with a Door value and no
''' DoorName, from rows that carry a DoorName.
''' </summary>
Public Class dalFacilityDA
    ''' <summary>
    ''' This class only reads Status. Its IsOk result decides whether the lookup and existence
    ''' methods use the fetched table or fall back to Nothing or False.
    ''' </summary>
    Public Status As New utlStatus

#Region " mMakeRowCurrent "

    ''' <summary>
    ''' Copies one tblFacility row, or a row of the same shape, into the given object, field by
    ''' field. A DBNull column is skipped, so that field keeps whatever value the object already
    ''' had. On a fresh dalFacility this is the default for its type. Every lookup below passes a
    ''' newly created object, so skipped fields never carry data over from an earlier row.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pFacility As dalFacility)

        ' FacilityId is the only column read without a DBNull check, so every row handed in must
        ' have it; CInt throws on DBNull.
        pFacility.FacilityId = CInt(pRow("FacilityId"))

        ' Line is read as Decimal here, while the max-line methods below convert MAX(Line) with
        ' CInt, which rounds any fraction.
        If (Not IsDBNull(pRow("Line"))) Then
            pFacility.Line = CDec(pRow("Line"))
        End If

        If (Not IsDBNull(pRow("LPID"))) Then
            pFacility.LPID = CStr(pRow("LPID"))
        End If

        If (Not IsDBNull(pRow("Facility"))) Then
            pFacility.Facility = CStr(pRow("Facility"))
        End If

        If (Not IsDBNull(pRow("FacilityName"))) Then
            pFacility.FacilityName = CStr(pRow("FacilityName"))
        End If

        If (Not IsDBNull(pRow("CompanyName"))) Then
            pFacility.CompanyName = CStr(pRow("CompanyName"))
        End If

        If (Not IsDBNull(pRow("BuildingName"))) Then
            pFacility.BuildingName = CStr(pRow("BuildingName"))
        End If

        If (Not IsDBNull(pRow("Building"))) Then
            pFacility.Building = CStr(pRow("Building"))
        End If

        If (Not IsDBNull(pRow("Floor"))) Then
            pFacility.Floor = CStr(pRow("Floor"))
        End If

        If (Not IsDBNull(pRow("Door"))) Then
            ' Door is numeric in this mapping; the letter suffix of a door lives separately in
            ' DoorAlpha.
            pFacility.Door = CInt(pRow("Door"))
        End If

        If (Not IsDBNull(pRow("DoorAlpha"))) Then
            pFacility.DoorAlpha = CStr(pRow("DoorAlpha"))
        End If

        If (Not IsDBNull(pRow("DoorName"))) Then
            pFacility.DoorName = CStr(pRow("DoorName"))
        End If

        If (Not IsDBNull(pRow("CreatedDate"))) Then
            pFacility.CreatedDate = CDate(pRow("CreatedDate"))
        End If

        If (Not IsDBNull(pRow("AssosiacId"))) Then
            pFacility.AssosiacId = CStr(pRow("AssosiacId"))
        End If

        If (Not IsDBNull(pRow("UserId"))) Then
            pFacility.UserId = CInt(pRow("UserId"))
        End If

        If (Not IsDBNull(pRow("FirstName"))) Then
            pFacility.FirstName = CStr(pRow("FirstName"))
        End If

        If (Not IsDBNull(pRow("LastName"))) Then
            pFacility.LastName = CStr(pRow("LastName"))
        End If

        If (Not IsDBNull(pRow("Wing"))) Then
            pFacility.Wing = CStr(pRow("Wing"))
        End If

        If (Not IsDBNull(pRow("PhaseId"))) Then
            pFacility.PhaseId = CInt(pRow("PhaseId"))
        End If

    End Sub

#End Region

#Region " SQL helpers "

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a '...' literal that the caller
    ''' writes around it; for example, Door's becomes Door''s. Nothing is returned unchanged, and
    ''' concatenation then treats it as an empty string.
    ''' </summary>
    Private Function mSqlText(ByVal pValue As String) As String
        If pValue Is Nothing Then
            Return pValue
        End If
        Return pValue.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Passes a value through only when IsNumeric accepts it and otherwise returns an empty string.
    ''' The result is placed with no quotes after Door= or PhaseNumber=. For example, "12" stays
    ''' "12" while "12A" becomes "".
    ''' </summary>
    Private Function mSqlNumber(ByVal pValue As String) As String
        If IsNumeric(pValue) Then
            Return pValue
        End If
        Return String.Empty
    End Function

#End Region

#Region " GetAll "

    ''' <summary>
    ''' Every row of tblFacility, ordered by Line.
    ''' </summary>
    Public Function GetAll() As DataTable

        'Declare Data Table 
        Dim dt As DataTable = Nothing
        Dim Sql As String = "SELECT * FROM tblFacility order by Line"

        ' When ExecuteFetch throws, dt keeps its initial Nothing, the message and stack trace are
        ' logged, and Nothing is returned. The other DataTable methods in this class follow the
        ' same pattern, so callers must test for Nothing as well as for zero rows.
        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
        End Try

        'Return the datatable that holds the data
        Return dt

    End Function

#End Region

#Region " GetAllDistinctFacility "
    Public Function GetAllDistinctFacility() As DataTable

        'Declare Data Table 
        Dim dt As DataTable = Nothing
        ' Each distinct Facility code appears once, under the column name FacilityNumber rather
        ' than Facility.
        Dim Sql As String = "SELECT DISTINCT (Facility) AS FacilityNumber FROM tblFacility ORDER BY tblFacility.Facility"

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
        End Try

        'Return the datatable that holds the data
        Return dt

    End Function
    ''' <summary>
    ''' Only rows of one facility that have a non-empty DoorName, returning just the id, facility
    ''' and name, sorted by name.
    ''' </summary>
    Public Function GetAllForTypicalDoors(ByVal pFacility As String) As DataTable

        'Declare Data Table 
        Dim dt As DataTable = Nothing
        Dim Sql As String = "SELECT  FacilityId,Facility,DoorName FROM tblFacility " & _
        " WHERE Facility=" & dalUtility.Parse(pFacility) & " " & _
        " AND  DoorName is not NULL AND DoorName<>'' order by DoorName "

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
        End Try

        'Return the datatable that holds the data
        Return dt

    End Function
#End Region

#Region "GetForPreviewFormReport"
    ''' <summary>
    ''' Report rows for one door of one facility, where pDoor is the combined door label rather than
    ''' the bare number.
    ''' </summary>
    Public Function GetForPreviewFormReport(ByVal pFacility As String, ByVal pDoor As String) As DataTable

        Dim dt As DataTable = Nothing
        ' The door number is turned into text and joined to its suffix before comparing, so pDoor
        ' "12B" matches Door 12 with DoorAlpha "B". With &, a Null suffix counts as empty, so "12"
        ' matches a door 12 that has no suffix.
        Dim Sql As String = "Select * from qryFacilityReport where Facility=" & dalUtility.Parse(pFacility) & " and" & _
        " (Cstr(Door)  & DoorAlpha)=" & dalUtility.Parse(pDoor) & " order by Line"

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
        End Try
        Return dt

    End Function
#End Region

#Region "GetForQryFacilityReport"
    ''' <summary>
    ''' Report rows for a door given as a separate number and suffix; pDoor goes through mSqlNumber
    ''' and is compared without quotes.
    ''' </summary>
    Public Function GetForQryFacilityReport(ByVal pFacility As String, ByVal pDoor As String, ByVal pDoorAlpha As String) As DataTable

        Dim dt As DataTable = Nothing
        Dim Sql As String

        ' The DoorAlpha condition is added only when a suffix is supplied. Without one, door 12
        ' returns the rows for 12, 12A, 12B and any other suffix of that number.
        If Not String.IsNullOrEmpty(pDoorAlpha) Then
            Sql = "Select * from qryFacilityReport where Facility=" & dalUtility.Parse(pFacility) & " and Door=" & mSqlNumber(pDoor) & " and DoorAlpha=" & dalUtility.Parse(pDoorAlpha) & " order by Line"
        Else
            Sql = "Select * from qryFacilityReport where Facility=" & dalUtility.Parse(pFacility) & " and Door =" & mSqlNumber(pDoor) & " order by Line"
        End If

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
        End Try
        Return dt

    End Function


#End Region

#Region "GetForQryFacilityBudgetReport"
    ''' <summary>
    ''' Budget report rows matching facility, building, floor and door exactly. All four values,
    ''' including the door, go through dalUtility.Parse.
    ''' </summary>
    Public Function GetForQryFacilityBudgetReport(ByVal pFacility As String, ByVal pBuilding As String, ByVal pFloor As String, ByVal pDoor As String) As DataTable

        Dim dt As DataTable = Nothing

        Dim Sql As String = "Select * from qryFacilityBudgetReport where Facility=" & dalUtility.Parse(pFacility) & " and Building=" & dalUtility.Parse(pBuilding) & _
         " and Floor=" & dalUtility.Parse(pFloor) & " and Door=" & dalUtility.Parse(pDoor) & " order by Line"


        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
        End Try
        Return dt

    End Function


#End Region

#Region " GetMostRecentId "

    ''' <summary>
    ''' The highest FacilityId in tblFacility, whichever session inserted it. It is not tied to the
    ''' insert just made on this connection. The result is 0 when the
    ''' table is Nothing, has no rows, or the value cannot convert; a conversion error is also
    ''' logged.
    ''' </summary>
    Public Function GetMostRecentId() As Integer

        Dim maxid As Integer = 0
        Dim dt As DataTable = Nothing
        Dim Sql As String = "SELECT MAX(FacilityId) FROM tblFacility"

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
            If Not IsNothing(dt) Then
                If dt.Rows.Count > 0 Then
                    maxid = CInt(dt.Rows(0)(0))
                Else
                    maxid = 0
                End If
            Else
                maxid = 0
            End If
        Catch ex As Exception
            maxid = 0
            LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
        End Try

        Return maxid

    End Function

#End Region

#Region " GetAllFacilityOpening "

    ''' <summary>
    ''' Selected columns for every row of one facility, including both numbered and named door rows,
    ''' ordered by Line.
    ''' </summary>
    Public Function GetAllFacilityOpening(ByVal pFacility As String) As DataTable

        'Declare Data Table 
        Dim dt As DataTable = Nothing
        Dim Sql As String = ("SELECT Facility,CompanyName,FacilityName,BuildingName,Building,Floor,Door,Line FROM tblFacility" & _
                " WHERE Facility=" & dalUtility.Parse(pFacility) & "   ORDER BY Line")

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
        End Try

        'Return the datatable that holds the data
        Return dt

    End Function

#End Region

#Region " GetMaxLineNumber "

    ''' <summary>
    ''' Highest Line within one facility and building. When nothing matches, MAX gives DBNull and
    ''' CInt throws, so the catch logs the error and the method returns 0. A fetch that returns
    ''' Nothing also leaves 0.
    ''' </summary>
    Public Function GetMaxLineNumber(ByVal pFacility As String, ByVal pBuilding As String) As Integer
        'Declare Data Table
        Dim max As Integer = 0
        Dim dt As DataTable = Nothing
        Dim Sql As String = "SELECT MAX(Line) FROM tblFacility WHERE Facility=" & dalUtility.Parse(pFacility) _
         & "   AND Building=" & dalUtility.Parse(pBuilding)
        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)

            If Not IsNothing(dt) Then
                If dt.Rows.Count > 0 Then
                    ' CInt rounds a fractional Line to the nearest even integer on a tie, so a
                    ' maximum of 4.5 is returned as 4 and 5.5 as 6.
                    max = CInt(dt.Rows(0)(0))
                Else
                    max = 0
                End If
            End If
        Catch ex As Exception
            LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
        End Try
        Return max

    End Function

#End Region

#Region "GetMaxFacilityNumber"

    ''' <summary>
    ''' Next free facility number, worked out in SQL as the highest Facility plus one; with a
    ''' highest of 41 the result is 42. An empty table gives Null, which ToString turns into "", and
    ''' that yields 1. A fetch that returns Nothing or throws leaves the initial 0, so 0 signals
    ''' failure and never a real number.
    ''' </summary>
    Public Function GetMaxFacilityNumber() As Integer
        'Declare Data Table
        Dim max As Integer = 0
        Dim dt As DataTable = Nothing
        Dim Sql As String = "SELECT (Max(Facility)+1) AS MaxFacility FROM tblFacility "

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)

            If Not IsNothing(dt) Then
                If dt.Rows.Count > 0 Then
                    If String.IsNullOrEmpty(dt.Rows(0)(0).ToString()) Then
                        max = 1
                    Else
                        max = CInt(dt.Rows(0)(0))
                    End If

                Else
                    max = 1
                End If
            End If
        Catch ex As Exception
            LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
        End Try
        Return max

    End Function
#End Region

#Region " GetMaxLineNumberForFacility "

    ''' <summary>
    ''' Same as GetMaxLineNumber but across every building of the facility. No matching rows end in
    ''' the caught CInt error and a logged 0.
    ''' </summary>
    Public Function GetMaxLineNumberForFacility(ByVal pFacility As String) As Integer
        'Declare Data Table
        Dim max As Integer = 0
        Dim dt As DataTable = Nothing
        Dim Sql As String = "SELECT MAX(Line) FROM tblFacility WHERE Facility=" & dalUtility.Parse(pFacility)
        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)

            If Not IsNothing(dt) Then
                If dt.Rows.Count > 0 Then
                    max = CInt(dt.Rows(0)(0))
                Else
                    max = 0
                End If
            End If
        Catch ex As Exception
            LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
        End Try
        Return max

    End Function

#End Region

#Region " GetDoorCount "
    ''' <summary>
    ''' Counts the facility's rows that have a building, a floor and a Door other than 0 or Null.
    ''' The variable named max holds a count here, not a maximum. Failures return 0 as well, after
    ''' logging.
    ''' </summary>
    Public Function GetDoorCount(ByVal pFacility As String) As Integer
        'Declare Data Table
        Dim max As Integer = 0
        Dim dt As DataTable = Nothing
        Dim Sql As String = "SELECT COUNT(*) FROM tblFacility WHERE Facility=" & dalUtility.Parse(pFacility) _
        & "  AND (Building<>'' AND Floor<>'' AND Door<>0 AND Door IS NOT NULL)"
        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)

            If Not IsNothing(dt) Then
                If dt.Rows.Count > 0 Then
                    max = CInt(dt.Rows(0)(0))
                Else
                    max = 0
                End If
            End If
        Catch ex As Exception
            LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
        End Try
        Return max

    End Function

#End Region

#Region " GetForNavigation "

    ''' <summary>
    ''' All rows of one facility in door order, number first and then suffix, so 12, 12A and 12B
    ''' come out in that sequence.
    ''' </summary>
    Public Function GetForNavigation(ByVal pFacility As String) As DataTable

        'Declare Data Table 
        Dim dt As DataTable = Nothing
        Dim Sql As String = "SELECT * FROM tblFacility WHERE Facility=" & dalUtility.Parse(pFacility) & "   ORDER BY Door,DoorAlpha"

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
        End Try

        'Return the datatable that holds the data
        Return dt

    End Function
#End Region

#Region "GetForTypicalNavigation"
    ''' <summary>
    ''' Rows of one facility that have a DoorName and a Null Door, sorted by DoorName. These are the
    ''' rows that GetForNavigation orders by a door number they do not have.
    ''' </summary>
    Public Function GetForTypicalNavigation(ByVal pFacility As String) As DataTable

        'Declare Data Table 
        Dim dt As DataTable = Nothing
        Dim Sql As String = "SELECT * FROM tblFacility WHERE Facility=" & dalUtility.Parse(pFacility) & " AND (DoorName<>'' and DoorName is not null) And Door IS NULL  ORDER BY DoorName"

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
        End Try

        'Return the datatable that holds the data
        Return dt

    End Function
#End Region

#Region " GetAllByFacilityCode"

    ''' <summary>
    ''' Openings created within a date range whose Facility equals the search text, or whose
    ''' FacilityName or CompanyName contains it.
    ''' </summary>
    Public Function GetAllByFacilityCode(ByVal pFacility As String, ByVal pFromDate As Date, ByVal pToDate As Date) As DataTable

        'Declare Data Table 
        Dim dt As DataTable = Nothing
        ' The range covers whole days: the from date is pinned to 00:00:00 and the to date to
        ' 23:59:59. Each is then re-parsed with CDate and written as yyyy-MM-dd HH:mm:ss in the
        ' invariant culture. This makes the # literal independent of the machine's date format,
        ' while ToShortDateString and CDate both use the current culture on the round trip.
        Dim tempfdDate As String = pFromDate.ToShortDateString()
        tempfdDate = tempfdDate & " 00:00:00"

        Dim tempToDate As String = pToDate.ToShortDateString()
        tempToDate = tempToDate & " 23:59:59"

        ' The search text is matched exactly against Facility but as a substring of the two names,
        ' so "North" finds facility code North and any company or facility name containing North.
        Dim Sql As String = "SELECT Facility,CompanyName,FacilityName,BuildingName,Building,Door,Floor " & _
        "FROM tblFacility WHERE (Facility='" & mSqlText(pFacility) & "' OR FacilityName like'%" & mSqlText(pFacility) & "%'  OR CompanyName like'%" & mSqlText(pFacility) & "%' ) AND " & _
        " CreatedDate Between #" & CDate(tempfdDate).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "# AND #" & CDate(tempToDate).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "#"

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
        End Try

        'Return the datatable that holds the data
        Return dt

    End Function

#End Region

#Region " GetAllFacilitiesByFacilityCode"
    ''' <summary>
    ''' One row per facility, company and facility name, with a count of its numbered doors created
    ''' in the range. Rows with a DoorName or a Null Door are not counted. The count column name is
    ''' bracketed because it contains a space.
    ''' </summary>
    Public Function GetAllFacilitiesByFacilityCode(ByVal pFacility As String, ByVal pFromDate As Date, ByVal pToDate As Date) As DataTable

        'Declare Data Table 
        Dim dt As DataTable = Nothing
        Dim tempfdDate As String = pFromDate.ToShortDateString()
        tempfdDate = tempfdDate & " 00:00:00"

        Dim tempToDate As String = pToDate.ToShortDateString()
        tempToDate = tempToDate & " 23:59:59"

        Dim Sql As String = "SELECT Facility,CompanyName,FacilityName,count(*) as [Total Doors] " & _
        "FROM tblFacility WHERE (Facility='" & mSqlText(pFacility) & "' OR FacilityName like'%" & mSqlText(pFacility) & "%'  OR CompanyName like'%" & mSqlText(pFacility) & "%' ) " & _
         " AND  CreatedDate Between #" & CDate(tempfdDate).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "# AND #" & CDate(tempToDate).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "# " & _
        " AND ((DoorName is null OR DoorName='') AND Door IS NOT NULL ) Group By Facility,CompanyName,FacilityName"

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
        End Try

        'Return the datatable that holds the data
        Return dt

    End Function

#End Region

#Region " GetAllTypicalDoorsByFacilityCode"
    ''' <summary>
    ''' Same grouping, search and date range as GetAllFacilitiesByFacilityCode, but only rows whose
    ''' Door equals 0 are counted, together with the DoorName condition below.
    ''' </summary>
    Public Function GetAllTypicalDoorsByFacilityCode(ByVal pFacility As String, ByVal pFromDate As Date, ByVal pToDate As Date) As DataTable

        'Declare Data Table 
        Dim dt As DataTable = Nothing
        Dim tempfdDate As String = pFromDate.ToShortDateString()
        tempfdDate = tempfdDate & " 00:00:00"

        Dim tempToDate As String = pToDate.ToShortDateString()
        tempToDate = tempToDate & " 23:59:59"

        Dim Sql As String = "SELECT Facility,CompanyName,FacilityName,count(*) as [Total Doors] " & _
        "FROM tblFacility WHERE (Facility='" & mSqlText(pFacility) & "' OR FacilityName like'%" & mSqlText(pFacility) & "%'  OR CompanyName like'%" & mSqlText(pFacility) & "%' ) " & _
         " AND  CreatedDate Between #" & CDate(tempfdDate).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "# AND #" & CDate(tempToDate).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "# " & _
        " AND ((DoorName is not null OR DoorName<>'') AND  Door =0 ) Group By Facility,CompanyName,FacilityName"

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
        End Try

        'Return the datatable that holds the data
        Return dt

    End Function

#End Region

#Region " GetAllOpeningsbyFacilityBuilding"
    ''' <summary>
    ''' Openings of one facility and building, both matched exactly after quote doubling. Rows
    ''' carrying a DoorName are left out, and so are rows whose Door fails the comparison with an
    ''' empty string.
    ''' </summary>
    Public Function GetAllOpeningsbyFacilityBuilding(ByVal pFacility As String, ByVal pBuilding As String) As DataTable

        'Declare Data Table 
        Dim dt As DataTable = Nothing

        Dim Sql As String = "SELECT Facility,CompanyName,FacilityName,BuildingName,Building,Door,Floor,FacilityId " & _
        "FROM tblFacility WHERE (Facility='" & mSqlText(pFacility) & "' And Building = '" & mSqlText(pBuilding) & "') AND " & _
        "((DoorName is null OR DoorName='') AND  Door<>'' ) "

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
        End Try

        'Return the datatable that holds the data
        Return dt

    End Function

#End Region

#Region " GetAllOpeningsbyFacilityBuildingCompany"
    ''' <summary>
    ''' Regular doors of one facility. The Door column returned holds the number and suffix joined
    ''' together, so callers see one display value under that name.
    ''' </summary>
    Public Function GetAllOpeningsbyFacilityBuildingCompany(ByVal pFacility As String, ByVal pBuilding As String, ByVal pCompany As String) As DataTable

        'Declare Data Table 
        Dim dt As DataTable = Nothing
        Dim sqlPB As String = ""

        If pBuilding = String.Empty Then
            sqlPB = " (tblPhase.PhaseNumber is null ) " 'end condition
        Else
            sqlPB = " tblPhase.PhaseNumber= " & pBuilding & " " 'end condition
        End If

        ' PhaseId is returned under the column name Phase. Facility is compared exactly after
        ' quote doubling, and only rows with no DoorName are kept.
        Dim Sql As String = "SELECT tblFacility.CompanyName,tblFacility.FacilityName,tblFacility.BuildingName,tblFacility.Facility,tblFacility.PhaseId as Phase,tblFacility.Building," & _
        " tblFacility.Floor,(tblFacility.Door & tblFacility.DoorAlpha) as Door ,tblFacility.Wing,tblFacility.FacilityId    FROM tblFacility   WHERE (tblFacility.Facility='" & mSqlText(pFacility) & "' ) " & _
        "AND " & _
        "((tblFacility.DoorName is null OR tblFacility.DoorName='') AND  tblFacility.Door<>'' ) "

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
        End Try

        'Return the datatable that holds the data
        Return dt

    End Function

#End Region

#Region " GetOpeningsbyDoorAndFacility"
    ''' <summary>
    ''' Picks one of seven query shapes from which arguments are non-blank. Trim is called on the
    ''' arguments, so callers pass empty strings rather than Nothing. Every shape returns the same
    ''' columns, with PhaseId as Phase and the joined number and suffix as Door. Every shape also
    ''' applies the same whole-day CreatedDate range as GetAllByFacilityCode.
    ''' </summary>
    Public Function GetOpeningsbyDoorAndFacility(ByVal pDoor As String, _
                                        ByVal pDoorAlpha As String, _
                                        ByVal pFacility As String, _
                                        ByVal pPhase As String, _
                                        ByVal pFromDate As Date, ByVal pToDate As Date) As DataTable

        'Declare Data Table 
        Dim dt As DataTable = Nothing
        Dim tempfdDate As String = pFromDate.ToShortDateString()
        tempfdDate = tempfdDate & " 00:00:00"

        Dim tempToDate As String = pToDate.ToShortDateString()
        tempToDate = tempToDate & " 23:59:59"

        Dim Sql As String = String.Empty

        ' With both a door and a facility, the facility text is a substring match on code or name.
        ' For example, door "12", no suffix and facility "North" returns every door 12, with any
        ' suffix, in facilities whose code or name contains North. And, not AndAlso, means both
        ' Trim calls always run.
        If pDoor.Trim <> String.Empty And pFacility.Trim <> String.Empty Then
            If pDoorAlpha.Trim <> String.Empty Then
                Sql = "SELECT tblFacility.Facility,tblFacility.PhaseId as Phase,tblFacility.Building, tblFacility.Wing, tblFacility.Floor,(tblFacility.Door & tblFacility.DoorAlpha) as Door  ,tblFacility.FacilityId    " & _
                "FROM tblFacility  " & _
                "WHERE  (tblFacility.Facility like '%" & mSqlText(pFacility) & "%' OR tblFacility.FacilityName like '%" & mSqlText(pFacility) & "%') " & _
                " AND  tblFacility.Door =" & mSqlNumber(pDoor) & " AND  tblFacility.DoorAlpha= " & dalUtility.Parse(pDoorAlpha) & _
                "  AND  tblFacility.CreatedDate Between #" & CDate(tempfdDate).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "# AND #" & CDate(tempToDate).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "#  order by Door,DoorAlpha"
            Else
                Sql = "SELECT tblFacility.Facility,tblFacility.PhaseId as Phase,tblFacility.Building, tblFacility.Wing, tblFacility.Floor,(tblFacility.Door & tblFacility.DoorAlpha) as Door  ,tblFacility.FacilityId    " & _
                "FROM tblFacility  " & _
                "WHERE  (tblFacility.Facility like '%" & mSqlText(pFacility) & "%' OR tblFacility.FacilityName like '%" & mSqlText(pFacility) & "%') " & _
                " AND  tblFacility.Door= " & mSqlNumber(pDoor) & _
                "  AND  tblFacility.CreatedDate Between #" & CDate(tempfdDate).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "# AND #" & CDate(tempToDate).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "#  order by Door,DoorAlpha"
            End If

        Else
            ' With a door but no facility, the door number and optional suffix are the only
            ' filters besides the date range, across every facility.
            If pDoor.Trim <> String.Empty Then
                If pDoorAlpha.Trim <> String.Empty Then
                    Sql = "SELECT tblFacility.Facility,tblFacility.PhaseId as Phase,tblFacility.Building, tblFacility.Wing, tblFacility.Floor,(tblFacility.Door & tblFacility.DoorAlpha) as Door,tblFacility.FacilityId    " & _
                    "FROM tblFacility  " & _
                    " WHERE   tblFacility.Door=" & mSqlNumber(pDoor) & " AND tblFacility.DoorAlpha= " & dalUtility.Parse(pDoorAlpha) & _
                    " AND  tblFacility.CreatedDate Between #" & CDate(tempfdDate).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "# AND #" & CDate(tempToDate).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "#  " & _
                     "order by Door,DoorAlpha "
                Else
                    Sql = "SELECT tblFacility.Facility,tblFacility.PhaseId as Phase,tblFacility.Building, tblFacility.Wing, tblFacility.Floor,(tblFacility.Door & tblFacility.DoorAlpha) as Door,tblFacility.FacilityId    " & _
                    "FROM tblFacility  " & _
                    " WHERE   tblFacility.Door=" & mSqlNumber(pDoor) & _
                    "  AND  tblFacility.CreatedDate Between #" & CDate(tempfdDate).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "# AND #" & CDate(tempToDate).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "#  " & _
                     "order by Door,DoorAlpha "
                End If
            Else
                ' Without a door, the remaining shapes filter on phase number, facility text or
                ' both. Each of them also keeps only rows with no DoorName and a Door that is
                ' non-zero and not Null.
                If pFacility.Trim <> String.Empty And pPhase.Trim <> String.Empty Then
                    Sql = "SELECT tblFacility.Facility,tblFacility.PhaseId as Phase,tblFacility.Building, tblFacility.Wing, tblFacility.Floor,(tblFacility.Door & tblFacility.DoorAlpha) as Door,tblFacility.FacilityId    " & _
                        "FROM tblFacility  " & _
                        " WHERE  (tblFacility.Facility like '%" & mSqlText(pFacility) & "%' OR tblFacility.FacilityName like '%" & mSqlText(pFacility) & "%') And tblPhase.PhaseNumber=" & mSqlNumber(pPhase) & _
                        " AND  tblFacility.CreatedDate Between #" & CDate(tempfdDate).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "# AND #" & CDate(tempToDate).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "#  AND ((tblFacility.DoorName is null OR tblFacility.DoorName='') AND  tblFacility.Door<>0 and  tblFacility.Door IS NOT NULL )  " & _
                        " order by Door,DoorAlpha"
                Else
                    If pPhase.Trim <> String.Empty Then
                        Sql = "SELECT tblFacility.Facility,tblFacility.PhaseId as Phase,tblFacility.Building, tblFacility.Wing, tblFacility.Floor,(tblFacility.Door & tblFacility.DoorAlpha) as Door,tblFacility.FacilityId    " & _
                        "FROM tblFacility  " & _
                        " WHERE  tblPhase.PhaseNumber=" & mSqlNumber(pPhase) & _
                        " AND  tblFacility.CreatedDate Between #" & CDate(tempfdDate).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "# AND #" & CDate(tempToDate).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "# " & _
                        " AND ((tblFacility.DoorName is null OR tblFacility.DoorName='') AND  tblFacility.Door<>0 and  tblFacility.Door IS NOT NULL)  " & _
                        "order by Door,DoorAlpha "
                    Else
                        If pFacility.Trim <> String.Empty Then
                            Sql = "SELECT tblFacility.Facility,tblFacility.PhaseId as Phase,tblFacility.Building, tblFacility.Wing, tblFacility.Floor,(tblFacility.Door & tblFacility.DoorAlpha) as Door,tblFacility.FacilityId    " & _
                              "FROM tblFacility  " & _
                              " WHERE  (tblFacility.Facility like '%" & mSqlText(pFacility) & "%' OR tblFacility.FacilityName like '%" & mSqlText(pFacility) & "%') " & _
                              " AND  tblFacility.CreatedDate Between #" & CDate(tempfdDate).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "# AND #" & CDate(tempToDate).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "# " & _
                              " AND ((tblFacility.DoorName is null OR tblFacility.DoorName='') AND  tblFacility.Door<>0 and  tblFacility.Door IS NOT NULL )  " & _
                              "order by Door,DoorAlpha"
                        End If
                    End If
                End If
            End If
        End If

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
        End Try

        'Return the datatable that holds the data
        Return dt

    End Function

#End Region

#Region "FacilityOpeningList"

    ''' <summary>
    ''' Rows of one exactly matched facility that have no DoorName, in door order. When pFacility is
    ''' blank, Sql stays String.Empty and that string is what ExecuteFetch receives.
    ''' </summary>
    Public Function FacilityOpeningList(ByVal pFacility As String) As DataTable

        'Declare Data Table 
        Dim dt As DataTable = Nothing
        Dim Sql As String = String.Empty
        If (pFacility.Trim <> String.Empty) Then

            Sql = "SELECT tblFacility.Facility,tblFacility.PhaseId as Phase,tblFacility.Building, tblFacility.Wing, tblFacility.Floor,(tblFacility.Door & tblFacility.DoorAlpha) as Door " & _
            ",tblFacility.FacilityId    " & _
            "FROM tblFacility   WHERE  tblFacility.Facility='" & mSqlText(pFacility) & "' " & _
            " AND ((tblFacility.DoorName is null OR tblFacility.DoorName='')  ) " & _
            " ORDER BY Door,DoorAlpha "

        End If

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
        End Try

        'Return the datatable that holds the data
        Return dt

    End Function
#End Region

#Region " GetAllOpeningsByAll"
    ''' <summary>
    ''' Free-text search where the text may appear anywhere in any of eight columns: Door, Facility,
    ''' CompanyName, FacilityName, BuildingName, PhaseId, Building and Wing. The search is limited
    ''' to the date range and to rows with no DoorName and a non-Null Door. Door is returned as the
    ''' raw number here, without its suffix.
    ''' </summary>
    Public Function GetAllOpeningsByAll(ByVal pSearch As String, ByVal pFromDate As Date, ByVal pToDate As Date) As DataTable

        'Declare Data Table 
        Dim dt As DataTable = Nothing
        Dim tempfdDate As String = pFromDate.ToShortDateString()
        tempfdDate = tempfdDate & " 00:00:00"

        Dim tempToDate As String = pToDate.ToShortDateString()
        tempToDate = tempToDate & " 23:59:59"
        Dim condition As String = ""

        Dim Sql As String = "SELECT tblFacility.CompanyName,tblFacility.FacilityName,tblFacility.BuildingName,tblFacility.Facility,tblFacility.PhaseId as Phase,tblFacility.Building," & _
        " tblFacility.Floor,tblFacility.Door ,tblFacility.Wing,tblFacility.FacilityId    FROM tblFacility   WHERE (  tblFacility.Door like '%" & mSqlText(pSearch) & "%' " & _
        " OR tblFacility.Facility like '%" & mSqlText(pSearch) & "%' " & _
        " OR tblFacility.CompanyName like '%" & mSqlText(pSearch) & "%' " & _
        " OR tblFacility.FacilityName like '%" & mSqlText(pSearch) & "%' " & _
        " OR tblFacility.BuildingName like '%" & mSqlText(pSearch) & "%' " & _
        " OR tblFacility.PhaseId like '%" & mSqlText(pSearch) & "%' " & _
        " OR tblFacility.Building like '%" & mSqlText(pSearch) & "%' " & _
        " OR tblFacility.Wing like '%" & mSqlText(pSearch) & "%' )  AND  tblFacility.CreatedDate Between #" & CDate(tempfdDate).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "# AND #" & CDate(tempToDate).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) & "# " & _
        " AND ((tblFacility.DoorName is null OR tblFacility.DoorName='') AND  tblFacility.Door IS NOT NULL ) "

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
        End Try

        'Return the datatable that holds the data
        Return dt

    End Function

#End Region

#Region " GetAllTypicalDoorsByFacility"

    ''' <summary>
    ''' Rows of one facility that have a Null Door, with the DoorName condition, returning DoorName
    ''' and FacilityId so a row can be opened later.
    ''' </summary>
    Public Function GetAllTypicalDoorsByFacility(ByVal pFacility As String) As DataTable

        'Declare Data Table 
        Dim dt As DataTable = Nothing

        Dim Sql As String = "SELECT Facility,CompanyName,FacilityName,BuildingName,DoorName,FacilityId " & _
        "FROM tblFacility WHERE (Facility='" & mSqlText(pFacility) & "') AND " & _
        "((DoorName is not null OR DoorName<>'') AND Door IS  NULL ) "

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
        End Try

        'Return the datatable that holds the data
        Return dt

    End Function
#End Region

#Region " GetAllTypicalDoorsByFacilityCompany"

    ''' <summary>
    ''' Like GetAllTypicalDoorsByFacility but also filtered on CompanyName. It selects rows whose
    ''' Door equals 0 instead of rows whose Door is Null.
    ''' </summary>
    Public Function GetAllTypicalDoorsByFacilityCompany(ByVal pFacility As String, ByVal pCompanyName As String) As DataTable

        'Declare Data Table 
        Dim dt As DataTable = Nothing

        Dim Sql As String = "SELECT Facility,CompanyName,FacilityName,BuildingName,DoorName,FacilityId " & _
        "FROM tblFacility WHERE (Facility='" & mSqlText(pFacility) & "' AND CompanyName=" & dalUtility.Parse(pCompanyName) & ") AND " & _
        "((DoorName is not null OR DoorName<>'') AND Door =0 ) "

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
        End Try

        'Return the datatable that holds the data
        Return dt

    End Function
#End Region

#Region " GetAllBuildingPhaseByFacility"

    ''' <summary>
    ''' One row per phase of the facility, together with its company, facility and building names,
    ''' counting the rows with no DoorName and a non-Null Door under Total Doors.
    ''' </summary>
    Public Function GetAllBuildingPhaseByFacility(ByVal pFacility As String) As DataTable

        'Declare Data Table 
        Dim dt As DataTable = Nothing

        Dim Sql As String = "SELECT tblFacility.CompanyName,tblFacility.FacilityName,tblFacility.BuildingName,tblFacility.Facility,tblFacility.PhaseId as Phase,count(*) as [Total Doors] " & _
        "   FROM tblFacility  " & _
        "    WHERE Facility='" & mSqlText(pFacility) & "' " & _
        " AND ((DoorName is null OR DoorName='') AND  tblFacility.Door IS NOT NULL )" & _
        "Group By tblFacility.Facility,tblFacility.PhaseId,tblFacility.CompanyName,tblFacility.FacilityName,tblFacility.BuildingName"

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
        End Try

        'Return the datatable that holds the data
        Return dt

    End Function
#End Region


#Region " GetById "
    ''' <summary>
    ''' Loads one facility row by its integer key. CStr of an Integer needs no quoting. When no row
    ''' matches, the method returns the new, unfilled dalFacility rather than Nothing, unlike the
    ''' lookups below. Callers must therefore check the object's fields, not just whether it is
    ''' Nothing.
    ''' </summary>
    Public Function GetById(ByVal pId As Integer) As dalFacility

        Dim dt As DataTable = Nothing
        Dim dr As DataRow

        'Declare an instance of the DataContract object
        Dim pFacility As New dalFacility

        Dim Sql As String = "SELECT * FROM tblFacility WHERE FacilityId=" & CStr(pId)

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            'Exception trapping
        End Try


        ' The fetched table is used only while Status reports OK. When it does not, Nothing is
        ' returned whatever the query found.
        If Status.IsOk Then
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                mMakeRowCurrent(dr, pFacility)
            Else

            End If
        End If

        If Status.IsOk Then
            Return pFacility
        Else
            Return Nothing
        End If

    End Function
#End Region

#Region " GetByAssosiacId "

    ''' <summary>
    ''' Returns the first row with the given AssosiacId, or Nothing when the fetch yields no table,
    ''' yields no rows, or Status is not OK.
    ''' </summary>
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalFacility

        Dim dt As DataTable = Nothing
        Dim dr As DataRow

        'Declare an instance of the DataContract object
        Dim pFacility As New dalFacility

        Dim Sql As String = "SELECT * FROM tblFacility WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            'Exception trapping
        End Try


        If Status.IsOk Then
            If Not IsNothing(dt) Then
                If dt.Rows.Count > 0 Then
                    'load from database
                    dr = dt.Rows(0)
                    mMakeRowCurrent(dr, pFacility)

                Else
                    pFacility = Nothing
                End If
            Else
                pFacility = Nothing
            End If
        End If

        If Status.IsOk Then
            Return pFacility
        Else
            Return Nothing
        End If

    End Function

#End Region

#Region " GetFacilityRecord"
    ''' <summary>
    ''' Exact match on facility, building, floor and door, all through dalUtility.Parse. When
    ''' several rows match, the sort makes the row with the lowest DoorAlpha the one returned, so ""
    ''' comes before "A" and "A" before "B".
    ''' </summary>
    Public Function GetFacilityRecord(ByVal pFacility As String, ByVal pBuilding As String, _
    ByVal pFloor As String, _
    ByVal pDoor As String) As dalFacility

        Dim dt As DataTable = Nothing
        Dim dr As DataRow

        'Declare an instance of the DataContract object
        Dim pFacilityObj As New dalFacility

        Dim Sql As String = "SELECT * FROM tblFacility WHERE Facility=" & dalUtility.Parse(pFacility) & " AND Building=" & dalUtility.Parse(pBuilding) & _
        " AND Floor=" & dalUtility.Parse(pFloor) & " AND Door=" & dalUtility.Parse(pDoor) & " ORDER BY Facility,Building,Floor,Door,DoorAlpha"

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            'Exception trapping
        End Try


        If Status.IsOk Then
            If dt.Rows.Count > 0 Then
                'load from database
                dr = dt.Rows(0)
                mMakeRowCurrent(dr, pFacilityObj)

            Else
                pFacilityObj = Nothing
            End If
        End If

        If Status.IsOk Then
            Return pFacilityObj
        Else
            Return Nothing
        End If

    End Function
#End Region

#Region " GetFacilityRecord"
    ''' <summary>
    ''' Overload taking the door as a separate number and optional suffix. Without a suffix, every
    ''' row with that number qualifies and the first by building, floor and suffix order is
    ''' returned. For example, rows 12 and 12A in the same place give back 12, whose suffix is "".
    ''' </summary>
    Public Function GetFacilityRecord(ByVal pFacility As String, _
    ByVal pDoor As String, ByVal pDoorAlpha As String) As dalFacility

        Dim dt As DataTable = Nothing
        Dim dr As DataRow

        'Declare an instance of the DataContract object
        Dim pFacilityObj As New dalFacility
        Dim Sql As String

        If Not String.IsNullOrEmpty(pDoorAlpha) Then
        Sql = "SELECT * FROM tblFacility WHERE Facility=" & dalUtility.Parse(pFacility) & "" & _
        " AND Door=" & mSqlNumber(pDoor) & " AND DoorAlpha=" & dalUtility.Parse(pDoorAlpha) & " ORDER BY Facility,Building,Floor,Door,DoorAlpha"
        Else
           Sql = "SELECT * FROM tblFacility WHERE Facility=" & dalUtility.Parse(pFacility) & "" & _
        " AND Door=" & mSqlNumber(pDoor) & " ORDER BY Facility,Building,Floor,Door,DoorAlpha"

        End If

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            'Exception trapping
        End Try


        If Status.IsOk Then
            If dt.Rows.Count > 0 Then
                'load from database
                dr = dt.Rows(0)
                mMakeRowCurrent(dr, pFacilityObj)

            Else
                pFacilityObj = Nothing
            End If
        End If

        If Status.IsOk Then
            Return pFacilityObj
        Else
            Return Nothing
        End If

    End Function
#End Region

#Region "FindDoor"

    ''' <summary>
    ''' Finds a door by its combined label such as "12B", optionally within one facility. When pDoor
    ''' is blank, no query runs, dt stays Nothing and the result is Nothing.
    ''' </summary>
    Public Function FindDoor(ByVal pFacility As String, ByVal pDoor As String) As dalFacility

        Dim Sql As String = String.Empty
        Dim dt As DataTable = Nothing
        Dim r As DataRow

        'Declare an instance of the DataContract object
        Dim pFacilityObj As New dalFacility

        If pFacility.Trim <> String.Empty And pDoor.Trim <> String.Empty Then
            ' In Access SQL, + propagates Null, whereas & treats it as empty. A row whose
            ' DoorAlpha is Null therefore yields Null here and cannot match, and "12" finds only
            ' door 12 rows whose suffix is an empty string.
            Sql = "SELECT tblFacility.*   FROM tblFacility   WHERE  tblFacility.Facility=" & dalUtility.Parse(pFacility) & "  AND (cstr(Door)+DoorAlpha) =" & dalUtility.Parse(pDoor) & " "
        Else
            If pDoor.Trim <> String.Empty Then
                Sql = "SELECT tblFacility.*   FROM tblFacility   WHERE  (cstr(Door)+DoorAlpha)=" & dalUtility.Parse(pDoor) & " "
            End If
        End If

        Try
            If Sql <> String.Empty Then
                dt = dalConnectionHandler.ExecuteFetch(Sql)

            End If
        Catch ex As Exception
            'Exception trapping
        End Try


        If Status.IsOk Then
            If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then
                r = dt.Rows(0)
                mMakeRowCurrent(r, pFacilityObj)
            Else
                pFacilityObj = Nothing
            End If
        End If

        If Status.IsOk Then
            Return pFacilityObj
        Else
            Return Nothing
        End If

    End Function

#End Region

#Region " GetFacilityByDoorName "

    ''' <summary>
    ''' Looks a row up by DoorName across all facilities and returns the first by facility,
    ''' building, floor and door, or Nothing when no row has that name.
    ''' </summary>
    Public Function GetFacilityByDoorName(ByVal pDoorName As String) As dalFacility

        Dim dt As DataTable = Nothing
        Dim dr As DataRow

        'Declare an instance of the DataContract object
        Dim pFacilityObj As New dalFacility

        Dim Sql As String = "SELECT * FROM tblFacility WHERE DoorName=" & dalUtility.Parse(pDoorName) & " ORDER BY Facility,Building,Floor,Door"

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            'Exception trapping
        End Try


        If Status.IsOk Then
            If dt.Rows.Count > 0 Then
                'load from database
                dr = dt.Rows(0)
                mMakeRowCurrent(dr, pFacilityObj)

            Else
                pFacilityObj = Nothing
            End If
        End If

        If Status.IsOk Then
            Return pFacilityObj
        Else
            Return Nothing
        End If

    End Function

#End Region

#Region " CheckIfDoorNameExist "

    ''' <summary>
    ''' True when another row already uses this object's DoorName. The object's own FacilityId is
    ''' excluded, so saving a row with its unchanged name does not count as a clash. The result is
    ''' False when Status is not OK.
    ''' </summary>
    Public Function CheckIfDoorNameExist(ByVal pFacility As dalFacility) As Boolean
        Dim isExist As Boolean = False
        Dim dt As DataTable = Nothing
        Dim Sql As String = "SELECT * FROM tblFacility WHERE DoorName=" & dalUtility.Parse(pFacility.DoorName) & " AND FacilityID <> " & pFacility.FacilityId & " ORDER BY Facility,Building,Floor,Door,DoorAlpha"

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            'Exeception Handling!
        End Try
        If Status.IsOk Then
            If dt.Rows.Count > 0 Then
                isExist = True
            Else
                isExist = False
            End If
        End If
        Return isExist

    End Function

#End Region

#Region " CheckIfDoorAlreadyExist"

    ''' <summary>
    ''' Duplicate check for a door number and suffix within one facility, ignoring the row with
    ''' pFacilityId. An empty suffix matches stored suffixes that are Null or "", so an existing 12
    ''' blocks another 12 but does not block a new 12A.
    ''' </summary>
    Public Function CheckIfDoorAlreadyExist(ByVal pFacilityCode As String, ByVal pDoor As Integer, ByVal pDoorAlpha As String, ByVal pFacilityId As Integer) As Boolean
        Dim isExist As Boolean = False
        Dim dt As DataTable = Nothing
        Dim Sql As String
        If String.IsNullOrEmpty(pDoorAlpha) Then
            Sql = "SELECT * FROM tblFacility WHERE Door=" & pDoor & " AND (DoorAlpha is Null OR DoorAlpha ='') AND Facility=" & dalUtility.Parse(pFacilityCode) & " AND FacilityId <> " & pFacilityId

        Else
            Sql = "SELECT * FROM tblFacility WHERE Door=" & pDoor & " AND DoorAlpha=" & dalUtility.Parse(pDoorAlpha) & " AND Facility=" & dalUtility.Parse(pFacilityCode) & " AND FacilityId <> " & pFacilityId

        End If

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            'Exeception Handling!
        End Try
        If Status.IsOk Then
            If dt.Rows.Count > 0 Then
                isExist = True
            Else
                isExist = False
            End If
        End If
        Return isExist

    End Function

#End Region

#Region " IsDoorExist "

    ''' <summary>
    ''' Unlike the two checks above, this does not consult Status, does not exclude any row, and
    ''' returns False when the fetch gives Nothing.
    ''' </summary>
    Public Function IsDoorExist(ByVal pFacilityCode As String, ByVal pDoor As String, ByVal pDoorAlpha As String) As Boolean
        Dim isExist As Boolean = False
        Dim dt As DataTable = Nothing
        Dim Sql As String
        ' With a suffix, number and suffix are compared separately. Without one, pDoor is compared
        ' to the number joined to the suffix with +, so a full label such as "12B" can be passed
        ' in pDoor alone.
        If Not String.IsNullOrEmpty(pDoorAlpha) Then
            Sql = "SELECT * FROM tblFacility WHERE Door=" & mSqlNumber(pDoor) & " AND Facility=" & dalUtility.Parse(pFacilityCode) & " AND DoorAlpha=" & dalUtility.Parse(pDoorAlpha)
        Else
            Sql = "SELECT * FROM tblFacility WHERE (cstr(Door)+ DoorAlpha)=" & dalUtility.Parse(pDoor) & " AND Facility=" & dalUtility.Parse(pFacilityCode)
        End If

        Try
            dt = dalConnectionHandler.ExecuteFetch(Sql)
        Catch ex As Exception
            'Exeception Handling!
        End Try
        If Not IsNothing(dt) Then
            If dt.Rows.Count > 0 Then
                isExist = True
            Else
                isExist = False
            End If
        End If
        Return isExist

    End Function

#End Region

#Region "Insert"
    ''' <summary>
    ''' Adds a row built from every field of the object except FacilityId, which is not in the
    ''' column list. The value list must stay in the same order as the 18 column names. The method
    ''' returns ExecuteNonQuery's result, or 0 when the object is Nothing or the call throws, which
    ''' is logged.
    ''' </summary>
    Public Function Insert(ByVal pFacilityObj As dalFacility) As Integer

        Dim mQuery As String = ""
        Dim intReturn As Integer = 0

        If pFacilityObj IsNot Nothing Then
            mQuery = "INSERT INTO tblFacility(Line,LPID,Facility,CompanyName,FacilityName,BuildingName,Building,Floor,Door,DoorAlpha,DoorName,CreatedDate,AssosiacId,UserId,FirstName,LastName,Wing,PhaseId) VALUES (" & _
            dalUtility.Parse(pFacilityObj.Line) & "," & _
            dalUtility.Parse(pFacilityObj.LPID) & "," & _
            dalUtility.Parse(pFacilityObj.Facility) & "," & _
            dalUtility.Parse(pFacilityObj.CompanyName) & "," & _
            dalUtility.Parse(pFacilityObj.FacilityName) & "," & _
            dalUtility.Parse(pFacilityObj.BuildingName) & "," & _
            dalUtility.Parse(pFacilityObj.Building) & "," & _
            dalUtility.Parse(pFacilityObj.Floor) & "," & _
            dalUtility.Parse(pFacilityObj.Door) & "," & _
            dalUtility.Parse(pFacilityObj.DoorAlpha) & "," & _
            dalUtility.Parse(pFacilityObj.DoorName) & "," & _
            dalUtility.Parse(pFacilityObj.CreatedDate) & "," & _
            dalUtility.Parse(pFacilityObj.AssosiacId) & "," & _
            dalUtility.Parse(pFacilityObj.UserId) & "," & _
            dalUtility.Parse(pFacilityObj.FirstName) & "," & _
            dalUtility.Parse(pFacilityObj.LastName) & "," & _
            dalUtility.Parse(pFacilityObj.Wing) & "," & _
            dalUtility.Parse(pFacilityObj.PhaseId) & ")"


            Try
                intReturn = dalConnectionHandler.ExecuteNonQuery(mQuery)
            Catch ex As Exception
                LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
            End Try
        End If

        ' A new row's id is not returned here; GetMostRecentId reads the highest id afterwards,
        ' within the limits its summary describes.
        Return intReturn

    End Function
#End Region

#Region "Update "
    ''' <summary>
    ''' Rewrites all 18 data columns of the row whose FacilityId matches the object. A field left at
    ''' its default on the object therefore overwrites the stored value, so the object should be
    ''' fully loaded first, for example through GetById. The method returns ExecuteNonQuery's
    ''' result, or 0 on Nothing input or a logged failure.
    ''' </summary>
    Public Function Update(ByVal pFacilityObj As dalFacility) As Integer

        Dim mQuery As String = ""
        Dim intReturn As Integer = 0

        If pFacilityObj IsNot Nothing Then

            mQuery = "UPDATE tblFacility SET Line = " & dalUtility.Parse(pFacilityObj.Line) & ", LPID = " & dalUtility.Parse(pFacilityObj.LPID) & ", Facility = " & dalUtility.Parse(pFacilityObj.Facility) & _
                ", CompanyName = " & dalUtility.Parse(pFacilityObj.CompanyName) & _
                ", FacilityName = " & dalUtility.Parse(pFacilityObj.FacilityName) & _
                ", BuildingName = " & dalUtility.Parse(pFacilityObj.BuildingName) & _
                ", Building = " & dalUtility.Parse(pFacilityObj.Building) & _
                ", Floor = " & dalUtility.Parse(pFacilityObj.Floor) & _
                ", Door = " & dalUtility.Parse(pFacilityObj.Door) & _
                ", DoorAlpha = " & dalUtility.Parse(pFacilityObj.DoorAlpha) & _
                ", DoorName = " & dalUtility.Parse(pFacilityObj.DoorName) & _
                ", CreatedDate = " & dalUtility.Parse(pFacilityObj.CreatedDate) & _
                ", AssosiacId = " & dalUtility.Parse(pFacilityObj.AssosiacId) & _
                ", UserId = " & dalUtility.Parse(pFacilityObj.UserId) & _
                ", FirstName = " & dalUtility.Parse(pFacilityObj.FirstName) & _
                ", LastName = " & dalUtility.Parse(pFacilityObj.LastName) & _
                ",  Wing = " & dalUtility.Parse(pFacilityObj.Wing) & _
                ", PhaseId = " & dalUtility.Parse(pFacilityObj.PhaseId) & "  WHERE FacilityId = " & pFacilityObj.FacilityId


            Try
                intReturn = dalConnectionHandler.ExecuteNonQuery(mQuery)
            Catch ex As Exception
                LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
            End Try
        End If

        Return intReturn

    End Function
#End Region

#Region "Delete"
    ''' <summary>
    ''' Removes the single row with the object's FacilityId; no other field of the object is used.
    ''' The method returns ExecuteNonQuery's result, or 0 when the object is Nothing or the call
    ''' throws, which is logged.
    ''' </summary>
    Public Function Delete(ByVal pFacilityObj As dalFacility) As Integer

        Dim sqlquery As String = ""
        Dim intReturn As Integer = 0

        If pFacilityObj IsNot Nothing Then
            sqlquery = "Delete From tblFacility where FacilityId = " & pFacilityObj.FacilityId
            Try
                intReturn = dalConnectionHandler.ExecuteNonQuery(sqlquery)
            Catch ex As Exception
                LogManager.CreateLog("dalFacilityDA" & Microsoft.VisualBasic.vbNewLine & ex.Message & Microsoft.VisualBasic.vbNewLine & ex.StackTrace)
            End Try

        End If

        Return intReturn

    End Function

#End Region

End Class
