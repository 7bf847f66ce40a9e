''' <summary>
''' Reads and changes rows of tblVersion, mapping them to and from dalVersion objects. Each method
''' builds a SQL string by concatenation, passing most values through dalUtility.Parse and appending
''' the versionid key directly, then runs it through dalConnectionHandler. Exceptions are caught,
''' written via LogManager.CreateLog with message and stack trace, and not rethrown. Callers
''' therefore see failure only as Nothing or as 0 affected rows. Reads go through mMakeRowCurrent,
''' while the write methods differ only in which columns they set.
''' </summary>
Public Class dalVersionDA

    ''' <summary>
    ''' GetById reads this to decide whether to map and return a result. No method in this class
    ''' assigns it, so its state is whatever utlStatus starts with or whatever callers set on this
    ''' instance.
    ''' </summary>
    Public Status As New utlStatus
    ''' <summary>
    ''' Copies one tblVersion row into the given object. Each column except versionid is checked
    ''' with IsDBNull first, so a NULL column leaves that property at its previous value instead of
    ''' failing on conversion. Every column named here must exist in the row's table, or the DataRow
    ''' indexer throws; the SELECT * queries in this class supply them.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pVersion As dalVersion)
        ' versionid is assigned without a DBNull check, so it is treated as always present.
        pVersion.versionid = pRow("versionid")
        If (Not (IsDBNull(pRow("number")))) Then
            pVersion.number = pRow("number")
        End If
        If (Not (IsDBNull(pRow("date")))) Then
            pVersion.Createddate = pRow("date")
        End If
        If (Not (IsDBNull(pRow("Address")))) Then
            pVersion.Address = pRow("Address")
        End If
        If (Not (IsDBNull(pRow("AssosiacId")))) Then
            pVersion.AssosiacId = pRow("AssosiacId")
        End If
        If (Not (IsDBNull(pRow("City")))) Then
            pVersion.City = pRow("City")
        End If
        If (Not (IsDBNull(pRow("Email")))) Then
            pVersion.Email = pRow("Email")
        End If
        If (Not (IsDBNull(pRow("SupportPhone")))) Then
            pVersion.SupportPhone = pRow("SupportPhone")
        End If
        If (Not (IsDBNull(pRow("BusinessPhone")))) Then
            pVersion.BusinessPhone = pRow("BusinessPhone")
        End If
        If (Not (IsDBNull(pRow("State")))) Then
            pVersion.State = pRow("State")
        End If
        If (Not (IsDBNull(pRow("Web")))) Then
            pVersion.Web = pRow("Web")
        End If
        If (Not (IsDBNull(pRow("Zip")))) Then
            pVersion.Zip = pRow("Zip")
        End If
        If (Not (IsDBNull(pRow("FacilityNumber")))) Then
            pVersion.FacilityNumber = pRow("FacilityNumber")
        End If
        If (Not (IsDBNull(pRow("TotalOpening")))) Then
            pVersion.TotalOpening = pRow("TotalOpening")
        End If
        If (Not (IsDBNull(pRow("SelectedOpening")))) Then
            pVersion.SelectedOpening = pRow("SelectedOpening")
        End If
        If (Not (IsDBNull(pRow("Phase")))) Then
            pVersion.Phase = pRow("Phase")
        End If
    End Sub


    ''' <summary>
    ''' Returns the row or rows holding the largest versionid. On an empty table MAX yields NULL,
    ''' the equality never matches, and an empty DataTable comes back. If the fetch throws, the
    ''' error is logged and Nothing is returned, so callers must handle both cases.
    ''' </summary>
    Public Function GetAll() As DataTable
        Dim mDataTable As DataTable = Nothing
        Dim mQuery As String
        mQuery = "Select *  from tblVersion Where versionid=(Select max(versionid) from tblVersion)"
        Try
            mDataTable = dalConnectionHandler.ExecuteFetch(mQuery)
        Catch ex As Exception
            LogManager.CreateLog("dalVersionDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
        Return mDataTable
    End Function


    ''' <summary>
    ''' Looks up one version by key; with pId = 7 the query text is "SELECT * FROM tblVersion WHERE
    ''' versionid=7". A fetch error returns Nothing immediately. With no matching row and Status OK,
    ''' the method still returns a new dalVersion left at its defaults, so a missing row is not
    ''' reported as Nothing.
    ''' </summary>
    Public Function GetById(ByVal pId As Integer) As dalVersion
        Dim mDataTable As DataTable = Nothing
        Dim mDataRow As DataRow
        Dim mVersion As New dalVersion
        Dim mQuery As String
        mQuery = "SELECT * FROM tblVersion WHERE versionid=" & pId
        Try
            mDataTable = dalConnectionHandler.ExecuteFetch(mQuery)
        Catch ex As Exception
            LogManager.CreateLog("dalVersionDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try
        ' Only the first row is mapped; any further rows sharing the same versionid are ignored.
        If (Status.IsOk) Then
            If (mDataTable.Rows.Count > 0) Then
                mDataRow = mDataTable.Rows(0)
                mMakeRowCurrent(mDataRow, mVersion)
            Else
                ' No matching row
            End If
        End If

        If (Status.IsOk) Then
            Return mVersion
        Else
            Return Nothing
        End If
    End Function


    ''' <summary>
    ''' Writes only the number and date columns, so every other column of the new row takes its
    ''' database default. Returns the affected-row count: 1 for a successful single-row insert, 0
    ''' when pVersionObj is Nothing or the command throws. The new row's versionid is not read back
    ''' here.
    ''' </summary>
    Public Function Insert(ByVal pVersionObj As dalVersion) As Integer
        Dim mQuery As String = ""
        Dim mAffectedRows As Integer = 0
        If (pVersionObj IsNot Nothing) Then
            mQuery = "INSERT INTO tblVersion(number,date) VALUES (" & _
                                    dalUtility.Parse(pVersionObj.number) & "," & _
                                    dalUtility.Parse(pVersionObj.Createddate) & _
                                    ")"
            Try
                mAffectedRows = dalConnectionHandler.ExecuteNonQuery(mQuery)
            Catch ex As Exception
                LogManager.CreateLog("dalVersionDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return mAffectedRows
    End Function


    ''' <summary>
    ''' Overwrites all fifteen data columns of the row whose versionid matches. Any property left
    ''' unset on pVersionObj is therefore written as whatever dalUtility.Parse produces for its
    ''' default. Returns 0 when no row matches, when the object is Nothing, or when the command
    ''' fails and is logged.
    ''' </summary>
    Public Function Update(ByVal pVersionObj As dalVersion) As Integer
        Dim mQuery As String = ""
        Dim mAffectedRows As Integer = 0

        If (pVersionObj IsNot Nothing) Then
            mQuery = "UPDATE tblVersion SET " & _
                     "number = " & dalUtility.Parse(pVersionObj.number) & ", " & _
                     "date = " & dalUtility.Parse(pVersionObj.Createddate) & ", " & _
                    "Address = " & dalUtility.Parse(pVersionObj.Address) & ", " & _
                      "City = " & dalUtility.Parse(pVersionObj.City) & ", " & _
                       "State = " & dalUtility.Parse(pVersionObj.State) & ", " & _
                        "Zip = " & dalUtility.Parse(pVersionObj.Zip) & ", " & _
                    "SupportPhone = " & dalUtility.Parse(pVersionObj.SupportPhone) & ", " & _
                    "BusinessPhone = " & dalUtility.Parse(pVersionObj.BusinessPhone) & ", " & _
                    "Web = " & dalUtility.Parse(pVersionObj.Web) & ", " & _
                    "Email = " & dalUtility.Parse(pVersionObj.Email) & ", " & _
                     "AssosiacId = " & dalUtility.Parse(pVersionObj.AssosiacId) & ", " & _
                     "FacilityNumber = " & dalUtility.Parse(pVersionObj.FacilityNumber) & ", " & _
                     "TotalOpening = " & dalUtility.Parse(pVersionObj.TotalOpening) & ", " & _
                    "SelectedOpening = " & dalUtility.Parse(pVersionObj.SelectedOpening) & ", " & _
                    "Phase = " & dalUtility.Parse(pVersionObj.Phase) & _
                      " WHERE versionid = " & pVersionObj.versionid

            Try
                mAffectedRows = dalConnectionHandler.ExecuteNonQuery(mQuery)
            Catch ex As Exception
                LogManager.CreateLog("dalVersionDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return mAffectedRows
    End Function

    ''' <summary>
    ''' Changes only FacilityNumber, TotalOpening, SelectedOpening and Phase, leaving the contact,
    ''' AssosiacId, number and date columns untouched. This suits cases where the other properties
    ''' on pVersionObj are not loaded, since Update would overwrite them.
    ''' </summary>
    Public Function UpdateFacility(ByVal pVersionObj As dalVersion) As Integer
        Dim mQuery As String = ""
        Dim mAffectedRows As Integer = 0

        If (pVersionObj IsNot Nothing) Then
            mQuery = "UPDATE tblVersion SET " & _
                     "FacilityNumber = " & dalUtility.Parse(pVersionObj.FacilityNumber) & ", " & _
                     "TotalOpening = " & dalUtility.Parse(pVersionObj.TotalOpening) & ", " & _
                    "SelectedOpening = " & dalUtility.Parse(pVersionObj.SelectedOpening) & ", " & _
                    "Phase = " & dalUtility.Parse(pVersionObj.Phase) & _
                      "  WHERE versionid = " & pVersionObj.versionid

            Try
                mAffectedRows = dalConnectionHandler.ExecuteNonQuery(mQuery)
            Catch ex As Exception
                LogManager.CreateLog("dalVersionDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return mAffectedRows
    End Function

    ''' <summary>
    ''' Changes only the eight contact columns, Address through Email, for the matching versionid;
    ''' AssosiacId, the facility columns, number and date keep their stored values.
    ''' </summary>
    Public Function UpdateSupportInfo(ByVal pVersionObj As dalVersion) As Integer
        Dim mQuery As String = ""
        Dim mAffectedRows As Integer = 0

        If (pVersionObj IsNot Nothing) Then
            mQuery = "UPDATE tblVersion SET " & _
                       "Address = " & dalUtility.Parse(pVersionObj.Address) & ", " & _
                       "City = " & dalUtility.Parse(pVersionObj.City) & ", " & _
                       "State = " & dalUtility.Parse(pVersionObj.State) & ", " & _
                       "Zip = " & dalUtility.Parse(pVersionObj.Zip) & ", " & _
                       "SupportPhone = " & dalUtility.Parse(pVersionObj.SupportPhone) & ", " & _
                       "BusinessPhone = " & dalUtility.Parse(pVersionObj.BusinessPhone) & ", " & _
                       "Web = " & dalUtility.Parse(pVersionObj.Web) & ", " & _
                       "Email = " & dalUtility.Parse(pVersionObj.Email) & _
                       " WHERE versionid = " & pVersionObj.versionid

            Try
                mAffectedRows = dalConnectionHandler.ExecuteNonQuery(mQuery)
            Catch ex As Exception
                LogManager.CreateLog("dalVersionDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return mAffectedRows
    End Function
    ''' <summary>
    ''' Removes the rows matching pVersionObj.versionid, reading no other property of the object.
    ''' Returns the number of rows removed, or 0 if none matched, the object was Nothing, or the
    ''' command failed and was logged.
    ''' </summary>
    Public Function Delete(ByVal pVersionObj As dalVersion) As Integer
        Dim mQuery As String = ""
        Dim mAffectedRows As Integer = 0
        If (pVersionObj IsNot Nothing) Then
            mQuery = "Delete From tblVersion where versionid = " & pVersionObj.versionid
            Try
                mAffectedRows = dalConnectionHandler.ExecuteNonQuery(mQuery)
            Catch ex As Exception
                LogManager.CreateLog("dalVersionDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return mAffectedRows
    End Function
End Class
