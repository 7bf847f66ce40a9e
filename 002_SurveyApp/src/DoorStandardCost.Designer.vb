<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DoorStandardCost
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DoorStandardCost))
    Me.lblMobile = New System.Windows.Forms.Label()
    Me.txtOverSizeCostFactor = New System.Windows.Forms.TextBox()
    Me.lblPhone = New System.Windows.Forms.Label()
    Me.txtStdCost1 = New System.Windows.Forms.TextBox()
    Me.lblCity = New System.Windows.Forms.Label()
    Me.txtStdHeight1 = New System.Windows.Forms.TextBox()
    Me.lblAddress = New System.Windows.Forms.Label()
    Me.txtStdWidth1 = New System.Windows.Forms.TextBox()
    Me.btnUpdate = New System.Windows.Forms.Button()
    Me.btnCancel = New System.Windows.Forms.Button()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.txtStdCost2 = New System.Windows.Forms.TextBox()
    Me.txtStdHeight2 = New System.Windows.Forms.TextBox()
    Me.txtStdWidth2 = New System.Windows.Forms.TextBox()
    Me.SupportInfo1 = New SurveyApp.SupportInfo()
    Me.SuspendLayout()
    '
    'lblMobile
    '
    Me.lblMobile.AutoSize = True
    Me.lblMobile.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblMobile.Location = New System.Drawing.Point(9, 86)
    Me.lblMobile.Name = "lblMobile"
    Me.lblMobile.Size = New System.Drawing.Size(136, 16)
    Me.lblMobile.TabIndex = 39
    Me.lblMobile.Text = "Over Size Cost Factor"
    '
    'txtOverSizeCostFactor
    '
    Me.txtOverSizeCostFactor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtOverSizeCostFactor.Location = New System.Drawing.Point(149, 83)
    Me.txtOverSizeCostFactor.Name = "txtOverSizeCostFactor"
    Me.txtOverSizeCostFactor.Size = New System.Drawing.Size(122, 22)
    Me.txtOverSizeCostFactor.TabIndex = 7
    '
    'lblPhone
    '
    Me.lblPhone.AutoSize = True
    Me.lblPhone.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblPhone.Location = New System.Drawing.Point(42, 53)
    Me.lblPhone.Name = "lblPhone"
    Me.lblPhone.Size = New System.Drawing.Size(102, 16)
    Me.lblPhone.TabIndex = 36
    Me.lblPhone.Text = "Standard Cost 1"
    '
    'txtStdCost1
    '
    Me.txtStdCost1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtStdCost1.Location = New System.Drawing.Point(149, 50)
    Me.txtStdCost1.Name = "txtStdCost1"
    Me.txtStdCost1.Size = New System.Drawing.Size(122, 22)
    Me.txtStdCost1.TabIndex = 5
    '
    'lblCity
    '
    Me.lblCity.AutoSize = True
    Me.lblCity.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblCity.Location = New System.Drawing.Point(297, 19)
    Me.lblCity.Name = "lblCity"
    Me.lblCity.Size = New System.Drawing.Size(101, 16)
    Me.lblCity.TabIndex = 25
    Me.lblCity.Text = "Standard Height"
    '
    'txtStdHeight1
    '
    Me.txtStdHeight1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtStdHeight1.Location = New System.Drawing.Point(403, 13)
    Me.txtStdHeight1.Name = "txtStdHeight1"
    Me.txtStdHeight1.Size = New System.Drawing.Size(122, 22)
    Me.txtStdHeight1.TabIndex = 3
    '
    'lblAddress
    '
    Me.lblAddress.AutoSize = True
    Me.lblAddress.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblAddress.Location = New System.Drawing.Point(34, 19)
    Me.lblAddress.Name = "lblAddress"
    Me.lblAddress.Size = New System.Drawing.Size(98, 16)
    Me.lblAddress.TabIndex = 24
    Me.lblAddress.Text = "Standard Width"
    '
    'txtStdWidth1
    '
    Me.txtStdWidth1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtStdWidth1.Location = New System.Drawing.Point(149, 16)
    Me.txtStdWidth1.Name = "txtStdWidth1"
    Me.txtStdWidth1.Size = New System.Drawing.Size(122, 22)
    Me.txtStdWidth1.TabIndex = 1
    '
    'btnUpdate
    '
    Me.btnUpdate.Location = New System.Drawing.Point(195, 154)
    Me.btnUpdate.Name = "btnUpdate"
    Me.btnUpdate.Size = New System.Drawing.Size(75, 23)
    Me.btnUpdate.TabIndex = 8
    Me.btnUpdate.Text = "Update"
    Me.btnUpdate.UseVisualStyleBackColor = True
    '
    'btnCancel
    '
    Me.btnCancel.Location = New System.Drawing.Point(291, 154)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(75, 23)
    Me.btnCancel.TabIndex = 9
    Me.btnCancel.Text = "Close"
    Me.btnCancel.UseVisualStyleBackColor = True
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.Location = New System.Drawing.Point(297, 53)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(102, 16)
    Me.Label1.TabIndex = 50
    Me.Label1.Text = "Standard Cost 2"
    '
    'txtStdCost2
    '
    Me.txtStdCost2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtStdCost2.Location = New System.Drawing.Point(404, 50)
    Me.txtStdCost2.Name = "txtStdCost2"
    Me.txtStdCost2.Size = New System.Drawing.Size(122, 22)
    Me.txtStdCost2.TabIndex = 6
    '
    'txtStdHeight2
    '
    Me.txtStdHeight2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtStdHeight2.Location = New System.Drawing.Point(11, 197)
    Me.txtStdHeight2.Name = "txtStdHeight2"
    Me.txtStdHeight2.Size = New System.Drawing.Size(22, 22)
    Me.txtStdHeight2.TabIndex = 4
    Me.txtStdHeight2.Visible = False
    '
    'txtStdWidth2
    '
    Me.txtStdWidth2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtStdWidth2.Location = New System.Drawing.Point(11, 165)
    Me.txtStdWidth2.Name = "txtStdWidth2"
    Me.txtStdWidth2.Size = New System.Drawing.Size(22, 22)
    Me.txtStdWidth2.TabIndex = 2
    Me.txtStdWidth2.Visible = False
    '
    'SupportInfo1
    '
    Me.SupportInfo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
    Me.SupportInfo1.Location = New System.Drawing.Point(160, 179)
    Me.SupportInfo1.Name = "SupportInfo1"
    Me.SupportInfo1.Size = New System.Drawing.Size(250, 60)
    Me.SupportInfo1.TabIndex = 44
    '
    'DoorStandardCost
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
    Me.ClientSize = New System.Drawing.Size(547, 245)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.txtStdCost2)
    Me.Controls.Add(Me.txtStdHeight2)
    Me.Controls.Add(Me.txtStdWidth2)
    Me.Controls.Add(Me.SupportInfo1)
    Me.Controls.Add(Me.btnCancel)
    Me.Controls.Add(Me.btnUpdate)
    Me.Controls.Add(Me.lblMobile)
    Me.Controls.Add(Me.txtOverSizeCostFactor)
    Me.Controls.Add(Me.lblPhone)
    Me.Controls.Add(Me.txtStdCost1)
    Me.Controls.Add(Me.lblCity)
    Me.Controls.Add(Me.txtStdHeight1)
    Me.Controls.Add(Me.lblAddress)
    Me.Controls.Add(Me.txtStdWidth1)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "DoorStandardCost"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Door Standard Cost"
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents lblMobile As System.Windows.Forms.Label
  Friend WithEvents txtOverSizeCostFactor As System.Windows.Forms.TextBox
  Friend WithEvents lblPhone As System.Windows.Forms.Label
  Friend WithEvents txtStdCost1 As System.Windows.Forms.TextBox
  Friend WithEvents lblCity As System.Windows.Forms.Label
  Friend WithEvents txtStdHeight1 As System.Windows.Forms.TextBox
  Friend WithEvents lblAddress As System.Windows.Forms.Label
  Friend WithEvents txtStdWidth1 As System.Windows.Forms.TextBox
  Friend WithEvents btnUpdate As System.Windows.Forms.Button
  Friend WithEvents btnCancel As System.Windows.Forms.Button
  Friend WithEvents SupportInfo1 As SurveyApp.SupportInfo
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents txtStdCost2 As System.Windows.Forms.TextBox
  Friend WithEvents txtStdHeight2 As System.Windows.Forms.TextBox
  Friend WithEvents txtStdWidth2 As System.Windows.Forms.TextBox
End Class
