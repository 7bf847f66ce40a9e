' Shows the rows of tblFacilityReport in a Crystal Reports viewer, with a caption giving the
' application version. On form load, if PreviewForm's flag is 1, it fetches the table into a
' DataSet and binds it to the NCFacilityReports.rpt template from the Reports folder under the
' startup path. It then shrinks door pictures to zero size when AppUtility says that door type is
' absent, and clears the flag. A separate step reads the version row for the caption. Closing the
' form passes the viewer to AppUtility.ReleaseReport.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Threading.Thread
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Public Class Facility_Report

    Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.SurveyDataConnectionString)
    Dim str As String
    Dim cmd As OleDbCommand
    Dim dr As OleDbDataReader
    Dim id As Integer
    Dim revisionNumber As Integer
    Dim revisionDate As Date
    Dim st As String

    Dim versionId As String
    Dim releasedDate As String

    ''' <summary>
    ''' Sets up the viewer toolbar: export and group tree are hidden, while paging and text search
    ''' are shown. The report opens at 200% zoom. Any error appears as a message box with the error
    ''' number and description.
    ''' </summary>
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

    Private Sub Facility_Report_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The report is built only when PreviewForm has set this flag to 1. If an exception is
            ' thrown before the reset below, the flag stays 1.
            If PreviewForm.faclityreportshow = 1 Then
                txtFloor.Focus()
                Dim objrpt As New CrystalDecisions.CrystalReports.Engine.ReportDocument()
                Dim str_sql As String
                str_sql = "SELECT * from tblFacilityReport"
                Dim ds As New DataSet()
                ' The DataSet's table must match what the template expects, because SetDataSource
                ' binds the report to whatever this query returns.
                ds = dalConnectionHandler.ExecuteFetchDS(str_sql)
                objrpt.Load(Application.StartupPath & "/Reports/NCFacilityReports.rpt")
                objrpt.SetDataSource(ds)
                Me.CrystalReportViewer1.ReportSource = objrpt

                Dim reportObjects As CrystalDecisions.CrystalReports.Engine.ReportObjects = objrpt.ReportDefinition.ReportObjects()
                For Each reportObject As CrystalDecisions.CrystalReports.Engine.ReportObject In reportObjects
                    If TypeOf reportObject Is CrystalDecisions.CrystalReports.Engine.TextObject Then
                        Dim text As CrystalDecisions.CrystalReports.Engine.TextObject = (CType(reportObject, CrystalDecisions.CrystalReports.Engine.TextObject))

                    End If

                    If TypeOf reportObject Is CrystalDecisions.CrystalReports.Engine.FieldObject Then
                        Dim text As CrystalDecisions.CrystalReports.Engine.FieldObject = (CType(reportObject, CrystalDecisions.CrystalReports.Engine.FieldObject))

                    End If

                    If TypeOf reportObject Is CrystalDecisions.CrystalReports.Engine.PictureObject Then
                        Dim obj As CrystalDecisions.CrystalReports.Engine.PictureObject = (CType(reportObject, CrystalDecisions.CrystalReports.Engine.PictureObject))

                        ' Each named door picture is hidden by setting its height and width to
                        ' zero when its door type is reported absent. Pictures with other names,
                        ' or whose door type is present, keep their designed size.
                        If (obj.Name = "picSingleLH") And AppUtility.HasSingleLHDoor = False Then
                            obj.Height = 0
                            obj.Width = 0
                        End If
                        If (obj.Name = "picSingleRH") And AppUtility.HasSingleRHDoor = False Then
                            obj.Height = 0
                            obj.Width = 0
                        End If
                        If (obj.Name = "picDutch") And AppUtility.HasDutchDoor = False Then
                            obj.Height = 0
                            obj.Width = 0
                        End If
                        If (obj.Name = "picPair") And AppUtility.HasPairDualDoor = False Then
                            obj.Height = 0
                            obj.Width = 0

                        End If
                    End If


                Next


                ' Resetting the flag to 0 means a later load skips the rebuild unless PreviewForm
                ' sets it to 1 again.
                PreviewForm.faclityreportshow = 0
            End If
        Catch ex As Exception
            MsgBox(Err.Number & Err.Description)
        End Try

        ' This runs in its own Try, so a failure in the version lookup does not undo the report
        ' already bound above.
        Try
            Dim tblDB As New DataTable()
            Dim objDB As New dalVersionDA()
            Dim tblRev As New DataTable()
            Dim objDB1 As New dalRevisionNumberDA()
            tblDB = objDB.GetAll()
            If Not (IsNothing(tblDB)) Then

                ' Only the first row is read. If the table is Nothing or empty, both fields keep
                ' their earlier values, which are Nothing on a first load, so the caption shows
                ' those parts as empty.
                If (tblDB.Rows.Count > 0) Then
                    versionId = tblDB.Rows(0)("number")
                    releasedDate = tblDB.Rows(0)("date")
                End If

            End If

            lblVesionMessage.Text = "SurveyApp Current Version : " & versionId & " -  Released On " & releasedDate


        Catch ex As Exception
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub

    Private Sub Facility_Report_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Runs whenever the form closes, whether through the button or otherwise, so the viewer's
        ' report is handed back every time.
        AppUtility.ReleaseReport(Me.CrystalReportViewer1)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub
End Class
