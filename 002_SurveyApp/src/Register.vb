''' <summary>
''' Asks for the licence and has the licence server validate it. Only on the server's yes is the licence
''' stored (tblLicense and the encrypted expiry "exd"); otherwise, or when closed, the program ends.
''' </summary>
Public Class Register
    ''' <summary>
    ''' Becomes True only after the licence row and the "exd" setting are both written. While it is
    ''' False, FormClosed ends the program.
    ''' </summary>
    Private registered As Boolean

    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        If txtLicenseNumber.Text.Trim = "" Then
            MessageBox.Show("Please enter the license number.", "Register")
            Exit Sub
        End If
        Try
            ' The server's answer must have at least one row; its first row supplies the expiry
            ' date.
            Dim dt As DataTable = New dalLicenseDA().CheckLicense(txtLicenseNumber.Text.Trim)
            If IsNothing(dt) OrElse dt.Rows.Count = 0 Then
                MessageBox.Show("The license could not be validated by the license server. The program will close.", "Register")
                Me.Close()
                Exit Sub
            End If
            Dim license As New dalLicense
            license.LicenseNumber = txtLicenseNumber.Text.Trim
            license.CompanyName = txtCompanyName.Text
            license.FirstName = txtFirstName.Text
            license.LastName = txtLastName.Text
            license.Address = txtAddress.Text
            license.City = txtCity.Text
            license.State = txtState.Text
            license.Zip = txtZip.Text
            license.Phone = txtPhone.Text
            license.Email = txtEmail.Text
            ' The activation time is stored in the sortable "s" format,
            ' year-month-dayThour:minute:second.
            license.DateActivated = DateTime.Now.ToString("s")
            license.Status = True
            license.ExpireDate = CDate(dt.Rows(0)("ExpireDate"))
            ' A zero result from Insert becomes an exception, so it takes the same log, message
            ' and close path as the other failures.
            If New dalLicenseDA().Insert(license) = 0 Then Throw New Exception("The license could not be stored.")
            ' The expiry setting is written after the database row. If this step throws, the row
            ' remains but registered stays False, so the program ends.
            LicenseManager.SetSettingValue("exd", LicenseManager.Encrypt(license.ExpireDate.ToString("s"), True))
            registered = True
            ' When the form is shown as a dialog, this closes it; registered is already True, so
            ' FormClosed lets the program go on.
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            LogManager.CreateLog("Register" & vbCrLf & ex.Message & vbCrLf & ex.StackTrace)
            MessageBox.Show("The license could not be registered: " & ex.Message & vbCrLf & "The program will close.", "Register")
            Me.Close()
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub Register_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' End stops the whole program at once. This covers Cancel, a failed check and the window's
        ' close box.
        If Not registered Then End
    End Sub
End Class
