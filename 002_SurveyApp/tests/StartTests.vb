Imports System.Reflection
Imports SurveyApp.My

''' <summary>Login and the main menu, behind the licence check (LoginForm's Load is not run).</summary>
Public Class StartTests
    Public Sub New()
        ' Each test starts from a fresh test database.
        TestDb.Fresh()
    End Sub

    ''' <summary>
    ''' LogIn fills in and submits LoginForm; the other test classes reuse it. A successful login
    ''' shows frmWelcome, and a refused one shows lblStatus and creates no menu.
    ''' </summary>
    Friend Shared Sub LogIn(user As String, password As String)
        Dim login = MyProject.Forms.LoginForm
        login.txtUserName.Text = user
        login.txtPassword.Text = password
        Ui.Click(login.btnLogin)
    End Sub

    <Fact>
    Public Sub AdministratorOpensTheMenuWithTheAdminButtons()
        LogIn("admin", "admin")
        Dim menu = MyProject.Forms.frmWelcome
        ' An administrator's menu is visible with the Maintenance and User Info buttons shown.
        Assert.True(menu.Visible)
        Assert.True(menu.btnMaintenance.Visible)
        Assert.True(menu.btnUserInfo.Visible)
    End Sub

    <Fact>
    Public Sub LicenceCheckIsRefusedWithNoLicenceServer()
        ' With no licence server reachable, CheckLicense may give either Nothing or an empty
        ' table, and the test accepts both.
        Dim dt = New dalLicenseDA().CheckLicense("1234-5678")
        Assert.True(dt Is Nothing OrElse dt.Rows.Count = 0)
        Assert.Equal(0, New dalLicenseDA().GetAll().Rows.Count)
        ' GetSettingValues is expected to throw in this setup rather than return a value.
        Assert.ThrowsAny(Of Exception)(Function() LicenseManager.GetSettingValues("exd"))
    End Sub

    <Fact>
    Public Sub WrongPasswordOrEmptyNameOpensNothing()
        ' Each attempt is a name and password pair: first a wrong password, then an empty name and
        ' password.
        For Each attempt In {({"admin", "nope"}), ({"", ""})}
            ' Ui.Reset clears the forms and messages left by the previous attempt, so the second
            ' attempt is checked on its own.
            Ui.Reset()
            LogIn(attempt(0), attempt(1))
            Assert.True(Ui.VisibleFlag(MyProject.Forms.LoginForm.lblStatus))
            ' m_frmWelcome is the field behind My.Forms.frmWelcome. Reading it does not create the
            ' form the way the property does, so Nothing proves the menu was never opened.
            Assert.Null(MyProject.Forms.m_frmWelcome)
        Next
    End Sub

    <Fact>
    Public Sub ManageDatabaseCopiesTheDatabaseOnceAndLeavesTheCopyAlone()
        ' ManageDatabase copies from the exe's folder (here the test runner's); the test puts a source there for its run.
        Dim source = Path.Combine(System.Windows.Forms.Application.StartupPath, "SurveyData.mdb")
        ' made records whether this test created the source file, so the Finally block deletes
        ' only a file the test put there itself.
        Dim made = Not File.Exists(source)
        If made Then File.Copy("pristine.mdb", source)
        Try
            ' The SurveyData folder is removed first so that the first ManageDatabase call has to
            ' make the copy.
            Directory.Delete("SurveyData", True)
            MyProject.Forms.LoginForm.ManageDatabase()
            ' The first call copies the source byte for byte. After the copy is overwritten with
            ' "kept", the second call must leave it as it is, so the copy is made only when it is
            ' missing.
            Assert.Equal(File.ReadAllBytes(source), File.ReadAllBytes("SurveyData/SurveyData.mdb"))
            File.WriteAllText("SurveyData/SurveyData.mdb", "kept")
            MyProject.Forms.LoginForm.ManageDatabase()
            Assert.Equal("kept", File.ReadAllText("SurveyData/SurveyData.mdb"))
        Finally
            If made Then File.Delete(source)
        End Try
    End Sub

    <Fact>
    Public Sub EachMenuButtonOpensItsFormAndClosingItBringsTheMenuBack()
        LogIn("admin", "admin")
        Dim menu = MyProject.Forms.frmWelcome
        ' The whole loop runs inside Ui.Run, so any message box is answered and recorded; the
        ' final assertion expects none.
        Ui.Run(Sub()
                   For Each b In {(menu.btnSurveyForm, "Search_Records"), (menu.cmdFacilityInfo, "SearchFacilityInfo"), (menu.btnMaintenance, "Maintenance_tables"),
                                  (menu.btnUserInfo, "Modify_UserInfo"), (menu.btnBackUp, "BackupLocation"), (menu.btnReportMainMenu, "PreviewForm")}
                       Ui.Click(b.Item1)
                       ' CallByName reads the My.Forms property named in the pair, which is the
                       ' default instance that the click just showed.
                       Dim child = CType(CallByName(MyProject.Forms, b.Item2, CallType.Get), Form)
                       Assert.True(child.Visible, b.Item2)
                       Assert.Equal(b.Item1 Is menu.btnReportMainMenu, menu.Visible) ' Reports leaves the menu shown
                       ' btnClose is searched for through all nested controls, because on some
                       ' forms it may not be a direct child.
                       Ui.Click(child.Controls.Find("btnClose", True)(0))
                       Assert.False(child.Visible, b.Item2)
                       Assert.True(menu.Visible, b.Item2)
                   Next
               End Sub)
        Assert.Empty(Ui.Messages)
    End Sub

    <Fact>
    Public Sub UserAddedAndEditedInManageUsersLogsInWithoutTheAdminButtons()
        LogIn("admin", "admin")
        Ui.Click(MyProject.Forms.frmWelcome.btnUserInfo)
        Dim f = MyProject.Forms.Modify_UserInfo
        f.txtFirstName.Text = "Jane" : f.txtLastName.Text = "Doe" : f.txtLoginName.Text = "jdoe" : f.txtPassword.Text = "pw1"
        Ui.Click(f.btnSave)
        ' The new user appears in the second grid row, after admin.
        Assert.Equal("jdoe", f.dgvUsers.Rows(1).Cells("LoginName").Value)
        ' OnCellClick is protected, so reflection raises it as a click on cell (0, 1). This loads
        ' jdoe into the edit fields, so the next Save changes that user; after the later delete
        ' only one user is left.
        Dim cellClick = GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        cellClick.Invoke(f.dgvUsers, {New DataGridViewCellEventArgs(0, 1)})
        f.txtPassword.Text = "pw2"
        Ui.Click(f.btnSave)
        Ui.Click(f.btnClose)
        Ui.Reset()
        ' Logging in with pw2 works only if the edit saved the new password.
        LogIn("jdoe", "pw2")
        Dim menu = MyProject.Forms.frmWelcome
        Assert.True(menu.Visible)
        ' An ordinary user's menu hides the Maintenance and User Info buttons.
        Assert.False(Ui.VisibleFlag(menu.btnMaintenance))
        Assert.False(Ui.VisibleFlag(menu.btnUserInfo))
        Ui.Reset()
        LogIn("admin", "admin")
        Ui.Click(MyProject.Forms.frmWelcome.btnUserInfo)
        f = MyProject.Forms.Modify_UserInfo
        cellClick.Invoke(f.dgvUsers, {New DataGridViewCellEventArgs(0, 1)})
        ' The delete asks for confirmation, and the handler answers Yes.
        Ui.Run(Sub() Ui.Click(f.btnDelete), Function(m) DialogResult.Yes)
        Assert.Equal(1, f.dgvUsers.Rows.Count)
        Assert.Equal(1, New dalUserDA().GetAll().Rows.Count)
    End Sub

    <Fact>
    Public Sub BackupCopiesTheDatabaseIntoTheChosenFolder()
        LogIn("admin", "admin")
        Ui.Click(MyProject.Forms.frmWelcome.btnBackUp)
        Dim f = MyProject.Forms.BackupLocation
        ' A uniquely named temporary folder keeps the backup away from other runs, and it is
        ' deleted in Finally.
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "backup-" & Guid.NewGuid().ToString("N"))).FullName
        f.txtPath.Text = folder
        Ui.Click(f.btnBackup)
        ' The live connection string is saved and dalConnection is pointed at the backup copy.
        ' Reading user 1's login from the copy shows it is a usable database.
        Dim live = dalConnection.ConnectionString
        Try
            dalConnection.ConnectionString = Path.Combine(folder, "SurveyData.mdb")
            Assert.Equal("admin", New dalUserDA().GetById(1).LoginName)
        Finally
            ' The connection is restored before anything else, so later code uses the test
            ' database again.
            dalConnection.ConnectionString = live
            Directory.Delete(folder, True)
        End Try
    End Sub
End Class
