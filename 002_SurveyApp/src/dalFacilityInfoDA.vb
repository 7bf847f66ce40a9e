Imports System
Imports System.Data.SqlClient
Public Class dalFacilityInfoDA

    ''' <summary>
    ''' Public status object that GetById, GetByfacilityCode, GetByfacilityName and GetByAssosiacId
    ''' read through IsOk before returning a record. No method of this class changes it, so its
    ''' state is whatever callers left in it.
    ''' </summary>
    Public Status As New utlStatus()

    ''' <summary>
    ''' Copies one row into pFacility, column by column. Id is read unconditionally, so the row must
    ''' carry a non-null Id column. For each other column that is DBNull, the property is left as it
    ''' was; on a fresh instance that means Nothing for strings and the Date default for
    ''' CreatedDate. Every column named here must exist in the row. Only rows from SELECT * qualify,
    ''' not the narrowed projection of GetAllByFacility.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pFacility As dalFacilityInfo)
        pFacility.Id = CInt(pRow("Id"))
        Dim cColumnNotNull As Boolean
        cColumnNotNull = Not IsDBNull(pRow("Address"))
        If cColumnNotNull Then
            pFacility.Address = CStr(pRow("Address"))
        End If
        cColumnNotNull = Not IsDBNull(pRow("AssosiacId"))
        If cColumnNotNull Then
            pFacility.AssosiacId = CStr(pRow("AssosiacId"))
        End If
        cColumnNotNull = Not IsDBNull(pRow("City"))
        If cColumnNotNull Then
            pFacility.City = CStr(pRow("City"))
        End If
        cColumnNotNull = Not IsDBNull(pRow("CompanyName"))
        If cColumnNotNull Then
            pFacility.CompanyName = CStr(pRow("CompanyName"))
        End If
        cColumnNotNull = Not IsDBNull(pRow("ContactName"))
        If cColumnNotNull Then
            pFacility.ContactName = CStr(pRow("ContactName"))
        End If
        cColumnNotNull = Not IsDBNull(pRow("CreatedDate"))
        If cColumnNotNull Then
            pFacility.CreatedDate = CDate(pRow("CreatedDate"))
        End If
        cColumnNotNull = Not IsDBNull(pRow("Email"))
        If cColumnNotNull Then
            pFacility.Email = CStr(pRow("Email"))
        End If
        cColumnNotNull = Not IsDBNull(pRow("FacilityCode"))
        If cColumnNotNull Then
            pFacility.FacilityCode = CStr(pRow("FacilityCode"))
        End If
        cColumnNotNull = Not IsDBNull(pRow("FacilityName"))
        If cColumnNotNull Then
            pFacility.FacilityName = CStr(pRow("FacilityName"))
        End If
        cColumnNotNull = Not IsDBNull(pRow("Fax"))
        If cColumnNotNull Then
            pFacility.Fax = CStr(pRow("Fax"))
        End If
        cColumnNotNull = Not IsDBNull(pRow("BusinessPhone"))
        If cColumnNotNull Then
            pFacility.BusinessPhone = CStr(pRow("BusinessPhone"))
        End If
        cColumnNotNull = Not IsDBNull(pRow("Pager"))
        If cColumnNotNull Then
            pFacility.Pager = CStr(pRow("Pager"))
        End If
        cColumnNotNull = Not IsDBNull(pRow("SupportPhone"))
        If cColumnNotNull Then
            pFacility.SupportPhone = CStr(pRow("SupportPhone"))
        End If
        cColumnNotNull = Not IsDBNull(pRow("State"))
        If cColumnNotNull Then
            pFacility.State = CStr(pRow("State"))
        End If
        cColumnNotNull = Not IsDBNull(pRow("Web"))
        If cColumnNotNull Then
            pFacility.Web = CStr(pRow("Web"))
        End If
        cColumnNotNull = Not IsDBNull(pRow("Zip"))
        If cColumnNotNull Then
            pFacility.Zip = CStr(pRow("Zip"))
        End If
    End Sub

    ''' <summary>
    ''' Returns the whole table, or Nothing when the fetch throws, after writing the error to the
    ''' log.
    ''' </summary>
    Public Function GetAll() As DataTable
        Dim cTable As DataTable = Nothing
        Dim cSQl As String
        cSQl = "SELECT * FROM tblFacilityInfo"
        Try
            cTable = dalConnectionHandler.ExecuteFetch(cSQl)
        Catch xEx As Exception
            LogManager.CreateLog("dalFacilityInfoDA" + ControlChars.NewLine + _
                xEx.Message + ControlChars.NewLine + xEx.StackTrace)
        End Try

        Return cTable

    End Function
    ''' <summary>
    ''' Returns the highest Id, or 0 when the fetch fails or yields no table or rows. On an empty
    ''' table MAX still returns one row holding NULL. CInt then throws, and the catch turns that
    ''' into 0 and writes a log entry.
    ''' </summary>
    Public Function GetMostRecentId() As Integer
        Dim cId As Integer = 0
        Dim cTable As DataTable = Nothing
        Dim cSQl As String
        cSQl = "SELECT MAX(Id) FROM tblFacilityInfo"
        Try
            cTable = dalConnectionHandler.ExecuteFetch(cSQl)
            If Not IsNothing(cTable) Then
                If cTable.Rows.Count > 0 Then
                    cId = CInt(cTable.Rows(0)(0))
                Else
                    cId = 0
                End If
            Else
                cId = 0
            End If
        Catch ex As Exception
            cId = 0
            LogManager.CreateLog("dalFacilityInfoDA" + ControlChars.NewLine + _
                ex.Message + ControlChars.NewLine + ex.StackTrace)
        End Try
        Return cId
    End Function

    ''' <summary>
    ''' The time parts of both arguments are dropped, so the range covers whole days. From-day D
    ''' becomes D 00:00:00 and to-day E becomes E 23:59:59. Between includes both ends, so records
    ''' on D and E are both returned.
    ''' </summary>
    Public Function GetAllByFacilityBetweenDate(ByVal pFromDate As Date, ByVal pToDate As Date) As DataTable
        Dim cTable As DataTable = Nothing

        ' The short date is built in the current culture and parsed back with CDate in the same
        ' culture. That is why the later reformat to invariant yyyy-MM-dd HH:mm:ss gives the same
        ' day, whatever the machine's date order.
        Dim fromDateString As String = pFromDate.ToShortDateString()
        fromDateString = fromDateString + " 00:00:00"
        Dim cSQl As String
        Dim toDateString As String = pToDate.ToShortDateString()
        toDateString = toDateString + " 23:59:59"
        cTable = Nothing
        ' The invariant-formatted timestamps are wrapped in # delimiters inside the SQL text.
        cSQl = "SELECT * FROM tblFacilityInfo WHERE " _
                + " CreatedDate Between #" + CDate(fromDateString).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) + "# AND #" + CDate(toDateString).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) + "#"

        Try
            cTable = dalConnectionHandler.ExecuteFetch(cSQl)
        Catch xEx As Exception
            LogManager.CreateLog("dalFacilityInfoDA" + ControlChars.NewLine + _
                xEx.Message + ControlChars.NewLine + xEx.StackTrace)
        End Try

        Return cTable

    End Function

    ''' <summary>
    ''' Finds rows in the same whole-day window as GetAllByFacilityBetweenDate. A row matches if
    ''' FacilityCode equals the text exactly, or if FacilityName or CompanyName contains it. Only
    ''' eight columns come back, with FacilityCode aliased as Facility.
    ''' </summary>
    Public Function GetAllByFacility(ByVal pFacility As String, ByVal pFromDate As Date, ByVal pToDate As Date) As DataTable
        Dim cTable As DataTable = Nothing

        Dim fromDateString As String = pFromDate.ToShortDateString()
        fromDateString = fromDateString + " 00:00:00"
        Dim cSQl As String
        Dim toDateString As String = pToDate.ToShortDateString()
        toDateString = toDateString + " 23:59:59"
        ' Single quotes are doubled before the text goes between quotes in the SQL, so a'b becomes
        ' a''b and stays one literal. An empty text makes both LIKE patterns %%, which match every
        ' non-null name, so nearly all rows in the window come back.
        Dim cFacilityText As String = Replace(pFacility, "'", "''")

        cSQl = "SELECT ID,FacilityCode as Facility,CompanyName, FacilityName,ContactName,State,SupportPhone,Email FROM tblFacilityInfo WHERE (FacilityCode='" + cFacilityText + _
                  "' OR FacilityName like'%" + cFacilityText + "%'  OR CompanyName like'%" + cFacilityText + "%' ) AND " _
                  + " CreatedDate Between #" + CDate(fromDateString).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) + "# AND #" + CDate(toDateString).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture) + "#"

        Try
            cTable = dalConnectionHandler.ExecuteFetch(cSQl)
        Catch xEx As Exception
            LogManager.CreateLog("dalFacilityInfoDA" + ControlChars.NewLine + _
                xEx.Message + ControlChars.NewLine + xEx.StackTrace)
        End Try

        Return cTable

    End Function

    ''' <summary>
    ''' Searches by text alone, with no date limit. It starts from tblFacility and left-joins
    ''' tblFacilityInfo on code. A code with no info row still appears, with null FacilityName and
    ''' CompanyName. Such a row can then match only through the code pattern, because a LIKE against
    ''' null is not true. DISTINCT removes repeated result rows when several info rows share the
    ''' same code, name and company.
    ''' </summary>
    Public Function GetAllByFacilityOnly(ByVal pFacility As String) As DataTable
        Dim cTable As DataTable = Nothing


        Dim cSQl As String
        Dim cFacilityText As String = Replace(pFacility, "'", "''")

        cSQl = "SELECT distinct( f.Facility), ff.FacilityName, ff.CompanyName FROM tblFacility  f left join tblFacilityInfo ff on f.Facility=ff.FacilityCode  WHERE (f.Facility like '%" + _
                  cFacilityText + "%' OR ff.FacilityName like'%" + cFacilityText + "%' ) "

        Try
            cTable = dalConnectionHandler.ExecuteFetch(cSQl)
        Catch xEx As Exception
            LogManager.CreateLog("dalFacilityInfoDA" + ControlChars.NewLine + _
                xEx.Message + ControlChars.NewLine + xEx.StackTrace)
        End Try

        Return cTable

    End Function

    ''' <summary>
    ''' Builds the SQL from the Integer Id, so no quoting is needed. A fetch that throws returns
    ''' Nothing at once, unlike the other GetBy methods. With no matching row the result is Nothing.
    ''' Otherwise only the first row is copied.
    ''' </summary>
    Public Function GetById(ByVal pId As Integer) As dalFacilityInfo
        Dim cTable As DataTable = Nothing
        Dim cRow As DataRow
        Dim cFacility As New dalFacilityInfo()
        Dim cSQl As String

        cSQl = "SELECT * FROM tblFacilityInfo WHERE Id=" + CStr(pId)

        Try

            cTable = dalConnectionHandler.ExecuteFetch(cSQl)

        Catch xEx As Exception
            LogManager.CreateLog("dalFacilityInfoDA" + ControlChars.NewLine + _
                xEx.Message + ControlChars.NewLine + xEx.StackTrace)
            Return Nothing
        End Try

        If Status.IsOk Then
            If cTable.Rows.Count > 0 Then

                cRow = cTable.Rows(0)
                mMakeRowCurrent(cRow, cFacility)

            Else
                cFacility = Nothing
            End If
        End If

        ' Even after a row was copied, the record is returned only while Status.IsOk holds;
        ' otherwise the caller gets Nothing.
        If Status.IsOk Then
            Return cFacility
        End If

        Return Nothing

    End Function
    ''' <summary>
    ''' A thrown fetch is only logged here. cTable then stays Nothing, and the IsNothing check turns
    ''' that into a Nothing result. When several rows share the code, only the first one fetched is
    ''' used. The query has no ORDER BY, so which row that is is not fixed.
    ''' </summary>
    Public Function GetByfacilityCode(ByVal pFacilityCode As String) As dalFacilityInfo
        Dim cTable As DataTable = Nothing
        Dim cRow As DataRow
        Dim cFacility As New dalFacilityInfo()
        Dim cSQl As String

        cSQl = "SELECT * FROM tblFacilityInfo WHERE FacilityCode =" + dalUtility.Parse(pFacilityCode)

        Try

            cTable = dalConnectionHandler.ExecuteFetch(cSQl)

        Catch xEx As Exception
            LogManager.CreateLog("dalFacilityInfoDA" + ControlChars.NewLine + _
                xEx.Message + ControlChars.NewLine + xEx.StackTrace)
        End Try

        If Status.IsOk Then
            If Not IsNothing(cTable) Then

                If cTable.Rows.Count > 0 Then

                    cRow = cTable.Rows(0)
                    mMakeRowCurrent(cRow, cFacility)

                Else
                    cFacility = Nothing
                End If
            Else
                cFacility = Nothing
            End If

        End If

        If Status.IsOk Then
            Return cFacility
        End If

        Return Nothing

    End Function
    ''' <summary>
    ''' Follows the same flow as GetByfacilityCode, but matches the FacilityName column exactly, not
    ''' as a substring as in GetAllByFacility. The first fetched row wins among duplicates.
    ''' </summary>
    Public Function GetByfacilityName(ByVal pFacilityName As String) As dalFacilityInfo
        Dim cTable As DataTable = Nothing
        Dim cRow As DataRow
        Dim cFacility As New dalFacilityInfo()
        Dim cSQl As String

        cSQl = "SELECT * FROM tblFacilityInfo WHERE FacilityName =" + dalUtility.Parse(pFacilityName)

        Try

            cTable = dalConnectionHandler.ExecuteFetch(cSQl)

        Catch xEx As Exception
            LogManager.CreateLog("dalFacilityInfoDA" + ControlChars.NewLine + _
                xEx.Message + ControlChars.NewLine + xEx.StackTrace)
        End Try

        If Status.IsOk Then
            If Not IsNothing(cTable) Then

                If cTable.Rows.Count > 0 Then

                    cRow = cTable.Rows(0)
                    mMakeRowCurrent(cRow, cFacility)

                Else
                    cFacility = Nothing
                End If
            Else
                cFacility = Nothing
            End If

        End If

        If Status.IsOk Then
            Return cFacility
        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' Follows the same flow as GetByfacilityCode, keyed on the AssosiacId column. No match, a
    ''' failed fetch or a Status that is not OK all give Nothing.
    ''' </summary>
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalFacilityInfo
        Dim cTable As DataTable = Nothing
        Dim cRow As DataRow
        Dim cFacility As New dalFacilityInfo()
        Dim cSQl As String

        cSQl = "SELECT * FROM tblFacilityInfo WHERE AssosiacId=" + dalUtility.Parse(pAssosiacId)

        Try

            cTable = dalConnectionHandler.ExecuteFetch(cSQl)

        Catch xEx As Exception
            LogManager.CreateLog("dalFacilityInfoDA" + ControlChars.NewLine + _
                xEx.Message + ControlChars.NewLine + xEx.StackTrace)
        End Try

        If Status.IsOk Then
            If Not IsNothing(cTable) Then

                If cTable.Rows.Count > 0 Then

                    cRow = cTable.Rows(0)
                    mMakeRowCurrent(cRow, cFacility)

                Else
                    cFacility = Nothing
                End If
            Else
                cFacility = Nothing
            End If

        End If

        If Status.IsOk Then
            Return cFacility
        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' Returns the count reported by ExecuteNonQuery. The result is 0 when pFacilityObj is Nothing
    ''' or the statement throws, so callers can test for 0 to detect either case.
    ''' </summary>
    Public Function Insert(ByVal pFacilityObj As dalFacilityInfo) As Integer
        Dim strSQL As String = ""
        Dim rowsAffected As Integer = 0

        If Not pFacilityObj Is Nothing Then
            ' Id is not among the inserted columns, so pFacilityObj.Id is ignored here. The values
            ' follow the column list in order, so adding a column means adding it at the same
            ' position in both lists.
            strSQL = "INSERT INTO tblFacilityInfo(FacilityCode,FacilityName,CompanyName,ContactName,Address,City,State,Zip,SupportPhone,Fax,BusinessPhone,Web,Pager,Email,CreatedDate,AssosiacId) VALUES (" + _
                     dalUtility.Parse(pFacilityObj.FacilityCode) + "," + _
                     dalUtility.Parse(pFacilityObj.FacilityName) + "," + _
                     dalUtility.Parse(pFacilityObj.CompanyName) + "," + _
                     dalUtility.Parse(pFacilityObj.ContactName) + "," + _
                     dalUtility.Parse(pFacilityObj.Address) + "," + _
                     dalUtility.Parse(pFacilityObj.City) + "," + _
                     dalUtility.Parse(pFacilityObj.State) + "," + _
                     dalUtility.Parse(pFacilityObj.Zip) + "," + _
                     dalUtility.Parse(pFacilityObj.SupportPhone) + "," + _
                     dalUtility.Parse(pFacilityObj.Fax) + "," + _
                     dalUtility.Parse(pFacilityObj.BusinessPhone) + "," + _
                     dalUtility.Parse(pFacilityObj.Web) + "," + _
                     dalUtility.Parse(pFacilityObj.Pager) + "," + _
                     dalUtility.Parse(pFacilityObj.Email) + "," + _
                     dalUtility.Parse(CObj(pFacilityObj.CreatedDate)) + "," + _
                     dalUtility.Parse(pFacilityObj.AssosiacId) + ")"

            Try
                rowsAffected = dalConnectionHandler.ExecuteNonQuery(strSQL)
            Catch xex As Exception
                LogManager.CreateLog("dalFacilityInfoDA" + ControlChars.NewLine + _
                   xex.Message + ControlChars.NewLine + xex.StackTrace)
            End Try
        End If

        Return rowsAffected
    End Function

    ''' <summary>
    ''' Overwrites every stored column with the object's current values, including properties still
    ''' Nothing or at the Date default. A partially filled object therefore replaces the stored
    ''' data. The row is chosen by Id alone, so an Id that matches nothing gives 0.
    ''' </summary>
    Public Function Update(ByVal pFacilityObj As dalFacilityInfo) As Integer
        Dim strSQL As String = ""
        Dim rowsAffected As Integer = 0

        If Not pFacilityObj Is Nothing Then

            ' The SET list mirrors Insert's column list. The only added element is the WHERE
            ' clause on Id, which is why GetById followed by Update round-trips a record.
            strSQL = "UPDATE tblFacilityInfo SET " + _
            "FacilityCode = " + dalUtility.Parse(pFacilityObj.FacilityCode) + ", " + _
            "FacilityName = " + dalUtility.Parse(pFacilityObj.FacilityName) + ", " + _
            "CompanyName = " + dalUtility.Parse(pFacilityObj.CompanyName) + ", " + _
            "ContactName = " + dalUtility.Parse(pFacilityObj.ContactName) + ", " + _
            "Address = " + dalUtility.Parse(pFacilityObj.Address) + ", " + _
            "City = " + dalUtility.Parse(pFacilityObj.City) + ", " + _
            "State = " + dalUtility.Parse(pFacilityObj.State) + ", " + _
            "Zip = " + dalUtility.Parse(pFacilityObj.Zip) + ", " + _
            "SupportPhone = " + dalUtility.Parse(pFacilityObj.SupportPhone) + ", " + _
            "Fax = " + dalUtility.Parse(pFacilityObj.Fax) + ", " + _
            "BusinessPhone = " + dalUtility.Parse(pFacilityObj.BusinessPhone) + ", " + _
            "Web = " + dalUtility.Parse(pFacilityObj.Web) + ", " + _
            "Pager = " + dalUtility.Parse(pFacilityObj.Pager) + ", " + _
            "Email = " + dalUtility.Parse(pFacilityObj.Email) + ", " + _
            "CreatedDate = " + dalUtility.Parse(CObj(pFacilityObj.CreatedDate)) + ", " + _
            "AssosiacId = " + dalUtility.Parse(pFacilityObj.AssosiacId) + _
            " WHERE Id = " + CStr(pFacilityObj.Id)

            Try
                rowsAffected = dalConnectionHandler.ExecuteNonQuery(strSQL)
            Catch xex As Exception
                LogManager.CreateLog("dalFacilityInfoDA" + ControlChars.NewLine + _
                xex.Message + ControlChars.NewLine + xex.StackTrace)
            End Try

        End If

        Return rowsAffected

    End Function

    ''' <summary>
    ''' Uses only the Id of the passed object; every other property is ignored. Returns the number
    ''' of rows removed, or 0 when the object is Nothing, no row has that Id, or the statement
    ''' throws.
    ''' </summary>
    Public Function Delete(ByVal pFacilityObj As dalFacilityInfo) As Integer
        Dim strSQL As String = ""
        Dim rowsAffected As Integer = 0

        If Not pFacilityObj Is Nothing Then
            strSQL = "Delete From tblFacilityInfo where Id = " + CStr(pFacilityObj.Id)
            Try
                rowsAffected = dalConnectionHandler.ExecuteNonQuery(strSQL)
            Catch xex As Exception
                LogManager.CreateLog("dalFacilityInfoDA" + ControlChars.NewLine + _
                 xex.Message + ControlChars.NewLine + xex.StackTrace)
            End Try
        End If

        Return rowsAffected
    End Function

End Class
