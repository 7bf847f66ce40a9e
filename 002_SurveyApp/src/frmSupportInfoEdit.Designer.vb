<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSupportInfoEdit
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblAddress = New System.Windows.Forms.Label
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.lblCity = New System.Windows.Forms.Label
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.lblState = New System.Windows.Forms.Label
        Me.txtState = New System.Windows.Forms.TextBox
        Me.lblZip = New System.Windows.Forms.Label
        Me.txtZip = New System.Windows.Forms.TextBox
        Me.lblBusinessPhone = New System.Windows.Forms.Label
        Me.txtBusinessPhone = New System.Windows.Forms.TextBox
        Me.lblSupportPhone = New System.Windows.Forms.Label
        Me.txtSupportPhone = New System.Windows.Forms.TextBox
        Me.lblWeb = New System.Windows.Forms.Label
        Me.txtWeb = New System.Windows.Forms.TextBox
        Me.lblEmail = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Location = New System.Drawing.Point(30, 23)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.TabIndex = 0
        Me.lblAddress.Text = "Address"
        Me.txtAddress.Location = New System.Drawing.Point(110, 20)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(250, 20)
        Me.txtAddress.TabIndex = 1
        Me.lblCity.AutoSize = True
        Me.lblCity.Location = New System.Drawing.Point(30, 53)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.TabIndex = 2
        Me.lblCity.Text = "City"
        Me.txtCity.Location = New System.Drawing.Point(110, 50)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(250, 20)
        Me.txtCity.TabIndex = 3
        Me.lblState.AutoSize = True
        Me.lblState.Location = New System.Drawing.Point(30, 83)
        Me.lblState.Name = "lblState"
        Me.lblState.TabIndex = 4
        Me.lblState.Text = "State"
        Me.txtState.Location = New System.Drawing.Point(110, 80)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(250, 20)
        Me.txtState.TabIndex = 5
        Me.lblZip.AutoSize = True
        Me.lblZip.Location = New System.Drawing.Point(30, 113)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.TabIndex = 6
        Me.lblZip.Text = "Zip"
        Me.txtZip.Location = New System.Drawing.Point(110, 110)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(250, 20)
        Me.txtZip.TabIndex = 7
        Me.lblBusinessPhone.AutoSize = True
        Me.lblBusinessPhone.Location = New System.Drawing.Point(30, 143)
        Me.lblBusinessPhone.Name = "lblBusinessPhone"
        Me.lblBusinessPhone.TabIndex = 8
        Me.lblBusinessPhone.Text = "Toll Free"
        Me.txtBusinessPhone.Location = New System.Drawing.Point(110, 140)
        Me.txtBusinessPhone.Name = "txtBusinessPhone"
        Me.txtBusinessPhone.Size = New System.Drawing.Size(250, 20)
        Me.txtBusinessPhone.TabIndex = 9
        Me.lblSupportPhone.AutoSize = True
        Me.lblSupportPhone.Location = New System.Drawing.Point(30, 173)
        Me.lblSupportPhone.Name = "lblSupportPhone"
        Me.lblSupportPhone.TabIndex = 10
        Me.lblSupportPhone.Text = "Fax"
        Me.txtSupportPhone.Location = New System.Drawing.Point(110, 170)
        Me.txtSupportPhone.Name = "txtSupportPhone"
        Me.txtSupportPhone.Size = New System.Drawing.Size(250, 20)
        Me.txtSupportPhone.TabIndex = 11
        Me.lblWeb.AutoSize = True
        Me.lblWeb.Location = New System.Drawing.Point(30, 203)
        Me.lblWeb.Name = "lblWeb"
        Me.lblWeb.TabIndex = 12
        Me.lblWeb.Text = "Web"
        Me.txtWeb.Location = New System.Drawing.Point(110, 200)
        Me.txtWeb.Name = "txtWeb"
        Me.txtWeb.Size = New System.Drawing.Size(250, 20)
        Me.txtWeb.TabIndex = 13
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(30, 233)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.TabIndex = 14
        Me.lblEmail.Text = "Email"
        Me.txtEmail.Location = New System.Drawing.Point(110, 230)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(250, 20)
        Me.txtEmail.TabIndex = 15
        Me.btnSave.Location = New System.Drawing.Point(110, 262)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 16
        Me.btnSave.Text = "Save"
        Me.btnClose.Location = New System.Drawing.Point(200, 262)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 17
        Me.btnClose.Text = "Close"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(390, 300)
        Me.Controls.Add(Me.lblAddress)
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.lblCity)
        Me.Controls.Add(Me.txtCity)
        Me.Controls.Add(Me.lblState)
        Me.Controls.Add(Me.txtState)
        Me.Controls.Add(Me.lblZip)
        Me.Controls.Add(Me.txtZip)
        Me.Controls.Add(Me.lblBusinessPhone)
        Me.Controls.Add(Me.txtBusinessPhone)
        Me.Controls.Add(Me.lblSupportPhone)
        Me.Controls.Add(Me.txtSupportPhone)
        Me.Controls.Add(Me.lblWeb)
        Me.Controls.Add(Me.txtWeb)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClose)
        Me.Name = "frmSupportInfoEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Support Info"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents lblZip As System.Windows.Forms.Label
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents lblBusinessPhone As System.Windows.Forms.Label
    Friend WithEvents txtBusinessPhone As System.Windows.Forms.TextBox
    Friend WithEvents lblSupportPhone As System.Windows.Forms.Label
    Friend WithEvents txtSupportPhone As System.Windows.Forms.TextBox
    Friend WithEvents lblWeb As System.Windows.Forms.Label
    Friend WithEvents txtWeb As System.Windows.Forms.TextBox
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
