''' <summary>
''' Maps rows of tblProtection to and from dalProtection objects using SQL text that
''' dalConnectionHandler executes. Reads return a raw DataTable or one new object filled from the
''' first matching row by mMakeRowCurrent. Writes format every property through dalUtility.Parse and
''' pass back the ExecuteNonQuery result, leaving the ProtectionId key to the database on insert.
''' Exceptions from the database calls are logged through LogManager and swallowed, leaving Nothing
''' or 0 for the caller. The single-object getters gate both filling and returning on the public
''' Status field.
''' </summary>
Public Class dalProtectionDA
    ''' <summary>
    ''' Consulted through IsOk by GetById and GetByAssosiacId but never assigned in this class, so
    ''' its state is whatever the caller or utlStatus leaves it.
    ''' </summary>
    Public Status As New utlStatus

#Region " Private Methods "

    ''' <summary>
    ''' Fills an existing object from one row; ProtectionId is copied unconditionally, and the
    ''' remaining columns only when not DBNull, so null columns keep the object's prior values
    ''' rather than being cleared.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pProtection As dalProtection)
        ' A DBNull ProtectionId makes CInt throw; the getters call this outside their Try, so such
        ' an error propagates.
        pProtection.ProtectionId = CInt(pRow("ProtectionId"))

        If Not IsDBNull(pRow("FacilityId")) Then
            ' Read as Decimal, though GetAllForFacilityId filters this column with an Integer.
            pProtection.FacilityId = CType(pRow("FacilityId"), Decimal)
        End If

        If Not IsDBNull(pRow("proItem")) Then
            pProtection.proItem = CType(pRow("proItem"), String)
        End If

        If Not IsDBNull(pRow("proFinishes")) Then
            pProtection.proFinishes = CType(pRow("proFinishes"), String)
        End If

        If Not IsDBNull(pRow("proCompl")) Then
            pProtection.proCompl = CType(pRow("proCompl"), String)
        End If

        ' proCompliance is a separate column from proCompl above; both are read and written
        ' independently.
        If Not IsDBNull(pRow("proCompliance")) Then
            pProtection.proCompliance = CType(pRow("proCompliance"), String)
        End If

        If Not IsDBNull(pRow("proAdjustment")) Then
            pProtection.proAdjustment = CType(pRow("proAdjustment"), String)
        End If

        If Not IsDBNull(pRow("proMaterial")) Then
            pProtection.proMaterial = CType(pRow("proMaterial"), String)
        End If

        If Not IsDBNull(pRow("proLabor")) Then
            pProtection.proLabor = CType(pRow("proLabor"), String)
        End If

        If Not IsDBNull(pRow("AssosiacId")) Then
            pProtection.AssosiacId = CType(pRow("AssosiacId"), String)
        End If

    End Sub

#End Region

#Region " Public Methods "

#Region "Get Querries"

    ''' <summary>
    ''' Whole table with no filter; Nothing comes back when the fetch throws.
    ''' </summary>
    Public Function GetAll() As DataTable
        Dim mResultTable As DataTable = Nothing

        Dim mSQLString As String

        mSQLString = "SELECT * FROM tblProtection"

        Try
            mResultTable = dalConnectionHandler.ExecuteFetch(mSQLString)
        Catch mEX As Exception
            Call LogManager.CreateLog("dalProtectionDA" & vbCrLf & mEX.Message & vbCrLf & mEX.StackTrace)
        End Try

        Return mResultTable
    End Function

    ''' <summary>
    ''' A nonexistent facility id produces whatever empty result ExecuteFetch gives, distinct from
    ''' Nothing on an exception.
    ''' </summary>
    Public Function GetAllForFacilityId(pFacilityId As Integer) As DataTable
        Dim mResultTable As DataTable = Nothing

        Dim mSQLString As String

        ' Appended as plain digits, e.g. 7 gives "SELECT * FROM tblProtection WHERE FacilityId=7".
        mSQLString = "SELECT * FROM tblProtection WHERE FacilityId=" & pFacilityId

        Try
            mResultTable = dalConnectionHandler.ExecuteFetch(mSQLString)
        Catch mEX As Exception
            Call LogManager.CreateLog("dalProtectionDA" & vbCrLf & mEX.Message & vbCrLf & mEX.StackTrace)
        End Try

        Return mResultTable
    End Function

    ''' <summary>
    ''' Three outcomes: Nothing after an exception or a not-OK Status, a filled object when a row
    ''' matches, or a default-valued new object when none does; callers wanting to detect a miss
    ''' must inspect the returned properties.
    ''' </summary>
    Public Function GetById(pId As Integer) As dalProtection
        Dim mResultTable As DataTable = Nothing

        Dim mRow As DataRow
        Dim mSQLString As String

        ' Allocated up front so the no-match path returns an object instead of Nothing.
        Dim mProtection As New dalProtection

        mSQLString = "SELECT * FROM tblProtection WHERE ProtectionId=" & pId

        Try
            mResultTable = dalConnectionHandler.ExecuteFetch(mSQLString)
        Catch mEX As Exception
            Call LogManager.CreateLog("dalProtectionDA" & vbCrLf & mEX.Message & vbCrLf & mEX.StackTrace)
            ' Leaving here avoids touching Rows on a table that was never assigned.
            Return Nothing
        End Try

        If Status.IsOk Then
            ' Rows beyond the first are ignored.
            If mResultTable.Rows.Count > 0 Then
                mRow = mResultTable.Rows(0)
                mMakeRowCurrent(mRow, mProtection)
            Else

            End If
        End If

        ' Checked again so a not-OK Status discards even a filled object.
        If Status.IsOk Then
            Return mProtection
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Get the record based on the specified Associsc Id
    ''' </summary>
    ''' <param name="pAssosiacId">The Associsc Id of the record to get</param>
    ''' <returns>New populated dalProtection if successful, Nothing on exception</returns>
    Public Function GetByAssosiacId(pAssosiacId As String) As dalProtection

        ' Mirrors GetById, differing only in filtering on the text key formatted by
        ' dalUtility.Parse.
        Dim mResultTable As DataTable = Nothing

        Dim mRow As DataRow
        Dim mSQLString As String

        Dim mProtection As New dalProtection

        ' Formatted with the same helper that writes AssosiacId in Insert and Update.
        mSQLString = "SELECT * FROM tblProtection WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)

        Try
            mResultTable = dalConnectionHandler.ExecuteFetch(mSQLString)
        Catch mEX As Exception
            Call LogManager.CreateLog("dalProtectionDA" & vbCrLf & mEX.Message & vbCrLf & mEX.StackTrace)
            Return Nothing
        End Try

        If Status.IsOk Then
            If mResultTable.Rows.Count > 0 Then
                mRow = mResultTable.Rows(0)
                mMakeRowCurrent(mRow, mProtection)
            Else

            End If
        End If

        If Status.IsOk Then
            Return mProtection
        Else
            Return Nothing
        End If

    End Function

#End Region

#Region "Set Querries"

    ''' <summary>
    ''' Gives 0 for a Nothing argument and for a logged exception alike, otherwise the value from
    ''' ExecuteNonQuery.
    ''' </summary>
    Public Function Insert(ByVal pProtectionObj As dalProtection) As Integer
        Dim mResultValue As Integer = 0

        '---------------------------------------------------------------------------
        Dim mSql As String = ""
        '---------------------------------------------------------------------------

        If Not pProtectionObj Is Nothing Then
            ' Nine columns, no ProtectionId; the list order must match the VALUES order below, and
            ' the new key is not copied back to the object.
            mSql = "INSERT INTO tblProtection(FacilityId,proItem,proFinishes,proCompl,proCompliance,proAdjustment,proMaterial,proLabor,AssosiacId) " & _
                   "VALUES (" & _
                   dalUtility.Parse(pProtectionObj.FacilityId) & "," & _
                   dalUtility.Parse(pProtectionObj.proItem) & "," & _
                   dalUtility.Parse(pProtectionObj.proFinishes) & "," & _
                   dalUtility.Parse(pProtectionObj.proCompl) & "," & _
                   dalUtility.Parse(pProtectionObj.proCompliance) & "," & _
                   dalUtility.Parse(pProtectionObj.proAdjustment) & "," & _
                   dalUtility.Parse(pProtectionObj.proMaterial) & "," & _
                   dalUtility.Parse(pProtectionObj.proLabor) & "," & _
                   dalUtility.Parse(pProtectionObj.AssosiacId) & _
                   ")"

            Try
                mResultValue = dalConnectionHandler.ExecuteNonQuery(mSql)
            Catch mEx As Exception
                Call LogManager.CreateLog("dalProtectionDA" & vbCrLf & mEx.Message & vbCrLf & mEx.StackTrace)
            End Try
        End If

        Return mResultValue
    End Function

    ''' <summary>
    ''' Overwrites all nine data columns of the row whose ProtectionId matches, so default-valued
    ''' properties replace stored data.
    ''' </summary>
    Public Function Update(ByVal pProtectionObj As dalProtection) As Integer
        Dim mResultValue As Integer = 0

        '---------------------------------------------------------------------------
        Dim mSql As String = ""
        '---------------------------------------------------------------------------

        If Not pProtectionObj Is Nothing Then
            ' SET values pass through dalUtility.Parse; the WHERE id is appended as is.
            mSql = "UPDATE tblProtection SET " & _
                    "FacilityId = " & dalUtility.Parse(pProtectionObj.FacilityId) & ", " & _
                    "proItem = " & dalUtility.Parse(pProtectionObj.proItem) & ", " & _
                    "proFinishes = " & dalUtility.Parse(pProtectionObj.proFinishes) & ", " & _
                    "proCompl = " & dalUtility.Parse(pProtectionObj.proCompl) & ", " & _
                    "proCompliance = " & dalUtility.Parse(pProtectionObj.proCompliance) & ", " & _
                    "proAdjustment = " & dalUtility.Parse(pProtectionObj.proAdjustment) & ", " & _
                    "proMaterial = " & dalUtility.Parse(pProtectionObj.proMaterial) & ", " & _
                    "proLabor = " & dalUtility.Parse(pProtectionObj.proLabor) & ", " & _
                    "AssosiacId = " & dalUtility.Parse(pProtectionObj.AssosiacId) & _
                   " WHERE ProtectionId = " & pProtectionObj.ProtectionId


            Try
                mResultValue = dalConnectionHandler.ExecuteNonQuery(mSql)
            Catch mEx As Exception
                Call LogManager.CreateLog("dalProtectionDA" & vbCrLf & mEx.Message & vbCrLf & mEx.StackTrace)
            End Try
        End If

        Return mResultValue
    End Function

    ''' <summary>
    ''' Narrower than Update: FacilityId and AssosiacId stay unchanged, so a record cannot be moved
    ''' to another facility or association through this call.
    ''' </summary>
    Public Function UpdateDescription(ByVal pProtectionObj As dalProtection) As Integer
        Dim mResultValue As Integer = 0

        '---------------------------------------------------------------------------
        Dim mSql As String = ""
        '---------------------------------------------------------------------------

        If Not pProtectionObj Is Nothing Then
            ' proLabor closes the SET list, so it carries no trailing comma.
            mSql = "UPDATE tblProtection SET " & _
                    "proItem = " & dalUtility.Parse(pProtectionObj.proItem) & ", " & _
                    "proFinishes = " & dalUtility.Parse(pProtectionObj.proFinishes) & ", " & _
                    "proCompl = " & dalUtility.Parse(pProtectionObj.proCompl) & ", " & _
                    "proCompliance = " & dalUtility.Parse(pProtectionObj.proCompliance) & ", " & _
                    "proAdjustment = " & dalUtility.Parse(pProtectionObj.proAdjustment) & ", " & _
                    "proMaterial = " & dalUtility.Parse(pProtectionObj.proMaterial) & ", " & _
                    "proLabor = " & dalUtility.Parse(pProtectionObj.proLabor) & _
                   " WHERE ProtectionId = " & pProtectionObj.ProtectionId


            Try
                mResultValue = dalConnectionHandler.ExecuteNonQuery(mSql)
            Catch mEx As Exception
                Call LogManager.CreateLog("dalProtectionDA" & vbCrLf & mEx.Message & vbCrLf & mEx.StackTrace)
            End Try
        End If

        Return mResultValue
    End Function

    ''' <summary>
    ''' Deletes by ProtectionId alone; other properties on the argument do not affect which row is
    ''' removed.
    ''' </summary>
    Public Function Delete(ByVal pProtectionObj As dalProtection) As Integer
        Dim mResultValue As Integer = 0

        '---------------------------------------------------------------------------
        Dim mSql As String = ""
        '---------------------------------------------------------------------------

        If Not pProtectionObj Is Nothing Then
            mSql = "Delete From tblProtection where ProtectionId = " & pProtectionObj.ProtectionId

            Try
                mResultValue = dalConnectionHandler.ExecuteNonQuery(mSql)
            Catch mEx As Exception
                Call LogManager.CreateLog("dalProtectionDA" & vbCrLf & mEx.Message & vbCrLf & mEx.StackTrace)
            End Try
        End If

        Return mResultValue
    End Function

#End Region

#End Region

End Class
