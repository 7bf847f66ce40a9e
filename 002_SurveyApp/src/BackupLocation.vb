Imports System.IO

''' <summary>
''' Copies the database file to a folder the user picks. The last folder used is kept in tblDBPath.
''' </summary>
Public Class BackupLocation
    ''' <summary>
    ''' Shared by the handlers; SavedPath reads, and the backup step writes, only the first row of
    ''' tblDBPath.
    ''' </summary>
    Private dbPathDA As New dalDBPathDA

    ''' <summary>
    ''' Re-reads the first tblDBPath row by its id. With no rows it returns a new record whose Id is
    ''' 0, which btnBackup_Click takes as the sign to insert rather than update.
    ''' </summary>
    Private Function SavedPath() As dalDBPath
        Dim dt As DataTable = dbPathDA.GetAll()
        If Not IsNothing(dt) AndAlso dt.Rows.Count > 0 Then Return dbPathDA.GetById(CInt(dt.Rows(0)("Id")))
        Return New dalDBPath
    End Function

    Private Sub BackupLocation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtPath.Text = SavedPath().Path
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim dlg As New FolderBrowserDialog
        dlg.SelectedPath = txtPath.Text
        If dlg.ShowDialog(Me) = DialogResult.OK Then txtPath.Text = dlg.SelectedPath
    End Sub

    Private Sub btnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackup.Click
        Try
            If Not Directory.Exists(txtPath.Text) Then
                MsgBox("Please choose an existing folder for the backup.")
                Exit Sub
            End If
            ' The connection string is used as the file path, so it must be a bare path to the
            ' database file. The copy keeps its file name and overwrites an earlier backup in that
            ' folder.
            Dim source As String = dalConnection.ConnectionString
            File.Copy(source, Path.Combine(txtPath.Text, Path.GetFileName(source)), True)
            Dim dbPath As dalDBPath = SavedPath()
            dbPath.Description = "Backup"
            dbPath.Path = txtPath.Text
            ' The folder is stored only after the copy succeeds, since a failed copy jumps to the
            ' Catch.
            If dbPath.Id = 0 Then dbPathDA.Insert(dbPath) Else dbPathDA.Update(dbPath)
            lblStatus.Text = "Backup saved to " & txtPath.Text
        Catch ex As Exception
            MsgBox(Err.Number & " " & Err.Description)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub BackupLocation_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Any way of closing, the window's close box included, brings the welcome screen back.
        frmWelcome.Show()
    End Sub
End Class
