''' <summary>
''' Reads and writes door survey records in tblDoor by building SQL text and passing it to
''' dalConnectionHandler: ExecuteFetch for reads, ExecuteNonQuery for writes. The lookups turn the
''' first matching DataRow into a dalDoor through mMakeRowCurrent. Insert and Update turn a dalDoor
''' back into SQL, passing each value through dalUtility.Parse. Every call catches its own
''' exceptions and writes them to LogManager, so callers learn of a failure only from a Nothing
''' result or a zero row count. The Status field decides what the two single-door lookups return.
''' </summary>
Public Class dalDoorDA

    ''' <summary>
    ''' Only GetByFacility and GetById read this, through IsOk, and no method in this class assigns
    ''' it. Its state therefore comes from whoever holds this instance, and it is shared by every
    ''' call made on that instance.
    ''' </summary>
    Public Status As New utlStatus

#Region " Methods "
    ''' <summary>
    ''' Copies one tblDoor row onto pDoor column by column. A column that is DBNull is skipped, so
    ''' the door keeps whatever value it already had; for a freshly created dalDoor that is its
    ''' default. Each column name must exist in the row's table, or the DataRow indexer throws.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pDoor As dalDoor)
        ' Unlike every other column, DoorId is copied without a DBNull check, so a row without a
        ' key fails on this assignment instead of being skipped.
        pDoor.DoorId = pRow("DoorId")
        If Not IsDBNull(pRow("FacilityId")) Then pDoor.FacilityId = pRow("FacilityId")
        If Not IsDBNull(pRow("drW")) Then pDoor.drW = pRow("drW")
        If Not IsDBNull(pRow("drH")) Then pDoor.drH = pRow("drH")
        If Not IsDBNull(pRow("drMaterial")) Then pDoor.drMaterial = pRow("drMaterial")
        If Not IsDBNull(pRow("drHandling")) Then pDoor.drHandling = pRow("drHandling")
        If Not IsDBNull(pRow("drLabel")) Then pDoor.drLabel = pRow("drLabel")
        If Not IsDBNull(pRow("drRecert")) Then pDoor.drRecert = pRow("drRecert")
        If Not IsDBNull(pRow("drSmokeLabel")) Then pDoor.drSmokeLabel = pRow("drSmokeLabel")
        If Not IsDBNull(pRow("drPressureLabel")) Then pDoor.drPressureLabel = pRow("drPressureLabel")
        If Not IsDBNull(pRow("drVisionLight")) Then pDoor.drVisionLight = pRow("drVisionLight")
        If Not IsDBNull(pRow("drVisionCompl")) Then pDoor.drVisionCompl = pRow("drVisionCompl")
        If Not IsDBNull(pRow("drVisionMaterial")) Then pDoor.drVisionMaterial = pRow("drVisionMaterial")
        If Not IsDBNull(pRow("drVisionLabor")) Then pDoor.drVisionLabor = pRow("drVisionLabor")
        If Not IsDBNull(pRow("drVisionWireGlass")) Then pDoor.drVisionWireGlass = pRow("drVisionWireGlass")
        If Not IsDBNull(pRow("drVisionGlassCut")) Then pDoor.drVisionGlassCut = pRow("drVisionGlassCut")
        If Not IsDBNull(pRow("drExMargin")) Then pDoor.drExMargin = pRow("drExMargin")
        If Not IsDBNull(pRow("drExMarginSize")) Then pDoor.drExMarginSize = pRow("drExMarginSize")
        If Not IsDBNull(pRow("drExMarginDescr")) Then pDoor.drExMarginDescr = pRow("drExMarginDescr")
        If Not IsDBNull(pRow("drExMarginMaterial")) Then pDoor.drExMarginMaterial = pRow("drExMarginMaterial")
        If Not IsDBNull(pRow("drExMarginLabor")) Then pDoor.drExMarginLabor = pRow("drExMarginLabor")
        If Not IsDBNull(pRow("drExUnderCut")) Then pDoor.drExUnderCut = pRow("drExUnderCut")
        If Not IsDBNull(pRow("drExUnderCutSizeUnder")) Then pDoor.drExUnderCutSizeUnder = pRow("drExUnderCutSizeUnder")
        If Not IsDBNull(pRow("drExUnderCutBottom")) Then pDoor.drExUnderCutBottom = pRow("drExUnderCutBottom")
        If Not IsDBNull(pRow("drExUnderCutSizeBottom")) Then pDoor.drExUnderCutSizeBottom = pRow("drExUnderCutSizeBottom")
        If Not IsDBNull(pRow("drExUnderCutOther")) Then pDoor.drExUnderCutOther = pRow("drExUnderCutOther")
        If Not IsDBNull(pRow("drExUnderCutDescr")) Then pDoor.drExUnderCutDescr = pRow("drExUnderCutDescr")
        If Not IsDBNull(pRow("drExUnderCutMaterial")) Then pDoor.drExUnderCutMaterial = pRow("drExUnderCutMaterial")
        If Not IsDBNull(pRow("drExUnderCutLabor")) Then pDoor.drExUnderCutLabor = pRow("drExUnderCutLabor")
        If Not IsDBNull(pRow("drDamageDescr")) Then pDoor.drDamageDescr = pRow("drDamageDescr")
        If Not IsDBNull(pRow("drDamageMaterial")) Then pDoor.drDamageMaterial = pRow("drDamageMaterial")
        If Not IsDBNull(pRow("drDamageLabor")) Then pDoor.drDamageLabor = pRow("drDamageLabor")
        If Not IsDBNull(pRow("drNotes")) Then pDoor.drNotes = pRow("drNotes")
        If Not IsDBNull(pRow("drDamageItem")) Then pDoor.drDamageItem = pRow("drDamageItem")
        If Not IsDBNull(pRow("drMaterialType")) Then pDoor.drMaterialType = pRow("drMaterialType")
        If Not IsDBNull(pRow("drVisionCompliance")) Then pDoor.drVisionCompliance = pRow("drVisionCompliance")
        If Not IsDBNull(pRow("drReplaceLeafQty")) Then pDoor.drReplaceLeafQty = pRow("drReplaceLeafQty")
        If Not IsDBNull(pRow("drVisionLightQty")) Then pDoor.drVisionLightQty = pRow("drVisionLightQty")
        If Not IsDBNull(pRow("drExcessiveUndercutQty")) Then pDoor.drExcessiveUndercutQty = pRow("drExcessiveUndercutQty")
        ' The signage columns end the mapping. A column added to tblDoor must also be added here,
        ' in Insert and in Update to survive a load-and-save cycle.
        If Not IsDBNull(pRow("drSignage")) Then pDoor.drSignage = pRow("drSignage")
        If Not IsDBNull(pRow("drSignageComp")) Then pDoor.drSignageComp = pRow("drSignageComp")
        If Not IsDBNull(pRow("drSignageDescr")) Then pDoor.drSignageDescr = pRow("drSignageDescr")


    End Sub
#End Region
#Region " Data Access Functions "
    ''' <summary>
    ''' Returns every tblDoor row as a raw DataTable without mapping it to dalDoor. If the fetch
    ''' throws, the error is logged and Nothing is returned, because dtResults was never assigned.
    ''' </summary>
    Public Function GetAll() As DataTable
        Dim dtResults As DataTable = Nothing
        Dim strSql As String = "SELECT * FROM tblDoor"
        Try
            dtResults = dalConnectionHandler.ExecuteFetch(strSql)
        Catch ex As Exception
            ' Every catch in this class logs the same "dalDoorDA" prefix, so the stack trace is
            ' what identifies the failing method.
            Call LogManager.CreateLog("dalDoorDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
        Return (dtResults)
    End Function
    ''' <summary>
    ''' Looks up a door by facility. Only the first row of the result is mapped, so if a facility
    ''' has several doors the others are ignored, and which one comes first depends on the
    ''' database's row order. When no row matches and Status is OK, the caller gets a blank dalDoor
    ''' rather than Nothing.
    ''' </summary>
    Public Function GetByFacility(ByVal pFacilityId As Integer) As dalDoor
        Dim dtResults As DataTable = Nothing
        Dim drCurr As DataRow
        Dim currDoor As New dalDoor
        ' With pFacilityId 12 the text becomes SELECT * FROM tblDoor WHERE FacilityId=12.
        Dim strSql As String = "SELECT * FROM tblDoor" _
            & " WHERE FacilityId=" & pFacilityId

        Try
            dtResults = dalConnectionHandler.ExecuteFetch(strSql)
        Catch ex As Exception
            Call LogManager.CreateLog("dalDoorDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            ' Returning here skips the Status checks below, so a thrown fetch yields Nothing
            ' whatever Status says.
            Return Nothing
        End Try

        ' If Status is not OK, the mapping is skipped and the method returns Nothing below, even
        ' when rows were fetched.
        If Me.Status.IsOk Then
            ' Zero rows leaves currDoor untouched, which is how the blank-door result arises.
            If dtResults.Rows.Count > 0 Then
                drCurr = dtResults.Rows(0)
                mMakeRowCurrent(drCurr, currDoor)
            Else
            End If
        End If
        If Me.Status.IsOk Then
            Return currDoor
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Same contract as GetByFacility, keyed on DoorId: a blank dalDoor when no row matches and
    ''' Status is OK, Nothing when Status is not OK or the fetch throws.
    ''' </summary>
    Public Function GetById(ByVal pId As Integer) As dalDoor
        Dim dtResults As DataTable = Nothing
        Dim drCurr As DataRow
        Dim currDoor As New dalDoor
        ' With pId 7 the text becomes SELECT * FROM tblDoor WHERE DoorId=7.
        Dim strSql As String = "SELECT * FROM tblDoor" _
            & " WHERE DoorId=" & pId

        Try
            dtResults = dalConnectionHandler.ExecuteFetch(strSql)
        Catch ex As Exception
            Call LogManager.CreateLog("dalDoorDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing
        End Try

        If Me.Status.IsOk Then
            ' If more than one row came back, only Rows(0) would be mapped.
            If dtResults.Rows.Count > 0 Then
                drCurr = dtResults.Rows(0)
                mMakeRowCurrent(drCurr, currDoor)
            Else
            End If
        End If
        If Me.Status.IsOk Then
            Return currDoor
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Adds one door row built from pDoorObj and returns the count ExecuteNonQuery reports. It
    ''' returns 0 both for a Nothing argument and for a failure caught below, so a zero cannot tell
    ''' the two apart. DoorId is not part of the statement, so pDoorObj.DoorId is ignored, and the
    ''' key of the new row is not returned.
    ''' </summary>
    Public Function Insert(ByVal pDoorObj As dalDoor) As Integer

        Dim strSql As String = ""
        Dim rowsAffected As Integer = 0
        If Not pDoorObj Is Nothing Then
            ' The column list and the VALUES list are positional: both name the same 41 fields in
            ' the same order. Inserting, removing or reordering an entry in one list without the
            ' other would put values into the wrong columns. Each value's SQL text comes from
            ' dalUtility.Parse.
            strSql = "INSERT INTO tblDoor(FacilityId,drW,drH,drMaterial,drHandling,drLabel,drRecert,drSmokeLabel,drPressureLabel," & _
                    "drVisionLight,drVisionCompl,drVisionMaterial,drVisionLabor,drVisionWireGlass,drVisionGlassCut," & _
                    "drExMargin,drExMarginSize,drExMarginDescr,drExMarginMaterial,drExMarginLabor," & _
                    "drExUnderCut,drExUnderCutSizeUnder,drExUnderCutBottom,drExUnderCutSizeBottom,drExUnderCutOther,drExUnderCutDescr,drExUnderCutMaterial,drExUnderCutLabor," & _
                    "drDamageDescr,drDamageMaterial,drDamageLabor,drNotes,drDamageItem,drMaterialType,drVisionCompliance,drReplaceLeafQty,drVisionLightQty,drExcessiveUndercutQty,drSignage,drSignageComp,drSignageDescr) " & _
                    "VALUES (" & _
                   dalUtility.Parse(pDoorObj.FacilityId) & "," & _
                   dalUtility.Parse(pDoorObj.drW) & "," & _
                   dalUtility.Parse(pDoorObj.drH) & "," & _
                   dalUtility.Parse(pDoorObj.drMaterial) & "," & _
                   dalUtility.Parse(pDoorObj.drHandling) & "," & _
                   dalUtility.Parse(pDoorObj.drLabel) & "," & _
                   dalUtility.Parse(pDoorObj.drRecert) & "," & _
                   dalUtility.Parse(pDoorObj.drSmokeLabel) & "," & _
                   dalUtility.Parse(pDoorObj.drPressureLabel) & "," & _
                   dalUtility.Parse(pDoorObj.drVisionLight) & "," & _
                   dalUtility.Parse(pDoorObj.drVisionCompl) & "," & _
                   dalUtility.Parse(pDoorObj.drVisionMaterial) & "," & _
                   dalUtility.Parse(pDoorObj.drVisionLabor) & "," & _
                   dalUtility.Parse(pDoorObj.drVisionWireGlass) & "," & _
                   dalUtility.Parse(pDoorObj.drVisionGlassCut) & "," & _
                   dalUtility.Parse(pDoorObj.drExMargin) & "," & _
                   dalUtility.Parse(pDoorObj.drExMarginSize) & "," & _
                   dalUtility.Parse(pDoorObj.drExMarginDescr) & "," & _
                   dalUtility.Parse(pDoorObj.drExMarginMaterial) & "," & _
                   dalUtility.Parse(pDoorObj.drExMarginLabor) & "," & _
                   dalUtility.Parse(pDoorObj.drExUnderCut) & "," & _
                   dalUtility.Parse(pDoorObj.drExUnderCutSizeUnder) & "," & _
                   dalUtility.Parse(pDoorObj.drExUnderCutBottom) & "," & _
                   dalUtility.Parse(pDoorObj.drExUnderCutSizeBottom) & "," & _
                   dalUtility.Parse(pDoorObj.drExUnderCutOther) & "," & _
                   dalUtility.Parse(pDoorObj.drExUnderCutDescr) & "," & _
                   dalUtility.Parse(pDoorObj.drExUnderCutMaterial) & "," & _
                   dalUtility.Parse(pDoorObj.drExUnderCutLabor) & "," & _
                   dalUtility.Parse(pDoorObj.drDamageDescr) & "," & _
                   dalUtility.Parse(pDoorObj.drDamageMaterial) & "," & _
                   dalUtility.Parse(pDoorObj.drDamageLabor) & "," & _
                   dalUtility.Parse(pDoorObj.drNotes) & "," & _
                   dalUtility.Parse(pDoorObj.drDamageItem) & "," & _
                   dalUtility.Parse(pDoorObj.drMaterialType) & "," & _
                   dalUtility.Parse(pDoorObj.drVisionCompliance) & "," & _
                   dalUtility.Parse(pDoorObj.drReplaceLeafQty) & "," & _
                   dalUtility.Parse(pDoorObj.drVisionLightQty) & "," & _
                   dalUtility.Parse(pDoorObj.drExcessiveUndercutQty) & "," & _
                   dalUtility.Parse(pDoorObj.drSignage) & "," & _
                   dalUtility.Parse(pDoorObj.drSignageComp) & "," & _
                   dalUtility.Parse(pDoorObj.drSignageDescr) & ")"
            ' Errors are logged and swallowed, leaving rowsAffected at 0.
            Try
                rowsAffected = dalConnectionHandler.ExecuteNonQuery(strSql)
            Catch ex As Exception
                Call LogManager.CreateLog("dalDoorDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return rowsAffected
    End Function


    ''' <summary>
    ''' Rewrites every stored column, FacilityId included, of the door whose DoorId matches
    ''' pDoorObj.DoorId. The object should therefore be fully loaded first, for instance from
    ''' GetById. Otherwise whatever it holds for fields that were never loaded replaces the saved
    ''' values.
    ''' </summary>
    Public Function Update(ByVal pDoorObj As dalDoor) As Integer

        Dim strSql As String = ""
        Dim rowsAffected As Integer = 0

        If Not pDoorObj Is Nothing Then
            ' The SET assignments follow the same field order as Insert. DoorId goes into the
            ' WHERE clause as raw text, so DoorId 7 gives WHERE DoorId = 7. A DoorId that matches
            ' no row updates nothing, and the method returns 0 without an error.
            strSql = "UPDATE tblDoor " + _
                  "SET FacilityId = " & dalUtility.Parse(pDoorObj.FacilityId) & ", " & _
                  "drW = " & dalUtility.Parse(pDoorObj.drW) & ", " & _
                  "drH = " & dalUtility.Parse(pDoorObj.drH) & ", " & _
                  "drMaterial = " & dalUtility.Parse(pDoorObj.drMaterial) & ", " & _
                  "drHandling = " & dalUtility.Parse(pDoorObj.drHandling) & ", " & _
                  "drLabel = " & dalUtility.Parse(pDoorObj.drLabel) & ", " & _
                  "drRecert = " & dalUtility.Parse(pDoorObj.drRecert) & ", " & _
                  "drSmokeLabel = " & dalUtility.Parse(pDoorObj.drSmokeLabel) & ", " & _
                  "drPressureLabel = " & dalUtility.Parse(pDoorObj.drPressureLabel) & ", " & _
                  "drVisionLight = " & dalUtility.Parse(pDoorObj.drVisionLight) & ", " & _
                  "drVisionCompl = " & dalUtility.Parse(pDoorObj.drVisionCompl) & ", " & _
                  "drVisionMaterial = " & dalUtility.Parse(pDoorObj.drVisionMaterial) & ", " & _
                  "drVisionLabor = " & dalUtility.Parse(pDoorObj.drVisionLabor) & ", " & _
                  "drVisionWireGlass = " & dalUtility.Parse(pDoorObj.drVisionWireGlass) & ", " & _
                  "drVisionGlassCut = " & dalUtility.Parse(pDoorObj.drVisionGlassCut) & ", " & _
                  "drExMargin = " & dalUtility.Parse(pDoorObj.drExMargin) & ", " & _
                  "drExMarginSize = " & dalUtility.Parse(pDoorObj.drExMarginSize) & ", " & _
                  "drExMarginDescr = " & dalUtility.Parse(pDoorObj.drExMarginDescr) & ", " & _
                  "drExMarginMaterial = " & dalUtility.Parse(pDoorObj.drExMarginMaterial) & ", " & _
                  "drExMarginLabor = " & dalUtility.Parse(pDoorObj.drExMarginLabor) & ", " & _
                  "drExUnderCut = " & dalUtility.Parse(pDoorObj.drExUnderCut) & ", " & _
                  "drExUnderCutSizeUnder = " & dalUtility.Parse(pDoorObj.drExUnderCutSizeUnder) & ", " & _
                  "drExUnderCutBottom = " & dalUtility.Parse(pDoorObj.drExUnderCutBottom) & ", " & _
                  "drExUnderCutSizeBottom = " & dalUtility.Parse(pDoorObj.drExUnderCutSizeBottom) & ", " & _
                  "drExUnderCutOther = " & dalUtility.Parse(pDoorObj.drExUnderCutOther) & ", " & _
                  "drExUnderCutDescr = " & dalUtility.Parse(pDoorObj.drExUnderCutDescr) & ", " & _
                  "drExUnderCutMaterial = " & dalUtility.Parse(pDoorObj.drExUnderCutMaterial) & ", " & _
                  "drExUnderCutLabor = " & dalUtility.Parse(pDoorObj.drExUnderCutLabor) & ", " & _
                  "drDamageDescr = " & dalUtility.Parse(pDoorObj.drDamageDescr) & ", " & _
                  "drDamageMaterial = " & dalUtility.Parse(pDoorObj.drDamageMaterial) & ", " & _
                  "drDamageLabor = " & dalUtility.Parse(pDoorObj.drDamageLabor) & ", " & _
                  "drNotes = " & dalUtility.Parse(pDoorObj.drNotes) & ", " & _
                  "drDamageItem = " & dalUtility.Parse(pDoorObj.drDamageItem) & ", " & _
                  "drMaterialType = " & dalUtility.Parse(pDoorObj.drMaterialType) & ", " & _
                  "drVisionCompliance = " & dalUtility.Parse(pDoorObj.drVisionCompliance) & ", " & _
                  "drReplaceLeafQty = " & dalUtility.Parse(pDoorObj.drReplaceLeafQty) & ", " & _
                  "drVisionLightQty = " & dalUtility.Parse(pDoorObj.drVisionLightQty) & ", " & _
                  "drExcessiveUndercutQty = " & dalUtility.Parse(pDoorObj.drExcessiveUndercutQty) & ", " & _
                  "drSignage = " & dalUtility.Parse(pDoorObj.drSignage) & ", " & _
                  "drSignageComp = " & dalUtility.Parse(pDoorObj.drSignageComp) & ", " & _
                  "drSignageDescr = " & dalUtility.Parse(pDoorObj.drSignageDescr) & _
                " WHERE DoorId = " & pDoorObj.DoorId
            Try
                rowsAffected = dalConnectionHandler.ExecuteNonQuery(strSql)
            Catch ex As Exception
                Call LogManager.CreateLog("dalDoorDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        ' A result of 0 covers a door with no matching row, a Nothing argument and a logged
        ' failure alike.
        Return rowsAffected
    End Function

    ''' <summary>
    ''' Removes the door identified by pDoorObj.DoorId; no other field of the object is used.
    ''' </summary>
    Public Function Delete(ByVal pDoorObj As dalDoor) As Integer
        Dim strSql As String = ""
        Dim rowsAffected As Integer = 0

        If Not pDoorObj Is Nothing Then
            ' With DoorId 7 the statement is Delete From tblDoor where DoorId = 7.
            strSql = "Delete From tblDoor where DoorId = " + CStr(pDoorObj.DoorId)
            Try
                rowsAffected = dalConnectionHandler.ExecuteNonQuery(strSql)
            Catch ex As Exception
                Call LogManager.CreateLog("dalDoorDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return rowsAffected

    End Function

    ''' <summary>
    ''' Uses only pDoorObj.FacilityId and removes every door of that facility, so the returned count
    ''' can exceed one. For example, a facility with three doors yields 3 when ExecuteNonQuery
    ''' reports each deleted row.
    ''' </summary>
    Public Function DeleteByFacilityId(ByVal pDoorObj As dalDoor) As Integer
        Dim strSql As String = ""
        Dim rowsAffected As Integer = 0

        If Not pDoorObj Is Nothing Then
            strSql = "Delete From tblDoor where FacilityId = " + CStr(pDoorObj.FacilityId)
            Try
                rowsAffected = dalConnectionHandler.ExecuteNonQuery(strSql)
            Catch ex As Exception
                Call LogManager.CreateLog("dalDoorDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        ' As with Delete, 0 covers no matching rows, a Nothing argument and a caught failure
        ' alike.
        Return rowsAffected

    End Function
#End Region
End Class
