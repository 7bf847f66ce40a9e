Partial Class CreateTypicalDoor
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateTypicalDoor))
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
        Me.Label22.Location = New System.Drawing.Point(612, 10)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(39, 16)
        Me.Label22.TabIndex = 442
        Me.Label22.Text = "Cost"
        '
        'HrdULLabel
        '
        Me.HrdULLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HrdULLabel.FormattingEnabled = True
        Me.HrdULLabel.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.HrdULLabel.Location = New System.Drawing.Point(444, 430)
        Me.HrdULLabel.Name = "HrdULLabel"
        Me.HrdULLabel.Size = New System.Drawing.Size(88, 24)
        Me.HrdULLabel.TabIndex = 97
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label21.Location = New System.Drawing.Point(391, 9)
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
        Me.lblExitDeviceULLabel.Location = New System.Drawing.Point(413, 411)
        Me.lblExitDeviceULLabel.Name = "lblExitDeviceULLabel"
        Me.lblExitDeviceULLabel.Size = New System.Drawing.Size(137, 16)
        Me.lblExitDeviceULLabel.TabIndex = 203
        Me.lblExitDeviceULLabel.Text = "Aux Hardware Items"
        '
        'pnlHWDBCost
        '
        Me.pnlHWDBCost.Controls.Add(Me.hrdDrBtmCost)
        Me.pnlHWDBCost.Controls.Add(Me.hrdDrBtmLabor)
        Me.pnlHWDBCost.Location = New System.Drawing.Point(612, 210)
        Me.pnlHWDBCost.Name = "pnlHWDBCost"
        Me.pnlHWDBCost.Size = New System.Drawing.Size(124, 28)
        Me.pnlHWDBCost.TabIndex = 57
        '
        'hrdDrBtmCost
        '
        Me.hrdDrBtmCost.Enabled = False
        Me.hrdDrBtmCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdDrBtmCost.Location = New System.Drawing.Point(3, 2)
        Me.hrdDrBtmCost.MaxLength = 4
        Me.hrdDrBtmCost.Name = "hrdDrBtmCost"
        Me.hrdDrBtmCost.Size = New System.Drawing.Size(52, 22)
        Me.hrdDrBtmCost.TabIndex = 57
        '
        'hrdDrBtmLabor
        '
        Me.hrdDrBtmLabor.Enabled = False
        Me.hrdDrBtmLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdDrBtmLabor.Location = New System.Drawing.Point(61, 2)
        Me.hrdDrBtmLabor.MaxLength = 4
        Me.hrdDrBtmLabor.Name = "hrdDrBtmLabor"
        Me.hrdDrBtmLabor.Size = New System.Drawing.Size(54, 22)
        Me.hrdDrBtmLabor.TabIndex = 58
        '
        'pnlStopCost
        '
        Me.pnlStopCost.Controls.Add(Me.hrdstopCost)
        Me.pnlStopCost.Controls.Add(Me.hrdstopLabor)
        Me.pnlStopCost.Location = New System.Drawing.Point(612, 179)
        Me.pnlStopCost.Name = "pnlStopCost"
        Me.pnlStopCost.Size = New System.Drawing.Size(123, 29)
        Me.pnlStopCost.TabIndex = 51
        '
        'hrdstopCost
        '
        Me.hrdstopCost.Enabled = False
        Me.hrdstopCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdstopCost.Location = New System.Drawing.Point(3, 2)
        Me.hrdstopCost.MaxLength = 4
        Me.hrdstopCost.Name = "hrdstopCost"
        Me.hrdstopCost.Size = New System.Drawing.Size(53, 22)
        Me.hrdstopCost.TabIndex = 48
        '
        'hrdstopLabor
        '
        Me.hrdstopLabor.Enabled = False
        Me.hrdstopLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdstopLabor.Location = New System.Drawing.Point(61, 2)
        Me.hrdstopLabor.MaxLength = 4
        Me.hrdstopLabor.Name = "hrdstopLabor"
        Me.hrdstopLabor.Size = New System.Drawing.Size(53, 22)
        Me.hrdstopLabor.TabIndex = 49
        '
        'pnlHWProtectionCost
        '
        Me.pnlHWProtectionCost.Controls.Add(Me.protectionCost)
        Me.pnlHWProtectionCost.Controls.Add(Me.protectionLabor)
        Me.pnlHWProtectionCost.Location = New System.Drawing.Point(614, 277)
        Me.pnlHWProtectionCost.Name = "pnlHWProtectionCost"
        Me.pnlHWProtectionCost.Size = New System.Drawing.Size(124, 29)
        Me.pnlHWProtectionCost.TabIndex = 77
        '
        'protectionCost
        '
        Me.protectionCost.Enabled = False
        Me.protectionCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.protectionCost.Location = New System.Drawing.Point(2, 2)
        Me.protectionCost.MaxLength = 4
        Me.protectionCost.Name = "protectionCost"
        Me.protectionCost.Size = New System.Drawing.Size(53, 22)
        Me.protectionCost.TabIndex = 39
        '
        'protectionLabor
        '
        Me.protectionLabor.Enabled = False
        Me.protectionLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.protectionLabor.Location = New System.Drawing.Point(60, 2)
        Me.protectionLabor.MaxLength = 4
        Me.protectionLabor.Name = "protectionLabor"
        Me.protectionLabor.Size = New System.Drawing.Size(53, 22)
        Me.protectionLabor.TabIndex = 40
        '
        'pnlLockCost
        '
        Me.pnlLockCost.Controls.Add(Me.repairlockCost)
        Me.pnlLockCost.Controls.Add(Me.repairlockLabor)
        Me.pnlLockCost.Location = New System.Drawing.Point(612, 89)
        Me.pnlLockCost.Name = "pnlLockCost"
        Me.pnlLockCost.Size = New System.Drawing.Size(124, 29)
        Me.pnlLockCost.TabIndex = 29
        '
        'repairlockCost
        '
        Me.repairlockCost.Enabled = False
        Me.repairlockCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.repairlockCost.Location = New System.Drawing.Point(3, 2)
        Me.repairlockCost.MaxLength = 4
        Me.repairlockCost.Name = "repairlockCost"
        Me.repairlockCost.Size = New System.Drawing.Size(53, 22)
        Me.repairlockCost.TabIndex = 29
        '
        'repairlockLabor
        '
        Me.repairlockLabor.Enabled = False
        Me.repairlockLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.repairlockLabor.Location = New System.Drawing.Point(61, 2)
        Me.repairlockLabor.MaxLength = 4
        Me.repairlockLabor.Name = "repairlockLabor"
        Me.repairlockLabor.Size = New System.Drawing.Size(53, 22)
        Me.repairlockLabor.TabIndex = 30
        '
        'pnlCloserCost
        '
        Me.pnlCloserCost.Controls.Add(Me.txtCloserCost)
        Me.pnlCloserCost.Controls.Add(Me.txtCloserLabor)
        Me.pnlCloserCost.Location = New System.Drawing.Point(612, 58)
        Me.pnlCloserCost.Name = "pnlCloserCost"
        Me.pnlCloserCost.Size = New System.Drawing.Size(124, 29)
        Me.pnlCloserCost.TabIndex = 20
        '
        'txtCloserCost
        '
        Me.txtCloserCost.Enabled = False
        Me.txtCloserCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCloserCost.Location = New System.Drawing.Point(3, 2)
        Me.txtCloserCost.MaxLength = 4
        Me.txtCloserCost.Name = "txtCloserCost"
        Me.txtCloserCost.Size = New System.Drawing.Size(53, 22)
        Me.txtCloserCost.TabIndex = 20
        '
        'txtCloserLabor
        '
        Me.txtCloserLabor.Enabled = False
        Me.txtCloserLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCloserLabor.Location = New System.Drawing.Point(61, 2)
        Me.txtCloserLabor.MaxLength = 4
        Me.txtCloserLabor.Name = "txtCloserLabor"
        Me.txtCloserLabor.Size = New System.Drawing.Size(53, 22)
        Me.txtCloserLabor.TabIndex = 21
        '
        'pnlHingeCost
        '
        Me.pnlHingeCost.Controls.Add(Me.txtHingeCost)
        Me.pnlHingeCost.Controls.Add(Me.hingeLabor)
        Me.pnlHingeCost.Location = New System.Drawing.Point(611, 27)
        Me.pnlHingeCost.Name = "pnlHingeCost"
        Me.pnlHingeCost.Size = New System.Drawing.Size(124, 29)
        Me.pnlHingeCost.TabIndex = 11
        '
        'txtHingeCost
        '
        Me.txtHingeCost.Enabled = False
        Me.txtHingeCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHingeCost.Location = New System.Drawing.Point(4, 3)
        Me.txtHingeCost.MaxLength = 4
        Me.txtHingeCost.Name = "txtHingeCost"
        Me.txtHingeCost.Size = New System.Drawing.Size(53, 22)
        Me.txtHingeCost.TabIndex = 11
        '
        'hingeLabor
        '
        Me.hingeLabor.Enabled = False
        Me.hingeLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hingeLabor.Location = New System.Drawing.Point(62, 3)
        Me.hingeLabor.MaxLength = 4
        Me.hingeLabor.Name = "hingeLabor"
        Me.hingeLabor.Size = New System.Drawing.Size(53, 22)
        Me.hingeLabor.TabIndex = 12
        '
        'pnlDBFinishes
        '
        Me.pnlDBFinishes.Controls.Add(Me.cmbDBCompliance)
        Me.pnlDBFinishes.Controls.Add(Me.drbtmCompl)
        Me.pnlDBFinishes.Location = New System.Drawing.Point(371, 210)
        Me.pnlDBFinishes.Name = "pnlDBFinishes"
        Me.pnlDBFinishes.Size = New System.Drawing.Size(225, 28)
        Me.pnlDBFinishes.TabIndex = 54
        '
        'cmbDBCompliance
        '
        Me.cmbDBCompliance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDBCompliance.FormattingEnabled = True
        Me.cmbDBCompliance.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.cmbDBCompliance.Location = New System.Drawing.Point(23, 2)
        Me.cmbDBCompliance.Name = "cmbDBCompliance"
        Me.cmbDBCompliance.Size = New System.Drawing.Size(89, 24)
        Me.cmbDBCompliance.TabIndex = 56
        '
        'drbtmCompl
        '
        Me.drbtmCompl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drbtmCompl.FormattingEnabled = True
        Me.drbtmCompl.Items.AddRange(New Object() {"Adj", "Replace"})
        Me.drbtmCompl.Location = New System.Drawing.Point(123, 2)
        Me.drbtmCompl.Name = "drbtmCompl"
        Me.drbtmCompl.Size = New System.Drawing.Size(80, 24)
        Me.drbtmCompl.TabIndex = 57
        '
        'pnlStopFinishes
        '
        Me.pnlStopFinishes.Controls.Add(Me.cmbStopCompliance)
        Me.pnlStopFinishes.Controls.Add(Me.stopCompl)
        Me.pnlStopFinishes.Location = New System.Drawing.Point(371, 179)
        Me.pnlStopFinishes.Name = "pnlStopFinishes"
        Me.pnlStopFinishes.Size = New System.Drawing.Size(225, 29)
        Me.pnlStopFinishes.TabIndex = 45
        '
        'cmbStopCompliance
        '
        Me.cmbStopCompliance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStopCompliance.FormattingEnabled = True
        Me.cmbStopCompliance.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.cmbStopCompliance.Location = New System.Drawing.Point(23, 2)
        Me.cmbStopCompliance.Name = "cmbStopCompliance"
        Me.cmbStopCompliance.Size = New System.Drawing.Size(89, 24)
        Me.cmbStopCompliance.TabIndex = 47
        '
        'stopCompl
        '
        Me.stopCompl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stopCompl.FormattingEnabled = True
        Me.stopCompl.Items.AddRange(New Object() {"Adj", "Replace"})
        Me.stopCompl.Location = New System.Drawing.Point(123, 2)
        Me.stopCompl.Name = "stopCompl"
        Me.stopCompl.Size = New System.Drawing.Size(80, 24)
        Me.stopCompl.TabIndex = 48
        '
        'pnlProtectionFinishes
        '
        Me.pnlProtectionFinishes.Controls.Add(Me.cmbProtectionCompliance)
        Me.pnlProtectionFinishes.Controls.Add(Me.protectionCompl)
        Me.pnlProtectionFinishes.Location = New System.Drawing.Point(372, 277)
        Me.pnlProtectionFinishes.Name = "pnlProtectionFinishes"
        Me.pnlProtectionFinishes.Size = New System.Drawing.Size(225, 29)
        Me.pnlProtectionFinishes.TabIndex = 73
        '
        'cmbProtectionCompliance
        '
        Me.cmbProtectionCompliance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbProtectionCompliance.FormattingEnabled = True
        Me.cmbProtectionCompliance.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.cmbProtectionCompliance.Location = New System.Drawing.Point(24, 2)
        Me.cmbProtectionCompliance.Name = "cmbProtectionCompliance"
        Me.cmbProtectionCompliance.Size = New System.Drawing.Size(89, 24)
        Me.cmbProtectionCompliance.TabIndex = 75
        '
        'protectionCompl
        '
        Me.protectionCompl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.protectionCompl.FormattingEnabled = True
        Me.protectionCompl.Items.AddRange(New Object() {"Adj", "Replace"})
        Me.protectionCompl.Location = New System.Drawing.Point(124, 2)
        Me.protectionCompl.Name = "protectionCompl"
        Me.protectionCompl.Size = New System.Drawing.Size(80, 24)
        Me.protectionCompl.TabIndex = 76
        '
        'pnlLockFinishes
        '
        Me.pnlLockFinishes.Controls.Add(Me.cmbLockCompliance)
        Me.pnlLockFinishes.Controls.Add(Me.lockCompl)
        Me.pnlLockFinishes.Location = New System.Drawing.Point(370, 89)
        Me.pnlLockFinishes.Name = "pnlLockFinishes"
        Me.pnlLockFinishes.Size = New System.Drawing.Size(225, 29)
        Me.pnlLockFinishes.TabIndex = 26
        '
        'cmbLockCompliance
        '
        Me.cmbLockCompliance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLockCompliance.FormattingEnabled = True
        Me.cmbLockCompliance.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.cmbLockCompliance.Location = New System.Drawing.Point(24, 2)
        Me.cmbLockCompliance.Name = "cmbLockCompliance"
        Me.cmbLockCompliance.Size = New System.Drawing.Size(89, 24)
        Me.cmbLockCompliance.TabIndex = 28
        '
        'lockCompl
        '
        Me.lockCompl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lockCompl.FormattingEnabled = True
        Me.lockCompl.Items.AddRange(New Object() {"Adj", "Replace"})
        Me.lockCompl.Location = New System.Drawing.Point(124, 2)
        Me.lockCompl.Name = "lockCompl"
        Me.lockCompl.Size = New System.Drawing.Size(80, 24)
        Me.lockCompl.TabIndex = 29
        '
        'pnlCloserFinishes
        '
        Me.pnlCloserFinishes.Controls.Add(Me.cmbCloserCompliance)
        Me.pnlCloserFinishes.Controls.Add(Me.closerCompl)
        Me.pnlCloserFinishes.Location = New System.Drawing.Point(371, 58)
        Me.pnlCloserFinishes.Name = "pnlCloserFinishes"
        Me.pnlCloserFinishes.Size = New System.Drawing.Size(224, 29)
        Me.pnlCloserFinishes.TabIndex = 17
        '
        'cmbCloserCompliance
        '
        Me.cmbCloserCompliance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCloserCompliance.FormattingEnabled = True
        Me.cmbCloserCompliance.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.cmbCloserCompliance.Location = New System.Drawing.Point(23, 2)
        Me.cmbCloserCompliance.Name = "cmbCloserCompliance"
        Me.cmbCloserCompliance.Size = New System.Drawing.Size(89, 24)
        Me.cmbCloserCompliance.TabIndex = 19
        '
        'closerCompl
        '
        Me.closerCompl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.closerCompl.FormattingEnabled = True
        Me.closerCompl.Items.AddRange(New Object() {"Adj", "Replace"})
        Me.closerCompl.Location = New System.Drawing.Point(123, 2)
        Me.closerCompl.Name = "closerCompl"
        Me.closerCompl.Size = New System.Drawing.Size(80, 24)
        Me.closerCompl.TabIndex = 20
        '
        'pnlHingeFinishes
        '
        Me.pnlHingeFinishes.Controls.Add(Me.cmbHingeCompliance)
        Me.pnlHingeFinishes.Controls.Add(Me.hingeCompl)
        Me.pnlHingeFinishes.Location = New System.Drawing.Point(371, 27)
        Me.pnlHingeFinishes.Name = "pnlHingeFinishes"
        Me.pnlHingeFinishes.Size = New System.Drawing.Size(225, 29)
        Me.pnlHingeFinishes.TabIndex = 8
        '
        'cmbHingeCompliance
        '
        Me.cmbHingeCompliance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHingeCompliance.FormattingEnabled = True
        Me.cmbHingeCompliance.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.cmbHingeCompliance.Location = New System.Drawing.Point(23, 3)
        Me.cmbHingeCompliance.Name = "cmbHingeCompliance"
        Me.cmbHingeCompliance.Size = New System.Drawing.Size(87, 24)
        Me.cmbHingeCompliance.TabIndex = 10
        '
        'hingeCompl
        '
        Me.hingeCompl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hingeCompl.FormattingEnabled = True
        Me.hingeCompl.Items.AddRange(New Object() {"Adj", "Replace"})
        Me.hingeCompl.Location = New System.Drawing.Point(123, 3)
        Me.hingeCompl.Name = "hingeCompl"
        Me.hingeCompl.Size = New System.Drawing.Size(80, 24)
        Me.hingeCompl.TabIndex = 11
        '
        'HrdNotes
        '
        Me.HrdNotes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HrdNotes.Location = New System.Drawing.Point(155, 477)
        Me.HrdNotes.Multiline = True
        Me.HrdNotes.Name = "HrdNotes"
        Me.HrdNotes.Size = New System.Drawing.Size(827, 44)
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
        Me.btnProtection.Location = New System.Drawing.Point(342, 278)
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
        Me.hrdDoorBottom.DisplayMember = "id"
        Me.hrdDoorBottom.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdDoorBottom.FormattingEnabled = True
        Me.hrdDoorBottom.Location = New System.Drawing.Point(155, 212)
        Me.hrdDoorBottom.Name = "hrdDoorBottom"
        Me.hrdDoorBottom.Size = New System.Drawing.Size(185, 24)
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
        Me.hrdStop.DisplayMember = "id"
        Me.hrdStop.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdStop.FormattingEnabled = True
        Me.hrdStop.Location = New System.Drawing.Point(155, 181)
        Me.hrdStop.Name = "hrdStop"
        Me.hrdStop.Size = New System.Drawing.Size(186, 24)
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
        Me.hrdProtection.DisplayMember = "id"
        Me.hrdProtection.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdProtection.FormattingEnabled = True
        Me.hrdProtection.Location = New System.Drawing.Point(156, 279)
        Me.hrdProtection.Name = "hrdProtection"
        Me.hrdProtection.Size = New System.Drawing.Size(167, 24)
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
        Me.hrdRepairLock.DisplayMember = "id"
        Me.hrdRepairLock.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdRepairLock.FormattingEnabled = True
        Me.hrdRepairLock.Location = New System.Drawing.Point(154, 91)
        Me.hrdRepairLock.Name = "hrdRepairLock"
        Me.hrdRepairLock.Size = New System.Drawing.Size(186, 24)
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
        Me.HrdThrubolts.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HrdThrubolts.FormattingEnabled = True
        Me.HrdThrubolts.Location = New System.Drawing.Point(295, 379)
        Me.HrdThrubolts.Name = "HrdThrubolts"
        Me.HrdThrubolts.Size = New System.Drawing.Size(83, 24)
        Me.HrdThrubolts.TabIndex = 90
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(222, 383)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(71, 16)
        Me.Label52.TabIndex = 100
        Me.Label52.Text = "Thru-bolts"
        '
        'hrdCloser
        '
        Me.hrdCloser.DisplayMember = "id"
        Me.hrdCloser.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdCloser.FormattingEnabled = True
        Me.hrdCloser.Location = New System.Drawing.Point(154, 60)
        Me.hrdCloser.Name = "hrdCloser"
        Me.hrdCloser.Size = New System.Drawing.Size(186, 24)
        Me.hrdCloser.TabIndex = 15
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Location = New System.Drawing.Point(104, 63)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(48, 16)
        Me.Label85.TabIndex = 91
        Me.Label85.Text = "Closer"
        '
        'HrdScrews
        '
        Me.HrdScrews.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HrdScrews.FormattingEnabled = True
        Me.HrdScrews.Items.AddRange(New Object() {"Yes", "No"})
        Me.HrdScrews.Location = New System.Drawing.Point(873, 380)
        Me.HrdScrews.Name = "HrdScrews"
        Me.HrdScrews.Size = New System.Drawing.Size(63, 24)
        Me.HrdScrews.TabIndex = 93
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(764, 383)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(105, 16)
        Me.Label59.TabIndex = 58
        Me.Label59.Text = "Missing Screws"
        '
        'HrdSelfLatching
        '
        Me.HrdSelfLatching.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HrdSelfLatching.FormattingEnabled = True
        Me.HrdSelfLatching.Items.AddRange(New Object() {"Yes", "No"})
        Me.HrdSelfLatching.Location = New System.Drawing.Point(694, 380)
        Me.HrdSelfLatching.Name = "HrdSelfLatching"
        Me.HrdSelfLatching.Size = New System.Drawing.Size(64, 24)
        Me.HrdSelfLatching.TabIndex = 91
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(600, 383)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(92, 16)
        Me.Label50.TabIndex = 40
        Me.Label50.Text = "Self Latching"
        '
        'HrdSelfClose
        '
        Me.HrdSelfClose.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HrdSelfClose.FormattingEnabled = True
        Me.HrdSelfClose.Items.AddRange(New Object() {"Yes", "No"})
        Me.HrdSelfClose.Location = New System.Drawing.Point(155, 379)
        Me.HrdSelfClose.Name = "HrdSelfClose"
        Me.HrdSelfClose.Size = New System.Drawing.Size(63, 24)
        Me.HrdSelfClose.TabIndex = 89
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(70, 383)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(84, 16)
        Me.Label49.TabIndex = 38
        Me.Label49.Text = "Self Closing"
        '
        'HrdHinge
        '
        Me.HrdHinge.DisplayMember = "id"
        Me.HrdHinge.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HrdHinge.FormattingEnabled = True
        Me.HrdHinge.Location = New System.Drawing.Point(154, 30)
        Me.HrdHinge.Name = "HrdHinge"
        Me.HrdHinge.Size = New System.Drawing.Size(186, 24)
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
        Me.Label67.Location = New System.Drawing.Point(155, 459)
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
        Me.Label90.Location = New System.Drawing.Point(1, 349)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(62, 16)
        Me.Label90.TabIndex = 453
        Me.Label90.Text = "Row 10 :"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(49, 628)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(62, 23)
        Me.btnSave.TabIndex = 36
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        Me.btnSave.Visible = False
        '
        'lblVesionMessage
        '
        Me.lblVesionMessage.AutoSize = True
        Me.lblVesionMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVesionMessage.Location = New System.Drawing.Point(344, 667)
        Me.lblVesionMessage.Name = "lblVesionMessage"
        Me.lblVesionMessage.Size = New System.Drawing.Size(120, 13)
        Me.lblVesionMessage.TabIndex = 7
        Me.lblVesionMessage.Text = "Versioning Message"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(145, 648)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(96, 19)
        Me.lblStatus.TabIndex = 9
        Me.lblStatus.Text = "Data Saved"
        Me.lblStatus.Visible = False
        '
        'btnFind
        '
        Me.btnFind.Location = New System.Drawing.Point(456, 605)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(142, 23)
        Me.btnFind.TabIndex = 39
        Me.btnFind.Text = "Find Specific Opening"
        Me.btnFind.UseVisualStyleBackColor = True
        Me.btnFind.Visible = False
        '
        'btnReports
        '
        Me.btnReports.Location = New System.Drawing.Point(22, 602)
        Me.btnReports.Name = "btnReports"
        Me.btnReports.Size = New System.Drawing.Size(64, 23)
        Me.btnReports.TabIndex = 34
        Me.btnReports.Text = "Reports"
        Me.btnReports.UseVisualStyleBackColor = True
        Me.btnReports.Visible = False
        '
        'btnTextLabel
        '
        Me.btnTextLabel.Location = New System.Drawing.Point(28, 628)
        Me.btnTextLabel.Name = "btnTextLabel"
        Me.btnTextLabel.Size = New System.Drawing.Size(15, 23)
        Me.btnTextLabel.TabIndex = 38
        Me.btnTextLabel.Text = "AFDS Label"
        Me.btnTextLabel.UseVisualStyleBackColor = True
        Me.btnTextLabel.Visible = False
        '
        'btnChooseDoor
        '
        Me.btnChooseDoor.Location = New System.Drawing.Point(598, 605)
        Me.btnChooseDoor.Name = "btnChooseDoor"
        Me.btnChooseDoor.Size = New System.Drawing.Size(133, 23)
        Me.btnChooseDoor.TabIndex = 40
        Me.btnChooseDoor.Text = "Facility Opening List"
        Me.btnChooseDoor.UseVisualStyleBackColor = True
        Me.btnChooseDoor.Visible = False
        '
        'btnNextOpening
        '
        Me.btnNextOpening.Location = New System.Drawing.Point(835, 605)
        Me.btnNextOpening.Name = "btnNextOpening"
        Me.btnNextOpening.Size = New System.Drawing.Size(104, 23)
        Me.btnNextOpening.TabIndex = 42
        Me.btnNextOpening.Text = "Next Opening"
        Me.btnNextOpening.UseVisualStyleBackColor = True
        '
        'btnPrevOpening
        '
        Me.btnPrevOpening.Location = New System.Drawing.Point(731, 605)
        Me.btnPrevOpening.Name = "btnPrevOpening"
        Me.btnPrevOpening.Size = New System.Drawing.Size(104, 23)
        Me.btnPrevOpening.TabIndex = 41
        Me.btnPrevOpening.Text = "Prev Opening"
        Me.btnPrevOpening.UseVisualStyleBackColor = True
        '
        'lblDoorNo
        '
        Me.lblDoorNo.AutoSize = True
        Me.lblDoorNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDoorNo.Location = New System.Drawing.Point(344, 648)
        Me.lblDoorNo.Name = "lblDoorNo"
        Me.lblDoorNo.Size = New System.Drawing.Size(50, 15)
        Me.lblDoorNo.TabIndex = 392
        Me.lblDoorNo.Text = "Door#:"
        '
        'lblRow0
        '
        Me.lblRow0.AutoSize = True
        Me.lblRow0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRow0.ForeColor = System.Drawing.Color.Black
        Me.lblRow0.Location = New System.Drawing.Point(11, 7)
        Me.lblRow0.Name = "lblRow0"
        Me.lblRow0.Size = New System.Drawing.Size(55, 16)
        Me.lblRow0.TabIndex = 119
        Me.lblRow0.Text = "Row 0 :"
        '
        'btnSaveAsTypical
        '
        Me.btnSaveAsTypical.Location = New System.Drawing.Point(129, 605)
        Me.btnSaveAsTypical.Name = "btnSaveAsTypical"
        Me.btnSaveAsTypical.Size = New System.Drawing.Size(141, 23)
        Me.btnSaveAsTypical.TabIndex = 37
        Me.btnSaveAsTypical.Text = "Save Typical Door"
        Me.btnSaveAsTypical.UseVisualStyleBackColor = True
        '
        'lblDoorCount
        '
        Me.lblDoorCount.AutoSize = True
        Me.lblDoorCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDoorCount.Location = New System.Drawing.Point(450, 647)
        Me.lblDoorCount.Name = "lblDoorCount"
        Me.lblDoorCount.Size = New System.Drawing.Size(85, 15)
        Me.lblDoorCount.TabIndex = 437
        Me.lblDoorCount.Text = "Total Doors:"
        Me.lblDoorCount.Visible = False
        '
        'txtDesc
        '
        Me.txtDesc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDesc.Location = New System.Drawing.Point(993, 11)
        Me.txtDesc.Name = "txtDesc"
        Me.txtDesc.Size = New System.Drawing.Size(10, 22)
        Me.txtDesc.TabIndex = 400
        Me.txtDesc.Visible = False
        '
        'SupportInfo1
        '
        Me.SupportInfo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.SupportInfo1.Location = New System.Drawing.Point(761, 630)
        Me.SupportInfo1.Name = "SupportInfo1"
        Me.SupportInfo1.Size = New System.Drawing.Size(252, 64)
        Me.SupportInfo1.TabIndex = 435
        '
        'txtPhase
        '
        Me.txtPhase.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhase.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPhase.Location = New System.Drawing.Point(817, 5)
        Me.txtPhase.Name = "txtPhase"
        Me.txtPhase.Size = New System.Drawing.Size(97, 22)
        Me.txtPhase.TabIndex = 454
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(766, 7)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(47, 15)
        Me.Label109.TabIndex = 464
        Me.Label109.Text = "Phase"
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyName.Location = New System.Drawing.Point(195, 5)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(150, 22)
        Me.txtCompanyName.TabIndex = 451
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(86, 8)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(108, 15)
        Me.Label31.TabIndex = 461
        Me.Label31.Text = "Company Name"
        '
        'txtFacilityName
        '
        Me.txtFacilityName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFacilityName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFacilityName.Location = New System.Drawing.Point(443, 5)
        Me.txtFacilityName.Name = "txtFacilityName"
        Me.txtFacilityName.Size = New System.Drawing.Size(150, 22)
        Me.txtFacilityName.TabIndex = 452
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(349, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 15)
        Me.Label1.TabIndex = 460
        Me.Label1.Text = "Facility Name"
        '
        'txtFacility
        '
        Me.txtFacility.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFacility.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFacility.Location = New System.Drawing.Point(661, 5)
        Me.txtFacility.Name = "txtFacility"
        Me.txtFacility.Size = New System.Drawing.Size(81, 22)
        Me.txtFacility.TabIndex = 453
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(606, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 15)
        Me.Label2.TabIndex = 456
        Me.Label2.Text = "Facility"
        '
        'IntermediateStep1
        '
        Me.IntermediateStep1.BindingImage = CType(resources.GetObject("IntermediateStep1.BindingImage"), System.Drawing.Image)
        Me.IntermediateStep1.Controls.Add(Me.txtDoor)
        Me.IntermediateStep1.Controls.Add(Me.txtFloor)
        Me.IntermediateStep1.Controls.Add(Me.GroupBox2)
        Me.IntermediateStep1.Name = "IntermediateStep1"
        Me.IntermediateStep1.Subtitle = ""
        Me.IntermediateStep1.SubtitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.IntermediateStep1.Title = ""
        Me.IntermediateStep1.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.pnlExcessiveUnercutQty)
        Me.GroupBox2.Controls.Add(Me.Label75)
        Me.GroupBox2.Controls.Add(Me.Label76)
        Me.GroupBox2.Controls.Add(Me.drNotes)
        Me.GroupBox2.Controls.Add(Me.pnlSignageComp)
        Me.GroupBox2.Controls.Add(Me.pnlSignageCost)
        Me.GroupBox2.Controls.Add(Me.pnlSignageDescription)
        Me.GroupBox2.Controls.Add(Me.Label111)
        Me.GroupBox2.Controls.Add(Me.cmbSignage)
        Me.GroupBox2.Controls.Add(Me.Label112)
        Me.GroupBox2.Controls.Add(Me.pnlVisionLightQty)
        Me.GroupBox2.Controls.Add(Me.pnlDoorReplaceQty)
        Me.GroupBox2.Controls.Add(Me.btnDoorNotes)
        Me.GroupBox2.Controls.Add(Me.pnlDoorMaterial)
        Me.GroupBox2.Controls.Add(Me.pnlDoorHeight)
        Me.GroupBox2.Controls.Add(Me.pnlDoorHandling)
        Me.GroupBox2.Controls.Add(Me.pnlDoorRow5Required)
        Me.GroupBox2.Controls.Add(Me.pnlDoorRow5)
        Me.GroupBox2.Controls.Add(Me.pnlDoorRow4)
        Me.GroupBox2.Controls.Add(Me.pnlDoorGlass)
        Me.GroupBox2.Controls.Add(Me.pnlDoorPressure)
        Me.GroupBox2.Controls.Add(Me.pnlDoorLabelCondition)
        Me.GroupBox2.Controls.Add(Me.pnlVisionLightCost)
        Me.GroupBox2.Controls.Add(Me.pnlDoorDamageCost)
        Me.GroupBox2.Controls.Add(Me.pnlDoorDamage)
        Me.GroupBox2.Controls.Add(Me.cmbDoorVisionCompliance)
        Me.GroupBox2.Controls.Add(Me.Label58)
        Me.GroupBox2.Controls.Add(Me.Label62)
        Me.GroupBox2.Controls.Add(Me.Label63)
        Me.GroupBox2.Controls.Add(Me.Label64)
        Me.GroupBox2.Controls.Add(Me.Label65)
        Me.GroupBox2.Controls.Add(Me.Label66)
        Me.GroupBox2.Controls.Add(Me.Label68)
        Me.GroupBox2.Controls.Add(Me.cmbDoorSize)
        Me.GroupBox2.Controls.Add(Me.drCompl)
        Me.GroupBox2.Controls.Add(Me.Label47)
        Me.GroupBox2.Controls.Add(Me.drDamage)
        Me.GroupBox2.Controls.Add(Me.drUndercut)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.drExcessive)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.drVision)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.drLabel)
        Me.GroupBox2.Controls.Add(Me.Label61)
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.Label46)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.GroupBox2.Location = New System.Drawing.Point(0, 23)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1010, 502)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "DOOR :"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(129, 316)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(61, 16)
        Me.Label46.TabIndex = 43
        Me.Label46.Text = "Damage"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
    End Sub
End Class
