''' <summary>
''' Shows the program's current version (tblVersion) and the revision dates (tblRevisionNumber).
''' </summary>
Public Class RevisionInfo

    Private Sub RevisionInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim version As DataTable = New dalVersionDA().GetAll()
            ' Only the first version row is shown; with no rows, the label keeps its designer
            ' text.
            If Not IsNothing(version) AndAlso version.Rows.Count > 0 Then
                lblVersion.Text = "SurveyApp Current Version : " & version.Rows(0)("number") & " -  Released On " & version.Rows(0)("date")
            End If
            ' The grid takes its columns from the table GetAll returns. A failure here leaves the
            ' version line already set.
            dgvRevision.DataSource = New dalRevisionNumberDA().GetAll()
        Catch
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
