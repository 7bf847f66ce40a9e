<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Register
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblLicenseNumber = New System.Windows.Forms.Label
        Me.txtLicenseNumber = New System.Windows.Forms.TextBox
        Me.lblCompanyName = New System.Windows.Forms.Label
        Me.txtCompanyName = New System.Windows.Forms.TextBox
        Me.lblFirstName = New System.Windows.Forms.Label
        Me.txtFirstName = New System.Windows.Forms.TextBox
        Me.lblLastName = New System.Windows.Forms.Label
        Me.txtLastName = New System.Windows.Forms.TextBox
        Me.lblAddress = New System.Windows.Forms.Label
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.lblCity = New System.Windows.Forms.Label
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.lblState = New System.Windows.Forms.Label
        Me.txtState = New System.Windows.Forms.TextBox
        Me.lblZip = New System.Windows.Forms.Label
        Me.txtZip = New System.Windows.Forms.TextBox
        Me.lblPhone = New System.Windows.Forms.Label
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.lblEmail = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.btnRegister = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.lblLicenseNumber.AutoSize = True
        Me.lblLicenseNumber.Location = New System.Drawing.Point(12, 18)
        Me.lblLicenseNumber.Name = "lblLicenseNumber"
        Me.lblLicenseNumber.TabIndex = 1
        Me.lblLicenseNumber.Text = "License Number"
        Me.txtLicenseNumber.Location = New System.Drawing.Point(130, 15)
        Me.txtLicenseNumber.Name = "txtLicenseNumber"
        Me.txtLicenseNumber.Size = New System.Drawing.Size(240, 20)
        Me.txtLicenseNumber.TabIndex = 2
        Me.lblCompanyName.AutoSize = True
        Me.lblCompanyName.Location = New System.Drawing.Point(12, 46)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.TabIndex = 3
        Me.lblCompanyName.Text = "Company"
        Me.txtCompanyName.Location = New System.Drawing.Point(130, 43)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(240, 20)
        Me.txtCompanyName.TabIndex = 4
        Me.lblFirstName.AutoSize = True
        Me.lblFirstName.Location = New System.Drawing.Point(12, 74)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.TabIndex = 5
        Me.lblFirstName.Text = "Contact First Name"
        Me.txtFirstName.Location = New System.Drawing.Point(130, 71)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(240, 20)
        Me.txtFirstName.TabIndex = 6
        Me.lblLastName.AutoSize = True
        Me.lblLastName.Location = New System.Drawing.Point(12, 102)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.TabIndex = 7
        Me.lblLastName.Text = "Contact Last Name"
        Me.txtLastName.Location = New System.Drawing.Point(130, 99)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(240, 20)
        Me.txtLastName.TabIndex = 8
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Location = New System.Drawing.Point(12, 130)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.TabIndex = 9
        Me.lblAddress.Text = "Address"
        Me.txtAddress.Location = New System.Drawing.Point(130, 127)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(240, 20)
        Me.txtAddress.TabIndex = 10
        Me.lblCity.AutoSize = True
        Me.lblCity.Location = New System.Drawing.Point(12, 158)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.TabIndex = 11
        Me.lblCity.Text = "City"
        Me.txtCity.Location = New System.Drawing.Point(130, 155)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(240, 20)
        Me.txtCity.TabIndex = 12
        Me.lblState.AutoSize = True
        Me.lblState.Location = New System.Drawing.Point(12, 186)
        Me.lblState.Name = "lblState"
        Me.lblState.TabIndex = 13
        Me.lblState.Text = "State"
        Me.txtState.Location = New System.Drawing.Point(130, 183)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(240, 20)
        Me.txtState.TabIndex = 14
        Me.lblZip.AutoSize = True
        Me.lblZip.Location = New System.Drawing.Point(12, 214)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.TabIndex = 15
        Me.lblZip.Text = "Zip"
        Me.txtZip.Location = New System.Drawing.Point(130, 211)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(240, 20)
        Me.txtZip.TabIndex = 16
        Me.lblPhone.AutoSize = True
        Me.lblPhone.Location = New System.Drawing.Point(12, 242)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.TabIndex = 17
        Me.lblPhone.Text = "Phone"
        Me.txtPhone.Location = New System.Drawing.Point(130, 239)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(240, 20)
        Me.txtPhone.TabIndex = 18
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(12, 270)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.TabIndex = 19
        Me.lblEmail.Text = "Email"
        Me.txtEmail.Location = New System.Drawing.Point(130, 267)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(240, 20)
        Me.txtEmail.TabIndex = 20
        Me.btnRegister.Location = New System.Drawing.Point(214, 300)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(75, 23)
        Me.btnRegister.TabIndex = 21
        Me.btnRegister.Text = "Register"
        Me.btnCancel.Location = New System.Drawing.Point(295, 300)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 22
        Me.btnCancel.Text = "Cancel"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 335)
        Me.Controls.Add(Me.lblLicenseNumber)
        Me.Controls.Add(Me.txtLicenseNumber)
        Me.Controls.Add(Me.lblCompanyName)
        Me.Controls.Add(Me.txtCompanyName)
        Me.Controls.Add(Me.lblFirstName)
        Me.Controls.Add(Me.txtFirstName)
        Me.Controls.Add(Me.lblLastName)
        Me.Controls.Add(Me.txtLastName)
        Me.Controls.Add(Me.lblAddress)
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.lblCity)
        Me.Controls.Add(Me.txtCity)
        Me.Controls.Add(Me.lblState)
        Me.Controls.Add(Me.txtState)
        Me.Controls.Add(Me.lblZip)
        Me.Controls.Add(Me.txtZip)
        Me.Controls.Add(Me.lblPhone)
        Me.Controls.Add(Me.txtPhone)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.btnRegister)
        Me.Controls.Add(Me.btnCancel)
        Me.AcceptButton = Me.btnRegister
        Me.CancelButton = Me.btnCancel
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Register"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Register"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblLicenseNumber As System.Windows.Forms.Label
    Friend WithEvents txtLicenseNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblCompanyName As System.Windows.Forms.Label
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents lblFirstName As System.Windows.Forms.Label
    Friend WithEvents txtFirstName As System.Windows.Forms.TextBox
    Friend WithEvents lblLastName As System.Windows.Forms.Label
    Friend WithEvents txtLastName As System.Windows.Forms.TextBox
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents lblZip As System.Windows.Forms.Label
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents lblPhone As System.Windows.Forms.Label
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents btnRegister As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
