Partial Class Survey_Detail_Form
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Survey_Detail_Form))
        Me.btnDoorMaterial.Location = New System.Drawing.Point(193, 5)
        Me.btnDoorMaterial.Name = "btnDoorMaterial"
        Me.btnDoorMaterial.Size = New System.Drawing.Size(23, 23)
        Me.btnDoorMaterial.TabIndex = 9
        Me.btnDoorMaterial.Text = "+"
        Me.btnDoorMaterial.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(7, 9)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(60, 16)
        Me.Label42.TabIndex = 2
        Me.Label42.Text = "Material"
        '
        'pnlDoorHeight
        '
        Me.pnlDoorHeight.Controls.Add(Me.cmbDoorHeight)
        Me.pnlDoorHeight.Controls.Add(Me.Label36)
        Me.pnlDoorHeight.Location = New System.Drawing.Point(356, 14)
        Me.pnlDoorHeight.Name = "pnlDoorHeight"
        Me.pnlDoorHeight.Size = New System.Drawing.Size(131, 32)
        Me.pnlDoorHeight.TabIndex = 7
        '
        'cmbDoorHeight
        '
        Me.cmbDoorHeight.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cmbDoorHeight.FormattingEnabled = True
        Me.cmbDoorHeight.Location = New System.Drawing.Point(40, 4)
        Me.cmbDoorHeight.Name = "cmbDoorHeight"
        Me.cmbDoorHeight.Size = New System.Drawing.Size(81, 24)
        Me.cmbDoorHeight.TabIndex = 7
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(6, 8)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(17, 16)
        Me.Label36.TabIndex = 12
        Me.Label36.Text = "H"
        '
        'pnlDoorHandling
        '
        Me.pnlDoorHandling.Controls.Add(Me.drHand)
        Me.pnlDoorHandling.Controls.Add(Me.Label25)
        Me.pnlDoorHandling.Location = New System.Drawing.Point(722, 14)
        Me.pnlDoorHandling.Name = "pnlDoorHandling"
        Me.pnlDoorHandling.Size = New System.Drawing.Size(146, 30)
        Me.pnlDoorHandling.TabIndex = 10
        '
        'drHand
        '
        Me.drHand.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drHand.FormattingEnabled = True
        Me.drHand.Location = New System.Drawing.Point(65, 4)
        Me.drHand.Name = "drHand"
        Me.drHand.Size = New System.Drawing.Size(77, 24)
        Me.drHand.TabIndex = 10
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(5, 8)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(61, 16)
        Me.Label25.TabIndex = 14
        Me.Label25.Text = "Handing"
        '
        'pnlDoorRow5Required
        '
        Me.pnlDoorRow5Required.Controls.Add(Me.lblDoorRow5Required)
        Me.pnlDoorRow5Required.Location = New System.Drawing.Point(268, 220)
        Me.pnlDoorRow5Required.Name = "pnlDoorRow5Required"
        Me.pnlDoorRow5Required.Size = New System.Drawing.Size(83, 32)
        Me.pnlDoorRow5Required.TabIndex = 191
        '
        'lblDoorRow5Required
        '
        Me.lblDoorRow5Required.AutoSize = True
        Me.lblDoorRow5Required.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDoorRow5Required.ForeColor = System.Drawing.Color.Red
        Me.lblDoorRow5Required.Location = New System.Drawing.Point(5, 6)
        Me.lblDoorRow5Required.Name = "lblDoorRow5Required"
        Me.lblDoorRow5Required.Size = New System.Drawing.Size(66, 16)
        Me.lblDoorRow5Required.TabIndex = 36
        Me.lblDoorRow5Required.Text = "Required"
        '
        'pnlDoorRow4
        '
        Me.pnlDoorRow4.Controls.Add(Me.pnlDoorRow4Cost)
        Me.pnlDoorRow4.Controls.Add(Me.pnlDoorRow4Description)
        Me.pnlDoorRow4.Location = New System.Drawing.Point(268, 171)
        Me.pnlDoorRow4.Name = "pnlDoorRow4"
        Me.pnlDoorRow4.Size = New System.Drawing.Size(737, 37)
        Me.pnlDoorRow4.TabIndex = 22
        '
        'pnlDoorRow4Cost
        '
        Me.pnlDoorRow4Cost.Controls.Add(Me.ExcMrgnTotalCost)
        Me.pnlDoorRow4Cost.Controls.Add(Me.ExcMrgnMaterialCost)
        Me.pnlDoorRow4Cost.Controls.Add(Me.ExcMrgnLaborCost)
        Me.pnlDoorRow4Cost.Location = New System.Drawing.Point(528, 2)
        Me.pnlDoorRow4Cost.Name = "pnlDoorRow4Cost"
        Me.pnlDoorRow4Cost.Size = New System.Drawing.Size(204, 34)
        Me.pnlDoorRow4Cost.TabIndex = 188
        '
        'ExcMrgnTotalCost
        '
        Me.ExcMrgnTotalCost.AutoSize = True
        Me.ExcMrgnTotalCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExcMrgnTotalCost.ForeColor = System.Drawing.Color.Black
        Me.ExcMrgnTotalCost.Location = New System.Drawing.Point(117, 9)
        Me.ExcMrgnTotalCost.Name = "ExcMrgnTotalCost"
        Me.ExcMrgnTotalCost.Size = New System.Drawing.Size(39, 16)
        Me.ExcMrgnTotalCost.TabIndex = 89
        Me.ExcMrgnTotalCost.Text = "Total"
        '
        'ExcMrgnMaterialCost
        '
        Me.ExcMrgnMaterialCost.Enabled = False
        Me.ExcMrgnMaterialCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExcMrgnMaterialCost.Location = New System.Drawing.Point(6, 3)
        Me.ExcMrgnMaterialCost.Name = "ExcMrgnMaterialCost"
        Me.ExcMrgnMaterialCost.Size = New System.Drawing.Size(53, 22)
        Me.ExcMrgnMaterialCost.TabIndex = 23
        '
        'ExcMrgnLaborCost
        '
        Me.ExcMrgnLaborCost.Enabled = False
        Me.ExcMrgnLaborCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExcMrgnLaborCost.Location = New System.Drawing.Point(65, 3)
        Me.ExcMrgnLaborCost.Name = "ExcMrgnLaborCost"
        Me.ExcMrgnLaborCost.Size = New System.Drawing.Size(50, 22)
        Me.ExcMrgnLaborCost.TabIndex = 24
        '
        'pnlDoorRow4Description
        '
        Me.pnlDoorRow4Description.Controls.Add(Me.lblExcmrgnDescription)
        Me.pnlDoorRow4Description.Controls.Add(Me.ExcMrgndescription)
        Me.pnlDoorRow4Description.Location = New System.Drawing.Point(232, 1)
        Me.pnlDoorRow4Description.Name = "pnlDoorRow4Description"
        Me.pnlDoorRow4Description.Size = New System.Drawing.Size(187, 35)
        Me.pnlDoorRow4Description.TabIndex = 23
        '
        'lblExcmrgnDescription
        '
        Me.lblExcmrgnDescription.AutoSize = True
        Me.lblExcmrgnDescription.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExcmrgnDescription.ForeColor = System.Drawing.Color.Black
        Me.lblExcmrgnDescription.Location = New System.Drawing.Point(2, 10)
        Me.lblExcmrgnDescription.Name = "lblExcmrgnDescription"
        Me.lblExcmrgnDescription.Size = New System.Drawing.Size(79, 16)
        Me.lblExcmrgnDescription.TabIndex = 100
        Me.lblExcmrgnDescription.Text = "Description"
        '
        'ExcMrgndescription
        '
        Me.ExcMrgndescription.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExcMrgndescription.FormattingEnabled = True
        Me.ExcMrgndescription.Location = New System.Drawing.Point(82, 4)
        Me.ExcMrgndescription.Name = "ExcMrgndescription"
        Me.ExcMrgndescription.Size = New System.Drawing.Size(104, 24)
        Me.ExcMrgndescription.TabIndex = 23
        '
        'pnlDoorPressure
        '
        Me.pnlDoorPressure.Controls.Add(Me.Label27)
        Me.pnlDoorPressure.Controls.Add(Me.drPressure)
        Me.pnlDoorPressure.Location = New System.Drawing.Point(498, 61)
        Me.pnlDoorPressure.Name = "pnlDoorPressure"
        Me.pnlDoorPressure.Size = New System.Drawing.Size(370, 30)
        Me.pnlDoorPressure.TabIndex = 13
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(2, 10)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(226, 16)
        Me.Label27.TabIndex = 18
        Me.Label27.Text = "Neutral Pressure/Positive Pressure"
        '
        'drPressure
        '
        Me.drPressure.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drPressure.FormattingEnabled = True
        Me.drPressure.Items.AddRange(New Object() {"Neutral Pressure", "Positive Pressure", "N/A"})
        Me.drPressure.Location = New System.Drawing.Point(232, 5)
        Me.drPressure.Name = "drPressure"
        Me.drPressure.Size = New System.Drawing.Size(134, 24)
        Me.drPressure.TabIndex = 13
        '
        'pnlDoorLabelCondition
        '
        Me.pnlDoorLabelCondition.Controls.Add(Me.Label110)
        Me.pnlDoorLabelCondition.Controls.Add(Me.drRecert)
        Me.pnlDoorLabelCondition.Location = New System.Drawing.Point(274, 60)
        Me.pnlDoorLabelCondition.Name = "pnlDoorLabelCondition"
        Me.pnlDoorLabelCondition.Size = New System.Drawing.Size(218, 37)
        Me.pnlDoorLabelCondition.TabIndex = 12
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.Black
        Me.Label110.Location = New System.Drawing.Point(8, 12)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(109, 16)
        Me.Label110.TabIndex = 112
        Me.Label110.Text = "Label Condition"
        '
        'drRecert
        '
        Me.drRecert.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drRecert.FormattingEnabled = True
        Me.drRecert.Location = New System.Drawing.Point(122, 6)
        Me.drRecert.Name = "drRecert"
        Me.drRecert.Size = New System.Drawing.Size(91, 24)
        Me.drRecert.TabIndex = 12
        '
        'pnlVisionLightCost
        '
        Me.pnlVisionLightCost.Controls.Add(Me.lblVisionLightCostTotal)
        Me.pnlVisionLightCost.Controls.Add(Me.drTxtMaterial)
        Me.pnlVisionLightCost.Controls.Add(Me.drTxtLabour)
        Me.pnlVisionLightCost.Location = New System.Drawing.Point(796, 118)
        Me.pnlVisionLightCost.Name = "pnlVisionLightCost"
        Me.pnlVisionLightCost.Size = New System.Drawing.Size(204, 37)
        Me.pnlVisionLightCost.TabIndex = 184
        '
        'lblVisionLightCostTotal
        '
        Me.lblVisionLightCostTotal.AutoSize = True
        Me.lblVisionLightCostTotal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisionLightCostTotal.ForeColor = System.Drawing.Color.Black
        Me.lblVisionLightCostTotal.Location = New System.Drawing.Point(117, 8)
        Me.lblVisionLightCostTotal.Name = "lblVisionLightCostTotal"
        Me.lblVisionLightCostTotal.Size = New System.Drawing.Size(39, 16)
        Me.lblVisionLightCostTotal.TabIndex = 90
        Me.lblVisionLightCostTotal.Text = "Total"
        '
        'drTxtMaterial
        '
        Me.drTxtMaterial.Enabled = False
        Me.drTxtMaterial.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drTxtMaterial.Location = New System.Drawing.Point(6, 4)
        Me.drTxtMaterial.Name = "drTxtMaterial"
        Me.drTxtMaterial.Size = New System.Drawing.Size(53, 22)
        Me.drTxtMaterial.TabIndex = 17
        Me.drTxtMaterial.Text = " "
        '
        'drTxtLabour
        '
        Me.drTxtLabour.Enabled = False
        Me.drTxtLabour.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drTxtLabour.Location = New System.Drawing.Point(66, 4)
        Me.drTxtLabour.Name = "drTxtLabour"
        Me.drTxtLabour.Size = New System.Drawing.Size(49, 22)
        Me.drTxtLabour.TabIndex = 17
        Me.drTxtLabour.Text = " "
        '
        'pnlDoorDamageCost
        '
        Me.pnlDoorDamageCost.Controls.Add(Me.drDmgTotalCost)
        Me.pnlDoorDamageCost.Controls.Add(Me.drDmgMaterialCost)
        Me.pnlDoorDamageCost.Controls.Add(Me.drDmgLaborCost)
        Me.pnlDoorDamageCost.Location = New System.Drawing.Point(790, 316)
        Me.pnlDoorDamageCost.Name = "pnlDoorDamageCost"
        Me.pnlDoorDamageCost.Size = New System.Drawing.Size(210, 31)
        Me.pnlDoorDamageCost.TabIndex = 37
        '
        'drDmgTotalCost
        '
        Me.drDmgTotalCost.AutoSize = True
        Me.drDmgTotalCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drDmgTotalCost.ForeColor = System.Drawing.Color.Black
        Me.drDmgTotalCost.Location = New System.Drawing.Point(125, 7)
        Me.drDmgTotalCost.Name = "drDmgTotalCost"
        Me.drDmgTotalCost.Size = New System.Drawing.Size(39, 16)
        Me.drDmgTotalCost.TabIndex = 99
        Me.drDmgTotalCost.Text = "Total"
        '
        'drDmgMaterialCost
        '
        Me.drDmgMaterialCost.Enabled = False
        Me.drDmgMaterialCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drDmgMaterialCost.Location = New System.Drawing.Point(9, 3)
        Me.drDmgMaterialCost.Name = "drDmgMaterialCost"
        Me.drDmgMaterialCost.Size = New System.Drawing.Size(53, 22)
        Me.drDmgMaterialCost.TabIndex = 33
        '
        'drDmgLaborCost
        '
        Me.drDmgLaborCost.Enabled = False
        Me.drDmgLaborCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drDmgLaborCost.Location = New System.Drawing.Point(72, 3)
        Me.drDmgLaborCost.Name = "drDmgLaborCost"
        Me.drDmgLaborCost.Size = New System.Drawing.Size(50, 22)
        Me.drDmgLaborCost.TabIndex = 34
        '
        'pnlDoorDamage
        '
        Me.pnlDoorDamage.Controls.Add(Me.DoorDmgDescription)
        Me.pnlDoorDamage.Controls.Add(Me.lblDoorDmgDescription)
        Me.pnlDoorDamage.Location = New System.Drawing.Point(495, 316)
        Me.pnlDoorDamage.Name = "pnlDoorDamage"
        Me.pnlDoorDamage.Size = New System.Drawing.Size(193, 33)
        Me.pnlDoorDamage.TabIndex = 36
        '
        'DoorDmgDescription
        '
        Me.DoorDmgDescription.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DoorDmgDescription.FormattingEnabled = True
        Me.DoorDmgDescription.Location = New System.Drawing.Point(87, 3)
        Me.DoorDmgDescription.Name = "DoorDmgDescription"
        Me.DoorDmgDescription.Size = New System.Drawing.Size(104, 24)
        Me.DoorDmgDescription.TabIndex = 36
        '
        'lblDoorDmgDescription
        '
        Me.lblDoorDmgDescription.AutoSize = True
        Me.lblDoorDmgDescription.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDoorDmgDescription.ForeColor = System.Drawing.Color.Black
        Me.lblDoorDmgDescription.Location = New System.Drawing.Point(7, 7)
        Me.lblDoorDmgDescription.Name = "lblDoorDmgDescription"
        Me.lblDoorDmgDescription.Size = New System.Drawing.Size(79, 16)
        Me.lblDoorDmgDescription.TabIndex = 110
        Me.lblDoorDmgDescription.Text = "Description"
        '
        'cmbDoorVisionCompliance
        '
        Me.cmbDoorVisionCompliance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDoorVisionCompliance.FormattingEnabled = True
        Me.cmbDoorVisionCompliance.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.cmbDoorVisionCompliance.Location = New System.Drawing.Point(280, 123)
        Me.cmbDoorVisionCompliance.Name = "cmbDoorVisionCompliance"
        Me.cmbDoorVisionCompliance.Size = New System.Drawing.Size(88, 24)
        Me.cmbDoorVisionCompliance.TabIndex = 15
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(8, 410)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(55, 16)
        Me.Label58.TabIndex = 178
        Me.Label58.Text = "Row 8 :"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(8, 323)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(55, 16)
        Me.Label62.TabIndex = 177
        Me.Label62.Text = "Row 7 :"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(8, 227)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(55, 16)
        Me.Label63.TabIndex = 176
        Me.Label63.Text = "Row 5 :"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(8, 182)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(55, 16)
        Me.Label64.TabIndex = 175
        Me.Label64.Text = "Row 4 :"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(8, 127)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(55, 16)
        Me.Label65.TabIndex = 174
        Me.Label65.Text = "Row 3 :"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(8, 73)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(55, 16)
        Me.Label66.TabIndex = 173
        Me.Label66.Text = "Row 2 :"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(8, 23)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(55, 16)
        Me.Label68.TabIndex = 172
        Me.Label68.Text = "Row 1 :"
        '
        'cmbDoorSize
        '
        Me.cmbDoorSize.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDoorSize.FormattingEnabled = True
        Me.cmbDoorSize.Location = New System.Drawing.Point(192, 18)
        Me.cmbDoorSize.Name = "cmbDoorSize"
        Me.cmbDoorSize.Size = New System.Drawing.Size(73, 24)
        Me.cmbDoorSize.TabIndex = 6
        '
        'drCompl
        '
        Me.drCompl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drCompl.FormattingEnabled = True
        Me.drCompl.Location = New System.Drawing.Point(373, 123)
        Me.drCompl.Name = "drCompl"
        Me.drCompl.Size = New System.Drawing.Size(125, 24)
        Me.drCompl.TabIndex = 16
        Me.drCompl.Visible = False
        '
        'drNotes
        '
        Me.drNotes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drNotes.Location = New System.Drawing.Point(192, 402)
        Me.drNotes.MaxLength = 120
        Me.drNotes.Multiline = True
        Me.drNotes.Name = "drNotes"
        Me.drNotes.Size = New System.Drawing.Size(793, 38)
        Me.drNotes.TabIndex = 38
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(133, 368)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(313, 16)
        Me.Label47.TabIndex = 45
        Me.Label47.Text = "Deficiencies noted requiring further explanation"
        '
        'drDamage
        '
        Me.drDamage.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drDamage.FormattingEnabled = True
        Me.drDamage.Items.AddRange(New Object() {"Yes", "No", "Replace"})
        Me.drDamage.Location = New System.Drawing.Point(192, 319)
        Me.drDamage.Name = "drDamage"
        Me.drDamage.Size = New System.Drawing.Size(73, 24)
        Me.drDamage.TabIndex = 34
        '
        'drUndercut
        '
        Me.drUndercut.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drUndercut.FormattingEnabled = True
        Me.drUndercut.Items.AddRange(New Object() {"Yes", "No", "N/A"})
        Me.drUndercut.Location = New System.Drawing.Point(192, 223)
        Me.drUndercut.Name = "drUndercut"
        Me.drUndercut.Size = New System.Drawing.Size(73, 24)
        Me.drUndercut.TabIndex = 25
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(60, 227)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(131, 16)
        Me.Label34.TabIndex = 32
        Me.Label34.Text = "Excessive Undercut"
        '
        'drExcessive
        '
        Me.drExcessive.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drExcessive.FormattingEnabled = True
        Me.drExcessive.Items.AddRange(New Object() {"Yes", "No", "N/A"})
        Me.drExcessive.Location = New System.Drawing.Point(192, 176)
        Me.drExcessive.Name = "drExcessive"
        Me.drExcessive.Size = New System.Drawing.Size(73, 24)
        Me.drExcessive.TabIndex = 21
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(66, 182)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(124, 16)
        Me.Label32.TabIndex = 28
        Me.Label32.Text = "Excessive Margins"
        '
        'drVision
        '
        Me.drVision.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drVision.FormattingEnabled = True
        Me.drVision.Items.AddRange(New Object() {"Yes", "No", "N/A"})
        Me.drVision.Location = New System.Drawing.Point(192, 123)
        Me.drVision.Name = "drVision"
        Me.drVision.Size = New System.Drawing.Size(73, 24)
        Me.drVision.TabIndex = 14
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(107, 127)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(83, 16)
        Me.Label28.TabIndex = 20
        Me.Label28.Text = "Vision Light"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(317, 22)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(17, 16)
        Me.Label37.TabIndex = 10
        Me.Label37.Text = "X"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(169, 22)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(21, 16)
        Me.Label38.TabIndex = 9
        Me.Label38.Text = "W"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(115, 21)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(44, 16)
        Me.Label39.TabIndex = 8
        Me.Label39.Text = "Size :"
        '
        'drLabel
        '
        Me.drLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drLabel.FormattingEnabled = True
        Me.drLabel.Location = New System.Drawing.Point(192, 68)
        Me.drLabel.Name = "drLabel"
        Me.drLabel.Size = New System.Drawing.Size(73, 24)
        Me.drLabel.TabIndex = 11
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(147, 72)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(44, 16)
        Me.Label41.TabIndex = 4
        Me.Label41.Text = "Label"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(129, 323)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(61, 16)
        Me.Label46.TabIndex = 43
        Me.Label46.Text = "Damage"
        '
        'pnlDoorRow5
        '
        Me.pnlDoorRow5.Controls.Add(Me.pnlDoorRow5GAP)
        Me.pnlDoorRow5.Controls.Add(Me.PnlDoorRow5Description)
        Me.pnlDoorRow5.Controls.Add(Me.pnlDoorRow5Cost)
        Me.pnlDoorRow5.Location = New System.Drawing.Point(354, 217)
        Me.pnlDoorRow5.Name = "pnlDoorRow5"
        Me.pnlDoorRow5.Size = New System.Drawing.Size(651, 37)
        Me.pnlDoorRow5.TabIndex = 27
        '
        'pnlDoorRow5GAP
        '
        Me.pnlDoorRow5GAP.Controls.Add(Me.cmbExUnderCutSize)
        Me.pnlDoorRow5GAP.Controls.Add(Me.Label35)
        Me.pnlDoorRow5GAP.Location = New System.Drawing.Point(1, 3)
        Me.pnlDoorRow5GAP.Name = "pnlDoorRow5GAP"
        Me.pnlDoorRow5GAP.Size = New System.Drawing.Size(117, 29)
        Me.pnlDoorRow5GAP.TabIndex = 27
        '
        'cmbExUnderCutSize
        '
        Me.cmbExUnderCutSize.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cmbExUnderCutSize.FormattingEnabled = True
        Me.cmbExUnderCutSize.Location = New System.Drawing.Point(33, 3)
        Me.cmbExUnderCutSize.Name = "cmbExUnderCutSize"
        Me.cmbExUnderCutSize.Size = New System.Drawing.Size(82, 24)
        Me.cmbExUnderCutSize.TabIndex = 27
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(0, 6)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(36, 16)
        Me.Label35.TabIndex = 34
        Me.Label35.Text = "GAP"
        '
        'PnlDoorRow5Description
        '
        Me.PnlDoorRow5Description.Controls.Add(Me.lbldrbtmDescription)
        Me.PnlDoorRow5Description.Controls.Add(Me.DoorbtmDescription)
        Me.PnlDoorRow5Description.Location = New System.Drawing.Point(147, 2)
        Me.PnlDoorRow5Description.Name = "PnlDoorRow5Description"
        Me.PnlDoorRow5Description.Size = New System.Drawing.Size(186, 32)
        Me.PnlDoorRow5Description.TabIndex = 28
        '
        'lbldrbtmDescription
        '
        Me.lbldrbtmDescription.AutoSize = True
        Me.lbldrbtmDescription.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldrbtmDescription.ForeColor = System.Drawing.Color.Black
        Me.lbldrbtmDescription.Location = New System.Drawing.Point(1, 8)
        Me.lbldrbtmDescription.Name = "lbldrbtmDescription"
        Me.lbldrbtmDescription.Size = New System.Drawing.Size(79, 16)
        Me.lbldrbtmDescription.TabIndex = 106
        Me.lbldrbtmDescription.Text = "Description"
        '
        'DoorbtmDescription
        '
        Me.DoorbtmDescription.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DoorbtmDescription.FormattingEnabled = True
        Me.DoorbtmDescription.Location = New System.Drawing.Point(81, 4)
        Me.DoorbtmDescription.Name = "DoorbtmDescription"
        Me.DoorbtmDescription.Size = New System.Drawing.Size(104, 24)
        Me.DoorbtmDescription.TabIndex = 28
        '
        'pnlDoorRow5Cost
        '
        Me.pnlDoorRow5Cost.Controls.Add(Me.drBtmTotalCost)
        Me.pnlDoorRow5Cost.Controls.Add(Me.drBtmLaborCost)
        Me.pnlDoorRow5Cost.Controls.Add(Me.drBtmMaterialCost)
        Me.pnlDoorRow5Cost.Location = New System.Drawing.Point(437, 4)
        Me.pnlDoorRow5Cost.Name = "pnlDoorRow5Cost"
        Me.pnlDoorRow5Cost.Size = New System.Drawing.Size(209, 29)
        Me.pnlDoorRow5Cost.TabIndex = 185
        '
        'drBtmTotalCost
        '
        Me.drBtmTotalCost.AutoSize = True
        Me.drBtmTotalCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drBtmTotalCost.ForeColor = System.Drawing.Color.Black
        Me.drBtmTotalCost.Location = New System.Drawing.Point(122, 6)
        Me.drBtmTotalCost.Name = "drBtmTotalCost"
        Me.drBtmTotalCost.Size = New System.Drawing.Size(39, 16)
        Me.drBtmTotalCost.TabIndex = 94
        Me.drBtmTotalCost.Text = "Total"
        '
        'drBtmLaborCost
        '
        Me.drBtmLaborCost.Enabled = False
        Me.drBtmLaborCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drBtmLaborCost.Location = New System.Drawing.Point(70, 2)
        Me.drBtmLaborCost.Name = "drBtmLaborCost"
        Me.drBtmLaborCost.Size = New System.Drawing.Size(50, 22)
        Me.drBtmLaborCost.TabIndex = 30
        '
        'drBtmMaterialCost
        '
        Me.drBtmMaterialCost.Enabled = False
        Me.drBtmMaterialCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drBtmMaterialCost.Location = New System.Drawing.Point(11, 2)
        Me.drBtmMaterialCost.Name = "drBtmMaterialCost"
        Me.drBtmMaterialCost.Size = New System.Drawing.Size(52, 22)
        Me.drBtmMaterialCost.TabIndex = 29
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(280, 103)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(45, 16)
        Me.Label61.TabIndex = 168
        Me.Label61.Text = "Comp"
        Me.Label61.Visible = False
        '
        'FinishStep1
        '
        Me.FinishStep1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.FinishStep1.BackgroundImage = CType(resources.GetObject("FinishStep1.BackgroundImage"), System.Drawing.Image)
        Me.FinishStep1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.FinishStep1.Controls.Add(Me.GroupBox3)
        Me.FinishStep1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.FinishStep1.Name = "FinishStep1"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.Label103)
        Me.GroupBox3.Controls.Add(Me.cmbDoorBottomQty)
        Me.GroupBox3.Controls.Add(Me.cmbStopQty)
        Me.GroupBox3.Controls.Add(Me.cmbLockQty)
        Me.GroupBox3.Controls.Add(Me.cmbCloserQty)
        Me.GroupBox3.Controls.Add(Me.pnlHingeQty)
        Me.GroupBox3.Controls.Add(Me.btnHardwareNotes)
        Me.GroupBox3.Controls.Add(Me.btnProtectionEdit)
        Me.GroupBox3.Controls.Add(Me.pnlExitDeviceThruBolt)
        Me.GroupBox3.Controls.Add(Me.btnPHEdit)
        Me.GroupBox3.Controls.Add(Me.pnlProtectionLabelQty)
        Me.GroupBox3.Controls.Add(Me.pnlHWExitDeviceFinishes)
        Me.GroupBox3.Controls.Add(Me.pnlHwExitDevice)
        Me.GroupBox3.Controls.Add(Me.pnlExitDeviceAdjustment)
        Me.GroupBox3.Controls.Add(Me.pnlHWExitDeviceCost)
        Me.GroupBox3.Controls.Add(Me.cmbExitDeviceQty)
        Me.GroupBox3.Controls.Add(Me.pnlThruBoltCost)
        Me.GroupBox3.Controls.Add(Me.Label102)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.lblHardwareAdjustments)
        Me.GroupBox3.Controls.Add(Me.pnlFirePin)
        Me.GroupBox3.Controls.Add(Me.Label98)
        Me.GroupBox3.Controls.Add(Me.btnMissingScrews)
        Me.GroupBox3.Controls.Add(Me.pnlAuxHardware)
        Me.GroupBox3.Controls.Add(Me.pnlHwRow10)
        Me.GroupBox3.Controls.Add(Me.cmbSealIntegrity)
        Me.GroupBox3.Controls.Add(Me.lblSealIntegrity)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.Label92)
        Me.GroupBox3.Controls.Add(Me.Label91)
        Me.GroupBox3.Controls.Add(Me.Label88)
        Me.GroupBox3.Controls.Add(Me.Label79)
        Me.GroupBox3.Controls.Add(Me.Label80)
        Me.GroupBox3.Controls.Add(Me.Label81)
        Me.GroupBox3.Controls.Add(Me.Label82)
        Me.GroupBox3.Controls.Add(Me.Label83)
        Me.GroupBox3.Controls.Add(Me.Label84)
        Me.GroupBox3.Controls.Add(Me.Label86)
        Me.GroupBox3.Controls.Add(Me.Label87)
        Me.GroupBox3.Controls.Add(Me.pnlPairHardwareAdjustment)
        Me.GroupBox3.Controls.Add(Me.pnlDoorBottomAdjustment)
        Me.GroupBox3.Controls.Add(Me.pnlStopAdjustment)
        Me.GroupBox3.Controls.Add(Me.pnlHWPairCost)
        Me.GroupBox3.Controls.Add(Me.pnlProtectionAdjustment)
        Me.GroupBox3.Controls.Add(Me.pnlHWPairFinishes)
        Me.GroupBox3.Controls.Add(Me.pnlLockAdjustment)
        Me.GroupBox3.Controls.Add(Me.pnlCloserAdjustment)
        Me.GroupBox3.Controls.Add(Me.btnPair)
        Me.GroupBox3.Controls.Add(Me.pnlHingeAdjustment)
        Me.GroupBox3.Controls.Add(Me.pnlIntegrityCost)
        Me.GroupBox3.Controls.Add(Me.Label51)
        Me.GroupBox3.Controls.Add(Me.hrdPair)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.lblPairHw)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.HrdULLabel)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.lblExitDeviceULLabel)
        Me.GroupBox3.Controls.Add(Me.pnlHWDBCost)
        Me.GroupBox3.Controls.Add(Me.pnlStopCost)
        Me.GroupBox3.Controls.Add(Me.pnlHWProtectionCost)
        Me.GroupBox3.Controls.Add(Me.pnlLockCost)
        Me.GroupBox3.Controls.Add(Me.pnlCloserCost)
        Me.GroupBox3.Controls.Add(Me.pnlHingeCost)
        Me.GroupBox3.Controls.Add(Me.pnlDBFinishes)
        Me.GroupBox3.Controls.Add(Me.pnlStopFinishes)
        Me.GroupBox3.Controls.Add(Me.pnlProtectionFinishes)
        Me.GroupBox3.Controls.Add(Me.pnlLockFinishes)
        Me.GroupBox3.Controls.Add(Me.pnlCloserFinishes)
        Me.GroupBox3.Controls.Add(Me.pnlHingeFinishes)
        Me.GroupBox3.Controls.Add(Me.HrdNotes)
        Me.GroupBox3.Controls.Add(Me.btnDrBtm)
        Me.GroupBox3.Controls.Add(Me.btnStop)
        Me.GroupBox3.Controls.Add(Me.btnProtection)
        Me.GroupBox3.Controls.Add(Me.btnLock)
        Me.GroupBox3.Controls.Add(Me.btnCloser)
        Me.GroupBox3.Controls.Add(Me.btnHinge)
        Me.GroupBox3.Controls.Add(Me.hrdDoorBottom)
        Me.GroupBox3.Controls.Add(Me.Label106)
        Me.GroupBox3.Controls.Add(Me.hrdStop)
        Me.GroupBox3.Controls.Add(Me.Label96)
        Me.GroupBox3.Controls.Add(Me.hrdProtection)
        Me.GroupBox3.Controls.Add(Me.Label93)
        Me.GroupBox3.Controls.Add(Me.hrdRepairLock)
        Me.GroupBox3.Controls.Add(Me.Label89)
        Me.GroupBox3.Controls.Add(Me.HrdThrubolts)
        Me.GroupBox3.Controls.Add(Me.Label52)
        Me.GroupBox3.Controls.Add(Me.hrdCloser)
        Me.GroupBox3.Controls.Add(Me.Label85)
        Me.GroupBox3.Controls.Add(Me.HrdScrews)
        Me.GroupBox3.Controls.Add(Me.Label59)
        Me.GroupBox3.Controls.Add(Me.HrdSelfLatching)
        Me.GroupBox3.Controls.Add(Me.Label50)
        Me.GroupBox3.Controls.Add(Me.HrdSelfClose)
        Me.GroupBox3.Controls.Add(Me.Label49)
        Me.GroupBox3.Controls.Add(Me.HrdHinge)
        Me.GroupBox3.Controls.Add(Me.Label48)
        Me.GroupBox3.Controls.Add(Me.Label67)
        Me.GroupBox3.Controls.Add(Me.Label90)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.DodgerBlue
        Me.GroupBox3.Location = New System.Drawing.Point(0, 7)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1010, 538)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "HARDWARE :"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label103.Location = New System.Drawing.Point(963, 9)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(29, 16)
        Me.Label103.TabIndex = 487
        Me.Label103.Text = "Qty"
        '
        'cmbDoorBottomQty
        '
        Me.cmbDoorBottomQty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDoorBottomQty.FormattingEnabled = True
        Me.cmbDoorBottomQty.Items.AddRange(New Object() {"1", "2"})
        Me.cmbDoorBottomQty.Location = New System.Drawing.Point(958, 212)
        Me.cmbDoorBottomQty.Name = "cmbDoorBottomQty"
        Me.cmbDoorBottomQty.Size = New System.Drawing.Size(46, 23)
        Me.cmbDoorBottomQty.TabIndex = 486
        '
        'cmbStopQty
        '
        Me.cmbStopQty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStopQty.FormattingEnabled = True
        Me.cmbStopQty.Items.AddRange(New Object() {"1", "2"})
        Me.cmbStopQty.Location = New System.Drawing.Point(959, 179)
        Me.cmbStopQty.Name = "cmbStopQty"
        Me.cmbStopQty.Size = New System.Drawing.Size(46, 23)
        Me.cmbStopQty.TabIndex = 485
        '
        'cmbLockQty
        '
        Me.cmbLockQty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLockQty.FormattingEnabled = True
        Me.cmbLockQty.Items.AddRange(New Object() {"1", "2"})
        Me.cmbLockQty.Location = New System.Drawing.Point(959, 91)
        Me.cmbLockQty.Name = "cmbLockQty"
        Me.cmbLockQty.Size = New System.Drawing.Size(46, 23)
        Me.cmbLockQty.TabIndex = 484
        '
        'cmbCloserQty
        '
        Me.cmbCloserQty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCloserQty.FormattingEnabled = True
        Me.cmbCloserQty.Items.AddRange(New Object() {"1", "2"})
        Me.cmbCloserQty.Location = New System.Drawing.Point(959, 58)
        Me.cmbCloserQty.Name = "cmbCloserQty"
        Me.cmbCloserQty.Size = New System.Drawing.Size(46, 23)
        Me.cmbCloserQty.TabIndex = 483
        '
        'pnlHingeQty
        '
        Me.pnlHingeQty.Controls.Add(Me.cmbHingeQty)
        Me.pnlHingeQty.Location = New System.Drawing.Point(960, 24)
        Me.pnlHingeQty.Name = "pnlHingeQty"
        Me.pnlHingeQty.Size = New System.Drawing.Size(44, 28)
        Me.pnlHingeQty.TabIndex = 482
        '
        'cmbHingeQty
        '
        Me.cmbHingeQty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHingeQty.FormattingEnabled = True
        Me.cmbHingeQty.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmbHingeQty.Location = New System.Drawing.Point(0, 3)
        Me.cmbHingeQty.Name = "cmbHingeQty"
        Me.cmbHingeQty.Size = New System.Drawing.Size(43, 23)
        Me.cmbHingeQty.TabIndex = 487
        '
        'btnHardwareNotes
        '
        Me.btnHardwareNotes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHardwareNotes.ForeColor = System.Drawing.Color.Black
        Me.btnHardwareNotes.Location = New System.Drawing.Point(81, 484)
        Me.btnHardwareNotes.Name = "btnHardwareNotes"
        Me.btnHardwareNotes.Size = New System.Drawing.Size(70, 23)
        Me.btnHardwareNotes.TabIndex = 479
        Me.btnHardwareNotes.Text = "Notes"
        Me.btnHardwareNotes.UseVisualStyleBackColor = True
        '
        'btnProtectionEdit
        '
        Me.btnProtectionEdit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProtectionEdit.ForeColor = System.Drawing.Color.Black
        Me.btnProtectionEdit.Location = New System.Drawing.Point(364, 280)
        Me.btnProtectionEdit.Name = "btnProtectionEdit"
        Me.btnProtectionEdit.Size = New System.Drawing.Size(97, 23)
        Me.btnProtectionEdit.TabIndex = 73
        Me.btnProtectionEdit.Tag = "Protection"
        Me.btnProtectionEdit.Text = "Add Multiple"
        Me.btnProtectionEdit.UseVisualStyleBackColor = True
        '
        'pnlExitDeviceThruBolt
        '
        Me.pnlExitDeviceThruBolt.Controls.Add(Me.Label8)
        Me.pnlExitDeviceThruBolt.Controls.Add(Me.cmbExitDeviceThruBoltCost)
        Me.pnlExitDeviceThruBolt.Controls.Add(Me.pnlExitDeviceThruBoltCost)
        Me.pnlExitDeviceThruBolt.Location = New System.Drawing.Point(282, 150)
        Me.pnlExitDeviceThruBolt.Name = "pnlExitDeviceThruBolt"
        Me.pnlExitDeviceThruBolt.Size = New System.Drawing.Size(691, 28)
        Me.pnlExitDeviceThruBolt.TabIndex = 477
        Me.pnlExitDeviceThruBolt.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(45, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(142, 16)
        Me.Label8.TabIndex = 480
        Me.Label8.Text = "Exit Device thru-bolts"
        '
        'cmbExitDeviceThruBoltCost
        '
        Me.cmbExitDeviceThruBoltCost.DisplayMember = "id"
        Me.cmbExitDeviceThruBoltCost.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbExitDeviceThruBoltCost.FormattingEnabled = True
        Me.cmbExitDeviceThruBoltCost.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.cmbExitDeviceThruBoltCost.Location = New System.Drawing.Point(187, 5)
        Me.cmbExitDeviceThruBoltCost.Name = "cmbExitDeviceThruBoltCost"
        Me.cmbExitDeviceThruBoltCost.Size = New System.Drawing.Size(89, 23)
        Me.cmbExitDeviceThruBoltCost.TabIndex = 479
        '
        'pnlExitDeviceThruBoltCost
        '
        Me.pnlExitDeviceThruBoltCost.Controls.Add(Me.txtExitDeviceThruBoltMaterial)
        Me.pnlExitDeviceThruBoltCost.Controls.Add(Me.txtExitDeviceThruBoltLabor)
        Me.pnlExitDeviceThruBoltCost.Location = New System.Drawing.Point(373, 1)
        Me.pnlExitDeviceThruBoltCost.Name = "pnlExitDeviceThruBoltCost"
        Me.pnlExitDeviceThruBoltCost.Size = New System.Drawing.Size(215, 25)
        Me.pnlExitDeviceThruBoltCost.TabIndex = 478
        '
        'txtExitDeviceThruBoltMaterial
        '
        Me.txtExitDeviceThruBoltMaterial.Enabled = False
        Me.txtExitDeviceThruBoltMaterial.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub


End Class
