Partial Class Survey_Detail_Form
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.txtExitDeviceThruBoltMaterial.Location = New System.Drawing.Point(3, 1)
        Me.txtExitDeviceThruBoltMaterial.MaxLength = 4
        Me.txtExitDeviceThruBoltMaterial.Name = "txtExitDeviceThruBoltMaterial"
        Me.txtExitDeviceThruBoltMaterial.Size = New System.Drawing.Size(47, 22)
        Me.txtExitDeviceThruBoltMaterial.TabIndex = 79
        Me.txtExitDeviceThruBoltMaterial.Text = "10"
        '
        'txtExitDeviceThruBoltLabor
        '
        Me.txtExitDeviceThruBoltLabor.Enabled = False
        Me.txtExitDeviceThruBoltLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExitDeviceThruBoltLabor.Location = New System.Drawing.Point(57, 1)
        Me.txtExitDeviceThruBoltLabor.MaxLength = 4
        Me.txtExitDeviceThruBoltLabor.Name = "txtExitDeviceThruBoltLabor"
        Me.txtExitDeviceThruBoltLabor.Size = New System.Drawing.Size(47, 22)
        Me.txtExitDeviceThruBoltLabor.TabIndex = 80
        Me.txtExitDeviceThruBoltLabor.Text = "15"
        '
        'btnPHEdit
        '
        Me.btnPHEdit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPHEdit.ForeColor = System.Drawing.Color.Black
        Me.btnPHEdit.Location = New System.Drawing.Point(365, 247)
        Me.btnPHEdit.Name = "btnPHEdit"
        Me.btnPHEdit.Size = New System.Drawing.Size(96, 23)
        Me.btnPHEdit.TabIndex = 64
        Me.btnPHEdit.Tag = "PAIRHARDWARE"
        Me.btnPHEdit.Text = "Add Multiple"
        Me.btnPHEdit.UseVisualStyleBackColor = True
        '
        'pnlProtectionLabelQty
        '
        Me.pnlProtectionLabelQty.Controls.Add(Me.cmbProtectionLabelQty)
        Me.pnlProtectionLabelQty.Location = New System.Drawing.Point(958, 273)
        Me.pnlProtectionLabelQty.Name = "pnlProtectionLabelQty"
        Me.pnlProtectionLabelQty.Size = New System.Drawing.Size(45, 30)
        Me.pnlProtectionLabelQty.TabIndex = 81
        '
        'cmbProtectionLabelQty
        '
        Me.cmbProtectionLabelQty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbProtectionLabelQty.FormattingEnabled = True
        Me.cmbProtectionLabelQty.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cmbProtectionLabelQty.Location = New System.Drawing.Point(2, 4)
        Me.cmbProtectionLabelQty.Name = "cmbProtectionLabelQty"
        Me.cmbProtectionLabelQty.Size = New System.Drawing.Size(42, 23)
        Me.cmbProtectionLabelQty.TabIndex = 81
        '
        'pnlHWExitDeviceFinishes
        '
        Me.pnlHWExitDeviceFinishes.Controls.Add(Me.cmbExitDeviceCompliance)
        Me.pnlHWExitDeviceFinishes.Controls.Add(Me.exitCompl)
        Me.pnlHWExitDeviceFinishes.Location = New System.Drawing.Point(462, 122)
        Me.pnlHWExitDeviceFinishes.Name = "pnlHWExitDeviceFinishes"
        Me.pnlHWExitDeviceFinishes.Size = New System.Drawing.Size(187, 28)
        Me.pnlHWExitDeviceFinishes.TabIndex = 36
        '
        'cmbExitDeviceCompliance
        '
        Me.cmbExitDeviceCompliance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbExitDeviceCompliance.FormattingEnabled = True
        Me.cmbExitDeviceCompliance.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.cmbExitDeviceCompliance.Location = New System.Drawing.Point(7, 2)
        Me.cmbExitDeviceCompliance.Name = "cmbExitDeviceCompliance"
        Me.cmbExitDeviceCompliance.Size = New System.Drawing.Size(89, 23)
        Me.cmbExitDeviceCompliance.TabIndex = 38
        '
        'exitCompl
        '
        Me.exitCompl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitCompl.FormattingEnabled = True
        Me.exitCompl.Items.AddRange(New Object() {"Adj", "Replace"})
        Me.exitCompl.Location = New System.Drawing.Point(101, 2)
        Me.exitCompl.Name = "exitCompl"
        Me.exitCompl.Size = New System.Drawing.Size(81, 24)
        Me.exitCompl.TabIndex = 39
        '
        'pnlHwExitDevice
        '
        Me.pnlHwExitDevice.Controls.Add(Me.lblExitDevice)
        Me.pnlHwExitDevice.Controls.Add(Me.hrdDevice)
        Me.pnlHwExitDevice.Controls.Add(Me.btnExit)
        Me.pnlHwExitDevice.Location = New System.Drawing.Point(72, 120)
        Me.pnlHwExitDevice.Name = "pnlHwExitDevice"
        Me.pnlHwExitDevice.Size = New System.Drawing.Size(291, 31)
        Me.pnlHwExitDevice.TabIndex = 34
        '
        'lblExitDevice
        '
        Me.lblExitDevice.AutoSize = True
        Me.lblExitDevice.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExitDevice.ForeColor = System.Drawing.Color.Black
        Me.lblExitDevice.Location = New System.Drawing.Point(3, 7)
        Me.lblExitDevice.Name = "lblExitDevice"
        Me.lblExitDevice.Size = New System.Drawing.Size(79, 16)
        Me.lblExitDevice.TabIndex = 214
        Me.lblExitDevice.Text = "Exit Device"
        '
        'hrdDevice
        '
        Me.hrdDevice.BackColor = System.Drawing.Color.White
        Me.hrdDevice.DisplayMember = "id"
        Me.hrdDevice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.hrdDevice.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdDevice.FormattingEnabled = True
        Me.hrdDevice.Location = New System.Drawing.Point(83, 4)
        Me.hrdDevice.Name = "hrdDevice"
        Me.hrdDevice.Size = New System.Drawing.Size(186, 23)
        Me.hrdDevice.TabIndex = 34
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.ForeColor = System.Drawing.Color.Black
        Me.btnExit.Location = New System.Drawing.Point(270, 4)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(20, 23)
        Me.btnExit.TabIndex = 35
        Me.btnExit.Tag = "EXITDEVICE"
        Me.btnExit.Text = "+"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'pnlExitDeviceAdjustment
        '
        Me.pnlExitDeviceAdjustment.Controls.Add(Me.txtExitDeviceLaborCost)
        Me.pnlExitDeviceAdjustment.Controls.Add(Me.cmbExitDeviceAdjustment)
        Me.pnlExitDeviceAdjustment.Controls.Add(Me.txtExitDeviceAdjustment)
        Me.pnlExitDeviceAdjustment.Location = New System.Drawing.Point(764, 122)
        Me.pnlExitDeviceAdjustment.Name = "pnlExitDeviceAdjustment"
        Me.pnlExitDeviceAdjustment.Size = New System.Drawing.Size(187, 28)
        Me.pnlExitDeviceAdjustment.TabIndex = 40
        '
        'txtExitDeviceLaborCost
        '
        Me.txtExitDeviceLaborCost.Enabled = False
        Me.txtExitDeviceLaborCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExitDeviceLaborCost.Location = New System.Drawing.Point(137, 2)
        Me.txtExitDeviceLaborCost.MaxLength = 4
        Me.txtExitDeviceLaborCost.Name = "txtExitDeviceLaborCost"
        Me.txtExitDeviceLaborCost.Size = New System.Drawing.Size(47, 22)
        Me.txtExitDeviceLaborCost.TabIndex = 81
        '
        'cmbExitDeviceAdjustment
        '
        Me.cmbExitDeviceAdjustment.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbExitDeviceAdjustment.FormattingEnabled = True
        Me.cmbExitDeviceAdjustment.Location = New System.Drawing.Point(1, 2)
        Me.cmbExitDeviceAdjustment.Name = "cmbExitDeviceAdjustment"
        Me.cmbExitDeviceAdjustment.Size = New System.Drawing.Size(82, 23)
        Me.cmbExitDeviceAdjustment.TabIndex = 40
        '
        'txtExitDeviceAdjustment
        '
        Me.txtExitDeviceAdjustment.Enabled = False
        Me.txtExitDeviceAdjustment.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExitDeviceAdjustment.Location = New System.Drawing.Point(87, 2)
        Me.txtExitDeviceAdjustment.MaxLength = 4
        Me.txtExitDeviceAdjustment.Name = "txtExitDeviceAdjustment"
        Me.txtExitDeviceAdjustment.Size = New System.Drawing.Size(47, 22)
        Me.txtExitDeviceAdjustment.TabIndex = 80
        '
        'pnlHWExitDeviceCost
        '
        Me.pnlHWExitDeviceCost.Controls.Add(Me.hrddeviceCost)
        Me.pnlHWExitDeviceCost.Controls.Add(Me.hrddeviceLabor)
        Me.pnlHWExitDeviceCost.Location = New System.Drawing.Point(657, 122)
        Me.pnlHWExitDeviceCost.Name = "pnlHWExitDeviceCost"
        Me.pnlHWExitDeviceCost.Size = New System.Drawing.Size(105, 26)
        Me.pnlHWExitDeviceCost.TabIndex = 475
        '
        'hrddeviceCost
        '
        Me.hrddeviceCost.Enabled = False
        Me.hrddeviceCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrddeviceCost.Location = New System.Drawing.Point(1, 2)
        Me.hrddeviceCost.MaxLength = 4
        Me.hrddeviceCost.Name = "hrddeviceCost"
        Me.hrddeviceCost.Size = New System.Drawing.Size(47, 22)
        Me.hrddeviceCost.TabIndex = 77
        '
        'hrddeviceLabor
        '
        Me.hrddeviceLabor.Enabled = False
        Me.hrddeviceLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrddeviceLabor.Location = New System.Drawing.Point(55, 2)
        Me.hrddeviceLabor.MaxLength = 4
        Me.hrddeviceLabor.Name = "hrddeviceLabor"
        Me.hrddeviceLabor.Size = New System.Drawing.Size(47, 22)
        Me.hrddeviceLabor.TabIndex = 78
        '
        'cmbExitDeviceQty
        '
        Me.cmbExitDeviceQty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbExitDeviceQty.FormattingEnabled = True
        Me.cmbExitDeviceQty.Items.AddRange(New Object() {"1", "2"})
        Me.cmbExitDeviceQty.Location = New System.Drawing.Point(959, 124)
        Me.cmbExitDeviceQty.Name = "cmbExitDeviceQty"
        Me.cmbExitDeviceQty.Size = New System.Drawing.Size(46, 23)
        Me.cmbExitDeviceQty.TabIndex = 41
        '
        'pnlThruBoltCost
        '
        Me.pnlThruBoltCost.Controls.Add(Me.txtThruBoltMaterial)
        Me.pnlThruBoltCost.Controls.Add(Me.Label73)
        Me.pnlThruBoltCost.Controls.Add(Me.Label40)
        Me.pnlThruBoltCost.Controls.Add(Me.txtThruBoltLabor)
        Me.pnlThruBoltCost.Location = New System.Drawing.Point(395, 375)
        Me.pnlThruBoltCost.Name = "pnlThruBoltCost"
        Me.pnlThruBoltCost.Size = New System.Drawing.Size(196, 27)
        Me.pnlThruBoltCost.TabIndex = 470
        '
        'txtThruBoltMaterial
        '
        Me.txtThruBoltMaterial.Enabled = False
        Me.txtThruBoltMaterial.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtThruBoltMaterial.Location = New System.Drawing.Point(60, 3)
        Me.txtThruBoltMaterial.MaxLength = 4
        Me.txtThruBoltMaterial.Name = "txtThruBoltMaterial"
        Me.txtThruBoltMaterial.Size = New System.Drawing.Size(41, 22)
        Me.txtThruBoltMaterial.TabIndex = 467
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(1, 5)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(60, 16)
        Me.Label73.TabIndex = 465
        Me.Label73.Text = "Material"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(106, 5)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(45, 16)
        Me.Label40.TabIndex = 466
        Me.Label40.Text = "Labor"
        '
        'txtThruBoltLabor
        '
        Me.txtThruBoltLabor.Enabled = False
        Me.txtThruBoltLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtThruBoltLabor.Location = New System.Drawing.Point(152, 3)
        Me.txtThruBoltLabor.MaxLength = 4
        Me.txtThruBoltLabor.Name = "txtThruBoltLabor"
        Me.txtThruBoltLabor.Size = New System.Drawing.Size(41, 22)
        Me.txtThruBoltLabor.TabIndex = 468
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.Black
        Me.Label102.Location = New System.Drawing.Point(1, 491)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(62, 16)
        Me.Label102.TabIndex = 469
        Me.Label102.Text = "Row 13 :"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label30.Location = New System.Drawing.Point(898, 11)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(48, 16)
        Me.Label30.TabIndex = 459
        Me.Label30.Text = "Labor"
        '
        'lblHardwareAdjustments
        '
        Me.lblHardwareAdjustments.AutoSize = True
        Me.lblHardwareAdjustments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHardwareAdjustments.ForeColor = System.Drawing.Color.DodgerBlue
        Me.lblHardwareAdjustments.Location = New System.Drawing.Point(762, 11)
        Me.lblHardwareAdjustments.Name = "lblHardwareAdjustments"
        Me.lblHardwareAdjustments.Size = New System.Drawing.Size(84, 16)
        Me.lblHardwareAdjustments.TabIndex = 392
        Me.lblHardwareAdjustments.Text = "Adjustment"
        '
        'pnlFirePin
        '
        Me.pnlFirePin.Controls.Add(Me.pnlFirePinCost)
        Me.pnlFirePin.Controls.Add(Me.pnlFirePinIntegrity)
        Me.pnlFirePin.Controls.Add(Me.HrdPin)
        Me.pnlFirePin.Controls.Add(Me.lblFirepin)
        Me.pnlFirePin.Location = New System.Drawing.Point(150, 404)
        Me.pnlFirePin.Name = "pnlFirePin"
        Me.pnlFirePin.Size = New System.Drawing.Size(303, 52)
        Me.pnlFirePin.TabIndex = 95
        '
        'pnlFirePinCost
        '
        Me.pnlFirePinCost.Controls.Add(Me.Label100)
        Me.pnlFirePinCost.Controls.Add(Me.Label101)
        Me.pnlFirePinCost.Controls.Add(Me.txtFirePinMaterialCost)
        Me.pnlFirePinCost.Controls.Add(Me.txtFirePinLaborCost)
        Me.pnlFirePinCost.Location = New System.Drawing.Point(186, 3)
        Me.pnlFirePinCost.Name = "pnlFirePinCost"
        Me.pnlFirePinCost.Size = New System.Drawing.Size(107, 45)
        Me.pnlFirePinCost.TabIndex = 463
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.Location = New System.Drawing.Point(60, 1)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(45, 16)
        Me.Label100.TabIndex = 464
        Me.Label100.Text = "Labor"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.Black
        Me.Label101.Location = New System.Drawing.Point(1, 1)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(60, 16)
        Me.Label101.TabIndex = 462
        Me.Label101.Text = "Material"
        '
        'txtFirePinMaterialCost
        '
        Me.txtFirePinMaterialCost.Enabled = False
        Me.txtFirePinMaterialCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirePinMaterialCost.Location = New System.Drawing.Point(5, 20)
        Me.txtFirePinMaterialCost.MaxLength = 4
        Me.txtFirePinMaterialCost.Name = "txtFirePinMaterialCost"
        Me.txtFirePinMaterialCost.Size = New System.Drawing.Size(41, 22)
        Me.txtFirePinMaterialCost.TabIndex = 98
        '
        'txtFirePinLaborCost
        '
        Me.txtFirePinLaborCost.Enabled = False
        Me.txtFirePinLaborCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirePinLaborCost.Location = New System.Drawing.Point(63, 20)
        Me.txtFirePinLaborCost.MaxLength = 4
        Me.txtFirePinLaborCost.Name = "txtFirePinLaborCost"
        Me.txtFirePinLaborCost.Size = New System.Drawing.Size(41, 22)
        Me.txtFirePinLaborCost.TabIndex = 463
        '
        'pnlFirePinIntegrity
        '
        Me.pnlFirePinIntegrity.Controls.Add(Me.cmbFirePinIntegrity)
        Me.pnlFirePinIntegrity.Controls.Add(Me.Label99)
        Me.pnlFirePinIntegrity.Location = New System.Drawing.Point(94, 2)
        Me.pnlFirePinIntegrity.Name = "pnlFirePinIntegrity"
        Me.pnlFirePinIntegrity.Size = New System.Drawing.Size(90, 47)
        Me.pnlFirePinIntegrity.TabIndex = 96
        '
        'cmbFirePinIntegrity
        '
        Me.cmbFirePinIntegrity.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFirePinIntegrity.FormattingEnabled = True
        Me.cmbFirePinIntegrity.Location = New System.Drawing.Point(3, 21)
        Me.cmbFirePinIntegrity.Name = "cmbFirePinIntegrity"
        Me.cmbFirePinIntegrity.Size = New System.Drawing.Size(85, 23)
        Me.cmbFirePinIntegrity.TabIndex = 96
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.Black
        Me.Label99.Location = New System.Drawing.Point(3, 2)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(64, 16)
        Me.Label99.TabIndex = 463
        Me.Label99.Text = "Integrity "
        '
        'HrdPin
        '
        Me.HrdPin.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HrdPin.FormattingEnabled = True
        Me.HrdPin.Items.AddRange(New Object() {"Yes", "No", "N/A", "Replace"})
        Me.HrdPin.Location = New System.Drawing.Point(5, 23)
        Me.HrdPin.Name = "HrdPin"
        Me.HrdPin.Size = New System.Drawing.Size(80, 23)
        Me.HrdPin.TabIndex = 95
        '
        'lblFirepin
        '
        Me.lblFirepin.AutoSize = True
        Me.lblFirepin.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirepin.ForeColor = System.Drawing.Color.Black
        Me.lblFirepin.Location = New System.Drawing.Point(1, 4)
        Me.lblFirepin.Name = "lblFirepin"
        Me.lblFirepin.Size = New System.Drawing.Size(58, 16)
        Me.lblFirepin.TabIndex = 202
        Me.lblFirepin.Text = "Fire Pin"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.Black
        Me.Label98.Location = New System.Drawing.Point(80, 229)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(71, 16)
        Me.Label98.TabIndex = 458
        Me.Label98.Text = "Threshold"
        '
        'btnMissingScrews
        '
        Me.btnMissingScrews.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMissingScrews.ForeColor = System.Drawing.Color.Black
        Me.btnMissingScrews.Location = New System.Drawing.Point(942, 379)
        Me.btnMissingScrews.Name = "btnMissingScrews"
        Me.btnMissingScrews.Size = New System.Drawing.Size(29, 23)
        Me.btnMissingScrews.TabIndex = 94
        Me.btnMissingScrews.Tag = "Missing Screws"
        Me.btnMissingScrews.Text = "..."
        Me.btnMissingScrews.UseVisualStyleBackColor = True
        '
        'pnlAuxHardware
        '
        Me.pnlAuxHardware.Controls.Add(Me.pnlAuxHardwareCost)
        Me.pnlAuxHardware.Controls.Add(Me.cmbAuxHardwareCategory)
        Me.pnlAuxHardware.Controls.Add(Me.Label72)
        Me.pnlAuxHardware.Location = New System.Drawing.Point(629, 405)
        Me.pnlAuxHardware.Name = "pnlAuxHardware"
        Me.pnlAuxHardware.Size = New System.Drawing.Size(212, 49)
        Me.pnlAuxHardware.TabIndex = 98
        '
        'pnlAuxHardwareCost
        '
        Me.pnlAuxHardwareCost.Controls.Add(Me.Label29)
        Me.pnlAuxHardwareCost.Controls.Add(Me.Label94)
        Me.pnlAuxHardwareCost.Controls.Add(Me.txtAuxHwMaterial)
        Me.pnlAuxHardwareCost.Controls.Add(Me.txtAuxHwLabor)
        Me.pnlAuxHardwareCost.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlAuxHardwareCost.Location = New System.Drawing.Point(89, 0)
        Me.pnlAuxHardwareCost.Name = "pnlAuxHardwareCost"
        Me.pnlAuxHardwareCost.Size = New System.Drawing.Size(123, 49)
        Me.pnlAuxHardwareCost.TabIndex = 462
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(69, 3)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(45, 16)
        Me.Label29.TabIndex = 464
        Me.Label29.Text = "Labor"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.Black
        Me.Label94.Location = New System.Drawing.Point(1, 3)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(60, 16)
        Me.Label94.TabIndex = 462
        Me.Label94.Text = "Material"
        '
        'txtAuxHwMaterial
        '
        Me.txtAuxHwMaterial.Enabled = False
        Me.txtAuxHwMaterial.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAuxHwMaterial.Location = New System.Drawing.Point(5, 22)
        Me.txtAuxHwMaterial.MaxLength = 4
        Me.txtAuxHwMaterial.Name = "txtAuxHwMaterial"
        Me.txtAuxHwMaterial.Size = New System.Drawing.Size(50, 22)
        Me.txtAuxHwMaterial.TabIndex = 98
        '
        'txtAuxHwLabor
        '
        Me.txtAuxHwLabor.Enabled = False
        Me.txtAuxHwLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAuxHwLabor.Location = New System.Drawing.Point(72, 22)
        Me.txtAuxHwLabor.MaxLength = 4
        Me.txtAuxHwLabor.Name = "txtAuxHwLabor"
        Me.txtAuxHwLabor.Size = New System.Drawing.Size(50, 22)
        Me.txtAuxHwLabor.TabIndex = 463
        '
        'cmbAuxHardwareCategory
        '
        Me.cmbAuxHardwareCategory.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAuxHardwareCategory.FormattingEnabled = True
        Me.cmbAuxHardwareCategory.Location = New System.Drawing.Point(3, 22)
        Me.cmbAuxHardwareCategory.Name = "cmbAuxHardwareCategory"
        Me.cmbAuxHardwareCategory.Size = New System.Drawing.Size(86, 23)
        Me.cmbAuxHardwareCategory.TabIndex = 98
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(6, 3)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(60, 16)
        Me.Label72.TabIndex = 461
        Me.Label72.Text = "Remove"
        '
        'pnlHwRow10
        '
        Me.pnlHwRow10.Controls.Add(Me.pnlHwRow10Integrity)
        Me.pnlHwRow10.Controls.Add(Me.cmbIntumescentSeal)
        Me.pnlHwRow10.Controls.Add(Me.Label69)
        Me.pnlHwRow10.Controls.Add(Me.pnlHwRow10IntegrityCost)
        Me.pnlHwRow10.Controls.Add(Me.Label70)
        Me.pnlHwRow10.Location = New System.Drawing.Point(73, 344)
        Me.pnlHwRow10.Name = "pnlHwRow10"
        Me.pnlHwRow10.Size = New System.Drawing.Size(892, 29)
        Me.pnlHwRow10.TabIndex = 85
        '
        'pnlHwRow10Integrity
        '
        Me.pnlHwRow10Integrity.Controls.Add(Me.cmbHss2000)
        Me.pnlHwRow10Integrity.Controls.Add(Me.Label71)
        Me.pnlHwRow10Integrity.Location = New System.Drawing.Point(451, 1)
        Me.pnlHwRow10Integrity.Name = "pnlHwRow10Integrity"
        Me.pnlHwRow10Integrity.Size = New System.Drawing.Size(143, 26)
        Me.pnlHwRow10Integrity.TabIndex = 86
        '
        'cmbHss2000
        '
        Me.cmbHss2000.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHss2000.FormattingEnabled = True
        Me.cmbHss2000.Location = New System.Drawing.Point(63, 2)
        Me.cmbHss2000.Name = "cmbHss2000"
        Me.cmbHss2000.Size = New System.Drawing.Size(80, 23)
        Me.cmbHss2000.TabIndex = 86
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(-1, 5)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(64, 16)
        Me.Label71.TabIndex = 463
        Me.Label71.Text = "Integrity "
        '
        'cmbIntumescentSeal
        '
        Me.cmbIntumescentSeal.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbIntumescentSeal.FormattingEnabled = True
        Me.cmbIntumescentSeal.Items.AddRange(New Object() {"Cat A", "Cat B", "N/A"})
        Me.cmbIntumescentSeal.Location = New System.Drawing.Point(360, 3)
        Me.cmbIntumescentSeal.Name = "cmbIntumescentSeal"
        Me.cmbIntumescentSeal.Size = New System.Drawing.Size(77, 23)
        Me.cmbIntumescentSeal.TabIndex = 85
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Red
        Me.Label69.Location = New System.Drawing.Point(8, 6)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(155, 16)
        Me.Label69.TabIndex = 459
        Me.Label69.Text = "Intumescent / Required"
        '
        'pnlHwRow10IntegrityCost
        '
        Me.pnlHwRow10IntegrityCost.Controls.Add(Me.txtHss2000LaborCost)
        Me.pnlHwRow10IntegrityCost.Controls.Add(Me.txtHss2000MaterialCost)
        Me.pnlHwRow10IntegrityCost.Location = New System.Drawing.Point(597, 1)
        Me.pnlHwRow10IntegrityCost.Name = "pnlHwRow10IntegrityCost"
        Me.pnlHwRow10IntegrityCost.Size = New System.Drawing.Size(106, 26)
        Me.pnlHwRow10IntegrityCost.TabIndex = 87
        '
        'txtHss2000LaborCost
        '
        Me.txtHss2000LaborCost.Enabled = False
        Me.txtHss2000LaborCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHss2000LaborCost.Location = New System.Drawing.Point(56, 2)
        Me.txtHss2000LaborCost.MaxLength = 4
        Me.txtHss2000LaborCost.Name = "txtHss2000LaborCost"
        Me.txtHss2000LaborCost.Size = New System.Drawing.Size(46, 22)
        Me.txtHss2000LaborCost.TabIndex = 88
        '
        'txtHss2000MaterialCost
        '
        Me.txtHss2000MaterialCost.Enabled = False
        Me.txtHss2000MaterialCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHss2000MaterialCost.Location = New System.Drawing.Point(4, 2)
        Me.txtHss2000MaterialCost.MaxLength = 4
        Me.txtHss2000MaterialCost.Name = "txtHss2000MaterialCost"
        Me.txtHss2000MaterialCost.Size = New System.Drawing.Size(46, 22)
        Me.txtHss2000MaterialCost.TabIndex = 87
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(167, 6)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(190, 16)
        Me.Label70.TabIndex = 461
        Me.Label70.Text = "Select Intumescent Category"
        '
        'cmbSealIntegrity
        '
        Me.cmbSealIntegrity.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSealIntegrity.FormattingEnabled = True
        Me.cmbSealIntegrity.Location = New System.Drawing.Point(587, 311)
        Me.cmbSealIntegrity.Name = "cmbSealIntegrity"
        Me.cmbSealIntegrity.Size = New System.Drawing.Size(80, 23)
        Me.cmbSealIntegrity.TabIndex = 82
        '
        'lblSealIntegrity
        '
        Me.lblSealIntegrity.AutoSize = True
        Me.lblSealIntegrity.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSealIntegrity.ForeColor = System.Drawing.Color.Black
        Me.lblSealIntegrity.Location = New System.Drawing.Point(397, 314)
        Me.lblSealIntegrity.Name = "lblSealIntegrity"
        Me.lblSealIntegrity.Size = New System.Drawing.Size(185, 16)
        Me.lblSealIntegrity.TabIndex = 457
        Me.lblSealIntegrity.Text = "Select Smoke Seal Integrity"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Red
        Me.Label26.Location = New System.Drawing.Point(81, 314)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(155, 16)
        Me.Label26.TabIndex = 456
        Me.Label26.Text = "Smoke Seal / Required"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.Black
        Me.Label92.Location = New System.Drawing.Point(1, 427)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(62, 16)
        Me.Label92.TabIndex = 455
        Me.Label92.Text = "Row 12 :"
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.Black
        Me.Label91.Location = New System.Drawing.Point(1, 380)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(61, 16)
        Me.Label91.TabIndex = 454
        Me.Label91.Text = "Row 11 :"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.Location = New System.Drawing.Point(8, 316)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(55, 16)
        Me.Label88.TabIndex = 452
        Me.Label88.Text = "Row 9 :"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.Location = New System.Drawing.Point(8, 283)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(55, 16)
        Me.Label79.TabIndex = 451
        Me.Label79.Text = "Row 8 :"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.Black
        Me.Label80.Location = New System.Drawing.Point(8, 250)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(55, 16)
        Me.Label80.TabIndex = 450
        Me.Label80.Text = "Row 7 :"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.Black
        Me.Label81.Location = New System.Drawing.Point(8, 213)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(55, 16)
        Me.Label81.TabIndex = 449
        Me.Label81.Text = "Row 6 :"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.Black
        Me.Label82.Location = New System.Drawing.Point(8, 181)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(55, 16)
        Me.Label82.TabIndex = 448
        Me.Label82.Text = "Row 5 :"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Black
        Me.Label83.Location = New System.Drawing.Point(8, 129)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(55, 16)
        Me.Label83.TabIndex = 447
        Me.Label83.Text = "Row 4 :"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Location = New System.Drawing.Point(8, 95)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(55, 16)
        Me.Label84.TabIndex = 446
        Me.Label84.Text = "Row 3 :"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Black
        Me.Label86.Location = New System.Drawing.Point(8, 63)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(55, 16)
        Me.Label86.TabIndex = 445
        Me.Label86.Text = "Row 2 :"
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.Black
        Me.Label87.Location = New System.Drawing.Point(8, 32)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(55, 16)
        Me.Label87.TabIndex = 444
        Me.Label87.Text = "Row 1 :"
        '
        'pnlPairHardwareAdjustment
        '
        Me.pnlPairHardwareAdjustment.Controls.Add(Me.txtPairLaborCost)
        Me.pnlPairHardwareAdjustment.Controls.Add(Me.cmbPairHardwareAdjustment)
        Me.pnlPairHardwareAdjustment.Controls.Add(Me.txtPairHardwareAdjustment)
        Me.pnlPairHardwareAdjustment.Location = New System.Drawing.Point(762, 245)
        Me.pnlPairHardwareAdjustment.Name = "pnlPairHardwareAdjustment"
        Me.pnlPairHardwareAdjustment.Size = New System.Drawing.Size(189, 28)
        Me.pnlPairHardwareAdjustment.TabIndex = 70
        '
        'txtPairLaborCost
        '
        Me.txtPairLaborCost.Enabled = False
        Me.txtPairLaborCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPairLaborCost.Location = New System.Drawing.Point(139, 2)
        Me.txtPairLaborCost.MaxLength = 4
        Me.txtPairLaborCost.Name = "txtPairLaborCost"
        Me.txtPairLaborCost.Size = New System.Drawing.Size(47, 22)
        Me.txtPairLaborCost.TabIndex = 72
        '
        'cmbPairHardwareAdjustment
        '
        Me.cmbPairHardwareAdjustment.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPairHardwareAdjustment.FormattingEnabled = True
        Me.cmbPairHardwareAdjustment.Location = New System.Drawing.Point(3, 2)
        Me.cmbPairHardwareAdjustment.Name = "cmbPairHardwareAdjustment"
        Me.cmbPairHardwareAdjustment.Size = New System.Drawing.Size(82, 23)
        Me.cmbPairHardwareAdjustment.TabIndex = 70
        '
        'txtPairHardwareAdjustment
        '
        Me.txtPairHardwareAdjustment.Enabled = False
        Me.txtPairHardwareAdjustment.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPairHardwareAdjustment.Location = New System.Drawing.Point(89, 2)
        Me.txtPairHardwareAdjustment.MaxLength = 4
        Me.txtPairHardwareAdjustment.Name = "txtPairHardwareAdjustment"
        Me.txtPairHardwareAdjustment.Size = New System.Drawing.Size(47, 22)
        Me.txtPairHardwareAdjustment.TabIndex = 71
        '
        'pnlDoorBottomAdjustment
        '
        Me.pnlDoorBottomAdjustment.Controls.Add(Me.txtDBLaborCost)
        Me.pnlDoorBottomAdjustment.Controls.Add(Me.cmbDoorBottomAdjustment)
        Me.pnlDoorBottomAdjustment.Controls.Add(Me.txtDoorBottomAdjustment)
        Me.pnlDoorBottomAdjustment.Location = New System.Drawing.Point(761, 210)
        Me.pnlDoorBottomAdjustment.Name = "pnlDoorBottomAdjustment"
        Me.pnlDoorBottomAdjustment.Size = New System.Drawing.Size(189, 29)
        Me.pnlDoorBottomAdjustment.TabIndex = 59
        '
        'txtDBLaborCost
        '
        Me.txtDBLaborCost.Enabled = False
        Me.txtDBLaborCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDBLaborCost.Location = New System.Drawing.Point(140, 3)
        Me.txtDBLaborCost.MaxLength = 4
        Me.txtDBLaborCost.Name = "txtDBLaborCost"
        Me.txtDBLaborCost.Size = New System.Drawing.Size(47, 22)
        Me.txtDBLaborCost.TabIndex = 61
        '
        'cmbDoorBottomAdjustment
        '
        Me.cmbDoorBottomAdjustment.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDoorBottomAdjustment.FormattingEnabled = True
        Me.cmbDoorBottomAdjustment.Location = New System.Drawing.Point(4, 2)
        Me.cmbDoorBottomAdjustment.Name = "cmbDoorBottomAdjustment"
        Me.cmbDoorBottomAdjustment.Size = New System.Drawing.Size(82, 23)
        Me.cmbDoorBottomAdjustment.TabIndex = 59
        '
        'txtDoorBottomAdjustment
        '
        Me.txtDoorBottomAdjustment.Enabled = False
        Me.txtDoorBottomAdjustment.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDoorBottomAdjustment.Location = New System.Drawing.Point(90, 2)
        Me.txtDoorBottomAdjustment.MaxLength = 4
        Me.txtDoorBottomAdjustment.Name = "txtDoorBottomAdjustment"
        Me.txtDoorBottomAdjustment.Size = New System.Drawing.Size(47, 22)
        Me.txtDoorBottomAdjustment.TabIndex = 60
        '
        'pnlStopAdjustment
        '
        Me.pnlStopAdjustment.Controls.Add(Me.txtStopLaborCost)
        Me.pnlStopAdjustment.Controls.Add(Me.cmbStopAdjustment)
        Me.pnlStopAdjustment.Controls.Add(Me.txtStopAdjustment)
        Me.pnlStopAdjustment.Location = New System.Drawing.Point(762, 179)
        Me.pnlStopAdjustment.Name = "pnlStopAdjustment"
        Me.pnlStopAdjustment.Size = New System.Drawing.Size(189, 29)
        Me.pnlStopAdjustment.TabIndex = 50
        '
        'txtStopLaborCost
        '
        Me.txtStopLaborCost.Enabled = False
        Me.txtStopLaborCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStopLaborCost.Location = New System.Drawing.Point(139, 2)
        Me.txtStopLaborCost.MaxLength = 4
        Me.txtStopLaborCost.Name = "txtStopLaborCost"
        Me.txtStopLaborCost.Size = New System.Drawing.Size(47, 22)
        Me.txtStopLaborCost.TabIndex = 52
        '
        'cmbStopAdjustment
        '
        Me.cmbStopAdjustment.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStopAdjustment.FormattingEnabled = True
        Me.cmbStopAdjustment.Location = New System.Drawing.Point(3, 2)
        Me.cmbStopAdjustment.Name = "cmbStopAdjustment"
        Me.cmbStopAdjustment.Size = New System.Drawing.Size(82, 23)
        Me.cmbStopAdjustment.TabIndex = 50
        '
        'txtStopAdjustment
        '
        Me.txtStopAdjustment.Enabled = False
        Me.txtStopAdjustment.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStopAdjustment.Location = New System.Drawing.Point(89, 2)
        Me.txtStopAdjustment.MaxLength = 4
        Me.txtStopAdjustment.Name = "txtStopAdjustment"
        Me.txtStopAdjustment.Size = New System.Drawing.Size(47, 22)
        Me.txtStopAdjustment.TabIndex = 51
        '
        'pnlHWPairCost
        '
        Me.pnlHWPairCost.Controls.Add(Me.hrdpairCost)
        Me.pnlHWPairCost.Controls.Add(Me.hrdpairLabor)
        Me.pnlHWPairCost.Location = New System.Drawing.Point(655, 245)
        Me.pnlHWPairCost.Name = "pnlHWPairCost"
        Me.pnlHWPairCost.Size = New System.Drawing.Size(106, 29)
        Me.pnlHWPairCost.TabIndex = 72
        '
        'hrdpairCost
        '
        Me.hrdpairCost.Enabled = False
        Me.hrdpairCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdpairCost.Location = New System.Drawing.Point(3, 2)
        Me.hrdpairCost.MaxLength = 4
        Me.hrdpairCost.Name = "hrdpairCost"
        Me.hrdpairCost.Size = New System.Drawing.Size(47, 22)
        Me.hrdpairCost.TabIndex = 68
        '
        'hrdpairLabor
        '
        Me.hrdpairLabor.Enabled = False
        Me.hrdpairLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdpairLabor.Location = New System.Drawing.Point(57, 2)
        Me.hrdpairLabor.MaxLength = 4
        Me.hrdpairLabor.Name = "hrdpairLabor"
        Me.hrdpairLabor.Size = New System.Drawing.Size(47, 22)
        Me.hrdpairLabor.TabIndex = 69
        '
        'pnlProtectionAdjustment
        '
        Me.pnlProtectionAdjustment.Controls.Add(Me.txtProtectionLaborCost)
        Me.pnlProtectionAdjustment.Controls.Add(Me.cmbProtectionAdjustment)
        Me.pnlProtectionAdjustment.Controls.Add(Me.txtProtectionAdjustment)
        Me.pnlProtectionAdjustment.Location = New System.Drawing.Point(764, 277)
        Me.pnlProtectionAdjustment.Name = "pnlProtectionAdjustment"
        Me.pnlProtectionAdjustment.Size = New System.Drawing.Size(189, 28)
        Me.pnlProtectionAdjustment.TabIndex = 41
        '
        'txtProtectionLaborCost
        '
        Me.txtProtectionLaborCost.Enabled = False
        Me.txtProtectionLaborCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProtectionLaborCost.Location = New System.Drawing.Point(139, 2)
        Me.txtProtectionLaborCost.MaxLength = 4
        Me.txtProtectionLaborCost.Name = "txtProtectionLaborCost"
        Me.txtProtectionLaborCost.Size = New System.Drawing.Size(47, 22)
        Me.txtProtectionLaborCost.TabIndex = 80
        '
        'cmbProtectionAdjustment
        '
        Me.cmbProtectionAdjustment.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbProtectionAdjustment.FormattingEnabled = True
        Me.cmbProtectionAdjustment.Location = New System.Drawing.Point(3, 2)
        Me.cmbProtectionAdjustment.Name = "cmbProtectionAdjustment"
        Me.cmbProtectionAdjustment.Size = New System.Drawing.Size(82, 23)
        Me.cmbProtectionAdjustment.TabIndex = 78
        '
        'txtProtectionAdjustment
        '
        Me.txtProtectionAdjustment.Enabled = False
        Me.txtProtectionAdjustment.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProtectionAdjustment.Location = New System.Drawing.Point(89, 2)
        Me.txtProtectionAdjustment.MaxLength = 4
        Me.txtProtectionAdjustment.Name = "txtProtectionAdjustment"
        Me.txtProtectionAdjustment.Size = New System.Drawing.Size(47, 22)
        Me.txtProtectionAdjustment.TabIndex = 79
        '
        'pnlHWPairFinishes
        '
        Me.pnlHWPairFinishes.Controls.Add(Me.cmbPairHWCompliance)
        Me.pnlHWPairFinishes.Controls.Add(Me.pairCompl)
        Me.pnlHWPairFinishes.Location = New System.Drawing.Point(462, 245)
        Me.pnlHWPairFinishes.Name = "pnlHWPairFinishes"
        Me.pnlHWPairFinishes.Size = New System.Drawing.Size(187, 29)
        Me.pnlHWPairFinishes.TabIndex = 65
        '
        'cmbPairHWCompliance
        '
        Me.cmbPairHWCompliance.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPairHWCompliance.FormattingEnabled = True
        Me.cmbPairHWCompliance.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.cmbPairHWCompliance.Location = New System.Drawing.Point(7, 2)
        Me.cmbPairHWCompliance.Name = "cmbPairHWCompliance"
        Me.cmbPairHWCompliance.Size = New System.Drawing.Size(89, 23)
        Me.cmbPairHWCompliance.TabIndex = 67
        '
        'pairCompl
        '
        Me.pairCompl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pairCompl.FormattingEnabled = True
        Me.pairCompl.Items.AddRange(New Object() {"Adj", "Replace"})
        Me.pairCompl.Location = New System.Drawing.Point(101, 2)
        Me.pairCompl.Name = "pairCompl"
        Me.pairCompl.Size = New System.Drawing.Size(81, 23)
        Me.pairCompl.TabIndex = 68
        '
        'pnlLockAdjustment
        '
        Me.pnlLockAdjustment.Controls.Add(Me.txtLockLaborCost)
        Me.pnlLockAdjustment.Controls.Add(Me.cmbLockAdjustment)
        Me.pnlLockAdjustment.Controls.Add(Me.txtLockAdjustment)
        Me.pnlLockAdjustment.Location = New System.Drawing.Point(762, 89)
        Me.pnlLockAdjustment.Name = "pnlLockAdjustment"
        Me.pnlLockAdjustment.Size = New System.Drawing.Size(189, 28)
        Me.pnlLockAdjustment.TabIndex = 31
        '
        'txtLockLaborCost
        '
        Me.txtLockLaborCost.Enabled = False
        Me.txtLockLaborCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLockLaborCost.Location = New System.Drawing.Point(139, 2)
        Me.txtLockLaborCost.MaxLength = 4
    End Sub

End Class
