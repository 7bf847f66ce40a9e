Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Budget summary report: the header, budget lines and grand total that PreviewForm computed into
''' rptFinalDataHeader, rptFinalData and GrandTotal.
''' </summary>
Public Class Facility_Cost_Report

    Private Sub Facility_Cost_Report_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Built only when PreviewForm has just filled the report tables.
            If PreviewForm.facilitycostreportshow = 1 Then
                Dim ds As New DataSet
                ' Each table is fetched whole and named after its source table in the DataSet.
                For Each table As String In New String() {"rptFinalDataHeader", "rptFinalData", "GrandTotal"}
                    ds.Tables.Add(dalConnectionHandler.ExecuteFetch("SELECT * FROM " & table))
                    ' The table just added is the last one, so Count - 1 picks it.
                    ds.Tables(ds.Tables.Count - 1).TableName = table
                Next
                Dim rpt As New ReportDocument
                ' The report file is looked up in a Reports folder beside the executable.
                rpt.Load(Application.StartupPath & "/Reports/FacilityCostReport.rpt")
                rpt.SetDataSource(ds)
                CrystalReportViewer1.ReportSource = rpt
                ' Once the flag is cleared, reopening the form without a new PreviewForm run binds
                ' no report.
                PreviewForm.facilitycostreportshow = 0
            End If
            ' Runs on every load and uses the first version row. An empty table leaves the label
            ' unchanged.
            Dim version As DataTable = New dalVersionDA().GetAll()
            If Not IsNothing(version) AndAlso version.Rows.Count > 0 Then
                lblVesionMessage.Text = "SurveyApp Current Version : " & version.Rows(0)("number") & " -  Released On " & version.Rows(0)("date")
            End If
        Catch
            ' A failure in the report or in the version lookup shows a message, and the form still
            ' opens.
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub

    Private Sub Facility_Cost_Report_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        AppUtility.ReleaseReport(CrystalReportViewer1)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
