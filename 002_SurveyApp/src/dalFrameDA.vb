''' <summary>
''' Reads and writes tblFrame rows for dalFrame objects by building each SQL statement as a string
''' and passing it to dalConnectionHandler. Reads go through ExecuteFetch. GetById and GetByFacility
''' copy the first returned row into a new dalFrame via mMakeRowCurrent, while GetAll hands back the
''' raw DataTable. Insert, Update, Delete and DeleteByFacilityId send their statement through
''' ExecuteNonQuery and return its integer result, or 0 when the object is Nothing or the call
''' throws. Each caught exception is logged through LogManager.CreateLog with the class name,
''' message and stack trace and is not rethrown, so callers see only Nothing or 0.
''' </summary>
Public Class dalFrameDA
    ''' <summary>
    ''' GetByFacility and GetById return Nothing whenever Status.IsOk is false. Within this class it
    ''' is only assigned in the constructor, so being Public, its state is whatever other code
    ''' leaves in it.
    ''' </summary>
    Public Status As utlStatus

#Region "Constructors"

    Public Sub New()
        ' Created here so the single-row readers can query Status.IsOk without checking for
        ' Nothing first.
        Status = New utlStatus()
    End Sub

#End Region

    ''' <summary>
    ''' Copies one tblFrame row into pFrame column by column. FrameId is assigned unconditionally,
    ''' and every other column is copied only when it isn't DBNull. A null column therefore leaves
    ''' the property at whatever pFrame already held, which is the default for the fresh dalFrame
    ''' the readers pass. Each column name must exist in the row's table or DataRow.Item throws, so
    ''' the SELECT * queries must return all of these columns. Assignments rely on implicit
    ''' conversion from Object to each property's type.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pFrame As dalFrame)
        pFrame.FrameId = pRow.Item("FrameId")
        If Not IsDBNull(pRow.Item("FacilityId")) Then
            pFrame.FacilityId = pRow.Item("FacilityId")
        End If
        If Not IsDBNull(pRow.Item("frmType")) Then
            pFrame.frmType = pRow.Item("frmType")
        End If
        If Not IsDBNull(pRow.Item("frmMaterials")) Then
            pFrame.frmMaterials = pRow.Item("frmMaterials")
        End If
        If Not IsDBNull(pRow.Item("frmLabel")) Then
            pFrame.frmLabel = pRow.Item("frmLabel")
        End If
        If Not IsDBNull(pRow.Item("frmRecert")) Then
            pFrame.frmRecert = pRow.Item("frmRecert")
        End If
        If Not IsDBNull(pRow.Item("frmTransom")) Then
            pFrame.frmTransom = pRow.Item("frmTransom")
        End If
        If Not IsDBNull(pRow.Item("frmTransomW")) Then
            pFrame.frmTransomW = pRow.Item("frmTransomW")
        End If
        If Not IsDBNull(pRow.Item("frmTransomH")) Then
            pFrame.frmTransomH = pRow.Item("frmTransomH")
        End If
        If Not IsDBNull(pRow.Item("frmTransomWireGlass")) Then
            pFrame.frmTransomWireGlass = pRow.Item("frmTransomWireGlass")
        End If
        If Not IsDBNull(pRow.Item("frmTransomLabel")) Then
            pFrame.frmTransomLabel = pRow.Item("frmTransomLabel")
        End If
        If Not IsDBNull(pRow.Item("frmSideLight")) Then
            pFrame.frmSideLight = pRow.Item("frmSideLight")
        End If
        If Not IsDBNull(pRow.Item("frmSideLightW")) Then
            pFrame.frmSideLightW = pRow.Item("frmSideLightW")
        End If
        If Not IsDBNull(pRow.Item("frmSideLightH")) Then
            pFrame.frmSideLightH = pRow.Item("frmSideLightH")
        End If
        ' The frmSideLightWireGlass column is stored in the frmSideLightType property. Insert and
        ' Update write that same property back to this column, so a round trip keeps the value.
        If Not IsDBNull(pRow.Item("frmSideLightWireGlass")) Then
            pFrame.frmSideLightType = pRow.Item("frmSideLightWireGlass")
        End If
        If Not IsDBNull(pRow.Item("frmSideLightLabel")) Then
            pFrame.frmSideLightLabel = pRow.Item("frmSideLightLabel")
        End If
        If Not IsDBNull(pRow.Item("frmDamage")) Then
            pFrame.frmDamage = pRow.Item("frmDamage")
        End If
        If Not IsDBNull(pRow.Item("frmDamageDescr")) Then
            pFrame.frmDamageDescr = pRow.Item("frmDamageDescr")
        End If
        If Not IsDBNull(pRow.Item("frmDamageMaterial")) Then
            pFrame.frmDamageMaterial = pRow.Item("frmDamageMaterial")
        End If
        If Not IsDBNull(pRow.Item("frmDamageLabor")) Then
            pFrame.frmDamageLabor = pRow.Item("frmDamageLabor")
        End If
        ' Columns frmExtHoles, frmExtHolesDescr and frmExtHolesLabor map to properties spelled
        ' frmExHoles, while frmExHolesMaterial uses the Ex spelling for both column and property.
        ' Column names in the string must match the table's exact names.
        If Not IsDBNull(pRow.Item("frmExtHoles")) Then
            pFrame.frmExHoles = pRow.Item("frmExtHoles")
        End If
        If Not IsDBNull(pRow.Item("frmExtHolesDescr")) Then
            pFrame.frmExHolesDescr = pRow.Item("frmExtHolesDescr")
        End If
        If Not IsDBNull(pRow.Item("frmExtHolesLabor")) Then
            pFrame.frmExHolesLabor = pRow.Item("frmExtHolesLabor")
        End If
        If Not IsDBNull(pRow.Item("frmExHolesMaterial")) Then
            pFrame.frmExHolesMaterial = pRow.Item("frmExHolesMaterial")
        End If
        If Not IsDBNull(pRow.Item("frmDW")) Then
            pFrame.frmDW = pRow.Item("frmDW")
        End If
        If Not IsDBNull(pRow.Item("frmDWCost")) Then
            pFrame.frmDWCost = pRow.Item("frmDWCost")
        End If
        If Not IsDBNull(pRow.Item("frmDWDescr")) Then
            pFrame.frmDWDescr = pRow.Item("frmDWDescr")
        End If
        If Not IsDBNull(pRow.Item("frmDWExtW")) Then
            pFrame.frmDWExtW = pRow.Item("frmDWExtW")
        End If
        If Not IsDBNull(pRow.Item("frmDWExtH")) Then
            pFrame.frmDWExtH = pRow.Item("frmDWExtH")
        End If
        If Not IsDBNull(pRow.Item("frmDWExtR")) Then
            pFrame.frmDWExtR = pRow.Item("frmDWExtR")
        End If
        If Not IsDBNull(pRow.Item("frmDWExtDescr")) Then
            pFrame.frmDWExtDescr = pRow.Item("frmDWExtDescr")
        End If
        If Not IsDBNull(pRow.Item("frmDWExtMaterial")) Then
            pFrame.frmDWExtMaterial = pRow.Item("frmDWExtMaterial")
        End If
        If Not IsDBNull(pRow.Item("frmDWExtLabor")) Then
            pFrame.frmDWExtLabor = pRow.Item("frmDWExtLabor")
        End If

        If Not IsDBNull(pRow.Item("frmDWCusW")) Then
            pFrame.frmDWCusW = pRow.Item("frmDWCusW")
        End If
        If Not IsDBNull(pRow.Item("frmDWCusH")) Then
            pFrame.frmDWCusH = pRow.Item("frmDWCusH")
        End If
        If Not IsDBNull(pRow.Item("frmDWCusR")) Then
            pFrame.frmDWCusR = pRow.Item("frmDWCusR")
        End If
        If Not IsDBNull(pRow.Item("frmDWCusInstall")) Then
            pFrame.frmDWCusInstall = pRow.Item("frmDWCusInstall")
        End If
        If Not IsDBNull(pRow.Item("frmNotes")) Then
            pFrame.frmNotes = pRow.Item("frmNotes")
        End If
        If Not IsDBNull(pRow.Item("frmADA")) Then
            pFrame.frmADA = pRow.Item("frmADA")
        End If
        If Not IsDBNull(pRow.Item("frmTransomCompl")) Then
            pFrame.frmTransomCompl = pRow.Item("frmTransomCompl")
        End If
        If Not IsDBNull(pRow.Item("frmSideLightCompl")) Then
            pFrame.frmSideLightCompl = pRow.Item("frmSideLightCompl")
        End If
        If Not IsDBNull(pRow.Item("frmCoordinator")) Then
            pFrame.frmCoordinator = pRow.Item("frmCoordinator")
        End If
        If Not IsDBNull(pRow.Item("frmCoordinatorCompl")) Then
            pFrame.frmCoordinatorCompl = pRow.Item("frmCoordinatorCompl")
        End If
        If Not IsDBNull(pRow.Item("frmCustomFrameExtension")) Then
            pFrame.frmCustomFrameExtension = pRow.Item("frmCustomFrameExtension")
        End If
    End Sub

    ''' <summary>
    ''' Returns every tblFrame row as a DataTable with no filter or ordering. On an exception the
    ''' error is logged and Nothing is returned, so callers must check for Nothing before using
    ''' Rows.
    ''' </summary>
    Public Function GetAll() As DataTable
        Dim vTable As DataTable = Nothing
        Dim sql As String = "SELECT * FROM tblFrame"
        Try
            vTable = dalConnectionHandler.ExecuteFetch(sql)
        Catch ex As Exception
            LogManager.CreateLog("dalFrameDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
        End Try
        Return vTable
    End Function

    ''' <summary>
    ''' Loads the frame for a facility. If several rows share the FacilityId only the first returned
    ''' row is copied, and with no ORDER BY the database decides which row comes first. If no row
    ''' matches, a dalFrame with default values is returned, not Nothing, so a missing frame shows
    ''' up only in its fields. Nothing means the fetch threw or Status.IsOk is false.
    ''' </summary>
    Public Function GetByFacility(ByVal pFacilityId As Integer) As dalFrame
        Dim vTable As DataTable = Nothing
        Dim vRow As DataRow
        Dim vFrame As New dalFrame
        ' The integer is concatenated straight into the SQL text, e.g. pFacilityId 12 gives SELECT
        ' * FROM tblFrame WHERE FacilityId=12.
        Dim sql As String = "SELECT * FROM tblFrame WHERE FacilityId=" & pFacilityId
        Try
            vTable = dalConnectionHandler.ExecuteFetch(sql)
        Catch ex As Exception
            LogManager.CreateLog("dalFrameDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
            ' Returning here skips both Status checks, so a fetch that throws yields Nothing
            ' regardless of Status.
            Return Nothing
        End Try
        If Status.IsOk Then
            If vTable.Rows.Count > 0 Then
                vRow = vTable.Rows.Item(0)
                ' This call runs outside the Try, so a conversion error while copying the row
                ' reaches the caller instead of being logged.
                mMakeRowCurrent(vRow, vFrame)
            End If
        End If
        If Status.IsOk Then
            Return vFrame
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Follows the same flow as GetByFacility but filters on FrameId, e.g. pId 7 gives WHERE
    ''' FrameId=7. The first row, if any, fills the returned frame, and an unmatched id yields a
    ''' default dalFrame rather than Nothing.
    ''' </summary>
    Public Function GetById(ByVal pId As Integer) As dalFrame
        Dim vTable As DataTable = Nothing
        Dim vRow As DataRow
        Dim vFrame As New dalFrame
        Dim sql As String = "SELECT * FROM tblFrame WHERE FrameId=" & pId
        Try
            vTable = dalConnectionHandler.ExecuteFetch(sql)
        Catch ex As Exception
            LogManager.CreateLog("dalFrameDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
            Return Nothing
        End Try
        If Status.IsOk Then
            If vTable.Rows.Count > 0 Then
                vRow = vTable.Rows.Item(0)
                mMakeRowCurrent(vRow, vFrame)
            End If
        End If
        If Status.IsOk Then
            Return vFrame
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Adds a tblFrame row from pFrameObj and returns ExecuteNonQuery's result, or 0 when pFrameObj
    ''' is Nothing or execution throws. FrameId is not in the column list, so the object's FrameId
    ''' is not written, and nothing here sets it after the insert.
    ''' </summary>
    Public Function Insert(ByVal pFrameObj As dalFrame) As Integer
        Dim vResult As Integer
        Dim sql As String = ""
        vResult = 0
        If Not pFrameObj Is Nothing Then
            ' Columns and values are matched by position, so adding, removing or reordering an
            ' entry in one list needs the same change at the same place in the other.
            ' frmExHolesMaterial comes before frmExtHolesLabor in both lists. Each value passes
            ' through dalUtility.Parse before concatenation.
            sql = "INSERT INTO tblFrame(FacilityId,frmType,frmMaterials,frmLabel,frmRecert,frmTransom,frmTransomW,frmTransomH,frmTransomWireGlass,frmTransomLabel,frmSideLight,frmSideLightW,frmSideLightH,frmSideLightWireGlass,frmSideLightLabel,frmDamage,frmDamageDescr,frmDamageMaterial,frmDamageLabor,frmExtHoles,frmExtHolesDescr,frmExHolesMaterial,frmExtHolesLabor,frmDW,frmDWCost,frmDWDescr,frmDWExtW,frmDWExtH,frmDWExtR,frmDWExtDescr,frmDWExtMaterial,frmDWExtLabor,frmDWCusW,frmDWCusH,frmDWCusR,frmDWCusInstall,frmNotes,frmADA,frmTransomCompl,frmSideLightCompl,frmCoordinator,frmCoordinatorCompl,frmCustomFrameExtension) VALUES (" & _
                dalUtility.Parse(pFrameObj.FacilityId) & "," & _
                dalUtility.Parse(pFrameObj.frmType) & "," & _
                dalUtility.Parse(pFrameObj.frmMaterials) & "," & _
                dalUtility.Parse(pFrameObj.frmLabel) & "," & _
                dalUtility.Parse(pFrameObj.frmRecert) & "," & _
                dalUtility.Parse(pFrameObj.frmTransom) & "," & _
                dalUtility.Parse(pFrameObj.frmTransomW) & "," & _
                dalUtility.Parse(pFrameObj.frmTransomH) & "," & _
                dalUtility.Parse(pFrameObj.frmTransomWireGlass) & "," & _
                dalUtility.Parse(pFrameObj.frmTransomLabel) & "," & _
                dalUtility.Parse(pFrameObj.frmSideLight) & "," & _
                dalUtility.Parse(pFrameObj.frmSideLightW) & "," & _
                dalUtility.Parse(pFrameObj.frmSideLightH) & "," & _
                dalUtility.Parse(pFrameObj.frmSideLightType) & "," & _
                dalUtility.Parse(pFrameObj.frmSideLightLabel) & "," & _
                dalUtility.Parse(pFrameObj.frmDamage) & "," & _
                dalUtility.Parse(pFrameObj.frmDamageDescr) & "," & _
                dalUtility.Parse(pFrameObj.frmDamageMaterial) & "," & _
                dalUtility.Parse(pFrameObj.frmDamageLabor) & "," & _
                dalUtility.Parse(pFrameObj.frmExHoles) & "," & _
                dalUtility.Parse(pFrameObj.frmExHolesDescr) & "," & _
                dalUtility.Parse(pFrameObj.frmExHolesMaterial) & "," & _
                dalUtility.Parse(pFrameObj.frmExHolesLabor) & "," & _
                dalUtility.Parse(pFrameObj.frmDW) & "," & _
                dalUtility.Parse(pFrameObj.frmDWCost) & "," & _
                dalUtility.Parse(pFrameObj.frmDWDescr) & "," & _
                dalUtility.Parse(pFrameObj.frmDWExtW) & "," & _
                dalUtility.Parse(pFrameObj.frmDWExtH) & "," & _
                dalUtility.Parse(pFrameObj.frmDWExtR) & "," & _
                dalUtility.Parse(pFrameObj.frmDWExtDescr) & "," & _
                dalUtility.Parse(pFrameObj.frmDWExtMaterial) & "," & _
                dalUtility.Parse(pFrameObj.frmDWExtLabor) & "," & _
                dalUtility.Parse(pFrameObj.frmDWCusW) & "," & _
                dalUtility.Parse(pFrameObj.frmDWCusH) & "," & _
                dalUtility.Parse(pFrameObj.frmDWCusR) & "," & _
                dalUtility.Parse(pFrameObj.frmDWCusInstall) & "," & _
                dalUtility.Parse(pFrameObj.frmNotes) & "," & _
                dalUtility.Parse(pFrameObj.frmADA) & "," & _
                dalUtility.Parse(pFrameObj.frmTransomCompl) & "," & _
                dalUtility.Parse(pFrameObj.frmSideLightCompl) & "," & _
                dalUtility.Parse(pFrameObj.frmCoordinator) & "," & _
                dalUtility.Parse(pFrameObj.frmCoordinatorCompl) & "," & _
                dalUtility.Parse(pFrameObj.frmCustomFrameExtension) & ")"
            Try
                ' Only execution is inside the Try, so an exception raised while building the
                ' string, including inside dalUtility.Parse, reaches the caller.
                vResult = dalConnectionHandler.ExecuteNonQuery(sql)
            Catch ex As Exception
                LogManager.CreateLog("dalFrameDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
            End Try
        End If
        Return vResult
    End Function

    ''' <summary>
    ''' Overwrites every listed column, FacilityId included, on the row whose FrameId equals
    ''' pFrameObj.FrameId, so properties left at their defaults replace stored values. Returns
    ''' ExecuteNonQuery's result, or 0 on Nothing input or an exception.
    ''' </summary>
    Public Function Update(ByVal pFrameObj As dalFrame) As Integer
        Dim vResult As Integer
        Dim sql As String = ""
        vResult = 0
        If Not pFrameObj Is Nothing Then
            ' Each SET pair names its column beside its property, so order doesn't matter here as
            ' it does in Insert. The frmSideLightWireGlass/frmSideLightType and frmExt/frmEx
            ' pairings must stay as mapped in mMakeRowCurrent. The WHERE value is appended without
            ' dalUtility.Parse, e.g. FrameId 7 ends the text with WHERE FrameId = 7.
            sql = "UPDATE tblFrame SET FacilityId = " & dalUtility.Parse(pFrameObj.FacilityId) & _
            ", frmType = " & dalUtility.Parse(pFrameObj.frmType) & _
            ", frmMaterials = " & dalUtility.Parse(pFrameObj.frmMaterials) & _
            ", frmLabel = " & dalUtility.Parse(pFrameObj.frmLabel) & _
            ", frmRecert = " & dalUtility.Parse(pFrameObj.frmRecert) & _
            ", frmTransom = " & dalUtility.Parse(pFrameObj.frmTransom) & _
            ", frmTransomW = " & dalUtility.Parse(pFrameObj.frmTransomW) & _
            ", frmTransomH = " & dalUtility.Parse(pFrameObj.frmTransomH) & _
            ", frmTransomWireGlass = " & dalUtility.Parse(pFrameObj.frmTransomWireGlass) & _
            ", frmTransomLabel = " & dalUtility.Parse(pFrameObj.frmTransomLabel) & _
            ", frmSideLight = " & dalUtility.Parse(pFrameObj.frmSideLight) & _
            ", frmSideLightW = " & dalUtility.Parse(pFrameObj.frmSideLightW) & _
            ", frmSideLightH = " & dalUtility.Parse(pFrameObj.frmSideLightH) & _
            ", frmSideLightWireGlass = " & dalUtility.Parse(pFrameObj.frmSideLightType) & _
            ", frmSideLightLabel = " & dalUtility.Parse(pFrameObj.frmSideLightLabel) & _
            ", frmDamage = " & dalUtility.Parse(pFrameObj.frmDamage) & _
            ", frmDamageDescr = " & dalUtility.Parse(pFrameObj.frmDamageDescr) & _
            ", frmDamageMaterial = " & dalUtility.Parse(pFrameObj.frmDamageMaterial) & _
            ", frmDamageLabor = " & dalUtility.Parse(pFrameObj.frmDamageLabor) & _
            ", frmExtHoles = " & dalUtility.Parse(pFrameObj.frmExHoles) & _
            ", frmExtHolesDescr = " & dalUtility.Parse(pFrameObj.frmExHolesDescr) & _
            ", frmExHolesMaterial = " & dalUtility.Parse(pFrameObj.frmExHolesMaterial) & _
            ", frmExtHolesLabor = " & dalUtility.Parse(pFrameObj.frmExHolesLabor) & _
            ", frmDW = " & dalUtility.Parse(pFrameObj.frmDW) & _
            ", frmDWCost = " & dalUtility.Parse(pFrameObj.frmDWCost) & _
            ", frmDWDescr = " & dalUtility.Parse(pFrameObj.frmDWDescr) & _
            ", frmDWExtW = " & dalUtility.Parse(pFrameObj.frmDWExtW) & _
            ", frmDWExtH = " & dalUtility.Parse(pFrameObj.frmDWExtH) & _
            ", frmDWExtR = " & dalUtility.Parse(pFrameObj.frmDWExtR) & _
            ", frmDWExtDescr = " & dalUtility.Parse(pFrameObj.frmDWExtDescr) & _
            ", frmDWExtMaterial = " & dalUtility.Parse(pFrameObj.frmDWExtMaterial) & _
            ", frmDWExtLabor = " & dalUtility.Parse(pFrameObj.frmDWExtLabor) & _
            ", frmDWCusW = " & dalUtility.Parse(pFrameObj.frmDWCusW) & _
            ", frmDWCusH = " & dalUtility.Parse(pFrameObj.frmDWCusH) & _
            ", frmDWCusR = " & dalUtility.Parse(pFrameObj.frmDWCusR) & _
            ", frmDWCusInstall = " & dalUtility.Parse(pFrameObj.frmDWCusInstall) & _
            ", frmNotes = " & dalUtility.Parse(pFrameObj.frmNotes) & _
            ", frmADA = " & dalUtility.Parse(pFrameObj.frmADA) & _
            ", frmTransomCompl = " & dalUtility.Parse(pFrameObj.frmTransomCompl) & _
            ", frmSideLightCompl = " & dalUtility.Parse(pFrameObj.frmSideLightCompl) & _
            ", frmCoordinator = " & dalUtility.Parse(pFrameObj.frmCoordinator) & _
            ", frmCoordinatorCompl = " & dalUtility.Parse(pFrameObj.frmCoordinatorCompl) & _
            ", frmCustomFrameExtension = " & dalUtility.Parse(pFrameObj.frmCustomFrameExtension) & _
            "  WHERE FrameId = " & pFrameObj.FrameId
            Try
                vResult = dalConnectionHandler.ExecuteNonQuery(sql)
            Catch ex As Exception
                LogManager.CreateLog("dalFrameDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
            End Try
        End If
        Return vResult
    End Function

    ''' <summary>
    ''' Removes the row whose FrameId matches; no other property is read, so an object holding only
    ''' its id is enough. Returns ExecuteNonQuery's result, or 0 on Nothing input or an exception.
    ''' </summary>
    Public Function Delete(ByVal pFrameObj As dalFrame) As Integer
        Dim vResult As Integer
        Dim sql As String = ""
        vResult = 0
        If Not pFrameObj Is Nothing Then
            sql = "Delete From tblFrame where FrameId = " & pFrameObj.FrameId
            Try
                vResult = dalConnectionHandler.ExecuteNonQuery(sql)
            Catch ex As Exception
                LogManager.CreateLog("dalFrameDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
            End Try
        End If
        Return vResult
    End Function

    ''' <summary>
    ''' Removes every tblFrame row whose FacilityId equals pFrameObj.FacilityId, which may be
    ''' several rows. All other properties, FrameId included, are ignored, and an object whose
    ''' FacilityId was never set sends whatever that property currently holds.
    ''' </summary>
    Public Function DeleteByFacilityId(ByVal pFrameObj As dalFrame) As Integer
        Dim vResult As Integer
        Dim sql As String = ""
        vResult = 0
        If Not pFrameObj Is Nothing Then
            sql = "Delete From tblFrame where FacilityId = " & pFrameObj.FacilityId
            Try
                vResult = dalConnectionHandler.ExecuteNonQuery(sql)
            Catch ex As Exception
                LogManager.CreateLog("dalFrameDA" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
            End Try
        End If
        Return vResult
    End Function


End Class
