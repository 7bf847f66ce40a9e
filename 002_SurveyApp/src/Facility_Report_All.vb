' Shows a Crystal Reports view of every row in tblFacilityReport and hides the door pictures for
' door types that AppUtility reports as absent. The form builds the report only when
' PreviewForm.faclityreportshow is 1, then resets that flag to 0. Load also reads version data and
' writes it into a label. Closing the form hands the viewer to AppUtility.ReleaseReport. Each
' handler catches any error and shows its number and description in a message box.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class Facility_Report_All

    Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.SurveyDataConnectionString)
    Dim str As String
    Dim cmd As OleDbCommand
    Dim dr As OleDbDataReader
    Dim id As Integer
    Dim revisionNumber As Integer
    Dim revisionDate As DateTime
    Dim st As String

    Dim versionId As String
    Dim releasedDate As String



    ''' <summary>
    ''' Sets up the viewer toolbar when the viewer loads: export and group tree are hidden, while
    ''' page jumping, text search and page navigation stay visible. Zoom(200) opens the report at
    ''' 200 percent.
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

    Private Sub Facility_Report_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The report is bound only while this shared flag is 1, so loading the form again
            ' after the reset does not rebuild the report.
            If PreviewForm.faclityreportshow = 1 Then
                'TO pass the report parameter only once
                txtFloor.Focus()
                Dim cryRpt As New ReportDocument
                Dim sql As String
                Dim ds As DataSet

                sql = "SELECT * from tblFacilityReport"
                ds = New DataSet
                ' Every column of every facility report row goes into the DataSet that the report
                ' is bound to.
                ds = dalConnectionHandler.ExecuteFetchDS(sql)

                ' The .rpt file is resolved against the application's startup folder, so it must
                ' be deployed under Reports next to the executable.
                cryRpt.Load(Application.StartupPath + "/Reports/AllFacilityReports.rpt")
                'depending on the answers in the facility report, the appropriate door image will be shown
                cryRpt.SetDataSource(ds)
                CrystalReportViewer1.ReportSource = cryRpt

                ' Of the three object kinds checked, only PictureObjects are changed.
                For Each o As CrystalDecisions.CrystalReports.Engine.ReportObject In cryRpt.ReportDefinition.ReportObjects
                    'check to see if the reportObject is a TextObject
                    If TypeOf o Is TextObject Then
                        Dim [tO] As TextObject = CType(o, TextObject)
                    End If
                    If TypeOf o Is FieldObject Then
                        Dim fO As FieldObject = CType(o, FieldObject)
                    End If
                    If TypeOf o Is PictureObject Then
                        'hide the pictures of door types that are not present
                        Dim pO As PictureObject = CType(o, PictureObject)
                        ' Setting height and width to 0 hides a picture while leaving it in the
                        ' report layout. For example, when HasSingleLHDoor is False, picSingleLH
                        ' shrinks to 0 by 0 and the other door pictures keep their size.
                        If pO.Name = "picSingleLH" And AppUtility.HasSingleLHDoor = False Then
                            pO.Height = 0
                            pO.Width = 0
                        End If
                        If pO.Name = "picSingleRH" And AppUtility.HasSingleRHDoor = False Then
                            pO.Height = 0
                            pO.Width = 0
                        End If
                        If pO.Name = "picDutch" And AppUtility.HasDutchDoor = False Then
                            pO.Height = 0
                            pO.Width = 0
                        End If
                        If pO.Name = "picPair" And AppUtility.HasPairDualDoor = False Then
                            pO.Height = 0
                            pO.Width = 0
                        End If
                    End If
                Next
                ' The flag is cleared only after the report has been bound, so a load that throws
                ' before this line leaves it at 1.
                PreviewForm.faclityreportshow = 0
            End If
        Catch
            MsgBox(Err.Number & Err.Description)
        End Try
        Try
            Dim dt As DataTable = New DataTable()
            Dim globalUpdateObject = New dalVersionDA()
            Dim resultGlobal As DataTable = New DataTable()
            Dim revisionDA As dalRevisionNumberDA = New dalRevisionNumberDA()
            dt = globalUpdateObject.GetAll()

            ' The version values are set only when GetAll returns a table with at least one row,
            ' and they come from the first row's "number" and "date" columns.
            If Not IsNothing(dt) Then
                If dt.Rows.Count > 0 Then
                    versionId = dt.Rows(0).Item("number")
                    releasedDate = dt.Rows(0).Item("date")
                End If
            End If

            ' This label is filled on every load, whether or not the report part above ran.
            lblVesionMessage.Text = "SurveyApp Current Version : " + versionId + " -  Released On " + releasedDate

        Catch
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub


    Private Sub Facility_Report_All_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            ' Runs however the form closes, including through btnClose, so the viewer's report is
            ' always handed to ReleaseReport.
            AppUtility.ReleaseReport(CrystalReportViewer1)
        Catch
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Try
            Close()
        Catch
            MsgBox(Err.Number & Err.Description)
        End Try
    End Sub
End Class
