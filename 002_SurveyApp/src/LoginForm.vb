Imports System.Data.OleDb
Imports System.IO
Imports AFDSLM
Imports DALSync

Public Class LoginForm
    Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.SurveyDataConnectionString)
    Dim cmd As OleDbCommand
    Dim dr As OleDbDataReader
    Dim st As String
    Dim id As Integer
    Public admin As Boolean
    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        Dim userFirstName As String = String.Empty
        Dim userLastName As String = String.Empty
        Try
            con.Open()
            st = "Select * From tblUser Where LoginName=? and UserPwd=?"
            cmd = New OleDbCommand(st, con)
            cmd.Parameters.AddWithValue("@LoginName", txtUserName.Text)
            cmd.Parameters.AddWithValue("@UserPwd", txtPassword.Text)

            dr = cmd.ExecuteReader
            If dr.Read Then
                id = CInt(dr("UserId"))
                admin = CBool(dr("Administrator"))
                userFirstName = CStr(dr("FirstName"))
                userLastName = CStr(dr("LastName"))
            End If

            AppUtility.UserId = id
            AppUtility.FirstName = userFirstName
            AppUtility.LastName = userLastName

            If id = 0 Then
                lblStatus.Visible = True
            Else

                Me.Hide()
                SearchLoad.LoadSupportInfo()
                frmWelcome.Show()
                If admin = False Then
                    frmWelcome.btnMaintenance.Visible = False
                    frmWelcome.btnUserInfo.Visible = False
                    frmWelcome.btnRevisionInfo.Visible = False
                End If
            End If

        Catch ex As Exception
            MsgBox(Err.Number & Err.Description)
        Finally
            con.Close()
        End Try
    End Sub

    Private Sub LoginForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ManageDatabase()

        'check the license 
        Dim licensedal As New dalLicenseDA
        Dim dt As New DataTable

        Try
            dt = licensedal.GetAll()
            If Not IsNothing(dt) And dt.Rows.Count > 0 Then

                Dim dtExpire As New Date
                'if the license not expired and key is valid
                'get the expire date
                dtExpire = DateTime.Parse(LicenseManager.Decrypt(LicenseManager.GetSettingValues("exd"), True))
                If DateTime.Compare(dtExpire, DateTime.Now) > 0 Then

                Else
                    MessageBox.Show("License expired. Please renew it!!", "License Expired")
                    Application.Exit()

                End If
            Else

                Dim license As New Register()
                Me.Hide()
                license.ShowDialog()

            End If
        Catch ex As Exception

            Dim license As New Register()
            Me.Hide()
            license.ShowDialog()
        End Try

    End Sub

    Public Sub ManageDatabase()

        Dim pathstring As String
        Dim pathexist As String
        Dim nofile As FileInfo = Nothing
        Dim yesfile As FileInfo = Nothing
        Dim pathnotExist As String

        Try
            'check if the database file path defined in setting is existed or not
            'if not existed then create a directory to save database
            'after creating a directory need to copy the data from the default(Startup path) directory where its created time.
            'next time if the it is running to same path then no need to copy.

            pathstring = My.Settings.DatabasePath

            If Not Directory.Exists(pathstring) Then
                Directory.CreateDirectory(pathstring)
            End If

            'Need to build the destination path dynamidally because it will differ client to client system
            pathexist = pathstring & "/" & "SurveyData.mdb"

            'Need to build the source path dynamidally because it will differ client to client system
            pathnotExist = Application.StartupPath & "/" & "SurveyData.mdb"

            nofile = New FileInfo(pathexist)

            If Not nofile.Exists Then
                File.Copy(pathnotExist, pathexist, True)
            End If


        Catch ex As Exception
            MsgBox("Unable to prepare the database: " & ex.Message)
        End Try

    End Sub

End Class
