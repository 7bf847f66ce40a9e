Option Strict Off
Option Explicit On

Imports System.Data.SqlClient

''' <summary>
''' Reads and writes licence rows in tblLicense through the shared dalConnectionHandler, with SQL
''' text built by concatenation. It also calls three stored procedures on a separate licence server
''' that it opens directly with SqlConnection. Failures are logged through LogManager and come back
''' as Nothing or 0 instead of being thrown; the stored-procedure methods catch only SqlException.
''' </summary>
Public Class dalLicenseDA

    ''' <summary>
    ''' Status is created once in New and is not changed anywhere in this class. GetById reads
    ''' Status.IsOk to decide whether to return the mapped object, so any outside code that replaces
    ''' or changes this field affects those lookups.
    ''' </summary>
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
                               ByRef pObjLicense As dalLicense)

        ' Copies one tblLicense row into the given object. LicenseNumber has no DBNull check, so a
        ' null there makes CStr throw. Every other column is copied only when it is non-null, so a
        ' null column leaves the object's earlier value in place.
        pObjLicense.LicenseNumber = CStr(pRow("LicenseNumber"))

        If Not IsDBNull(pRow("Address")) Then
            pObjLicense.Address = CStr(pRow("Address"))
        End If

        If Not IsDBNull(pRow("City")) Then
            pObjLicense.City = CStr(pRow("City"))
        End If

        If Not IsDBNull(pRow("CompanyName")) Then
            pObjLicense.CompanyName = CStr(pRow("CompanyName"))
        End If

        If Not IsDBNull(pRow("ContactName")) Then
            ' The ContactName column fills the FirstName property; Insert and Update map FirstName
            ' back to ContactName.
            pObjLicense.FirstName = CStr(pRow("ContactName"))
        End If

        If Not IsDBNull(pRow("LastName")) Then
            pObjLicense.LastName = CStr(pRow("LastName"))
        End If

        If Not IsDBNull(pRow("DateActivated")) Then
            ' DateActivated is kept as text through CStr rather than as a date.
            pObjLicense.DateActivated = CStr(pRow("DateActivated"))
        End If

        If Not IsDBNull(pRow("Email")) Then
            pObjLicense.Email = CStr(pRow("Email"))
        End If

        If Not IsDBNull(pRow("Phone")) Then
            pObjLicense.Phone = CStr(pRow("Phone"))
        End If

        If Not IsDBNull(pRow("State")) Then
            pObjLicense.State = CStr(pRow("State"))
        End If

        If Not IsDBNull(pRow("Status")) Then
            ' Status goes through CBool, so a numeric 1 gives True and 0 gives False.
            pObjLicense.Status = CBool(pRow("Status"))
        End If

        If Not IsDBNull(pRow("Zip")) Then
            pObjLicense.Zip = CStr(pRow("Zip"))
        End If
    End Sub

    '
    '   [1] Get all rows from tblSetting
    '
    Public Function GetAll() As DataTable

        ' mTable stays Nothing when ExecuteFetch throws, so after logging GetAll returns Nothing
        ' rather than an empty table.
        Dim mTable As DataTable = Nothing
        Dim mStrSQL As String

        mStrSQL = "SELECT * FROM tblLicense"

        Try
            mTable = dalConnectionHandler.ExecuteFetch(mStrSQL)
        Catch mExcept As Exception
            LogManager.CreateLog("dalLicenseDA" & vbNewLine & mExcept.Message & vbNewLine & mExcept.StackTrace)
        End Try

        Return mTable

    End Function

    '
    '   [1] Gets row based on primary key
    '
    Public Function GetById(ByVal pLicenseId As Integer) As dalLicense

        Dim mTable As DataTable = Nothing
        Dim mRow As DataRow
        Dim mObjLicense As New dalLicense
        Dim mStrSQL As String

        ' Ids of zero or below are rejected with no query; for example, GetById(0) returns
        ' Nothing.
        If pLicenseId > 0 Then

            ' The integer is appended as text, so 7 gives the clause WHERE LicenseId=7. Lookup
            ' here is by LicenseId, while Update matches on LicenseNumber.
            mStrSQL = "SELECT * FROM tblLicense " &
                        "WHERE LicenseId=" & pLicenseId

            ' This Catch logs nothing and leaves mTable as Nothing.
            Try
                mTable = dalConnectionHandler.ExecuteFetch(mStrSQL)
            Catch mExcept As Exception
            End Try

            ' Only the first row is mapped. A query that returns no rows gives Nothing, and a
            ' Status that is not ok also gives Nothing at the second check.
            If Status.IsOk = True Then
                If mTable.Rows.Count > 0 Then
                    mRow = mTable.Rows(0)
                    mMakeRowCurrent(mRow, mObjLicense)
                Else
                    Return Nothing
                End If
            End If

            If Status.IsOk = True Then
                Return mObjLicense
            Else
                Return Nothing
            End If
        Else
            Return Nothing
        End If

    End Function

    '
    '   [1] Insert
    '
    Public Function Insert(ByVal pItemObj As dalLicense) As Integer

        Dim mStrSQL As String = ""
        Dim mResult As Integer = 0

        ' With no object, Exit Function returns the default Integer, 0, which is the same value a
        ' failed insert returns.
        If pItemObj Is Nothing Then
            Exit Function
        End If

        ' Each value passes through dalUtility.Parse before it is spliced in. The column list and
        ' the value list must stay in the same order, with FirstName feeding ContactName, or
        ' values land in the wrong columns.
        mStrSQL = "INSERT INTO tblLicense(Address,City,CompanyName,ContactName,LastName,DateActivated,Email,LicenseNumber,Phone,State,Status,Zip) VALUES (" _
                    & dalUtility.Parse(pItemObj.Address) & "," _
                    & dalUtility.Parse(pItemObj.City) & "," _
                    & dalUtility.Parse(pItemObj.CompanyName) & "," _
                    & dalUtility.Parse(pItemObj.FirstName) & "," _
                    & dalUtility.Parse(pItemObj.LastName) & "," _
                    & dalUtility.Parse(pItemObj.DateActivated) & "," _
                    & dalUtility.Parse(pItemObj.Email) & "," _
                    & dalUtility.Parse(pItemObj.LicenseNumber) & "," _
                    & dalUtility.Parse(pItemObj.Phone) & "," _
                    & dalUtility.Parse(pItemObj.State) & "," _
                    & dalUtility.Parse(pItemObj.Status) & "," _
                    & dalUtility.Parse(pItemObj.Zip) & ")"

        Try
            ' mResult takes whatever ExecuteNonQuery returns and stays 0 when the call throws, so
            ' 0 covers both no insert and a logged error.
            mResult = dalConnectionHandler.ExecuteNonQuery(mStrSQL)
        Catch mExcept As Exception
            LogManager.CreateLog("dalLicenseDA" & vbNewLine & mExcept.Message & vbNewLine & mExcept.StackTrace)
        End Try

        Return mResult

    End Function

    '
    '   [1] Update
    '
    Public Function Update(ByVal pLicenseObj As dalLicense) As Integer
        Dim mStrSQL As String = ""
        Dim mResult As Integer = 0

        ' As in Insert, a missing object returns 0 without touching the database.
        If pLicenseObj Is Nothing Then
            Exit Function
        End If

        ' Every column except LicenseNumber is overwritten. The row is chosen by LicenseNumber, so
        ' that property must be set, and every row sharing that number is updated.
        mStrSQL = "UPDATE tblLicense SET Address = " & dalUtility.Parse(pLicenseObj.Address) _
                                    & ", City = " & dalUtility.Parse(pLicenseObj.City) _
                                    & ", CompanyName = " & dalUtility.Parse(pLicenseObj.CompanyName) _
                                    & ", ContactName = " & dalUtility.Parse(pLicenseObj.FirstName) _
                                    & ", LastName = " & dalUtility.Parse(pLicenseObj.LastName) _
                                    & ", DateActivated = " & dalUtility.Parse(pLicenseObj.DateActivated) _
                                    & ", Email = " & dalUtility.Parse(pLicenseObj.Email) _
                                    & ", Phone = " & dalUtility.Parse(pLicenseObj.Phone) _
                                    & ", State = " & dalUtility.Parse(pLicenseObj.State) _
                                    & ", Status = " & dalUtility.Parse(pLicenseObj.Status) _
                                    & ", Zip = " & dalUtility.Parse(pLicenseObj.Zip) _
                                    & "  WHERE LicenseNumber = " & dalUtility.Parse(pLicenseObj.LicenseNumber)


        Try
            mResult = dalConnectionHandler.ExecuteNonQuery(mStrSQL)
        Catch mExcept As Exception
            LogManager.CreateLog("dalLicenseDA" & vbNewLine & mExcept.Message & vbNewLine & mExcept.StackTrace)
        End Try

        Return mResult
    End Function

#Region " Stored Procedures "
	''' <summary>
	''' Runs the ValidateLicense stored procedure on the server named by My.Settings.LicenseServer.
	''' There are three outcomes: the first result table when it has rows, Nothing when it has none,
	''' and the initial empty DataTable when a SqlException is logged. Exceptions of other types are
	''' not caught here.
	''' </summary>
	Public Function CheckLicense(licenseNumber As String) As DataTable
		Dim selectQuery As Boolean = False
		Dim otherInfoTable As DataTable = New DataTable()
		Dim myConnection As SqlConnection = Nothing
		Try
			Dim strConnString As String
			Dim SelectComand As SqlCommand = New SqlCommand()
			Dim myDataSet As DataSet = New DataSet()
			' The connection string is built on each call from the LicenseServer setting; this
			' method does not go through dalConnectionHandler.
			strConnString = "Data Source=" & My.Settings.LicenseServer & ";Initial Catalog=AFDS;User Id=AFDS; Password=YOUR_PASSWORD"
			myConnection = New SqlConnection(strConnString)
			myConnection.Open()

			SelectComand.Connection = myConnection
			SelectComand.CommandType = CommandType.StoredProcedure
			SelectComand.CommandText = "ValidateLicense"
			SelectComand.Parameters.Add("@LicenseNumber", SqlDbType.VarChar).Value = licenseNumber

			Dim ReportAdapter As New SqlDataAdapter(SelectComand)
			ReportAdapter.Fill(myDataSet)
			If Not IsNothing(myDataSet.Tables(0)) And myDataSet.Tables(0).Rows.Count > 0 Then
				otherInfoTable = myDataSet.Tables(0)
			Else
				otherInfoTable = Nothing
			End If
		Catch ex As SqlException
			LogManager.CreateLog(ex.Message + Environment.NewLine)
		Finally
			' Finally closes the connection on every path that reaches it, including the normal
			' return.
			myConnection.Close()
		End Try
		Return otherInfoTable
	End Function

	''' <summary>
	''' Calls the UpdateExpireDate procedure with every licence field, the caller's macAddress
	''' string and the licence's ExpireDate. Status is sent as Bit and everything else as VarChar.
	''' Returns the count from ExecuteNonQuery, or 0 after logging a SqlException.
	''' </summary>
	Public Function UpdateExpireDate(macAddress As String, objLicense As dalLicense) As Integer
		Dim myConnection As SqlConnection = Nothing
		Try
			Dim strConnString As String
			Dim updateComand As SqlCommand = New SqlCommand()
			Dim myDataSet As DataSet = New DataSet()
			strConnString = "Data Source=" & My.Settings.LicenseServer & ";Initial Catalog=AFDS;User Id=AFDS; Password=YOUR_PASSWORD"
			myConnection = New SqlConnection(strConnString)
			myConnection.Open()

			updateComand.Connection = myConnection
			updateComand.CommandType = CommandType.StoredProcedure
			updateComand.CommandText = "UpdateExpireDate"
			' Parameter names must match the ones the procedure declares; the contact's first name
			' goes as @FirstName here, not as ContactName.
			updateComand.Parameters.Add("@LicenseNumber", SqlDbType.VarChar).Value = objLicense.LicenseNumber
			updateComand.Parameters.Add("@Address", SqlDbType.VarChar).Value = objLicense.Address
			updateComand.Parameters.Add("@City", SqlDbType.VarChar).Value = objLicense.City
			updateComand.Parameters.Add("@CompanyName", SqlDbType.VarChar).Value = objLicense.CompanyName
			updateComand.Parameters.Add("@FirstName", SqlDbType.VarChar).Value = objLicense.FirstName
			updateComand.Parameters.Add("@LastName", SqlDbType.VarChar).Value = objLicense.LastName
			updateComand.Parameters.Add("@Email", SqlDbType.VarChar).Value = objLicense.Email
			updateComand.Parameters.Add("@Phone", SqlDbType.VarChar).Value = objLicense.Phone
			updateComand.Parameters.Add("@State", SqlDbType.VarChar).Value = objLicense.State
			updateComand.Parameters.Add("@Status", SqlDbType.Bit).Value = objLicense.Status
			updateComand.Parameters.Add("@Zip", SqlDbType.VarChar).Value = objLicense.Zip
			updateComand.Parameters.Add("@MacAddress", SqlDbType.VarChar).Value = macAddress
			updateComand.Parameters.Add("@ExpireDate", SqlDbType.VarChar).Value = objLicense.ExpireDate
			' Returning from inside Try still runs Finally, so the connection is closed before the
			' count reaches the caller.
			Return updateComand.ExecuteNonQuery()
		Catch ex As SqlException
			LogManager.CreateLog(ex.Message + Environment.NewLine)
			Return 0
		Finally
			myConnection.Close()
		End Try
	End Function

	''' <summary>
	''' Takes the same parameter set as UpdateExpireDate but runs UpdateActiveLicense. A
	''' SqlException here returns 0 without being logged.
	''' </summary>
	Public Function UpdateExistingLicense(macAddress As String, objLicense As dalLicense) As Integer
		Dim myConnection As SqlConnection = Nothing
		Try
			Dim strConnString As String
			Dim updateComand As SqlCommand = New SqlCommand()
			Dim myDataSet As DataSet = New DataSet()
			strConnString = "Data Source=" & My.Settings.LicenseServer & ";Initial Catalog=AFDS;User Id=AFDS; Password=YOUR_PASSWORD"
			myConnection = New SqlConnection(strConnString)
			myConnection.Open()

			updateComand.Connection = myConnection
			updateComand.CommandType = CommandType.StoredProcedure
			updateComand.CommandText = "UpdateActiveLicense"
			updateComand.Parameters.Add("@LicenseNumber", SqlDbType.VarChar).Value = objLicense.LicenseNumber
			updateComand.Parameters.Add("@Address", SqlDbType.VarChar).Value = objLicense.Address
			updateComand.Parameters.Add("@City", SqlDbType.VarChar).Value = objLicense.City
			updateComand.Parameters.Add("@CompanyName", SqlDbType.VarChar).Value = objLicense.CompanyName
			updateComand.Parameters.Add("@FirstName", SqlDbType.VarChar).Value = objLicense.FirstName
			updateComand.Parameters.Add("@LastName", SqlDbType.VarChar).Value = objLicense.LastName
			updateComand.Parameters.Add("@Email", SqlDbType.VarChar).Value = objLicense.Email
			updateComand.Parameters.Add("@Phone", SqlDbType.VarChar).Value = objLicense.Phone
			updateComand.Parameters.Add("@State", SqlDbType.VarChar).Value = objLicense.State
			updateComand.Parameters.Add("@Status", SqlDbType.Bit).Value = objLicense.Status
			updateComand.Parameters.Add("@Zip", SqlDbType.VarChar).Value = objLicense.Zip
			updateComand.Parameters.Add("@MacAddress", SqlDbType.VarChar).Value = macAddress
			updateComand.Parameters.Add("@ExpireDate", SqlDbType.VarChar).Value = objLicense.ExpireDate
			Return updateComand.ExecuteNonQuery()
		Catch ex As SqlException
			Return 0
		Finally
			myConnection.Close()
		End Try
	End Function
#End Region

End Class
