''' <summary>
''' Lists the users of tblUser and adds, edits or deletes one through dalUserDA. UserId 0 means the
''' fields hold a new user.
''' </summary>
Public Class Modify_UserInfo
    ''' <summary>
    ''' Data access object for the form; every load, insert, update and delete on tblUser goes
    ''' through it.
    ''' </summary>
    Private userDA As New dalUserDA
    ''' <summary>
    ''' Id of the user shown in the fields. A row click sets it and btnNew resets it to 0; btnSave
    ''' and btnDelete both branch on it.
    ''' </summary>
    Private userId As Integer

    Private Sub Modify_UserInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Bind_Data()
    End Sub

    Private Sub Bind_Data()
        dgvUsers.DataSource = userDA.GetAll()
        ' Hides the password column in the grid. A row click still loads the password into
        ' txtPassword through GetById.
        dgvUsers.Columns("UserPwd").Visible = False
        ' Resetting after every rebind means that after a save or a delete, the fields are empty
        ' and userId is back to 0.
        btnNew_Click(Nothing, Nothing)
    End Sub

    Private Sub dgvUsers_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvUsers.CellClick
        ' A click on the column header row gives RowIndex -1, which is ignored.
        If e.RowIndex < 0 Then Exit Sub
        ' The user is reloaded by id instead of read from the grid cells, which also brings back
        ' the hidden password.
        Dim user As dalUser = userDA.GetById(CInt(dgvUsers.Rows(e.RowIndex).Cells("UserId").Value))
        userId = user.UserId
        txtFirstName.Text = user.FirstName
        txtLastName.Text = user.LastName
        txtLoginName.Text = user.LoginName
        txtPassword.Text = user.UserPwd
        chkAdministrator.Checked = user.Administrator
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        userId = 0
        txtFirstName.Text = ""
        txtLastName.Text = ""
        txtLoginName.Text = ""
        txtPassword.Text = ""
        chkAdministrator.Checked = False
        txtFirstName.Focus()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Only the login name and password are required; first and last name may be empty. The
        ' password is kept untrimmed, unlike the other fields.
        If txtLoginName.Text.Trim = "" Or txtPassword.Text = "" Then
            MsgBox("Please enter a login name and a password.")
            Exit Sub
        End If
        Dim user As New dalUser(userId, txtFirstName.Text.Trim, txtLastName.Text.Trim, txtLoginName.Text.Trim, txtPassword.Text, chkAdministrator.Checked)
        ' With userId 0 (after btnNew or a rebind) the user is inserted. With an id loaded by a
        ' row click, that row is updated.
        If userId = 0 Then userDA.Insert(user) Else userDA.Update(user)
        Bind_Data()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If userId = 0 Then
            MsgBox("Please select the user that you would like to delete.")
        ElseIf MsgBox("Are you sure you want to delete this user?", MsgBoxStyle.YesNo, "Confirmation") = MsgBoxResult.Yes Then
            ' Only UserId is set on the object passed to Delete.
            userDA.Delete(New dalUser With {.UserId = userId})
            Bind_Data()
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub Modify_UserInfo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Any close, btnClose included, brings frmWelcome back into view.
        frmWelcome.Show()
    End Sub
End Class
