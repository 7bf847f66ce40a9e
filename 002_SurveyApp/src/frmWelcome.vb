' Main menu form that routes the user to the application's other screens. Most buttons hide this
' form and show a target form through its default instance. The revision, sync and dynamic-button
' screens open as modal dialogs instead, and both report buttons leave the menu visible. Closing
' this form ends the whole application.
Imports dalsync

Public Class frmWelcome
    ''' <summary>
    ''' Set to 1 only by the Reports button and never reset here, so it stays 1 even when the report
    ''' form is later opened from btnReportMainMenu.
    ''' </summary>
    Public redirectfromwelcomeform = 0

    Private Sub btnSurveyForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSurveyForm.Click
        Try
            btnSurveyForm.Cursor = Cursors.WaitCursor
            ' Hides rather than closes, because closing would run FormClosing and exit the
            ' application.
            Me.Hide()

            Search_Records.Show()
            btnSurveyForm.Cursor = Cursors.Default
        Catch
            ' Err exposes the number and message of the exception caught by this bare Catch.
            MsgBox(Err.Number & " " & Err.Description)
        End Try


    End Sub

    Private Sub btnMaintenance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaintenance.Click
        Me.Hide()
        Maintenance_tables.Show()


    End Sub

    Private Sub cmdFacilityInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFacilityInfo.Click
        Try
            Me.Hide()
            SearchFacilityInfo.Show()
        Catch
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub

    Private Sub btnRevisionInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRevisionInfo.Click
        ' Modal and owned by this form, so the menu stays visible and blocked until the dialog
        ' closes.
        RevisionInfo.ShowDialog(Me)

    End Sub

    Private Sub btnUserInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUserInfo.Click
        Me.Hide()
        Modify_UserInfo.Show()

    End Sub

    Private Sub btnReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReports.Click
        Try
            redirectfromwelcomeform = 1
            PreviewForm.Show()
        Catch
            MsgBox(Err.Number & " " & Err.Description)
        End Try

    End Sub

    Private Sub btnBackUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackUp.Click
        Me.Hide()
        BackupLocation.Show()

    End Sub

    Private Sub btnTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTest.Click
        ' A new instance each time, unlike the default-instance forms shown elsewhere.
        Dim frmSync As New Syncprocess
        frmSync.ShowDialog()
    End Sub


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Application.Exit()

    End Sub

    Private Sub frmWelcome_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Skips the call when the exit is already under way, as after btnClose, so
        ' Application.Exit is not called a second time.
        If e.CloseReason <> CloseReason.ApplicationExitCall Then Application.Exit()

    End Sub

    Private Sub btnReportMainMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReportMainMenu.Click
        Try
            PreviewForm.Show()
        Catch
            MsgBox(Err.Number & " " & Err.Description)
        End Try

    End Sub

    Private Sub btnDynamicButtons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDynamicButtons.Click
        SelectForHwExitDevice.ShowDialog()
    End Sub

    Private Sub frmWelcome_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
