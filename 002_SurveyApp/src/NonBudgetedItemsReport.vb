' Shows the non-budgeted items Crystal report in a viewer. On load it reads the version number and
' release date for a label, loads the .rpt file from the Reports folder under the startup path,
' binds it to every row of tblNonBudgetedReport and displays it. The viewer's toolbar and zoom are
' set in the viewer's own Load handler. Closing the form passes the viewer to
' AppUtility.ReleaseReport.
Imports System.Data.OleDb
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports DALSync
Public Class NonBudgetedItemsReport

#Region "Variables"
    Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.SurveyDataConnectionString)
    Dim appPath As String = Application.StartupPath
    Dim str As String
    Dim cmd As OleDbCommand
    Dim dr As OleDbDataReader
    Dim id As Integer
    Dim revisionNumber As Integer
    Dim revisionDate As DateTime
    Dim st As String
    Dim versionId As String
    Dim releasedDate As String
    Dim report As ReportDocument
#End Region

    Private Sub NonBudgetedItemsReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            report = New ReportDocument
            Dim versionDT As New DataTable
            Dim versionDa As New dalVersionDA
            Dim revisionDT As New DataTable
            Dim revisionNumberDA As New dalRevisionNumberDA
            versionDT = versionDa.GetAll
            ' Only the first row is read; if GetAll returns Nothing or no rows, versionId and
            ' releasedDate stay Nothing and the label shows blank values.
            If Not IsNothing(versionDT) Then
                If versionDT.Rows.Count > 0 Then
                    versionId = CStr(versionDT.Rows(0).Item("number"))
                    releasedDate = CStr(versionDT.Rows(0).Item("date"))
                End If
            End If
            lblVesionMessage.Text = "SurveyApp Current Vesion : " & versionId & "   Released On " & releasedDate
            ' The path is relative to the startup folder, so the .rpt file must ship in a Reports
            ' subfolder beside the executable.
            report.Load(appPath & "/Reports/NonBudgetedItemReport.rpt")
            report.SetDataSource(dalConnectionHandler.ExecuteFetchDS("SELECT * FROM tblNonBudgetedReport"))
            CrystalReportViewer1.ReportSource = report
            CrystalReportViewer1.RefreshReport()
        Catch
            MsgBox(Err.Number & Err.Description)
            ' After any failure, a partly set up report is detached from the viewer before it is
            ' closed and disposed, so the viewer does not hold a disposed document.
            If report IsNot Nothing Then
                CrystalReportViewer1.ReportSource = Nothing
                report.Close()
                report.Dispose()
                report = Nothing
            End If
        End Try

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub NonBudgetedItemsReport_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        AppUtility.ReleaseReport(CrystalReportViewer1)
    End Sub

    Private Sub CrystalReportViewer1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CrystalReportViewer1.Load
        Try
            With CrystalReportViewer1
                .ShowExportButton = False
                .ShowGroupTreeButton = False
                .ShowGotoPageButton = True
                .ShowTextSearchButton = True
                .ShowPageNavigateButtons = True
                .Zoom(200)

            End With
        Catch
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub


End Class
