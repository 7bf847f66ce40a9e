' Maps three tables, tblInstallationCost, tblAdjustment and tblAuxHardware, to objects and back
' through the shared dalConnectionHandler, which runs SQL text that these classes build by
' concatenation. Each DA class pairs a private mMakeRowCurrent, which copies a fetched DataRow
' into an entity and skips DBNull columns, with getters that return either a whole DataTable or
' the first matching row as an entity. Insert, Update, Delete and the narrower update methods each
' build one statement, hand it to ExecuteNonQuery and return that integer, or 0 when the object is
' Nothing or the call throws. Errors are logged through LogManager.CreateLog instead of being
' rethrown. The single-row getters also consult the class's own Status before returning.
Imports System.Data.OleDb
Public Class dalInstallationCostDA

    ''' <summary>
    ''' The single-row getters read this flag twice and return Nothing whenever IsOk is false, even
    ''' after a successful fetch. No method in this class assigns it, so its state comes from
    ''' utlStatus itself or from whoever holds this instance.
    ''' </summary>
    Public Status As New utlStatus

    ''' <summary>
    ''' Fills an existing entity in place from one row. id is copied without a DBNull check, so the
    ''' row must carry one. Every other column is copied only when it is not DBNull, so a null Cost
    ''' leaves the entity's default of 0 and a null Description leaves Nothing. Callers invoke this
    ''' outside their Try blocks, so a failed conversion here reaches the caller instead of being
    ''' logged.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pInstallationCost As dalInstallationCost)
        pInstallationCost.id = pRow("id")

        If Not IsDBNull(pRow("Description")) Then
            pInstallationCost.Description = pRow("Description")
        End If

        If Not IsDBNull(pRow("Cost")) Then
            pInstallationCost.Cost = pRow("Cost")
        End If

        If Not IsDBNull(pRow("AssosiacId")) Then
            pInstallationCost.AssosiacId = pRow("AssosiacId")
        End If
        
    End Sub
    ''' <summary>
    ''' Returns every row as a DataTable. When the fetch throws, the error is logged and Nothing is
    ''' returned, so callers must test for Nothing before touching Rows.
    ''' </summary>
    Public Function GetAll() As DataTable
        Dim aResult As DataTable = Nothing

        Try
            Dim sSQL As String = "SELECT * FROM tblInstallationCost"
            aResult = dalConnectionHandler.ExecuteFetch(sSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalInstallationCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try

        Return aResult
    End Function
    ''' <summary>
    ''' Returns the row with this id as an entity. If the fetch throws, it returns Nothing. If no
    ''' row matches, it still returns a new entity with id 0, Description Nothing and Cost 0, so a
    ''' miss is distinguished from a hit only by those defaults.
    ''' </summary>
    Public Function GetById(ByVal pId As Integer) As dalInstallationCost
        Dim aResult As DataTable = Nothing
        Dim aRow As DataRow

        Dim aInstallationCost As New dalInstallationCost
        ' pId is an Integer, so it is appended as a plain number with no quoting. For example, 7
        ' yields "... WHERE id=7".
        Dim sSQL As String = "SELECT * FROM tblInstallationCost WHERE id=" & pId

        Try
            aResult = dalConnectionHandler.ExecuteFetch(sSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalInstallationCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing

        End Try

        If Status.IsOk Then

            ' Only the first row is used. An empty result falls through and leaves
            ' aInstallationCost untouched.
            If aResult.Rows.Count > 0 Then
                aRow = aResult.Rows(0)
                Me.mMakeRowCurrent(aRow, aInstallationCost)
            Else

            End If

        End If

        ' Status is checked again so that the same flag decides between the filled entity and
        ' Nothing.
        If Status.IsOk Then
            Return aInstallationCost
        Else
            Return Nothing
        End If

    End Function
    ''' <summary>
    ''' Looks up by the text key AssosiacId and follows the same flow as GetById: Nothing on an
    ''' exception, a default entity when nothing matches, and only the first row when several share
    ''' the key.
    ''' </summary>
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalInstallationCost
        Dim aResult As DataTable = Nothing
        Dim aRow As DataRow

        Dim aInstallationCost As New dalInstallationCost
        ' The key goes through dalUtility.Parse before concatenation, unlike the integer id in
        ' GetById, because AssosiacId is a String column.
        Dim sSQL As String = "SELECT * FROM tblInstallationCost WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)

        Try
            aResult = dalConnectionHandler.ExecuteFetch(sSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalInstallationCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing

        End Try

        If Status.IsOk Then

            If aResult.Rows.Count > 0 Then
                aRow = aResult.Rows(0)
                Me.mMakeRowCurrent(aRow, aInstallationCost)
            Else

            End If

        End If

        If Status.IsOk Then
            Return aInstallationCost
        Else
            Return Nothing
        End If

    End Function
    ''' <summary>
    ''' Adds a row without supplying id, so the table must assign it. The caller gets back only
    ''' ExecuteNonQuery's result, not the new id. Returns 0 for a Nothing argument or when the
    ''' statement throws.
    ''' </summary>
    Public Function Insert(ByVal pInstallationCostObj As dalInstallationCost) As Integer
        Dim m_SQL As String = ""
        Dim m_ret As Integer = 0

        If Not pInstallationCostObj Is Nothing Then
            ' The column list and the VALUES list are positional. Adding or reordering a column
            ' means changing both in the same order.
            m_SQL = "INSERT INTO tblInstallationCost(Description,Cost,AssosiacId)" _
                & " VALUES (" _
                & dalUtility.Parse(pInstallationCostObj.Description) & "," _
                & dalUtility.Parse(pInstallationCostObj.Cost) & "," _
                & dalUtility.Parse(pInstallationCostObj.AssosiacId) & ")"

            Try
                m_ret = dalConnectionHandler.ExecuteNonQuery(m_SQL)
            Catch ex As Exception
                LogManager.CreateLog("dalInstallationCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If

        Return m_ret
    End Function
    ''' <summary>
    ''' Overwrites Description, Cost and AssosiacId on the row whose id matches. Fields the caller
    ''' never set are written as their defaults. For example, an entity from a missed GetById
    ''' carries Cost 0 and id 0, so it targets id 0.
    ''' </summary>
    Public Function Update(ByVal pInstallationCostObj As dalInstallationCost) As Integer
        Dim m_SQL As String = ""
        Dim m_ret As Integer = 0

        If Not pInstallationCostObj Is Nothing Then

            ' Every value passes through dalUtility.Parse, but the WHERE id is appended directly
            ' because it is an Integer.
            m_SQL = "UPDATE tblInstallationCost SET Description = " & dalUtility.Parse(pInstallationCostObj.Description) & "," _
                & " Cost = " & dalUtility.Parse(pInstallationCostObj.Cost) & "," _
                & " AssosiacId = " & dalUtility.Parse(pInstallationCostObj.AssosiacId) _
                & " WHERE id = " & pInstallationCostObj.id

            Try
                m_ret = dalConnectionHandler.ExecuteNonQuery(m_SQL)
            Catch ex As Exception
                LogManager.CreateLog("dalInstallationCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If

        Return m_ret
    End Function
    ''' <summary>
    ''' Writes only Cost for the row with this id, leaving Description and AssosiacId as stored.
    ''' This is the narrow alternative to Update when only the price changes.
    ''' </summary>
    Public Function UpdateMaterialCost(ByVal pInstallationCostObj As dalInstallationCost) As Integer
        Dim m_SQL As String = ""
        Dim m_ret As Integer = 0

        If Not pInstallationCostObj Is Nothing Then

            m_SQL = "UPDATE tblInstallationCost SET Cost = " & dalUtility.Parse(pInstallationCostObj.Cost) & "  WHERE id = " & pInstallationCostObj.id
            Try
                m_ret = dalConnectionHandler.ExecuteNonQuery(m_SQL)
            Catch ex As Exception
                LogManager.CreateLog("dalInstallationCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If

        Return m_ret
    End Function
    ''' <summary>
    ''' Removes the row by id. Only id is read from the object, so an entity carrying just the id is
    ''' enough. Returns 0 for Nothing or on an exception.
    ''' </summary>
    Public Function Delete(ByVal pInstallationCostObj As dalInstallationCost) As Integer
        Dim m_SQL As String = ""
        Dim m_ret As Integer = 0

        If Not pInstallationCostObj Is Nothing Then
            m_SQL = "Delete From tblInstallationCost where id = " & pInstallationCostObj.id

            Try
                m_ret = dalConnectionHandler.ExecuteNonQuery(m_SQL)
            Catch ex As Exception
                LogManager.CreateLog("dalInstallationCostDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If

        Return m_ret

    End Function
End Class
''' <summary>
''' Holds one tblAdjustment row. Unlike the installation-cost entity, it carries a separate
''' LaborCost and an integer Type, which dalAdjustmentDA uses to filter with GetAllByType and
''' GetByDescription. Each property reads and writes its backing field with no checks.
''' </summary>
Public Class dalAdjustment

    Private mId As Integer
    Private mDescription As String
    Private mCost As Decimal
    Private mLaborCost As Decimal
    Private mAssosiacId As String
    Private mType As Integer

    Public Property id() As Integer
        Get
            Return mId
        End Get
        Set(ByVal Value As Integer)
            mId = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return mDescription
        End Get
        Set(ByVal Value As String)
            mDescription = Value
        End Set
    End Property

    Public Property Cost() As Decimal
        Get
            Return mCost
        End Get
        Set(ByVal Value As Decimal)
            mCost = Value
        End Set
    End Property

    Public Property LaborCost() As Decimal
        Get
            Return mLaborCost
        End Get
        Set(ByVal Value As Decimal)
            mLaborCost = Value
        End Set
    End Property

    Public Property AssosiacId() As String
        Get
            Return mAssosiacId
        End Get
        Set(ByVal Value As String)
            mAssosiacId = Value
        End Set
    End Property

    Public Property Type() As Integer
        Get
            Return mType
        End Get
        Set(ByVal Value As Integer)
            mType = Value
        End Set
    End Property

End Class

Public Class dalAdjustmentDA

    ''' <summary>
    ''' As in the installation-cost class, the getters return Nothing when IsOk is false, and
    ''' nothing in this class changes the flag.
    ''' </summary>
    Public Status As New utlStatus

    ''' <summary>
    ''' Copies id unconditionally and each of the five other columns only when not DBNull. For
    ''' example, a row with LaborCost null and Type 2 leaves LaborCost at 0 and sets Type to 2.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pAdjustment As dalAdjustment)
        pAdjustment.id = pRow("id")

        If Not IsDBNull(pRow("Description")) Then
            pAdjustment.Description = pRow("Description")
        End If

        If Not IsDBNull(pRow("Cost")) Then
            pAdjustment.Cost = pRow("Cost")
        End If

        If Not IsDBNull(pRow("LaborCost")) Then
            pAdjustment.LaborCost = pRow("LaborCost")
        End If

        If Not IsDBNull(pRow("AssosiacId")) Then
            pAdjustment.AssosiacId = pRow("AssosiacId")
        End If

        If Not IsDBNull(pRow("Type")) Then
            pAdjustment.Type = pRow("Type")
        End If
    End Sub

    ''' <summary>
    ''' Returns all adjustments, or Nothing after logging when the fetch throws.
    ''' </summary>
    Public Function GetAll() As DataTable
        Dim aResult As DataTable = Nothing

        Try
            Dim sSQL As String = "SELECT * FROM tblAdjustment"
            aResult = dalConnectionHandler.ExecuteFetch(sSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalAdjustmentDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try

        Return aResult
    End Function
    ''' <summary>
    ''' Same as GetAll but limited to one Type. The integer is appended unquoted, so pType 3 gives
    ''' "... where Type=3". An unmatched type yields an empty table, not Nothing.
    ''' </summary>
    Public Function GetAllByType(ByVal pType As Integer) As DataTable
        Dim aResult As DataTable = Nothing

        Try
            Dim sSQL As String = "SELECT * FROM tblAdjustment where Type=" & pType
            aResult = dalConnectionHandler.ExecuteFetch(sSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalAdjustmentDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try

        Return aResult
    End Function
    ''' <summary>
    ''' Returns Nothing on a fetch exception, a default entity (id 0, Type 0) when no row matches,
    ''' and otherwise the first matching row.
    ''' </summary>
    Public Function GetById(ByVal pId As Integer) As dalAdjustment
        Dim aResult As DataTable = Nothing
        Dim aRow As DataRow

        Dim aAdjustment As New dalAdjustment
        Dim sSQL As String = "SELECT * FROM tblAdjustment WHERE id=" & pId

        Try
            aResult = dalConnectionHandler.ExecuteFetch(sSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalAdjustmentDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing

        End Try

        If Status.IsOk Then

            If aResult.Rows.Count > 0 Then
                aRow = aResult.Rows(0)
                Me.mMakeRowCurrent(aRow, aAdjustment)
            Else

            End If

        End If

        If Status.IsOk Then
            Return aAdjustment
        Else
            Return Nothing
        End If

    End Function
    ''' <summary>
    ''' Matches on the text AssosiacId after dalUtility.Parse. If several adjustments share it, only
    ''' the first row returned is mapped.
    ''' </summary>
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalAdjustment
        Dim aResult As DataTable = Nothing
        Dim aRow As DataRow

        Dim aAdjustment As New dalAdjustment
        Dim sSQL As String = "SELECT * FROM tblAdjustment WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)

        Try
            aResult = dalConnectionHandler.ExecuteFetch(sSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalAdjustmentDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing

        End Try

        If Status.IsOk Then

            If aResult.Rows.Count > 0 Then
                aRow = aResult.Rows(0)
                Me.mMakeRowCurrent(aRow, aAdjustment)
            Else

            End If

        End If

        If Status.IsOk Then
            Return aAdjustment
        Else
            Return Nothing
        End If

    End Function
    ''' <summary>
    ''' Needs both the description and the type to match, so the same description under two types is
    ''' found separately. Only the first match is mapped. A miss yields a default entity, not
    ''' Nothing.
    ''' </summary>
    Public Function GetByDescription(ByVal pDescr As String, ByVal pType As Integer) As dalAdjustment
        Dim aResult As DataTable = Nothing
        Dim aRow As DataRow

        Dim aAdjustment As New dalAdjustment
        ' pDescr passes through dalUtility.Parse, while pType is an Integer and is concatenated
        ' directly.
        Dim sSQL As String = "SELECT * FROM tblAdjustment WHERE Description=" & dalUtility.Parse(pDescr) & " AND Type=" & pType

        Try
            aResult = dalConnectionHandler.ExecuteFetch(sSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalAdjustmentDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing

        End Try

        If Status.IsOk Then

            If aResult.Rows.Count > 0 Then
                aRow = aResult.Rows(0)
                Me.mMakeRowCurrent(aRow, aAdjustment)
            Else

            End If

        End If

        If Status.IsOk Then
            Return aAdjustment
        Else
            Return Nothing
        End If

    End Function
    ''' <summary>
    ''' Column order here is Description, LaborCost, Cost, AssosiacId, Type, and the VALUES list
    ''' follows that order. Swapping LaborCost and Cost in one list but not the other would store
    ''' each amount in the other's column.
    ''' </summary>
    Public Function Insert(ByVal pAdjustmentObj As dalAdjustment) As Integer
        Dim m_SQL As String = ""
        Dim m_ret As Integer = 0

        If Not pAdjustmentObj Is Nothing Then
            m_SQL = "INSERT INTO tblAdjustment(Description,LaborCost,Cost,AssosiacId,Type)" _
                & " VALUES (" _
                & dalUtility.Parse(pAdjustmentObj.Description) & "," _
                & dalUtility.Parse(pAdjustmentObj.LaborCost) & "," _
                & dalUtility.Parse(pAdjustmentObj.Cost) & "," _
                & dalUtility.Parse(pAdjustmentObj.AssosiacId) & "," _
                & dalUtility.Parse(pAdjustmentObj.Type) & ")"

            Try
                m_ret = dalConnectionHandler.ExecuteNonQuery(m_SQL)
            Catch ex As Exception
                LogManager.CreateLog("dalAdjustmentDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If

        Return m_ret
    End Function
    ''' <summary>
    ''' Rewrites all five editable columns of the row with this id. Any property the caller left
    ''' unset is written as its default, for example Type 0.
    ''' </summary>
    Public Function Update(ByVal pAdjustmentObj As dalAdjustment) As Integer
        Dim m_SQL As String = ""
        Dim m_ret As Integer = 0

        If Not pAdjustmentObj Is Nothing Then

            m_SQL = "UPDATE tblAdjustment SET Description = " & dalUtility.Parse(pAdjustmentObj.Description) & "," _
                & " LaborCost = " & dalUtility.Parse(pAdjustmentObj.LaborCost) & "," _
                & " Cost = " & dalUtility.Parse(pAdjustmentObj.Cost) & "," _
                & " AssosiacId = " & dalUtility.Parse(pAdjustmentObj.AssosiacId) & "," _
                & " Type = " & dalUtility.Parse(pAdjustmentObj.Type) & "  WHERE id = " & pAdjustmentObj.id
            Try
                m_ret = dalConnectionHandler.ExecuteNonQuery(m_SQL)
            Catch ex As Exception
                LogManager.CreateLog("dalAdjustmentDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If

        Return m_ret
    End Function
    ''' <summary>
    ''' Updates both money columns, LaborCost and Cost, by id and leaves Description, AssosiacId and
    ''' Type unchanged. The installation-cost and aux-hardware versions of this method write Cost
    ''' only.
    ''' </summary>
    Public Function UpdateMaterialCost(ByVal pAdjustmentObj As dalAdjustment) As Integer
        Dim m_SQL As String = ""
        Dim m_ret As Integer = 0

        If Not pAdjustmentObj Is Nothing Then

            m_SQL = "UPDATE tblAdjustment SET LaborCost = " & dalUtility.Parse(pAdjustmentObj.LaborCost) & "," _
                & " Cost = " & dalUtility.Parse(pAdjustmentObj.Cost) & "  WHERE id = " & pAdjustmentObj.id
            Try
                m_ret = dalConnectionHandler.ExecuteNonQuery(m_SQL)
            Catch ex As Exception
                LogManager.CreateLog("dalAdjustmentDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If

        Return m_ret
    End Function
    ''' <summary>
    ''' Removes one adjustment by id. Returns 0 when the object is Nothing or the statement throws.
    ''' </summary>
    Public Function Delete(ByVal pAdjustmentObj As dalAdjustment) As Integer
        Dim m_SQL As String = ""
        Dim m_ret As Integer = 0

        If Not pAdjustmentObj Is Nothing Then
            m_SQL = "Delete From tblAdjustment where id = " & pAdjustmentObj.id

            Try
                m_ret = dalConnectionHandler.ExecuteNonQuery(m_SQL)
            Catch ex As Exception
                LogManager.CreateLog("dalAdjustmentDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If

        Return m_ret
    End Function

End Class
''' <summary>
''' Holds one tblAuxHardware row. Its key property is named ID and its labor amount Labor, and
''' dalAuxHardwareDA reads the columns under those same names. Properties store values without
''' validation.
''' </summary>
Public Class dalAuxHardware

    Private mId As Integer
    Private mDescription As String
    Private mCost As Decimal
    Private mLabor As Decimal
    Private mAssosiacId As String

    Public Property ID() As Integer
        Get
            Return mId
        End Get
        Set(ByVal Value As Integer)
            mId = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return mDescription
        End Get
        Set(ByVal Value As String)
            mDescription = Value
        End Set
    End Property

    Public Property Cost() As Decimal
        Get
            Return mCost
        End Get
        Set(ByVal Value As Decimal)
            mCost = Value
        End Set
    End Property

    Public Property Labor() As Decimal
        Get
            Return mLabor
        End Get
        Set(ByVal Value As Decimal)
            mLabor = Value
        End Set
    End Property

    Public Property AssosiacId() As String
        Get
            Return mAssosiacId
        End Get
        Set(ByVal Value As String)
            mAssosiacId = Value
        End Set
    End Property

End Class

Public Class dalAuxHardwareDA

    ''' <summary>
    ''' Read by the three single-row getters, which return Nothing when IsOk is false. It is not set
    ''' anywhere in this class.
    ''' </summary>
    Public Status As New utlStatus

    ''' <summary>
    ''' Reads the key from column "ID" with no DBNull check and copies the other four columns only
    ''' when present. A null Labor, for example, leaves the entity's Labor at 0.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pAuxHardware As dalAuxHardware)
        pAuxHardware.ID = pRow("ID")

        If Not IsDBNull(pRow("Description")) Then
            pAuxHardware.Description = pRow("Description")
        End If

        If Not IsDBNull(pRow("Cost")) Then
            pAuxHardware.Cost = pRow("Cost")
        End If

        If Not IsDBNull(pRow("Labor")) Then
            pAuxHardware.Labor = pRow("Labor")
        End If

        If Not IsDBNull(pRow("AssosiacId")) Then
            pAuxHardware.AssosiacId = pRow("AssosiacId")
        End If

    End Sub

    ''' <summary>
    ''' Returns the full table, or Nothing after logging on an exception.
    ''' </summary>
    Public Function GetAll() As DataTable
        Dim aResult As DataTable = Nothing

        Try
            Dim sSQL As String = "SELECT * FROM tblAuxHardware"
            aResult = dalConnectionHandler.ExecuteFetch(sSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalAuxHardwareDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try

        Return aResult
    End Function
    ''' <summary>
    ''' Matches on ID. It returns a default entity (ID 0) when nothing matches and Nothing when the
    ''' fetch throws or Status is not OK.
    ''' </summary>
    Public Function GetById(ByVal pId As Integer) As dalAuxHardware
        Dim aResult As DataTable = Nothing
        Dim aRow As DataRow

        Dim aAuxHardware As New dalAuxHardware
        Dim sSQL As String = "SELECT * FROM tblAuxHardware WHERE ID=" & pId

        Try
            aResult = dalConnectionHandler.ExecuteFetch(sSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalAuxHardwareDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing

        End Try

        If Status.IsOk Then

            If aResult.Rows.Count > 0 Then
                aRow = aResult.Rows(0)
                Me.mMakeRowCurrent(aRow, aAuxHardware)
            Else

            End If

        End If

        If Status.IsOk Then
            Return aAuxHardware
        Else
            Return Nothing
        End If

    End Function
    ''' <summary>
    ''' Selects by AssosiacId. In this class that key also drives UpdateByAssosiacId and Delete, so
    ''' it is the identifier used most for writes.
    ''' </summary>
    Public Function GetByAssosiacId(ByVal pAssosiacId As String) As dalAuxHardware
        Dim aResult As DataTable = Nothing
        Dim aRow As DataRow

        Dim aAuxHardware As New dalAuxHardware
        Dim sSQL As String = "SELECT * FROM tblAuxHardware WHERE AssosiacId=" & dalUtility.Parse(pAssosiacId)

        Try
            aResult = dalConnectionHandler.ExecuteFetch(sSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalAuxHardwareDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing

        End Try

        If Status.IsOk Then

            If aResult.Rows.Count > 0 Then
                aRow = aResult.Rows(0)
                Me.mMakeRowCurrent(aRow, aAuxHardware)
            Else

            End If

        End If

        If Status.IsOk Then
            Return aAuxHardware
        Else
            Return Nothing
        End If

    End Function
    ''' <summary>
    ''' The argument, though named pAssosiacId, is compared with the Description column. Only the
    ''' first row with that exact description is mapped, and a miss gives a default entity.
    ''' </summary>
    Public Function GetByDescription(ByVal pAssosiacId As String) As dalAuxHardware
        Dim aResult As DataTable = Nothing
        Dim aRow As DataRow

        Dim aAuxHardware As New dalAuxHardware
        Dim sSQL As String = "SELECT * FROM tblAuxHardware WHERE Description=" & dalUtility.Parse(pAssosiacId)

        Try
            aResult = dalConnectionHandler.ExecuteFetch(sSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalAuxHardwareDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            Return Nothing

        End Try

        If Status.IsOk Then

            If aResult.Rows.Count > 0 Then
                aRow = aResult.Rows(0)
                Me.mMakeRowCurrent(aRow, aAuxHardware)
            Else

            End If

        End If

        If Status.IsOk Then
            Return aAuxHardware
        Else
            Return Nothing
        End If

    End Function
    ''' <summary>
    ''' Inserts Description, Cost, Labor and AssosiacId in that positional order, leaving ID to the
    ''' table. Returns 0 for Nothing or on failure.
    ''' </summary>
    Public Function Insert(ByVal pAuxHardwareObj As dalAuxHardware) As Integer
        Dim m_SQL As String = ""
        Dim m_ret As Integer = 0

        If Not pAuxHardwareObj Is Nothing Then
            m_SQL = "INSERT INTO tblAuxHardware(Description,Cost,Labor,AssosiacId)" _
                & " VALUES (" _
                & dalUtility.Parse(pAuxHardwareObj.Description) & "," _
                & dalUtility.Parse(pAuxHardwareObj.Cost) & "," _
                & dalUtility.Parse(pAuxHardwareObj.Labor) & "," _
                & dalUtility.Parse(pAuxHardwareObj.AssosiacId) & ")"

            Try
                m_ret = dalConnectionHandler.ExecuteNonQuery(m_SQL)
            Catch ex As Exception
                LogManager.CreateLog("dalAuxHardwareDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If

        Return m_ret
    End Function
    ''' <summary>
    ''' Rewrites all four editable columns for the row whose ID matches. Unset properties overwrite
    ''' stored values with defaults.
    ''' </summary>
    Public Function Update(ByVal pAuxHardwareObj As dalAuxHardware) As Integer
        Dim m_SQL As String = ""
        Dim m_ret As Integer = 0

        If Not pAuxHardwareObj Is Nothing Then

            m_SQL = "UPDATE tblAuxHardware SET Description = " & dalUtility.Parse(pAuxHardwareObj.Description) & "," _
                & " Cost = " & dalUtility.Parse(pAuxHardwareObj.Cost) & "," _
                & " Labor = " & dalUtility.Parse(pAuxHardwareObj.Labor) & "," _
                & " AssosiacId = " & dalUtility.Parse(pAuxHardwareObj.AssosiacId) _
                & " WHERE ID = " & pAuxHardwareObj.ID
            Try
                m_ret = dalConnectionHandler.ExecuteNonQuery(m_SQL)
            Catch ex As Exception
                LogManager.CreateLog("dalAuxHardwareDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If

        Return m_ret
    End Function
    ''' <summary>
    ''' Changes only Cost for the given ID. Labor has its own method, UpdateLaborCost, so the two
    ''' amounts can be changed independently.
    ''' </summary>
    Public Function UpdateMaterialCost(ByVal pAuxHardwareObj As dalAuxHardware) As Integer
        Dim m_SQL As String = ""
        Dim m_ret As Integer = 0

        If Not pAuxHardwareObj Is Nothing Then

            m_SQL = "UPDATE tblAuxHardware SET Cost = " & dalUtility.Parse(pAuxHardwareObj.Cost) & "  WHERE ID = " & pAuxHardwareObj.ID
            Try
                m_ret = dalConnectionHandler.ExecuteNonQuery(m_SQL)
            Catch ex As Exception
                LogManager.CreateLog("dalAuxHardwareDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If

        Return m_ret
    End Function
    ''' <summary>
    ''' Changes only Labor for the given ID, leaving Cost and the other columns as stored.
    ''' </summary>
    Public Function UpdateLaborCost(ByVal pAuxHardwareObj As dalAuxHardware) As Integer
        Dim m_SQL As String = ""
        Dim m_ret As Integer = 0

        If Not pAuxHardwareObj Is Nothing Then

            m_SQL = "UPDATE tblAuxHardware SET Labor = " & dalUtility.Parse(pAuxHardwareObj.Labor) & "  WHERE ID = " & pAuxHardwareObj.ID
            Try
                m_ret = dalConnectionHandler.ExecuteNonQuery(m_SQL)
            Catch ex As Exception
                LogManager.CreateLog("dalAuxHardwareDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If

        Return m_ret
    End Function
    ''' <summary>
    ''' Unlike Update, this targets rows by AssosiacId rather than ID. Every row sharing that key
    ''' receives the same Description, Cost and Labor, and ExecuteNonQuery's result reflects all of
    ''' them.
    ''' </summary>
    Public Function UpdateByAssosiacId(ByVal pAuxHardwareObj As dalAuxHardware) As Integer
        Dim m_SQL As String = ""
        Dim m_ret As Integer = 0

        If Not pAuxHardwareObj Is Nothing Then

            m_SQL = "UPDATE tblAuxHardware SET Description = " & dalUtility.Parse(pAuxHardwareObj.Description) & "," _
                & " Cost = " & dalUtility.Parse(pAuxHardwareObj.Cost) & "," _
                & " Labor = " & dalUtility.Parse(pAuxHardwareObj.Labor) _
                & "  WHERE AssosiacId = " & dalUtility.Parse(pAuxHardwareObj.AssosiacId)
            Try
                m_ret = dalConnectionHandler.ExecuteNonQuery(m_SQL)
            Catch ex As Exception
                LogManager.CreateLog("dalAuxHardwareDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If

        Return m_ret
    End Function
    ''' <summary>
    ''' Deletes by AssosiacId, not by ID, so every aux-hardware row with the same AssosiacId is
    ''' removed together, and the object's ID is ignored. Returns 0 for Nothing or after a logged
    ''' exception.
    ''' </summary>
    Public Function Delete(ByVal pAuxHardwareObj As dalAuxHardware) As Integer
        Dim m_SQL As String = ""
        Dim m_ret As Integer = 0

        If Not pAuxHardwareObj Is Nothing Then
            m_SQL = "Delete From tblAuxHardware where AssosiacId = " & dalUtility.Parse(pAuxHardwareObj.AssosiacId)

            Try
                m_ret = dalConnectionHandler.ExecuteNonQuery(m_SQL)
            Catch ex As Exception
                LogManager.CreateLog("dalAuxHardwareDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try

        End If

        Return m_ret
    End Function

End Class
