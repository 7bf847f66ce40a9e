Imports SurveyApp.My

''' <summary>Login and the main menu, behind the licence check (LoginForm's Load is not run).</summary>
Public Class StartTests
    Public Sub New()
        TestDb.Fresh()
    End Sub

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
        Assert.True(menu.Visible)
        Assert.True(menu.btnMaintenance.Visible)
        Assert.True(menu.btnUserInfo.Visible)
    End Sub

    <Fact>
    Public Sub WrongPasswordOrEmptyNameOpensNothing()
        For Each attempt In {({"admin", "nope"}), ({"", ""})}
            Ui.Reset()
            LogIn(attempt(0), attempt(1))
            Assert.True(Ui.VisibleFlag(MyProject.Forms.LoginForm.lblStatus))
            Assert.Null(MyProject.Forms.m_frmWelcome)
        Next
    End Sub
End Class
