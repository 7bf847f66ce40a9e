Partial Class Survey_Detail_Form
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.txtLockLaborCost.Name = "txtLockLaborCost"
        Me.txtLockLaborCost.Size = New System.Drawing.Size(47, 22)
        Me.txtLockLaborCost.TabIndex = 33
        '
        'cmbLockAdjustment
        '
        Me.cmbLockAdjustment.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLockAdjustment.FormattingEnabled = True
        Me.cmbLockAdjustment.Location = New System.Drawing.Point(3, 2)
        Me.cmbLockAdjustment.Name = "cmbLockAdjustment"
        Me.cmbLockAdjustment.Size = New System.Drawing.Size(82, 23)
        Me.cmbLockAdjustment.TabIndex = 31
        '
        'txtLockAdjustment
        '
        Me.txtLockAdjustment.Enabled = False
        Me.txtLockAdjustment.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLockAdjustment.Location = New System.Drawing.Point(89, 2)
        Me.txtLockAdjustment.MaxLength = 4
        Me.txtLockAdjustment.Name = "txtLockAdjustment"
        Me.txtLockAdjustment.Size = New System.Drawing.Size(47, 22)
        Me.txtLockAdjustment.TabIndex = 32
        '
        'pnlCloserAdjustment
        '
        Me.pnlCloserAdjustment.Controls.Add(Me.txtCloserLaborCost)
        Me.pnlCloserAdjustment.Controls.Add(Me.cmbCloserAdjustment)
        Me.pnlCloserAdjustment.Controls.Add(Me.txtCloserAdjustment)
        Me.pnlCloserAdjustment.Location = New System.Drawing.Point(762, 58)
        Me.pnlCloserAdjustment.Name = "pnlCloserAdjustment"
        Me.pnlCloserAdjustment.Size = New System.Drawing.Size(189, 28)
        Me.pnlCloserAdjustment.TabIndex = 22
        '
        'txtCloserLaborCost
        '
        Me.txtCloserLaborCost.Enabled = False
        Me.txtCloserLaborCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCloserLaborCost.Location = New System.Drawing.Point(139, 2)
        Me.txtCloserLaborCost.MaxLength = 4
        Me.txtCloserLaborCost.Name = "txtCloserLaborCost"
        Me.txtCloserLaborCost.Size = New System.Drawing.Size(47, 22)
        Me.txtCloserLaborCost.TabIndex = 24
        '
        'cmbCloserAdjustment
        '
        Me.cmbCloserAdjustment.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCloserAdjustment.FormattingEnabled = True
        Me.cmbCloserAdjustment.Location = New System.Drawing.Point(3, 2)
        Me.cmbCloserAdjustment.Name = "cmbCloserAdjustment"
        Me.cmbCloserAdjustment.Size = New System.Drawing.Size(82, 23)
        Me.cmbCloserAdjustment.TabIndex = 22
        '
        'txtCloserAdjustment
        '
        Me.txtCloserAdjustment.Enabled = False
        Me.txtCloserAdjustment.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCloserAdjustment.Location = New System.Drawing.Point(89, 2)
        Me.txtCloserAdjustment.MaxLength = 4
        Me.txtCloserAdjustment.Name = "txtCloserAdjustment"
        Me.txtCloserAdjustment.Size = New System.Drawing.Size(47, 22)
        Me.txtCloserAdjustment.TabIndex = 23
        '
        'btnPair
        '
        Me.btnPair.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPair.ForeColor = System.Drawing.Color.Black
        Me.btnPair.Location = New System.Drawing.Point(341, 247)
        Me.btnPair.Name = "btnPair"
        Me.btnPair.Size = New System.Drawing.Size(20, 23)
        Me.btnPair.TabIndex = 63
        Me.btnPair.Tag = "PAIRHARDWARE"
        Me.btnPair.Text = "+"
        Me.btnPair.UseVisualStyleBackColor = True
        '
        'pnlHingeAdjustment
        '
        Me.pnlHingeAdjustment.Controls.Add(Me.txtHingeLaborCost)
        Me.pnlHingeAdjustment.Controls.Add(Me.cmbHingeAdjustment)
        Me.pnlHingeAdjustment.Controls.Add(Me.txtHingeAdjustment)
        Me.pnlHingeAdjustment.Location = New System.Drawing.Point(762, 27)
        Me.pnlHingeAdjustment.Name = "pnlHingeAdjustment"
        Me.pnlHingeAdjustment.Size = New System.Drawing.Size(189, 29)
        Me.pnlHingeAdjustment.TabIndex = 13
        '
        'txtHingeLaborCost
        '
        Me.txtHingeLaborCost.Enabled = False
        Me.txtHingeLaborCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHingeLaborCost.Location = New System.Drawing.Point(139, 3)
        Me.txtHingeLaborCost.MaxLength = 4
        Me.txtHingeLaborCost.Name = "txtHingeLaborCost"
        Me.txtHingeLaborCost.Size = New System.Drawing.Size(47, 22)
        Me.txtHingeLaborCost.TabIndex = 15
        '
        'cmbHingeAdjustment
        '
        Me.cmbHingeAdjustment.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHingeAdjustment.FormattingEnabled = True
        Me.cmbHingeAdjustment.Location = New System.Drawing.Point(3, 3)
        Me.cmbHingeAdjustment.Name = "cmbHingeAdjustment"
        Me.cmbHingeAdjustment.Size = New System.Drawing.Size(82, 23)
        Me.cmbHingeAdjustment.TabIndex = 13
        '
        'txtHingeAdjustment
        '
        Me.txtHingeAdjustment.Enabled = False
        Me.txtHingeAdjustment.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHingeAdjustment.Location = New System.Drawing.Point(89, 3)
        Me.txtHingeAdjustment.MaxLength = 4
        Me.txtHingeAdjustment.Name = "txtHingeAdjustment"
        Me.txtHingeAdjustment.Size = New System.Drawing.Size(47, 22)
        Me.txtHingeAdjustment.TabIndex = 14
        '
        'pnlIntegrityCost
        '
        Me.pnlIntegrityCost.Controls.Add(Me.txtIntegrityLaborCost)
        Me.pnlIntegrityCost.Controls.Add(Me.txtIntegrityMaterialCost)
        Me.pnlIntegrityCost.Location = New System.Drawing.Point(674, 309)
        Me.pnlIntegrityCost.Name = "pnlIntegrityCost"
        Me.pnlIntegrityCost.Size = New System.Drawing.Size(102, 32)
        Me.pnlIntegrityCost.TabIndex = 83
        '
        'txtIntegrityLaborCost
        '
        Me.txtIntegrityLaborCost.Enabled = False
        Me.txtIntegrityLaborCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntegrityLaborCost.Location = New System.Drawing.Point(52, 2)
        Me.txtIntegrityLaborCost.MaxLength = 4
        Me.txtIntegrityLaborCost.Name = "txtIntegrityLaborCost"
        Me.txtIntegrityLaborCost.Size = New System.Drawing.Size(46, 22)
        Me.txtIntegrityLaborCost.TabIndex = 84
        '
        'txtIntegrityMaterialCost
        '
        Me.txtIntegrityMaterialCost.Enabled = False
        Me.txtIntegrityMaterialCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIntegrityMaterialCost.Location = New System.Drawing.Point(0, 2)
        Me.txtIntegrityMaterialCost.MaxLength = 4
        Me.txtIntegrityMaterialCost.Name = "txtIntegrityMaterialCost"
        Me.txtIntegrityMaterialCost.Size = New System.Drawing.Size(46, 22)
        Me.txtIntegrityMaterialCost.TabIndex = 83
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label51.Location = New System.Drawing.Point(848, 11)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(39, 16)
        Me.Label51.TabIndex = 443
        Me.Label51.Text = "Cost"
        '
        'hrdPair
        '
        Me.hrdPair.BackColor = System.Drawing.Color.White
        Me.hrdPair.DisplayMember = "id"
        Me.hrdPair.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hrdPair.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdPair.FormattingEnabled = True
        Me.hrdPair.Location = New System.Drawing.Point(155, 247)
        Me.hrdPair.Name = "hrdPair"
        Me.hrdPair.Size = New System.Drawing.Size(185, 23)
        Me.hrdPair.TabIndex = 62
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label23.Location = New System.Drawing.Point(707, 11)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(48, 16)
        Me.Label23.TabIndex = 89
        Me.Label23.Text = "Labor"
        '
        'lblPairHw
        '
        Me.lblPairHw.AutoSize = True
        Me.lblPairHw.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPairHw.ForeColor = System.Drawing.Color.Black
        Me.lblPairHw.Location = New System.Drawing.Point(60, 250)
        Me.lblPairHw.Name = "lblPairHw"
        Me.lblPairHw.Size = New System.Drawing.Size(100, 16)
        Me.lblPairHw.TabIndex = 206
        Me.lblPairHw.Text = "Pair Hardware"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label22.Location = New System.Drawing.Point(656, 11)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(39, 16)
        Me.Label22.TabIndex = 442
        Me.Label22.Text = "Cost"
        '
        'HrdULLabel
        '
        Me.HrdULLabel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HrdULLabel.FormattingEnabled = True
        Me.HrdULLabel.Items.AddRange(New Object() {"Comp", "Non Comp", "N/A"})
        Me.HrdULLabel.Location = New System.Drawing.Point(490, 427)
        Me.HrdULLabel.Name = "HrdULLabel"
        Me.HrdULLabel.Size = New System.Drawing.Size(88, 23)
        Me.HrdULLabel.TabIndex = 97
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label21.Location = New System.Drawing.Point(465, 9)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(90, 16)
        Me.Label21.TabIndex = 441
        Me.Label21.Text = "Compliance"
        '
        'lblExitDeviceULLabel
        '
        Me.lblExitDeviceULLabel.AutoSize = True
        Me.lblExitDeviceULLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExitDeviceULLabel.ForeColor = System.Drawing.Color.Black
        Me.lblExitDeviceULLabel.Location = New System.Drawing.Point(459, 408)
        Me.lblExitDeviceULLabel.Name = "lblExitDeviceULLabel"
        Me.lblExitDeviceULLabel.Size = New System.Drawing.Size(137, 16)
        Me.lblExitDeviceULLabel.TabIndex = 203
        Me.lblExitDeviceULLabel.Text = "Aux Hardware Items"
        '
        'pnlHWDBCost
        '
        Me.pnlHWDBCost.Controls.Add(Me.hrdDrBtmCost)
        Me.pnlHWDBCost.Controls.Add(Me.hrdDrBtmLabor)
        Me.pnlHWDBCost.Location = New System.Drawing.Point(655, 210)
        Me.pnlHWDBCost.Name = "pnlHWDBCost"
        Me.pnlHWDBCost.Size = New System.Drawing.Size(108, 28)
        Me.pnlHWDBCost.TabIndex = 57
        '
        'hrdDrBtmCost
        '
        Me.hrdDrBtmCost.Enabled = False
        Me.hrdDrBtmCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdDrBtmCost.Location = New System.Drawing.Point(3, 2)
        Me.hrdDrBtmCost.MaxLength = 4
        Me.hrdDrBtmCost.Name = "hrdDrBtmCost"
        Me.hrdDrBtmCost.Size = New System.Drawing.Size(47, 22)
        Me.hrdDrBtmCost.TabIndex = 57
        '
        'hrdDrBtmLabor
        '
        Me.hrdDrBtmLabor.Enabled = False
        Me.hrdDrBtmLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdDrBtmLabor.Location = New System.Drawing.Point(57, 2)
        Me.hrdDrBtmLabor.MaxLength = 4
        Me.hrdDrBtmLabor.Name = "hrdDrBtmLabor"
        Me.hrdDrBtmLabor.Size = New System.Drawing.Size(49, 22)
        Me.hrdDrBtmLabor.TabIndex = 58
        '
        'pnlStopCost
        '
        Me.pnlStopCost.Controls.Add(Me.hrdstopCost)
        Me.pnlStopCost.Controls.Add(Me.hrdstopLabor)
        Me.pnlStopCost.Location = New System.Drawing.Point(655, 179)
        Me.pnlStopCost.Name = "pnlStopCost"
        Me.pnlStopCost.Size = New System.Drawing.Size(107, 29)
        Me.pnlStopCost.TabIndex = 51
        '
        'hrdstopCost
        '
        Me.hrdstopCost.Enabled = False
        Me.hrdstopCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdstopCost.Location = New System.Drawing.Point(3, 2)
        Me.hrdstopCost.MaxLength = 4
        Me.hrdstopCost.Name = "hrdstopCost"
        Me.hrdstopCost.Size = New System.Drawing.Size(48, 22)
        Me.hrdstopCost.TabIndex = 48
        '
        'hrdstopLabor
        '
        Me.hrdstopLabor.Enabled = False
        Me.hrdstopLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdstopLabor.Location = New System.Drawing.Point(57, 2)
        Me.hrdstopLabor.MaxLength = 4
        Me.hrdstopLabor.Name = "hrdstopLabor"
        Me.hrdstopLabor.Size = New System.Drawing.Size(48, 22)
        Me.hrdstopLabor.TabIndex = 49
        '
        'pnlHWProtectionCost
        '
        Me.pnlHWProtectionCost.Controls.Add(Me.protectionCost)
        Me.pnlHWProtectionCost.Controls.Add(Me.protectionLabor)
        Me.pnlHWProtectionCost.Location = New System.Drawing.Point(656, 277)
        Me.pnlHWProtectionCost.Name = "pnlHWProtectionCost"
        Me.pnlHWProtectionCost.Size = New System.Drawing.Size(108, 29)
        Me.pnlHWProtectionCost.TabIndex = 77
        '
        'protectionCost
        '
        Me.protectionCost.Enabled = False
        Me.protectionCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.protectionCost.Location = New System.Drawing.Point(3, 2)
        Me.protectionCost.MaxLength = 4
        Me.protectionCost.Name = "protectionCost"
        Me.protectionCost.Size = New System.Drawing.Size(48, 22)
        Me.protectionCost.TabIndex = 39
        '
        'protectionLabor
        '
        Me.protectionLabor.Enabled = False
        Me.protectionLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.protectionLabor.Location = New System.Drawing.Point(57, 2)
        Me.protectionLabor.MaxLength = 4
        Me.protectionLabor.Name = "protectionLabor"
        Me.protectionLabor.Size = New System.Drawing.Size(48, 22)
        Me.protectionLabor.TabIndex = 40
        '
        'pnlLockCost
        '
        Me.pnlLockCost.Controls.Add(Me.repairlockCost)
        Me.pnlLockCost.Controls.Add(Me.repairlockLabor)
        Me.pnlLockCost.Location = New System.Drawing.Point(654, 89)
        Me.pnlLockCost.Name = "pnlLockCost"
        Me.pnlLockCost.Size = New System.Drawing.Size(108, 29)
        Me.pnlLockCost.TabIndex = 29
        '
        'repairlockCost
        '
        Me.repairlockCost.Enabled = False
        Me.repairlockCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.repairlockCost.Location = New System.Drawing.Point(3, 2)
        Me.repairlockCost.MaxLength = 4
        Me.repairlockCost.Name = "repairlockCost"
        Me.repairlockCost.Size = New System.Drawing.Size(48, 22)
        Me.repairlockCost.TabIndex = 29
        '
        'repairlockLabor
        '
        Me.repairlockLabor.Enabled = False
        Me.repairlockLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.repairlockLabor.Location = New System.Drawing.Point(57, 2)
        Me.repairlockLabor.MaxLength = 4
        Me.repairlockLabor.Name = "repairlockLabor"
        Me.repairlockLabor.Size = New System.Drawing.Size(48, 22)
        Me.repairlockLabor.TabIndex = 30
        '
        'pnlCloserCost
        '
        Me.pnlCloserCost.Controls.Add(Me.txtCloserCost)
        Me.pnlCloserCost.Controls.Add(Me.txtCloserLabor)
        Me.pnlCloserCost.Location = New System.Drawing.Point(655, 58)
        Me.pnlCloserCost.Name = "pnlCloserCost"
        Me.pnlCloserCost.Size = New System.Drawing.Size(108, 29)
        Me.pnlCloserCost.TabIndex = 20
        '
        'txtCloserCost
        '
        Me.txtCloserCost.Enabled = False
        Me.txtCloserCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCloserCost.Location = New System.Drawing.Point(3, 2)
        Me.txtCloserCost.MaxLength = 4
        Me.txtCloserCost.Name = "txtCloserCost"
        Me.txtCloserCost.Size = New System.Drawing.Size(48, 22)
        Me.txtCloserCost.TabIndex = 20
        '
        'txtCloserLabor
        '
        Me.txtCloserLabor.Enabled = False
        Me.txtCloserLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCloserLabor.Location = New System.Drawing.Point(57, 2)
        Me.txtCloserLabor.MaxLength = 4
        Me.txtCloserLabor.Name = "txtCloserLabor"
        Me.txtCloserLabor.Size = New System.Drawing.Size(48, 22)
        Me.txtCloserLabor.TabIndex = 21
        '
        'pnlHingeCost
        '
        Me.pnlHingeCost.Controls.Add(Me.txtHingeCost)
        Me.pnlHingeCost.Controls.Add(Me.hingeLabor)
        Me.pnlHingeCost.Location = New System.Drawing.Point(654, 27)
        Me.pnlHingeCost.Name = "pnlHingeCost"
        Me.pnlHingeCost.Size = New System.Drawing.Size(108, 29)
        Me.pnlHingeCost.TabIndex = 11
        '
        'txtHingeCost
        '
        Me.txtHingeCost.Enabled = False
        Me.txtHingeCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHingeCost.Location = New System.Drawing.Point(4, 3)
        Me.txtHingeCost.MaxLength = 4
        Me.txtHingeCost.Name = "txtHingeCost"
        Me.txtHingeCost.Size = New System.Drawing.Size(48, 22)
        Me.txtHingeCost.TabIndex = 11
        '
        'hingeLabor
        '
        Me.hingeLabor.Enabled = False
        Me.hingeLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hingeLabor.Location = New System.Drawing.Point(58, 3)
        Me.hingeLabor.MaxLength = 4
        Me.hingeLabor.Name = "hingeLabor"
        Me.hingeLabor.Size = New System.Drawing.Size(48, 22)
        Me.hingeLabor.TabIndex = 12
        '
        'pnlDBFinishes
        '
        Me.pnlDBFinishes.Controls.Add(Me.cmbDBCompliance)
        Me.pnlDBFinishes.Controls.Add(Me.drbtmCompl)
        Me.pnlDBFinishes.Location = New System.Drawing.Point(462, 210)
        Me.pnlDBFinishes.Name = "pnlDBFinishes"
        Me.pnlDBFinishes.Size = New System.Drawing.Size(187, 28)
        Me.pnlDBFinishes.TabIndex = 54
        '
        'cmbDBCompliance
        '
        Me.cmbDBCompliance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDBCompliance.FormattingEnabled = True
        Me.cmbDBCompliance.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.cmbDBCompliance.Location = New System.Drawing.Point(7, 2)
        Me.cmbDBCompliance.Name = "cmbDBCompliance"
        Me.cmbDBCompliance.Size = New System.Drawing.Size(89, 23)
        Me.cmbDBCompliance.TabIndex = 56
        '
        'drbtmCompl
        '
        Me.drbtmCompl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drbtmCompl.FormattingEnabled = True
        Me.drbtmCompl.Items.AddRange(New Object() {"Adj", "Replace"})
        Me.drbtmCompl.Location = New System.Drawing.Point(101, 2)
        Me.drbtmCompl.Name = "drbtmCompl"
        Me.drbtmCompl.Size = New System.Drawing.Size(81, 23)
        Me.drbtmCompl.TabIndex = 57
        '
        'pnlStopFinishes
        '
        Me.pnlStopFinishes.Controls.Add(Me.cmbStopCompliance)
        Me.pnlStopFinishes.Controls.Add(Me.stopCompl)
        Me.pnlStopFinishes.Location = New System.Drawing.Point(462, 179)
        Me.pnlStopFinishes.Name = "pnlStopFinishes"
        Me.pnlStopFinishes.Size = New System.Drawing.Size(187, 29)
        Me.pnlStopFinishes.TabIndex = 45
        '
        'cmbStopCompliance
        '
        Me.cmbStopCompliance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStopCompliance.FormattingEnabled = True
        Me.cmbStopCompliance.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.cmbStopCompliance.Location = New System.Drawing.Point(7, 2)
        Me.cmbStopCompliance.Name = "cmbStopCompliance"
        Me.cmbStopCompliance.Size = New System.Drawing.Size(89, 23)
        Me.cmbStopCompliance.TabIndex = 47
        '
        'stopCompl
        '
        Me.stopCompl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stopCompl.FormattingEnabled = True
        Me.stopCompl.Items.AddRange(New Object() {"Adj", "Replace"})
        Me.stopCompl.Location = New System.Drawing.Point(101, 2)
        Me.stopCompl.Name = "stopCompl"
        Me.stopCompl.Size = New System.Drawing.Size(81, 24)
        Me.stopCompl.TabIndex = 48
        '
        'pnlProtectionFinishes
        '
        Me.pnlProtectionFinishes.Controls.Add(Me.cmbProtectionCompliance)
        Me.pnlProtectionFinishes.Controls.Add(Me.protectionCompl)
        Me.pnlProtectionFinishes.Location = New System.Drawing.Point(463, 277)
        Me.pnlProtectionFinishes.Name = "pnlProtectionFinishes"
        Me.pnlProtectionFinishes.Size = New System.Drawing.Size(187, 29)
        Me.pnlProtectionFinishes.TabIndex = 73
        '
        'cmbProtectionCompliance
        '
        Me.cmbProtectionCompliance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbProtectionCompliance.FormattingEnabled = True
        Me.cmbProtectionCompliance.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.cmbProtectionCompliance.Location = New System.Drawing.Point(8, 2)
        Me.cmbProtectionCompliance.Name = "cmbProtectionCompliance"
        Me.cmbProtectionCompliance.Size = New System.Drawing.Size(89, 23)
        Me.cmbProtectionCompliance.TabIndex = 75
        '
        'protectionCompl
        '
        Me.protectionCompl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.protectionCompl.FormattingEnabled = True
        Me.protectionCompl.Items.AddRange(New Object() {"Adj", "Replace"})
        Me.protectionCompl.Location = New System.Drawing.Point(102, 2)
        Me.protectionCompl.Name = "protectionCompl"
        Me.protectionCompl.Size = New System.Drawing.Size(81, 23)
        Me.protectionCompl.TabIndex = 76
        '
        'pnlLockFinishes
        '
        Me.pnlLockFinishes.Controls.Add(Me.cmbLockCompliance)
        Me.pnlLockFinishes.Controls.Add(Me.lockCompl)
        Me.pnlLockFinishes.Location = New System.Drawing.Point(461, 89)
        Me.pnlLockFinishes.Name = "pnlLockFinishes"
        Me.pnlLockFinishes.Size = New System.Drawing.Size(187, 29)
        Me.pnlLockFinishes.TabIndex = 26
        '
        'cmbLockCompliance
        '
        Me.cmbLockCompliance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLockCompliance.FormattingEnabled = True
        Me.cmbLockCompliance.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.cmbLockCompliance.Location = New System.Drawing.Point(8, 2)
        Me.cmbLockCompliance.Name = "cmbLockCompliance"
        Me.cmbLockCompliance.Size = New System.Drawing.Size(89, 23)
        Me.cmbLockCompliance.TabIndex = 28
        '
        'lockCompl
        '
        Me.lockCompl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lockCompl.FormattingEnabled = True
        Me.lockCompl.Items.AddRange(New Object() {"Adj", "Replace"})
        Me.lockCompl.Location = New System.Drawing.Point(102, 2)
        Me.lockCompl.Name = "lockCompl"
        Me.lockCompl.Size = New System.Drawing.Size(81, 24)
        Me.lockCompl.TabIndex = 29
        '
        'pnlCloserFinishes
        '
        Me.pnlCloserFinishes.Controls.Add(Me.cmbCloserCompliance)
        Me.pnlCloserFinishes.Controls.Add(Me.closerCompl)
        Me.pnlCloserFinishes.Location = New System.Drawing.Point(462, 58)
        Me.pnlCloserFinishes.Name = "pnlCloserFinishes"
        Me.pnlCloserFinishes.Size = New System.Drawing.Size(186, 29)
        Me.pnlCloserFinishes.TabIndex = 17
        '
        'cmbCloserCompliance
        '
        Me.cmbCloserCompliance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCloserCompliance.FormattingEnabled = True
        Me.cmbCloserCompliance.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.cmbCloserCompliance.Location = New System.Drawing.Point(7, 2)
        Me.cmbCloserCompliance.Name = "cmbCloserCompliance"
        Me.cmbCloserCompliance.Size = New System.Drawing.Size(89, 23)
        Me.cmbCloserCompliance.TabIndex = 19
        '
        'closerCompl
        '
        Me.closerCompl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.closerCompl.FormattingEnabled = True
        Me.closerCompl.Items.AddRange(New Object() {"Adj", "Replace"})
        Me.closerCompl.Location = New System.Drawing.Point(101, 2)
        Me.closerCompl.Name = "closerCompl"
        Me.closerCompl.Size = New System.Drawing.Size(81, 24)
        Me.closerCompl.TabIndex = 20
        '
        'pnlHingeFinishes
        '
        Me.pnlHingeFinishes.Controls.Add(Me.cmbHingeCompliance)
        Me.pnlHingeFinishes.Controls.Add(Me.hingeCompl)
        Me.pnlHingeFinishes.Location = New System.Drawing.Point(462, 27)
        Me.pnlHingeFinishes.Name = "pnlHingeFinishes"
        Me.pnlHingeFinishes.Size = New System.Drawing.Size(187, 29)
        Me.pnlHingeFinishes.TabIndex = 8
        '
        'cmbHingeCompliance
        '
        Me.cmbHingeCompliance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHingeCompliance.FormattingEnabled = True
        Me.cmbHingeCompliance.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.cmbHingeCompliance.Location = New System.Drawing.Point(7, 3)
        Me.cmbHingeCompliance.Name = "cmbHingeCompliance"
        Me.cmbHingeCompliance.Size = New System.Drawing.Size(87, 23)
        Me.cmbHingeCompliance.TabIndex = 10
        '
        'hingeCompl
        '
        Me.hingeCompl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hingeCompl.FormattingEnabled = True
        Me.hingeCompl.Items.AddRange(New Object() {"Adj", "Replace"})
        Me.hingeCompl.Location = New System.Drawing.Point(101, 3)
        Me.hingeCompl.Name = "hingeCompl"
        Me.hingeCompl.Size = New System.Drawing.Size(81, 24)
        Me.hingeCompl.TabIndex = 11
        '
        'HrdNotes
        '
        Me.HrdNotes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HrdNotes.Location = New System.Drawing.Point(155, 479)
        Me.HrdNotes.MaxLength = 120
        Me.HrdNotes.Multiline = True
        Me.HrdNotes.Name = "HrdNotes"
        Me.HrdNotes.Size = New System.Drawing.Size(827, 38)
        Me.HrdNotes.TabIndex = 99
        '
        'btnDrBtm
        '
        Me.btnDrBtm.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDrBtm.ForeColor = System.Drawing.Color.Black
        Me.btnDrBtm.Location = New System.Drawing.Point(342, 212)
        Me.btnDrBtm.Name = "btnDrBtm"
        Me.btnDrBtm.Size = New System.Drawing.Size(20, 23)
        Me.btnDrBtm.TabIndex = 53
        Me.btnDrBtm.Tag = "DOORBOTTOM"
        Me.btnDrBtm.Text = "+"
        Me.btnDrBtm.UseVisualStyleBackColor = True
        '
        'btnStop
        '
        Me.btnStop.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.ForeColor = System.Drawing.Color.Black
        Me.btnStop.Location = New System.Drawing.Point(342, 181)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(20, 23)
        Me.btnStop.TabIndex = 44
        Me.btnStop.Tag = "STOP"
        Me.btnStop.Text = "+"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'btnProtection
        '
        Me.btnProtection.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProtection.ForeColor = System.Drawing.Color.Black
        Me.btnProtection.Location = New System.Drawing.Point(341, 280)
        Me.btnProtection.Name = "btnProtection"
        Me.btnProtection.Size = New System.Drawing.Size(20, 23)
        Me.btnProtection.TabIndex = 72
        Me.btnProtection.Tag = "PROTECTION"
        Me.btnProtection.Text = "+"
        Me.btnProtection.UseVisualStyleBackColor = True
        '
        'btnLock
        '
        Me.btnLock.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLock.ForeColor = System.Drawing.Color.Black
        Me.btnLock.Location = New System.Drawing.Point(342, 91)
        Me.btnLock.Name = "btnLock"
        Me.btnLock.Size = New System.Drawing.Size(20, 23)
        Me.btnLock.TabIndex = 25
        Me.btnLock.Tag = "LOCK"
        Me.btnLock.Text = "+"
        Me.btnLock.UseVisualStyleBackColor = True
        '
        'btnCloser
        '
        Me.btnCloser.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCloser.ForeColor = System.Drawing.Color.Black
        Me.btnCloser.Location = New System.Drawing.Point(342, 61)
        Me.btnCloser.Name = "btnCloser"
        Me.btnCloser.Size = New System.Drawing.Size(20, 23)
        Me.btnCloser.TabIndex = 16
        Me.btnCloser.Tag = "CLOSER"
        Me.btnCloser.Text = "+"
        Me.btnCloser.UseVisualStyleBackColor = True
        '
        'btnHinge
        '
        Me.btnHinge.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHinge.ForeColor = System.Drawing.Color.Black
        Me.btnHinge.Location = New System.Drawing.Point(342, 30)
        Me.btnHinge.Name = "btnHinge"
        Me.btnHinge.Size = New System.Drawing.Size(20, 23)
        Me.btnHinge.TabIndex = 7
        Me.btnHinge.Tag = "HINGE"
        Me.btnHinge.Text = "+"
        Me.btnHinge.UseVisualStyleBackColor = True
        '
        'hrdDoorBottom
        '
        Me.hrdDoorBottom.BackColor = System.Drawing.Color.White
        Me.hrdDoorBottom.DisplayMember = "id"
        Me.hrdDoorBottom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hrdDoorBottom.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdDoorBottom.FormattingEnabled = True
        Me.hrdDoorBottom.Location = New System.Drawing.Point(155, 212)
        Me.hrdDoorBottom.Name = "hrdDoorBottom"
        Me.hrdDoorBottom.Size = New System.Drawing.Size(185, 23)
        Me.hrdDoorBottom.TabIndex = 52
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.Black
        Me.Label106.Location = New System.Drawing.Point(62, 213)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(91, 16)
        Me.Label106.TabIndex = 138
        Me.Label106.Text = "Door Bottom/"
        '
        'hrdStop
        '
        Me.hrdStop.BackColor = System.Drawing.Color.White
        Me.hrdStop.DisplayMember = "id"
        Me.hrdStop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hrdStop.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdStop.FormattingEnabled = True
        Me.hrdStop.Location = New System.Drawing.Point(155, 181)
        Me.hrdStop.Name = "hrdStop"
        Me.hrdStop.Size = New System.Drawing.Size(186, 23)
        Me.hrdStop.TabIndex = 43
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Black
        Me.Label96.Location = New System.Drawing.Point(114, 181)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(37, 16)
        Me.Label96.TabIndex = 120
        Me.Label96.Text = "Stop"
        '
        'hrdProtection
        '
        Me.hrdProtection.BackColor = System.Drawing.Color.White
        Me.hrdProtection.DisplayMember = "id"
        Me.hrdProtection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hrdProtection.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdProtection.FormattingEnabled = True
        Me.hrdProtection.Location = New System.Drawing.Point(156, 279)
        Me.hrdProtection.Name = "hrdProtection"
        Me.hrdProtection.Size = New System.Drawing.Size(183, 23)
        Me.hrdProtection.TabIndex = 71
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.Black
        Me.Label93.Location = New System.Drawing.Point(80, 280)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(73, 16)
        Me.Label93.TabIndex = 111
        Me.Label93.Text = "Protection"
        '
        'hrdRepairLock
        '
        Me.hrdRepairLock.BackColor = System.Drawing.Color.White
        Me.hrdRepairLock.DisplayMember = "id"
        Me.hrdRepairLock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hrdRepairLock.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdRepairLock.FormattingEnabled = True
        Me.hrdRepairLock.Location = New System.Drawing.Point(154, 91)
        Me.hrdRepairLock.Name = "hrdRepairLock"
        Me.hrdRepairLock.Size = New System.Drawing.Size(186, 23)
        Me.hrdRepairLock.TabIndex = 24
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(113, 95)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(38, 16)
        Me.Label89.TabIndex = 102
        Me.Label89.Text = "Lock"
        '
        'HrdThrubolts
        '
        Me.HrdThrubolts.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HrdThrubolts.FormattingEnabled = True
        Me.HrdThrubolts.Location = New System.Drawing.Point(295, 376)
        Me.HrdThrubolts.Name = "HrdThrubolts"
        Me.HrdThrubolts.Size = New System.Drawing.Size(83, 23)
        Me.HrdThrubolts.TabIndex = 90
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(222, 380)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(71, 16)
        Me.Label52.TabIndex = 100
        Me.Label52.Text = "Thru-bolts"
        '
        'hrdCloser
        '
        Me.hrdCloser.BackColor = System.Drawing.Color.White
        Me.hrdCloser.DisplayMember = "id"
        Me.hrdCloser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hrdCloser.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdCloser.FormattingEnabled = True
        Me.hrdCloser.Location = New System.Drawing.Point(154, 60)
        Me.hrdCloser.Name = "hrdCloser"
        Me.hrdCloser.Size = New System.Drawing.Size(186, 23)
        Me.hrdCloser.TabIndex = 15
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Location = New System.Drawing.Point(97, 63)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(56, 16)
        Me.Label85.TabIndex = 91
        Me.Label85.Text = "Closure"
        '
        'HrdScrews
        '
        Me.HrdScrews.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HrdScrews.FormattingEnabled = True
        Me.HrdScrews.Items.AddRange(New Object() {"Yes", "No", "N/A"})
        Me.HrdScrews.Location = New System.Drawing.Point(873, 377)
        Me.HrdScrews.Name = "HrdScrews"
        Me.HrdScrews.Size = New System.Drawing.Size(63, 23)
        Me.HrdScrews.TabIndex = 93
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(764, 380)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(105, 16)
        Me.Label59.TabIndex = 58
        Me.Label59.Text = "Missing Screws"
        '
        'HrdSelfLatching
        '
        Me.HrdSelfLatching.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HrdSelfLatching.FormattingEnabled = True
        Me.HrdSelfLatching.Items.AddRange(New Object() {"Yes", "No", "N/A"})
        Me.HrdSelfLatching.Location = New System.Drawing.Point(694, 377)
        Me.HrdSelfLatching.Name = "HrdSelfLatching"
        Me.HrdSelfLatching.Size = New System.Drawing.Size(64, 23)
        Me.HrdSelfLatching.TabIndex = 91
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(600, 380)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(92, 16)
        Me.Label50.TabIndex = 40
        Me.Label50.Text = "Self Latching"
        '
        'HrdSelfClose
        '
        Me.HrdSelfClose.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HrdSelfClose.FormattingEnabled = True
        Me.HrdSelfClose.Items.AddRange(New Object() {"Yes", "No", "N/A"})
        Me.HrdSelfClose.Location = New System.Drawing.Point(155, 376)
        Me.HrdSelfClose.Name = "HrdSelfClose"
        Me.HrdSelfClose.Size = New System.Drawing.Size(63, 23)
        Me.HrdSelfClose.TabIndex = 89
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(70, 380)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(84, 16)
        Me.Label49.TabIndex = 38
        Me.Label49.Text = "Self Closing"
        '
        'HrdHinge
        '
        Me.HrdHinge.BackColor = System.Drawing.Color.White
        Me.HrdHinge.DisplayMember = "id"
        Me.HrdHinge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HrdHinge.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HrdHinge.FormattingEnabled = True
        Me.HrdHinge.Location = New System.Drawing.Point(154, 30)
        Me.HrdHinge.Name = "HrdHinge"
        Me.HrdHinge.Size = New System.Drawing.Size(186, 23)
        Me.HrdHinge.TabIndex = 6
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(108, 32)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(45, 16)
        Me.Label48.TabIndex = 0
        Me.Label48.Text = "Hinge"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(155, 461)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(308, 16)
        Me.Label67.TabIndex = 211
        Me.Label67.Text = "Deficiencies noted requiring futher explanation"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.Black
        Me.Label90.Location = New System.Drawing.Point(1, 347)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(62, 16)
        Me.Label90.TabIndex = 453
        Me.Label90.Text = "Row 10 :"
        '
        'lblVesionMessage
        '
        Me.lblVesionMessage.AutoSize = True
        Me.lblVesionMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVesionMessage.Location = New System.Drawing.Point(344, 673)
        Me.lblVesionMessage.Name = "lblVesionMessage"
        Me.lblVesionMessage.Size = New System.Drawing.Size(120, 13)
        Me.lblVesionMessage.TabIndex = 7
        Me.lblVesionMessage.Text = "Versioning Message"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(145, 654)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(96, 19)
        Me.lblStatus.TabIndex = 9
        Me.lblStatus.Text = "Data Saved"
        Me.lblStatus.Visible = False
        '
        'btnFind
        '
        Me.btnFind.Location = New System.Drawing.Point(456, 611)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(142, 23)
        Me.btnFind.TabIndex = 41
        Me.btnFind.Text = "Find Specific Opening"
        Me.btnFind.UseVisualStyleBackColor = True
        '
        'btnChooseDoor
        '
        Me.btnChooseDoor.Location = New System.Drawing.Point(598, 611)
        Me.btnChooseDoor.Name = "btnChooseDoor"
        Me.btnChooseDoor.Size = New System.Drawing.Size(133, 23)
        Me.btnChooseDoor.TabIndex = 42
        Me.btnChooseDoor.Text = "Facility Opening List"
        Me.btnChooseDoor.UseVisualStyleBackColor = True
        '
        'btnNextOpening
        '
        Me.btnNextOpening.Location = New System.Drawing.Point(835, 611)
        Me.btnNextOpening.Name = "btnNextOpening"
        Me.btnNextOpening.Size = New System.Drawing.Size(104, 23)
        Me.btnNextOpening.TabIndex = 44
        Me.btnNextOpening.Text = "Next Opening"
        Me.btnNextOpening.UseVisualStyleBackColor = True
        '
        'btnPrevOpening
        '
        Me.btnPrevOpening.Location = New System.Drawing.Point(731, 611)
        Me.btnPrevOpening.Name = "btnPrevOpening"
        Me.btnPrevOpening.Size = New System.Drawing.Size(104, 23)
        Me.btnPrevOpening.TabIndex = 43
        Me.btnPrevOpening.Text = "Prev Opening"
        Me.btnPrevOpening.UseVisualStyleBackColor = True
        '
        'lblDoorNo
        '
        Me.lblDoorNo.AutoSize = True
        Me.lblDoorNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDoorNo.Location = New System.Drawing.Point(344, 654)
        Me.lblDoorNo.Name = "lblDoorNo"
        Me.lblDoorNo.Size = New System.Drawing.Size(73, 15)
        Me.lblDoorNo.TabIndex = 392
        Me.lblDoorNo.Text = "Opening#:"
        '
        'txtFacilityName
        '
        Me.txtFacilityName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFacilityName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFacilityName.Location = New System.Drawing.Point(493, 2)
        Me.txtFacilityName.Name = "txtFacilityName"
        Me.txtFacilityName.Size = New System.Drawing.Size(150, 22)
        Me.txtFacilityName.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(399, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 15)
        Me.Label1.TabIndex = 430
        Me.Label1.Text = "Facility Name"
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyName.Location = New System.Drawing.Point(245, 2)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(150, 22)
        Me.txtCompanyName.TabIndex = 0
        Me.txtCompanyName.Text = " "
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(136, 5)
        Me.Label31.Name = "Label31"
    End Sub
End Class
