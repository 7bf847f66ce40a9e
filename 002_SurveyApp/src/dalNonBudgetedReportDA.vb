''' <summary>
''' Reads and writes rows of tblNonBudgetedReport using SQL text built by string concatenation and
''' run through dalConnectionHandler. dalNonBudgetReport is a plain holder for Id, Section, Item and
''' Description. dalNonBudgetReportDA can fetch every row as a DataTable, fetch the first row for a
''' Section into a holder through mMakeRowCurrent, insert one holder, or delete every row. Each data
''' method catches any exception and sends the message and stack trace to CreateLog, so failure
''' shows only in the return value: Nothing for the fetches and 0 for the row-count methods.
''' </summary>
Public Class dalNonBudgetReport

#Region "Private Variables Region"
    Private mId As Integer
    Private mSection As String
    Private mItem As String
    Private mDescription As String

#End Region

#Region "Public Property Region"
    Public Property Id() As Integer
        Get
            Return mId
        End Get
        Set(ByVal value As Integer)
            mId = value
        End Set
    End Property

    Public Property Section() As String
        Get
            Return mSection
        End Get
        Set(ByVal value As String)
            mSection = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return mDescription
        End Get
        Set(ByVal value As String)
            mDescription = value
        End Set
    End Property

    Public Property Item() As String
        Get
            Return mItem
        End Get
        Set(ByVal value As String)
            mItem = value
        End Set
    End Property

#End Region

#Region "Constructor Region"
    Public Sub New()

    End Sub
#End Region

End Class

Public Class dalNonBudgetReportDA
    ''' <summary>
    ''' GetByAssosiacId reads this to choose between returning the holder and returning Nothing. No
    ''' method in this class changes it, so its value comes from utlStatus's initial state and from
    ''' any outside code that sets this public field.
    ''' </summary>
    Public Status As New utlStatus

#Region "Private Methods Region"
    ''' <summary>
    ''' Copies Section, Description and Item from the row into pObj. A column that is DBNull is
    ''' skipped, so that property keeps its earlier value, which is Nothing on a new holder. Id is
    ''' never copied, so a holder filled here always reports Id 0.
    ''' </summary>
    Private Sub mMakeRowCurrent(ByVal pRow As DataRow, ByRef pObj As dalNonBudgetReport)
        If Not IsDBNull(pRow("Section")) Then
            pObj.Section = CType(pRow("Section"), String)
        End If
        If Not IsDBNull(pRow("Description")) Then
            pObj.Description = CType(pRow("Description"), String)
        End If
        If Not IsDBNull(pRow("Item")) Then
            pObj.Item = CType(pRow("Item"), String)
        End If
    End Sub
#End Region

#Region "GetALL"
    Public Function GetAll() As DataTable
        Dim oTable As DataTable = Nothing
        Dim sSelect As String = "SELECT * FROM tblNonBudgetedReport"
        Try
            oTable = dalConnectionHandler.ExecuteFetch(sSelect)
        Catch ex As Exception
            CreateLog("dalNonBudgetReportDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try
        Return oTable
    End Function
#End Region

#Region "GetByAssociacId"
    Public Function GetByAssosiacId(ByVal pSection As String) As dalNonBudgetReport
        Dim oTable As DataTable = Nothing
        Dim sSelect As String = "SELECT * FROM tblNonBudgetedReport WHERE Section=" & Parse(pSection)
        Dim oRow As DataRow
        Dim oReturnObj As New dalNonBudgetReport
        Try
            oTable = dalConnectionHandler.ExecuteFetch(sSelect)
        Catch ex As Exception
            CreateLog("dalNonBudgetReportDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            ' If ExecuteFetch throws, the method returns here before Status is checked.
            Return Nothing
        End Try
        If Status.IsOk Then
            ' With no matching row the holder stays blank (Nothing strings, Id 0) and is still
            ' returned while Status is ok. So a blank object, not Nothing, means no match. If
            ' several rows match, only the first in table order is used.
            If oTable.Rows.Count > 0 Then
                oRow = oTable.Rows(0)
                mMakeRowCurrent(oRow, oReturnObj)
            End If
        End If
        If Status.IsOk Then
            Return oReturnObj
        Else
            Return Nothing
        End If
    End Function
#End Region

    Public Function Insert(ByVal pNonBudgetedReportObj As dalNonBudgetReport) As Integer
        Dim sSQL As String = ""
        Dim iRowsAffected As Integer = 0
        ' A Nothing argument skips the statement and returns 0, the same value a logged failure
        ' gives.
        If pNonBudgetedReportObj Is Nothing = False Then
            sSQL = "INSERT INTO tblNonBudgetedReport" & _
                            " ([Section],[Item],[Description])" & _
                            " VALUES (" & _
                             Parse(pNonBudgetedReportObj.Section) & "," & _
                             Parse(pNonBudgetedReportObj.Item) & "," & _
                             Parse(pNonBudgetedReportObj.Description) & _
                           ")"

            Try
                iRowsAffected = dalConnectionHandler.ExecuteNonQuery(sSQL)
            Catch ex As Exception
                CreateLog("dalNonBudgetReportDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            End Try
        End If

        Return iRowsAffected
    End Function

    Public Function DeleteAll() As Integer
        Dim sSQL As String = ""
        Dim iRowsAffected As Integer = 0
        sSQL = "Delete * From tblNonBudgetedReport"
        Try
            iRowsAffected = dalConnectionHandler.ExecuteNonQuery(sSQL)
        Catch ex As Exception
            CreateLog("dalNonBudgetReportDA" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
        End Try

        Return iRowsAffected
    End Function
End Class
