<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Protection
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Protection))
        Me.cmbProtectionAdjustment = New System.Windows.Forms.ComboBox
        Me.lblProtectionAdjustment = New System.Windows.Forms.Label
        Me.protectionCompl = New System.Windows.Forms.ComboBox
        Me.lblComplFinishes = New System.Windows.Forms.Label
        Me.protectionLabor = New System.Windows.Forms.TextBox
        Me.lblProtectionLabor = New System.Windows.Forms.Label
        Me.protectionCost = New System.Windows.Forms.TextBox
        Me.lblProtectionCost = New System.Windows.Forms.Label
        Me.protectionFinishes = New System.Windows.Forms.ComboBox
        Me.lblProtectionFinishes = New System.Windows.Forms.Label
        Me.hrdProtection = New System.Windows.Forms.ComboBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.SupportInfo1 = New SupportInfo
        Me.SuspendLayout()
        '
        'cmbProtectionAdjustment
        '
        Me.cmbProtectionAdjustment.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbProtectionAdjustment.FormattingEnabled = True
        Me.cmbProtectionAdjustment.Location = New System.Drawing.Point(745, 54)
        Me.cmbProtectionAdjustment.Name = "cmbProtectionAdjustment"
        Me.cmbProtectionAdjustment.Size = New System.Drawing.Size(100, 24)
        Me.cmbProtectionAdjustment.TabIndex = 4
        Me.cmbProtectionAdjustment.Visible = False
        '
        'lblProtectionAdjustment
        '
        Me.lblProtectionAdjustment.AutoSize = True
        Me.lblProtectionAdjustment.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.lblProtectionAdjustment.ForeColor = System.Drawing.Color.Black
        Me.lblProtectionAdjustment.Location = New System.Drawing.Point(666, 58)
        Me.lblProtectionAdjustment.Name = "lblProtectionAdjustment"
        Me.lblProtectionAdjustment.Size = New System.Drawing.Size(74, 16)
        Me.lblProtectionAdjustment.TabIndex = 411
        Me.lblProtectionAdjustment.Text = "Adjustment"
        Me.lblProtectionAdjustment.Visible = False
        '
        'protectionCompl
        '
        Me.protectionCompl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.protectionCompl.FormattingEnabled = True
        Me.protectionCompl.Items.AddRange(New Object() {"C", "N/C", "Adj", "R"})
        Me.protectionCompl.Location = New System.Drawing.Point(604, 54)
        Me.protectionCompl.Name = "protectionCompl"
        Me.protectionCompl.Size = New System.Drawing.Size(58, 24)
        Me.protectionCompl.TabIndex = 3
        '
        'lblComplFinishes
        '
        Me.lblComplFinishes.AutoSize = True
        Me.lblComplFinishes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComplFinishes.ForeColor = System.Drawing.Color.Black
        Me.lblComplFinishes.Location = New System.Drawing.Point(560, 59)
        Me.lblComplFinishes.Name = "lblComplFinishes"
        Me.lblComplFinishes.Size = New System.Drawing.Size(45, 16)
        Me.lblComplFinishes.TabIndex = 410
        Me.lblComplFinishes.Text = "Compl"
        '
        'protectionLabor
        '
        Me.protectionLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.protectionLabor.Location = New System.Drawing.Point(799, 56)
        Me.protectionLabor.MaxLength = 4
        Me.protectionLabor.Name = "protectionLabor"
        Me.protectionLabor.Size = New System.Drawing.Size(50, 22)
        Me.protectionLabor.TabIndex = 409
        '
        'lblProtectionLabor
        '
        Me.lblProtectionLabor.AutoSize = True
        Me.lblProtectionLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProtectionLabor.ForeColor = System.Drawing.Color.Black
        Me.lblProtectionLabor.Location = New System.Drawing.Point(755, 59)
        Me.lblProtectionLabor.Name = "lblProtectionLabor"
        Me.lblProtectionLabor.Size = New System.Drawing.Size(40, 16)
        Me.lblProtectionLabor.TabIndex = 402
        Me.lblProtectionLabor.Text = "Labor"
        '
        'protectionCost
        '
        Me.protectionCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.protectionCost.Location = New System.Drawing.Point(702, 57)
        Me.protectionCost.MaxLength = 4
        Me.protectionCost.Name = "protectionCost"
        Me.protectionCost.Size = New System.Drawing.Size(50, 22)
        Me.protectionCost.TabIndex = 408
        '
        'lblProtectionCost
        '
        Me.lblProtectionCost.AutoSize = True
        Me.lblProtectionCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProtectionCost.ForeColor = System.Drawing.Color.Black
        Me.lblProtectionCost.Location = New System.Drawing.Point(663, 61)
        Me.lblProtectionCost.Name = "lblProtectionCost"
        Me.lblProtectionCost.Size = New System.Drawing.Size(35, 16)
        Me.lblProtectionCost.TabIndex = 401
        Me.lblProtectionCost.Text = "Cost"
        '
        'protectionFinishes
        '
        Me.protectionFinishes.DisplayMember = "id"
        Me.protectionFinishes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.protectionFinishes.FormattingEnabled = True
        Me.protectionFinishes.Location = New System.Drawing.Point(365, 56)
        Me.protectionFinishes.Name = "protectionFinishes"
        Me.protectionFinishes.Size = New System.Drawing.Size(172, 24)
        Me.protectionFinishes.TabIndex = 2
        '
        'lblProtectionFinishes
        '
        Me.lblProtectionFinishes.AutoSize = True
        Me.lblProtectionFinishes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProtectionFinishes.ForeColor = System.Drawing.Color.Black
        Me.lblProtectionFinishes.Location = New System.Drawing.Point(296, 59)
        Me.lblProtectionFinishes.Name = "lblProtectionFinishes"
        Me.lblProtectionFinishes.Size = New System.Drawing.Size(57, 16)
        Me.lblProtectionFinishes.TabIndex = 400
        Me.lblProtectionFinishes.Text = "Finishes"
        '
        'hrdProtection
        '
        Me.hrdProtection.DisplayMember = "id"
        Me.hrdProtection.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdProtection.FormattingEnabled = True
        Me.hrdProtection.Location = New System.Drawing.Point(96, 54)
        Me.hrdProtection.Name = "hrdProtection"
        Me.hrdProtection.Size = New System.Drawing.Size(190, 24)
        Me.hrdProtection.TabIndex = 1
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.Black
        Me.Label93.Location = New System.Drawing.Point(17, 58)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(67, 16)
        Me.Label93.TabIndex = 399
        Me.Label93.Text = "Protection"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(446, 117)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(365, 117)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'SupportInfo1
        '
        Me.SupportInfo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SupportInfo1.Location = New System.Drawing.Point(318, 154)
        Me.SupportInfo1.Name = "SupportInfo1"
        Me.SupportInfo1.Size = New System.Drawing.Size(250, 60)
        Me.SupportInfo1.TabIndex = 412
        '
        'Protection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(875, 221)
        Me.Controls.Add(Me.SupportInfo1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.cmbProtectionAdjustment)
        Me.Controls.Add(Me.lblProtectionAdjustment)
        Me.Controls.Add(Me.protectionCompl)
        Me.Controls.Add(Me.lblComplFinishes)
        Me.Controls.Add(Me.protectionLabor)
        Me.Controls.Add(Me.lblProtectionLabor)
        Me.Controls.Add(Me.protectionCost)
        Me.Controls.Add(Me.lblProtectionCost)
        Me.Controls.Add(Me.protectionFinishes)
        Me.Controls.Add(Me.lblProtectionFinishes)
        Me.Controls.Add(Me.hrdProtection)
        Me.Controls.Add(Me.Label93)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Protection"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Protection"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbProtectionAdjustment As System.Windows.Forms.ComboBox
    Friend WithEvents lblProtectionAdjustment As System.Windows.Forms.Label
    Friend WithEvents protectionCompl As System.Windows.Forms.ComboBox
    Friend WithEvents lblComplFinishes As System.Windows.Forms.Label
    Friend WithEvents protectionLabor As System.Windows.Forms.TextBox
    Friend WithEvents lblProtectionLabor As System.Windows.Forms.Label
    Friend WithEvents protectionCost As System.Windows.Forms.TextBox
    Friend WithEvents lblProtectionCost As System.Windows.Forms.Label
    Friend WithEvents protectionFinishes As System.Windows.Forms.ComboBox
    Friend WithEvents lblProtectionFinishes As System.Windows.Forms.Label
    Friend WithEvents hrdProtection As System.Windows.Forms.ComboBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents SupportInfo1 As Global.SurveyApp.SupportInfo
End Class
