' Maps rows of the tblPhase table to and from dalPhase objects. Each public method builds one SQL
' string by concatenating the caller's values. It hands that string to
' dalConnectionHandler.ExecuteFetch for reads or ExecuteNonQuery for writes. On any exception it
' writes the class name, message and stack trace to LogManager.CreateLog instead of rethrowing, so
' failures come back as ordinary results: Nothing for reads, False for the checks and 0 rows for
' writes. Only GetById turns a row into a dalPhase, through mMakeRowCurrent, and it also consults
' the shared Status field.
Option Strict On
Option Explicit On 

Public Class dalPhaseDA
    ''' <summary>
    ''' Public, and read only by GetById; no method in this class changes it. A caller that leaves
    ''' it in a not-OK state makes GetById return Nothing even when a row was fetched.
    ''' </summary>
    Public Status As New utlStatus
    ''' <summary>
    ''' Copies one fetched row into the given dalPhase. PhaseId is converted with no null check, so
    ''' a DBNull there throws; each other column is copied only when it is not DBNull, otherwise the
    ''' object keeps its existing value.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pObjPhase As dalPhase)
        pObjPhase.PhaseId = CInt(pRow("PhaseId"))
        If Not IsDBNull(pRow("FacilityNumber")) Then pObjPhase.FacilityNumber = CInt(pRow("FacilityNumber"))
        If Not IsDBNull(pRow("PhaseNumber")) Then pObjPhase.PhaseNumber = CInt(pRow("PhaseNumber"))
        If Not IsDBNull(pRow("Description")) Then pObjPhase.Description = CStr(pRow("Description"))
        ' The table column is spelled AssociacId while the property is AssosiacId; Insert and
        ' Update use the same column spelling, so keep all three in step if either name changes.
        If Not IsDBNull(pRow("AssociacId")) Then pObjPhase.AssosiacId = CStr(pRow("AssociacId"))
    End Sub
    Public Function GetAll() As DataTable

        Dim mSQL As String
        Dim mTable As DataTable = Nothing
        mSQL = "SELECT * FROM tblPhase"
        Try
            mTable = dalConnectionHandler.ExecuteFetch(mSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalPhaseDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
        Return mTable
    End Function
    Public Function GetAllByFacility(ByVal pFacility As Integer) As DataTable

        Dim mSQL As String
        Dim mTable As DataTable = Nothing
        ' The integer is appended directly, e.g. pFacility 5 gives SELECT * FROM tblPhase Where
        ' FacilityNumber=5.
        mSQL = "SELECT * FROM tblPhase Where FacilityNumber=" & pFacility
        Try
            mTable = dalConnectionHandler.ExecuteFetch(mSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalPhaseDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
        Return mTable
    End Function
    Public Function CheckPhaseForFacility(ByVal pFacility As Integer, ByVal pPhaseNumber As Integer) As Boolean

        Dim mSQL As String
        Dim mbolResult As Boolean = False
        Dim mTable As DataTable = Nothing
        mSQL = "SELECT * FROM tblPhase Where FacilityNumber=" & pFacility & " AND PhaseNumber=" & pPhaseNumber
        Try
            mTable = dalConnectionHandler.ExecuteFetch(mSQL)

            ' A Nothing table and zero rows both count as not found. An exception also leaves the
            ' result False, so callers cannot tell a failed query from an absent phase.
            If Not IsNothing(mTable) AndAlso mTable.Rows.Count > 0 Then
                mbolResult = True
            Else
                mbolResult = False
            End If
        Catch ex As Exception
            LogManager.CreateLog("dalPhaseDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
        Return mbolResult
    End Function
    Public Function CheckIfPhaseExistForFacility(ByVal pPhase As dalPhase) As Boolean

        Dim mSQL As String
        Dim mbolResult As Boolean = False
        Dim mTable As DataTable = Nothing
        ' Excluding the object's own PhaseId lets an edited phase keep its number. For PhaseId 7
        ' in facility 3 with PhaseNumber 2, only a different row with facility 3 and number 2
        ' makes this True.
        mSQL = "SELECT * FROM tblPhase Where FacilityNumber=" & pPhase.FacilityNumber & " AND PhaseNumber=" & pPhase.PhaseNumber & " AND PhaseId<>" & pPhase.PhaseId
        Try
            mTable = dalConnectionHandler.ExecuteFetch(mSQL)

            If Not IsNothing(mTable) AndAlso mTable.Rows.Count > 0 Then
                mbolResult = True
            Else
                mbolResult = False
            End If
        Catch ex As Exception
            LogManager.CreateLog("dalPhaseDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
        Return mbolResult
    End Function
    Public Function GetById(ByVal pPhaseId As Integer) As dalPhase
        Dim mTable As DataTable = Nothing
        Dim mCurentRow As DataRow
        Dim mObjPhase As New dalPhase
        Dim mSQL As String

        ' Ids of zero or less return Nothing without touching the database.
        If pPhaseId > 0 Then

            mSQL = "SELECT * FROM tblPhase WHERE PhaseId=" & pPhaseId
            Try
                mTable = dalConnectionHandler.ExecuteFetch(mSQL)
            Catch ex As Exception
                LogManager.CreateLog("dalPhaseDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
                Return Nothing
            End Try

            If Status.IsOk = True Then
                If mTable.Rows.Count > 0 Then
                    mCurentRow = mTable.Rows(0)
                    ' This call sits outside the Try, so a conversion error while copying the row
                    ' reaches the caller instead of being logged.
                    mMakeRowCurrent(mCurentRow, mObjPhase)
                Else

                    ' With no matching row the result is Nothing rather than an empty dalPhase.
                    Return Nothing
                End If
            End If
            If Status.IsOk Then
                Return mObjPhase
            Else
                Return Nothing
            End If
        Else
            Return Nothing
        End If
    End Function
    Public Function Insert(ByVal pItemObj As dalPhase) As Integer
        Dim mRecordAffected As Integer
        Dim mSQL As String = ""
        mRecordAffected = 0
        If Not pItemObj Is Nothing Then
            ' PhaseId is not in the column list; the other four fields pass through
            ' dalUtility.Parse before being appended.
            mSQL = "INSERT INTO tblPhase(FacilityNumber,PhaseNumber,Description,AssociacId) VALUES (" & dalUtility.Parse(pItemObj.FacilityNumber) & "," & dalUtility.Parse(pItemObj.PhaseNumber) & "," & dalUtility.Parse(pItemObj.Description) & "," & dalUtility.Parse(pItemObj.AssosiacId) & ")"
            Try
                mRecordAffected = dalConnectionHandler.ExecuteNonQuery(mSQL)
            Catch ex As Exception
                LogManager.CreateLog("dalPhaseDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        ' Returns the count reported by ExecuteNonQuery, or 0 when the object is Nothing or the
        ' statement threw.
        Return mRecordAffected
    End Function
    Public Function Update(ByVal pPhaseObj As dalPhase) As Integer
        Dim mSQL As String = ""
        Dim mIntNoofRowAff As Int32 = 0
        If Not pPhaseObj Is Nothing Then
            ' Overwrites every editable column from the object, matched only by PhaseId; a PhaseId
            ' that matches no row returns 0.
            mSQL = "UPDATE tblPhase SET FacilityNumber = " & dalUtility.Parse(pPhaseObj.FacilityNumber) & ", PhaseNumber = " & dalUtility.Parse(pPhaseObj.PhaseNumber) & ", Description = " & dalUtility.Parse(pPhaseObj.Description) & ", AssociacId = " & dalUtility.Parse(pPhaseObj.AssosiacId) & "  WHERE PhaseId = " & pPhaseObj.PhaseId
            Try
                mIntNoofRowAff = dalConnectionHandler.ExecuteNonQuery(mSQL)
            Catch ex As Exception

                LogManager.CreateLog("dalPhaseDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return mIntNoofRowAff
    End Function

    Public Function Delete(ByVal pItemObj As dalPhase) As Integer

        Dim mSQL As String = ""
        Dim mintNoofRowAff As Int32 = 0
        If Not pItemObj Is Nothing Then
            mSQL = "Delete From tblPhase where PhaseId= " & pItemObj.PhaseId
            Try
                mintNoofRowAff = dalConnectionHandler.ExecuteNonQuery(mSQL)
            Catch ex As Exception
                LogManager.CreateLog("dalPhaseDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return mintNoofRowAff
    End Function
    Public Function DeleteByFacilityNumber(ByVal pItemObj As dalPhase) As Integer

        Dim mSQL As String = ""
        Dim mintNoofRowAff As Int32 = 0
        If Not pItemObj Is Nothing Then
            ' Only FacilityNumber of the argument is used, and every phase of that facility is
            ' removed, e.g. FacilityNumber 12 runs Delete From tblPhase where FacilityNumber= 12.
            mSQL = "Delete From tblPhase where FacilityNumber= " & pItemObj.FacilityNumber
            Try
                mintNoofRowAff = dalConnectionHandler.ExecuteNonQuery(mSQL)
            Catch ex As Exception
                LogManager.CreateLog("dalPhaseDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return mintNoofRowAff
    End Function
End Class
