Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Office report: the rows PreviewForm wrote to tblOfficeReport for the checked openings.
''' </summary>
Public Class Office_Report

    Private Sub Office_Report_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Built only when PreviewForm has just filled tblOfficeReport.
            If PreviewForm.officereportshow = 1 Then
                ' The new table is renamed tblOfficeReport before binding, so SetDataSource
                ' receives it under that name.
                Dim ds As New DataSet
                ds.Tables.Add(New dalOfficeReportDA().GetAll())
                ds.Tables(0).TableName = "tblOfficeReport"
                Dim rpt As New ReportDocument
                ' The report file is loaded from a Reports folder under the program's startup
                ' path.
                rpt.Load(Application.StartupPath & "/Reports/OfficeReport.rpt")
                rpt.SetDataSource(ds)
                CrystalReportViewer1.ReportSource = rpt
                ' Resetting the flag means a later opening shows no data until PreviewForm sets it
                ' to 1 again.
                PreviewForm.officereportshow = 0
            End If
            ' The version line is filled whether or not a report was built, and only the first
            ' tblVersion row is used.
            Dim version As DataTable = New dalVersionDA().GetAll()
            If Not IsNothing(version) AndAlso version.Rows.Count > 0 Then
                lblVesionMessage.Text = "SurveyApp Current Version : " & version.Rows(0)("number") & " -  Released On " & version.Rows(0)("date")
            End If
        Catch
            ' Any failure shows the error number and text, and the form stays open.
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub

    Private Sub Office_Report_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        AppUtility.ReleaseReport(CrystalReportViewer1)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
