''' <summary>
''' Data access for the tblDBPath table: reads all rows as a DataTable, loads one row by Id into a
''' dalDBPath, and inserts, updates or deletes rows built from a dalDBPath's Description, Path and
''' Id. Each method builds an SQL string and hands it to dalConnectionHandler, which runs it. Any
''' exception is caught and written through LogManager, so callers see failure only as Nothing or a
''' row count of 0. GetById also checks the shared Status object before returning its result, and
''' mMakeRowCurrent is the single place where row columns are copied onto the object.
''' </summary>
Public Class dalDBPathDA
    Public Status As utlStatus = New utlStatus

    'mMakeRowCurrent
    'Purpose:   Converts contents of current row to the object passed
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pDBPath As dalDBPath)

        ' Id is read without a DBNull check, so the row must carry an Id; a null Description or
        ' Path is skipped and leaves whatever value the object already had.
        pDBPath.Id = pRow.Item("Id")
        If Not IsDBNull(pRow.Item("Description")) Then pDBPath.Description = pRow.Item("Description")
        If Not IsDBNull(pRow.Item("Path")) Then pDBPath.Path = pRow.Item("Path")

    End Sub

    'GetAll
    'Purpose:   Fetches all the records from the table and returns as a datatable (Optimistic Concurrency)
    Public Function GetAll() As DataTable
        Dim dt As DataTable = Nothing
        ' If the fetch throws, dt stays Nothing and that is what the caller receives, so callers
        ' must test for Nothing before touching Rows.
        Dim strSQL As String = "SELECT * FROM tblDBPath"
        Try
            dt = dalConnectionHandler.ExecuteFetch(strSQL)
        Catch ex As Exception
            ' The class name at the front of the log entry tells which data-access class failed;
            ' the same prefix is used in every catch here.
            LogManager.CreateLog("dalDBPathDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
        Return dt
    End Function

    'GetById
    'Purpose:   Gets the record from the table that matches to the Id passed and returns a dufaultDBPath Object
    Public Function GetById(ByVal pId As Integer) As dalDBPath
        Dim dt As DataTable = Nothing
        Dim dr As DataRow
        Dim dbPath As New dalDBPath
        ' pId is an Integer, so it is written into the WHERE clause as a bare number, e.g. 7 gives
        ' "WHERE Id=7".
        Dim strSQL As String = "SELECT * FROM tblDBPath WHERE Id=" & pId

        Try
            ' Any exception here is logged and Nothing is returned.
            dt = dalConnectionHandler.ExecuteFetch(strSQL)
        Catch ex As Exception
            LogManager.CreateLog("dalDBPathDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            ' Returning here also skips the Status checks below, so a failed fetch always gives
            ' Nothing.
            Return Nothing
        End Try

        If Status.IsOk Then
            ' An empty result is not treated as an error; only the first row is used if more than
            ' one comes back.
            If dt.Rows.Count > 0 Then
                dr = dt.Rows(0)
                'Make it as the current record
                mMakeRowCurrent(dr, dbPath)
            Else
                'No records were available (Not necessarily failure)
            End If
        End If

        If (Me.Status.IsOk) Then
            ' When no row matched, this is the newly constructed dalDBPath with its default
            ' values, not Nothing, so callers cannot tell "not found" from Nothing alone.
            Return dbPath
        Else
            Return Nothing
        End If
    End Function

    'Insert
    'Purpose:   Inserts the dalDBPath object to the table, returns number of rows affected
    Public Function Insert(ByVal pDBPathObj As dalDBPath) As Integer
        Dim strSQL As String = ""
        Dim intNoOfRows As Integer = 0

        ' A Nothing argument skips the statement and returns 0, the same value a failed insert
        ' returns.
        If Not pDBPathObj Is Nothing Then
            ' Id is left out of the column list, so the database supplies it; each text value goes
            ' through dalUtility.Parse before being placed in the VALUES list.
            strSQL = "INSERT INTO tblDBPath(" & _
            "Description,Path" & _
            ") VALUES (" & _
                dalUtility.Parse(pDBPathObj.Description) & "," & _
                dalUtility.Parse(pDBPathObj.Path) & ")"

            Try
                ' intNoOfRows keeps its starting 0 if ExecuteNonQuery throws, so 0 means either
                ' nothing inserted or an error that was logged.
                intNoOfRows = dalConnectionHandler.ExecuteNonQuery(strSQL)
            Catch ex As Exception
                LogManager.CreateLog("dalDBPathDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return intNoOfRows

    End Function

    'Update
    'Purpose:   Updates the dalDBPath object to the table, return number of rows affected
    Public Function Update(ByVal pDBPathObj As dalDBPath) As Integer
        Dim strSQL As String = ""
        Dim intNoOfRows As Integer = 0

        If Not pDBPathObj Is Nothing Then
            ' Both Description and Path are written on every update, and the row is chosen only by
            ' the object's Id.
            strSQL = "UPDATE tblDBPath SET " & _
                        "Description = " & dalUtility.Parse(pDBPathObj.Description) & _
                        ", Path = " & dalUtility.Parse(pDBPathObj.Path) & _
                    "WHERE Id = " & pDBPathObj.Id
            Try
                ' The affected-row count lets callers spot an Id with no row: it comes back as 0
                ' without an exception.
                intNoOfRows = dalConnectionHandler.ExecuteNonQuery(strSQL)
            Catch ex As Exception
                LogManager.CreateLog("dalDBPathDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        Return intNoOfRows
    End Function

    ' Delete
    ' Purpose : To Delete the records from the table ( Optimistic)
    Public Function Delete(ByVal pDBPathObj As dalDBPath) As Integer
        Dim strSql As String = ""
        Dim intNoOfRows As Integer = 0
        If Not pDBPathObj Is Nothing Then
            ' Only Id is used to pick the row; Description and Path on the object have no effect
            ' on what is deleted.
            strSql = "Delete From tblDBPath where Id = " & pDBPathObj.Id
            Try
                intNoOfRows = dalConnectionHandler.ExecuteNonQuery(strSql)
            Catch ex As Exception
                LogManager.CreateLog("dalDBPathDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If
        ' Returns the number of rows removed, or 0 for a Nothing argument, a missing Id or a
        ' logged error.
        Return intNoOfRows
    End Function
End Class

''' <summary>
''' Holds one facility record's values in private fields exposed through read/write properties, with
''' no checks or logic in any accessor.
''' </summary>
Public Class dalFacility
#Region "Local Variables"
    ''' <summary>
    ''' Stored as Decimal although the FacilityId property reads and writes it as Integer.
    ''' </summary>
    Private mId As Decimal
    Private mLine As Decimal
    Private mLPID As String
    Private mFacility As String
    Private mFacilityName As String
    Private mCompanyName As String
    Private mBuildingName As String
    Private mBuilding As String
    Private mFloor As String
    Private mDoor As Integer
    Private mDoorAplha As String
    Private mDoorName As String
    Private mCreatedDate As Date
    Private mAssosiacId As String
    Private mUserId As Integer
    Private mFirstName As String
    Private mLastName As String
    Private mWing As String
    Private mPhaseId As Integer
#End Region

#Region "Properties"
    ''' <summary>
    ''' Each get converts the Decimal field to Integer and each set widens the Integer back to
    ''' Decimal.
    ''' </summary>
    Public Property FacilityId() As Integer
        Get
            Return mId
        End Get
        Set(ByVal Value As Integer)
            mId = Value
        End Set
    End Property
    Public Property UserId() As Integer
        Get
            Return mUserId
        End Get
        Set(ByVal Value As Integer)
            mUserId = Value
        End Set
    End Property
    Public Property FirstName() As String
        Get
            Return mFirstName
        End Get
        Set(ByVal Value As String)
            mFirstName = Value
        End Set
    End Property
    Public Property LastName() As String
        Get
            Return mLastName
        End Get
        Set(ByVal Value As String)
            mLastName = Value
        End Set
    End Property
    Public Property Wing() As String
        Get
            Return mWing
        End Get
        Set(ByVal Value As String)
            mWing = Value
        End Set
    End Property
    Public Property Line() As Decimal
        Get
            Return mLine
        End Get
        Set(ByVal Value As Decimal)
            mLine = Value
        End Set
    End Property
    Public Property LPID() As String
        Get
            Return mLPID
        End Get
        Set(ByVal Value As String)
            mLPID = Value
        End Set
    End Property
    Public Property Facility() As String
        Get
            Return mFacility
        End Get
        Set(ByVal Value As String)
            mFacility = Value
        End Set
    End Property
    Public Property CompanyName() As String
        Get
            Return mCompanyName
        End Get
        Set(ByVal Value As String)
            mCompanyName = Value
        End Set
    End Property
    Public Property FacilityName() As String
        Get
            Return mFacilityName
        End Get
        Set(ByVal Value As String)
            mFacilityName = Value
        End Set
    End Property
    Public Property BuildingName() As String
        Get
            Return mBuildingName
        End Get
        Set(ByVal Value As String)
            mBuildingName = Value
        End Set
    End Property
    Public Property Building() As String
        Get
            Return mBuilding
        End Get
        Set(ByVal Value As String)
            mBuilding = Value
        End Set
    End Property
    Public Property Floor() As String
        Get
            Return mFloor
        End Get
        Set(ByVal Value As String)
            mFloor = Value
        End Set
    End Property
    Public Property Door() As Integer
        Get
            Return mDoor
        End Get
        Set(ByVal Value As Integer)
            mDoor = Value
        End Set
    End Property
    ''' <summary>
    ''' Backed by the field mDoorAplha, spelled as it stands.
    ''' </summary>
    Public Property DoorAlpha() As String
        Get
            Return mDoorAplha
        End Get
        Set(ByVal Value As String)
            mDoorAplha = Value
        End Set
    End Property
    Public Property DoorName() As String
        Get
            Return mDoorName
        End Get
        Set(ByVal Value As String)
            mDoorName = Value
        End Set
    End Property
    Public Property CreatedDate() As Date
        Get
            Return mCreatedDate
        End Get
        Set(ByVal Value As Date)
            mCreatedDate = Value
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
    Public Property PhaseId() As Integer
        Get
            Return mPhaseId
        End Get
        Set(ByVal Value As Integer)
            mPhaseId = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Nothing is initialised here, so strings start as Nothing, numbers as 0 and CreatedDate as
    ''' Date.MinValue.
    ''' </summary>
    Public Sub New()
    End Sub
End Class
