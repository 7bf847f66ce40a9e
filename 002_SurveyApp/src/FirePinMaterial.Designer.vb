<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FirePinMaterial
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FirePinMaterial))
        Me.txtFirepinMaterialCost = New System.Windows.Forms.TextBox
        Me.lblFinishes = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SupportInfo1 = New SurveyApp.SupportInfo
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtFirePinLaborCost = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'txtFirepinMaterialCost
        '
        Me.txtFirepinMaterialCost.Location = New System.Drawing.Point(147, 16)
        Me.txtFirepinMaterialCost.Name = "txtFirepinMaterialCost"
        Me.txtFirepinMaterialCost.Size = New System.Drawing.Size(134, 20)
        Me.txtFirepinMaterialCost.TabIndex = 0
        '
        'lblFinishes
        '
        Me.lblFinishes.AutoSize = True
        Me.lblFinishes.Location = New System.Drawing.Point(39, 19)
        Me.lblFinishes.Name = "lblFinishes"
        Me.lblFinishes.Size = New System.Drawing.Size(102, 13)
        Me.lblFinishes.TabIndex = 1
        Me.lblFinishes.Text = "Firepin Matetial Cost"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(57, 89)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(163, 89)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Close"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'SupportInfo1
        '
        Me.SupportInfo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SupportInfo1.Location = New System.Drawing.Point(27, 118)
        Me.SupportInfo1.Name = "SupportInfo1"
        Me.SupportInfo1.Size = New System.Drawing.Size(250, 60)
        Me.SupportInfo1.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(39, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Firepin Labor Cost"
        '
        'txtFirePinLaborCost
        '
        Me.txtFirePinLaborCost.Location = New System.Drawing.Point(147, 46)
        Me.txtFirePinLaborCost.Name = "txtFirePinLaborCost"
        Me.txtFirePinLaborCost.Size = New System.Drawing.Size(134, 20)
        Me.txtFirePinLaborCost.TabIndex = 4
        '
        'FirePinMaterial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(310, 184)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtFirePinLaborCost)
        Me.Controls.Add(Me.SupportInfo1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.lblFinishes)
        Me.Controls.Add(Me.txtFirepinMaterialCost)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FirePinMaterial"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Firepin Material Cost"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtFirepinMaterialCost As System.Windows.Forms.TextBox
    Friend WithEvents lblFinishes As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents SupportInfo1 As SurveyApp.SupportInfo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFirePinLaborCost As System.Windows.Forms.TextBox
End Class
