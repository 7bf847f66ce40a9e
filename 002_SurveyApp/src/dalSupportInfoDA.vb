''' <summary>
''' Reads and writes rows of tblSupportInfo, turning them into dalSupportInfo objects and back by
''' building SQL text and passing it to dalConnectionHandler.ExecuteFetch or ExecuteNonQuery.
''' Lookups fetch a DataTable and hand its first row to mMakeRowCurrent, which copies column values
''' onto the object. GetById and GetByAssosiacId return their object only when the shared Status
''' field reports IsOk. Insert, Update and Delete return 0 when given Nothing or when the call
''' throws. Most failures are logged through LogManager.CreateLog with the class name, message and
''' stack trace and are not rethrown, so callers see Nothing or 0 instead of an exception.
''' </summary>
Public Class dalSupportInfoDA
    ''' <summary>
    ''' Status is read by GetById and GetByAssosiacId, but nothing in this class assigns it.
    ''' </summary>
    Public Status As New utlStatus

    ''' <summary>
    ''' Copies one row onto an existing object. Id is read without a DBNull check, so the row must
    ''' carry a non-null Id. Every other column is copied only when it is not DBNull, so a null
    ''' column leaves that property at whatever value the object already had.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pSupportInfoObj As dalSupportInfo)
        pSupportInfoObj.Id = pRow("Id")
        If Not IsDBNull(pRow("Address")) Then pSupportInfoObj.Address = pRow("Address")
        If Not IsDBNull(pRow("AssosiacId")) Then pSupportInfoObj.AssosiacId = pRow("AssosiacId")
        If Not IsDBNull(pRow("City")) Then pSupportInfoObj.City = pRow("City")
        If Not IsDBNull(pRow("Email")) Then pSupportInfoObj.Email = pRow("Email")
        If Not IsDBNull(pRow("SupportPhone")) Then pSupportInfoObj.SupportPhone = pRow("SupportPhone")
        If Not IsDBNull(pRow("BusinessPhone")) Then pSupportInfoObj.BusinessPhone = pRow("BusinessPhone")
        If Not IsDBNull(pRow("State")) Then pSupportInfoObj.State = pRow("State")
        If Not IsDBNull(pRow("Web")) Then pSupportInfoObj.Web = pRow("Web")
        If Not IsDBNull(pRow("Zip")) Then pSupportInfoObj.Zip = pRow("Zip")
    End Sub


    ''' <summary>
    ''' Returns every row and column of the table; if ExecuteFetch throws, the error is logged and
    ''' Nothing is returned.
    ''' </summary>
    Public Function GetAll() As DataTable
        Dim lTable As DataTable = Nothing
        Dim lSql As String = "SELECT * FROM tblSupportInfo"
        Try
            lTable = dalConnectionHandler.ExecuteFetch(lSql)
        Catch ex As Exception
            LogManager.CreateLog("dalSupportInfoDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
        Return lTable
    End Function

    'This function returns id of top added record in Database
    Public Function GetMostRecentId() As Integer
        ' Assigning Nothing to an Integer gives 0, which is returned whenever no Id can be read.
        Dim lId As Integer = Nothing
        Dim lTable As DataTable = Nothing
        Dim lSql As String = "SELECT MAX(Id) FROM tblSupportInfo"
        Try
            lTable = dalConnectionHandler.ExecuteFetch(lSql)

            If Not IsNothing(lTable) Then
                If lTable.Rows.Count > 0 Then
                    ' On an empty table MAX returns NULL, and converting that DBNull to Integer
                    ' throws, so the catch block turns it into 0 and logs it. Example: Ids 3, 7
                    ' and 12 give 12.
                    lId = lTable.Rows(0)(0)
                Else
                    lId = 0
                End If
            Else
                lId = 0
            End If

        Catch ex As Exception
            lId = 0
            LogManager.CreateLog("dalSupportInfoDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
        Return lId
    End Function


    Public Function GetById(ByVal pId As Integer) As dalSupportInfo
        Dim lTable As DataTable = Nothing
        ' pId is an Integer, so it is concatenated as a number without going through
        ' dalUtility.Parse.
        Dim lSql As String = "SELECT * FROM tblSupportInfo WHERE Id=" & pId
        Dim lSupportInfoObj As New dalSupportInfo
        Try
            lTable = dalConnectionHandler.ExecuteFetch(lSql)

        Catch ex As Exception
            ' After a failed fetch the object is dropped, so the method returns Nothing even when
            ' Status is OK.
            lSupportInfoObj = Nothing
            LogManager.CreateLog("dalSupportInfoDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
        If Status.IsOk Then
            ' When no row matches, lSupportInfoObj stays the new, unfilled object and is returned
            ' as is. GetByAssosiacId returns Nothing in that case.
            If Not IsNothing(lTable) AndAlso lTable.Rows.Count > 0 Then
                Dim lRow As DataRow = lTable.Rows(0)
                mMakeRowCurrent(lRow, lSupportInfoObj)
            Else

            End If
        End If
        If Status.IsOk Then Return lSupportInfoObj Else Return Nothing

    End Function


    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalSupportInfo
        Dim lTable As DataTable = Nothing
        Dim lSql As String = "SELECT * FROM tblSupportInfo WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)
        Dim lSupportInfoObj As New dalSupportInfo
        Try
            ' An exception here is neither logged nor rethrown; lTable stays Nothing, so the
            ' checks below return Nothing.
            lTable = dalConnectionHandler.ExecuteFetch(lSql)

        Catch ex As Exception

        End Try
        If Status.IsOk Then
            If Not IsNothing(lTable) Then
                If lTable.Rows.Count > 0 Then
                    Dim lRow As DataRow = lTable.Rows(0)
                    mMakeRowCurrent(lRow, lSupportInfoObj)
                Else
                    lSupportInfoObj = Nothing
                End If
            Else
                lSupportInfoObj = Nothing
            End If

        End If
        If Status.IsOk Then Return lSupportInfoObj Else Return Nothing

    End Function

    Public Function Insert(ByVal pSupportInfoObj As dalSupportInfo) As Integer

        Dim lSql As String = ""
        Dim lResult As Integer = 0
        If pSupportInfoObj IsNot Nothing Then
            ' Id is not in the column list, so it is not written from the object; GetMostRecentId
            ' can read the highest Id back afterwards.
            lSql = "INSERT INTO tblSupportInfo(Address,City,State,Zip,SupportPhone,BusinessPhone,Web,Email,AssosiacId) VALUES (" _
                & dalUtility.Parse(pSupportInfoObj.Address) & "," _
                & dalUtility.Parse(pSupportInfoObj.City) & "," _
                & dalUtility.Parse(pSupportInfoObj.State) & "," _
                & dalUtility.Parse(pSupportInfoObj.Zip) & "," _
                & dalUtility.Parse(pSupportInfoObj.SupportPhone) & "," _
                & dalUtility.Parse(pSupportInfoObj.BusinessPhone) & "," _
                & dalUtility.Parse(pSupportInfoObj.Web) & "," _
                & dalUtility.Parse(pSupportInfoObj.Email) & "," _
                & dalUtility.Parse(pSupportInfoObj.AssosiacId) & ")"
            Try
                ' lResult stays 0 when the object is Nothing or this call throws; otherwise it
                ' holds whatever ExecuteNonQuery returns.
                lResult = dalConnectionHandler.ExecuteNonQuery(lSql)
            Catch ex As Exception
                LogManager.CreateLog("dalSupportInfoDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return lResult
    End Function

    Public Function Update(ByVal pSupportInfoObj As dalSupportInfo) As Integer
        Dim lSql As String = ""
        Dim lResult As Integer = 0
        If pSupportInfoObj IsNot Nothing Then
            ' Every column except Id is overwritten from the object. The row is chosen by the
            ' object's Id, which must already be set, for example from GetById.
            lSql = "UPDATE tblSupportInfo SET " & _
                     "Address = " & dalUtility.Parse(pSupportInfoObj.Address) & ", " & _
                     "City = " & dalUtility.Parse(pSupportInfoObj.City) & ", " & _
                     "State = " & dalUtility.Parse(pSupportInfoObj.State) & ", " & _
                     "Zip = " & dalUtility.Parse(pSupportInfoObj.Zip) & ", " & _
                     "SupportPhone = " & dalUtility.Parse(pSupportInfoObj.SupportPhone) & ", " & _
                     "BusinessPhone = " & dalUtility.Parse(pSupportInfoObj.BusinessPhone) & ", " & _
                     "Web = " & dalUtility.Parse(pSupportInfoObj.Web) & ", " & _
                     "Email = " & dalUtility.Parse(pSupportInfoObj.Email) & ", " & _
                     "AssosiacId = " & dalUtility.Parse(pSupportInfoObj.AssosiacId) & " " & _
                     "WHERE Id = " & pSupportInfoObj.Id
            Try
                lResult = dalConnectionHandler.ExecuteNonQuery(lSql)
            Catch ex As Exception
                LogManager.CreateLog("dalSupportInfoDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If
        Return lResult

    End Function

    Public Function Delete(ByVal pSupportInfoObj As dalSupportInfo) As Integer
        Dim lSql As String = ""
        Dim lResult As Integer = 0
        If pSupportInfoObj IsNot Nothing Then
            ' Only the Id of the passed object is used; its other properties do not affect which
            ' row is removed.
            lSql = "Delete From tblSupportInfo where " & _
                   "Id = " & pSupportInfoObj.Id
            Try
                lResult = dalConnectionHandler.ExecuteNonQuery(lSql)
            Catch ex As Exception
                LogManager.CreateLog("dalSupportInfoDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return lResult

    End Function
End Class
