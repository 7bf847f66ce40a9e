''' <summary>
''' Maps rows of tblPairHardware to and from dalPairHardware objects by building SQL text and
''' handing it to dalConnectionHandler. Reads either return the raw DataTable or fill one new object
''' from the first matching row through mMakeRowCurrent. Writes put each property value through
''' dalUtility.Parse before concatenating it into the statement, and return whatever ExecuteNonQuery
''' reports. Each database call sits in a Try block that logs the class name, message and stack
''' trace through LogManager instead of rethrowing, so callers see Nothing or 0 rather than an
''' exception. GetById and GetByAssosiacId also read the public Status field before filling and
''' returning their object.
''' </summary>
Public Class dalPairHardwareDA
    ''' <summary>
    ''' Public and read by GetById and GetByAssosiacId through IsOk; nothing in this class assigns
    ''' it, so its value comes from how the caller or utlStatus sets it.
    ''' </summary>
    Public Status As New utlStatus

#Region " Private Methods "

    ''' <summary>
    ''' Copies one row into an existing object: PairHardwareId is read unconditionally, and every
    ''' other column is copied only when it is not DBNull, so a null column leaves that property at
    ''' whatever value the object already held.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pPairHardware As dalPairHardware)
        ' No DBNull check here, so the row must carry a non-null PairHardwareId or CInt throws; in
        ' the getters that exception is outside the Try and reaches the caller.
        pPairHardware.PairHardwareId = CInt(pRow("PairHardwareId"))

        ' FacilityId is read as Decimal, while GetAllForFacilityId takes an Integer parameter for
        ' the same column.
        If Not IsDBNull(pRow("FacilityId")) Then
            pPairHardware.FacilityId = CType(pRow("FacilityId"), Decimal)
        End If

        If Not IsDBNull(pRow("phHWPairItem")) Then
            pPairHardware.phHWPairItem = CType(pRow("phHWPairItem"), String)
        End If

        If Not IsDBNull(pRow("phHWPairFinishes")) Then
            pPairHardware.phHWPairFinishes = CType(pRow("phHWPairFinishes"), String)
        End If

        If Not IsDBNull(pRow("phHWPairCompl")) Then
            pPairHardware.phHWPairCompl = CType(pRow("phHWPairCompl"), String)
        End If

        If Not IsDBNull(pRow("phMaterial")) Then
            pPairHardware.phMaterial = CType(pRow("phMaterial"), String)
        End If

        If Not IsDBNull(pRow("phLabor")) Then
            pPairHardware.phLabor = CType(pRow("phLabor"), String)
        End If

        If Not IsDBNull(pRow("phFirePin")) Then
            ' The only non-string column besides the ids; the stored value must convert to
            ' Boolean.
            pPairHardware.phFirePin = CType(pRow("phFirePin"), Boolean)
        End If

        If Not IsDBNull(pRow("AssosiacId")) Then
            pPairHardware.AssosiacId = CType(pRow("AssosiacId"), String)
        End If

    End Sub

#End Region

#Region " Public Methods "

#Region "Get Querries"

    ''' <summary>
    ''' Returns every row unfiltered, or Nothing when the fetch throws, so callers must test for
    ''' Nothing before using Rows.
    ''' </summary>
    Public Function GetAll() As DataTable
        Dim mResultTable As DataTable = Nothing

        Dim mSQLString As String

        mSQLString = "SELECT * FROM tblPairHardware"

        Try
            mResultTable = dalConnectionHandler.ExecuteFetch(mSQLString)
        Catch mEX As Exception
            Call LogManager.CreateLog("dalPairHardwareDA" & vbCrLf & mEX.Message & vbCrLf & mEX.StackTrace)
        End Try

        Return mResultTable
    End Function

    ''' <summary>
    ''' Same shape as GetAll with a WHERE on the facility; an unknown id gives whatever empty result
    ''' ExecuteFetch returns, while a thrown error gives Nothing.
    ''' </summary>
    Public Function GetAllForFacilityId(pFacilityId As Integer) As DataTable
        Dim mResultTable As DataTable = Nothing

        Dim mSQLString As String

        ' The Integer is appended as digits without dalUtility.Parse, e.g. 42 gives "SELECT * FROM
        ' tblPairHardware WHERE FacilityId=42".
        mSQLString = "SELECT * FROM tblPairHardware WHERE FacilityId=" & pFacilityId

        Try
            mResultTable = dalConnectionHandler.ExecuteFetch(mSQLString)
        Catch mEX As Exception
            Call LogManager.CreateLog("dalPairHardwareDA" & vbCrLf & mEX.Message & vbCrLf & mEX.StackTrace)
        End Try

        Return mResultTable
    End Function

    ''' <summary>
    ''' Returns Nothing on a fetch exception or when Status is not OK; when no row matches it
    ''' returns the freshly created object with its default property values, so an empty result is
    ''' not signalled as Nothing.
    ''' </summary>
    Public Function GetById(pId As Integer) As dalPairHardware
        Dim mResultTable As DataTable = Nothing

        Dim mRow As DataRow
        Dim mSQLString As String

        ' Created before the query so the no-row path still has an object to return.
        Dim mPairHardware As New dalPairHardware

        mSQLString = "SELECT * FROM tblPairHardware WHERE PairHardwareId=" & pId

        Try
            mResultTable = dalConnectionHandler.ExecuteFetch(mSQLString)
        Catch mEX As Exception
            Call LogManager.CreateLog("dalPairHardwareDA" & vbCrLf & mEX.Message & vbCrLf & mEX.StackTrace)
            ' Returning here keeps the Rows access below from running on a table that was never
            ' fetched.
            Return Nothing
        End Try

        ' Status is tested twice, before filling and before returning, so a not-OK status yields
        ' Nothing even when a row was found.
        If Status.IsOk Then
            ' Only the first row is used; if several rows shared the id the rest would be ignored.
            If mResultTable.Rows.Count > 0 Then
                mRow = mResultTable.Rows(0)
                mMakeRowCurrent(mRow, mPairHardware)
            Else

            End If
        End If

        If Status.IsOk Then
            Return mPairHardware
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Get the record based on the specified Associsc Id
    ''' </summary>
    ''' <param name="pAssosiacId">The Associsc Id of the record to get</param>
    ''' <returns>New populated dalPairHardware if successful, Nothing on exception</returns>
    Public Function GetByAssosiacId(pAssosiacId As String) As dalPairHardware

        ' Follows GetById step for step, including returning an unfilled object when nothing
        ' matches; only the WHERE clause differs.
        Dim mResultTable As DataTable = Nothing

        Dim mRow As DataRow
        Dim mSQLString As String

        Dim mPairHardware As New dalPairHardware

        ' The key goes through dalUtility.Parse, the same helper Insert and Update use when
        ' writing AssosiacId, rather than being appended raw as the integer ids are.
        mSQLString = "SELECT * FROM tblPairHardware WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)

        Try
            mResultTable = dalConnectionHandler.ExecuteFetch(mSQLString)
        Catch mEX As Exception
            Call LogManager.CreateLog("dalPairHardwareDA" & vbCrLf & mEX.Message & vbCrLf & mEX.StackTrace)
            Return Nothing
        End Try

        If Status.IsOk Then
            If mResultTable.Rows.Count > 0 Then
                mRow = mResultTable.Rows(0)
                mMakeRowCurrent(mRow, mPairHardware)
            Else

            End If
        End If

        If Status.IsOk Then
            Return mPairHardware
        Else
            Return Nothing
        End If

    End Function

#End Region

#Region "Set Querries"

    ''' <summary>
    ''' Returns 0 both when the object is Nothing and when ExecuteNonQuery throws, so a 0 result
    ''' cannot tell the two cases apart.
    ''' </summary>
    Public Function Insert(ByVal pPairHardwareObj As dalPairHardware) As Integer
        Dim mResultValue As Integer = 0

        '---------------------------------------------------------------------------
        Dim mSql As String = ""
        '---------------------------------------------------------------------------

        If Not pPairHardwareObj Is Nothing Then
            ' PairHardwareId is not in the column list, so the key is left to the database; the
            ' caller's object is not updated with it. Column order here must stay aligned with the
            ' VALUES order below.
            mSql = "INSERT INTO tblPairHardware(FacilityId,phHWPairItem,phHWPairFinishes,phHWPairCompl,phMaterial,phLabor,phFirePin,AssosiacId) " & _
                   "VALUES (" & _
                   dalUtility.Parse(pPairHardwareObj.FacilityId) & "," & _
                   dalUtility.Parse(pPairHardwareObj.phHWPairItem) & "," & _
                   dalUtility.Parse(pPairHardwareObj.phHWPairFinishes) & "," & _
                   dalUtility.Parse(pPairHardwareObj.phHWPairCompl) & "," & _
                   dalUtility.Parse(pPairHardwareObj.phMaterial) & "," & _
                   dalUtility.Parse(pPairHardwareObj.phLabor) & "," & _
                   dalUtility.Parse(pPairHardwareObj.phFirePin) & "," & _
                   dalUtility.Parse(pPairHardwareObj.AssosiacId) & _
                   ")"

            Try
                mResultValue = dalConnectionHandler.ExecuteNonQuery(mSql)
            Catch mEx As Exception
                Call LogManager.CreateLog("dalPairHardwareDA" & vbCrLf & mEx.Message & vbCrLf & mEx.StackTrace)
            End Try
        End If

        Return mResultValue
    End Function

    ''' <summary>
    ''' Rewrites all eight data columns of the row whose PairHardwareId matches the object, so
    ''' properties left at defaults overwrite stored values; an id with no row simply matches
    ''' nothing.
    ''' </summary>
    Public Function Update(ByVal pPairHardwareObj As dalPairHardware) As Integer
        Dim mResultValue As Integer = 0

        '---------------------------------------------------------------------------
        Dim mSql As String = ""
        '---------------------------------------------------------------------------

        If Not pPairHardwareObj Is Nothing Then
            ' The WHERE id is appended directly while the SET values pass through
            ' dalUtility.Parse.
            mSql = "UPDATE tblPairHardware SET " & _
                    "FacilityId = " & dalUtility.Parse(pPairHardwareObj.FacilityId) & ", " & _
                    "phHWPairItem = " & dalUtility.Parse(pPairHardwareObj.phHWPairItem) & ", " & _
                    "phHWPairFinishes = " & dalUtility.Parse(pPairHardwareObj.phHWPairFinishes) & ", " & _
                    "phHWPairCompl = " & dalUtility.Parse(pPairHardwareObj.phHWPairCompl) & ", " & _
                    "phMaterial = " & dalUtility.Parse(pPairHardwareObj.phMaterial) & ", " & _
                    "phLabor = " & dalUtility.Parse(pPairHardwareObj.phLabor) & ", " & _
                    "phFirePin = " & dalUtility.Parse(pPairHardwareObj.phFirePin) & ", " & _
                    "AssosiacId = " & dalUtility.Parse(pPairHardwareObj.AssosiacId) & _
                   " WHERE PairHardwareId = " & pPairHardwareObj.PairHardwareId


            Try
                mResultValue = dalConnectionHandler.ExecuteNonQuery(mSql)
            Catch mEx As Exception
                Call LogManager.CreateLog("dalPairHardwareDA" & vbCrLf & mEx.Message & vbCrLf & mEx.StackTrace)
            End Try
        End If

        Return mResultValue
    End Function

    ''' <summary>
    ''' Like Update but leaves FacilityId and AssosiacId untouched, so only the descriptive and
    ''' pricing columns change, keyed by PairHardwareId.
    ''' </summary>
    Public Function UpdateDescriptions(ByVal pPairHardwareObj As dalPairHardware) As Integer
        Dim mResultValue As Integer = 0

        '---------------------------------------------------------------------------
        Dim mSql As String = ""
        '---------------------------------------------------------------------------

        If Not pPairHardwareObj Is Nothing Then
            ' phFirePin is the last SET item here, hence no trailing comma before the WHERE.
            mSql = "UPDATE tblPairHardware SET " & _
                    "phHWPairItem = " & dalUtility.Parse(pPairHardwareObj.phHWPairItem) & ", " & _
                    "phHWPairFinishes = " & dalUtility.Parse(pPairHardwareObj.phHWPairFinishes) & ", " & _
                    "phHWPairCompl = " & dalUtility.Parse(pPairHardwareObj.phHWPairCompl) & ", " & _
                    "phMaterial = " & dalUtility.Parse(pPairHardwareObj.phMaterial) & ", " & _
                    "phLabor = " & dalUtility.Parse(pPairHardwareObj.phLabor) & ", " & _
                    "phFirePin = " & dalUtility.Parse(pPairHardwareObj.phFirePin) & _
                   " WHERE PairHardwareId = " & pPairHardwareObj.PairHardwareId


            Try
                mResultValue = dalConnectionHandler.ExecuteNonQuery(mSql)
            Catch mEx As Exception
                Call LogManager.CreateLog("dalPairHardwareDA" & vbCrLf & mEx.Message & vbCrLf & mEx.StackTrace)
            End Try
        End If

        Return mResultValue
    End Function

    ''' <summary>
    ''' Only PairHardwareId is used; every other property of the passed object is ignored.
    ''' </summary>
    Public Function Delete(ByVal pPairHardwareObj As dalPairHardware) As Integer
        Dim mResultValue As Integer = 0

        '---------------------------------------------------------------------------
        Dim mSql As String = ""
        '---------------------------------------------------------------------------

        If Not pPairHardwareObj Is Nothing Then
            mSql = "Delete From tblPairHardware where PairHardwareId = " & pPairHardwareObj.PairHardwareId

            Try
                mResultValue = dalConnectionHandler.ExecuteNonQuery(mSql)
            Catch mEx As Exception
                Call LogManager.CreateLog("dalPairHardwareDA" & vbCrLf & mEx.Message & vbCrLf & mEx.StackTrace)
            End Try
        End If

        Return mResultValue
    End Function

#End Region

#End Region

End Class
