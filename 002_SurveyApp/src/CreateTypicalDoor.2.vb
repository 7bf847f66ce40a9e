Imports System.data
Imports System.Data.SqlClient
Imports SurveyApp.LogFile
Imports System
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing.PrinterSettings
Imports Microsoft.VisualBasic
Imports AFDSLM
Imports DALSync


Partial Public Class CreateTypicalDoor
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(147, 73)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(44, 16)
        Me.Label41.TabIndex = 4
        Me.Label41.Text = "Label"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(279, 109)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(84, 16)
        Me.Label61.TabIndex = 168
        Me.Label61.Text = "Compliance"
        Me.Label61.Visible = False
        '
        'drLabel
        '
        Me.drLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drLabel.FormattingEnabled = True
        Me.drLabel.Location = New System.Drawing.Point(192, 69)
        Me.drLabel.Name = "drLabel"
        Me.drLabel.Size = New System.Drawing.Size(73, 24)
        Me.drLabel.TabIndex = 11
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(114, 23)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(44, 16)
        Me.Label39.TabIndex = 8
        Me.Label39.Text = "Size :"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(169, 23)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(21, 16)
        Me.Label38.TabIndex = 9
        Me.Label38.Text = "W"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(317, 23)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(17, 16)
        Me.Label37.TabIndex = 10
        Me.Label37.Text = "X"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(107, 140)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(83, 16)
        Me.Label28.TabIndex = 20
        Me.Label28.Text = "Vision Light"
        '
        'drVision
        '
        Me.drVision.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drVision.FormattingEnabled = True
        Me.drVision.Items.AddRange(New Object() {"Yes", "No"})
        Me.drVision.Location = New System.Drawing.Point(192, 136)
        Me.drVision.Name = "drVision"
        Me.drVision.Size = New System.Drawing.Size(73, 24)
        Me.drVision.TabIndex = 14
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(66, 185)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(124, 16)
        Me.Label32.TabIndex = 28
        Me.Label32.Text = "Excessive Margins"
        '
        'drExcessive
        '
        Me.drExcessive.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drExcessive.FormattingEnabled = True
        Me.drExcessive.Items.AddRange(New Object() {"Yes", "No"})
        Me.drExcessive.Location = New System.Drawing.Point(192, 179)
        Me.drExcessive.Name = "drExcessive"
        Me.drExcessive.Size = New System.Drawing.Size(73, 24)
        Me.drExcessive.TabIndex = 21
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
        'drUndercut
        '
        Me.drUndercut.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drUndercut.FormattingEnabled = True
        Me.drUndercut.Items.AddRange(New Object() {"Yes", "No"})
        Me.drUndercut.Location = New System.Drawing.Point(192, 223)
        Me.drUndercut.Name = "drUndercut"
        Me.drUndercut.Size = New System.Drawing.Size(73, 24)
        Me.drUndercut.TabIndex = 25
        '
        'drDamage
        '
        Me.drDamage.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drDamage.FormattingEnabled = True
        Me.drDamage.Items.AddRange(New Object() {"Yes", "No", "Replace"})
        Me.drDamage.Location = New System.Drawing.Point(192, 312)
        Me.drDamage.Name = "drDamage"
        Me.drDamage.Size = New System.Drawing.Size(73, 24)
        Me.drDamage.TabIndex = 31
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(129, 393)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(313, 16)
        Me.Label47.TabIndex = 45
        Me.Label47.Text = "Deficiencies noted requiring further explanation"
        '
        'drCompl
        '
        Me.drCompl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drCompl.FormattingEnabled = True
        Me.drCompl.Location = New System.Drawing.Point(369, 137)
        Me.drCompl.Name = "drCompl"
        Me.drCompl.Size = New System.Drawing.Size(108, 24)
        Me.drCompl.TabIndex = 16
        Me.drCompl.Visible = False
        '
        'cmbDoorSize
        '
        Me.cmbDoorSize.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDoorSize.FormattingEnabled = True
        Me.cmbDoorSize.Location = New System.Drawing.Point(192, 19)
        Me.cmbDoorSize.Name = "cmbDoorSize"
        Me.cmbDoorSize.Size = New System.Drawing.Size(73, 24)
        Me.cmbDoorSize.TabIndex = 6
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
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(8, 140)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(55, 16)
        Me.Label65.TabIndex = 174
        Me.Label65.Text = "Row 3 :"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(8, 185)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(55, 16)
        Me.Label64.TabIndex = 175
        Me.Label64.Text = "Row 4 :"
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
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(8, 316)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(55, 16)
        Me.Label62.TabIndex = 177
        Me.Label62.Text = "Row 7 :"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(10, 434)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(55, 16)
        Me.Label58.TabIndex = 178
        Me.Label58.Text = "Row 8 :"
        '
        'cmbDoorVisionCompliance
        '
        Me.cmbDoorVisionCompliance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDoorVisionCompliance.FormattingEnabled = True
        Me.cmbDoorVisionCompliance.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.cmbDoorVisionCompliance.Location = New System.Drawing.Point(280, 137)
        Me.cmbDoorVisionCompliance.Name = "cmbDoorVisionCompliance"
        Me.cmbDoorVisionCompliance.Size = New System.Drawing.Size(85, 24)
        Me.cmbDoorVisionCompliance.TabIndex = 15
        '
        'pnlDoorDamage
        '
        Me.pnlDoorDamage.Controls.Add(Me.DoorDmgDescription)
        Me.pnlDoorDamage.Controls.Add(Me.lblDoorDmgDescription)
        Me.pnlDoorDamage.Location = New System.Drawing.Point(471, 309)
        Me.pnlDoorDamage.Name = "pnlDoorDamage"
        Me.pnlDoorDamage.Size = New System.Drawing.Size(206, 33)
        Me.pnlDoorDamage.TabIndex = 32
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
        'DoorDmgDescription
        '
        Me.DoorDmgDescription.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DoorDmgDescription.FormattingEnabled = True
        Me.DoorDmgDescription.Location = New System.Drawing.Point(87, 3)
        Me.DoorDmgDescription.Name = "DoorDmgDescription"
        Me.DoorDmgDescription.Size = New System.Drawing.Size(104, 24)
        Me.DoorDmgDescription.TabIndex = 32
        '
        'pnlDoorDamageCost
        '
        Me.pnlDoorDamageCost.Controls.Add(Me.drDmgTotalCost)
        Me.pnlDoorDamageCost.Controls.Add(Me.drDmgMaterialCost)
        Me.pnlDoorDamageCost.Controls.Add(Me.drDmgLaborCost)
        Me.pnlDoorDamageCost.Location = New System.Drawing.Point(771, 295)
        Me.pnlDoorDamageCost.Name = "pnlDoorDamageCost"
        Me.pnlDoorDamageCost.Size = New System.Drawing.Size(214, 31)
        Me.pnlDoorDamageCost.TabIndex = 183
        '
        'drDmgLaborCost
        '
        Me.drDmgLaborCost.Enabled = False
        Me.drDmgLaborCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drDmgLaborCost.Location = New System.Drawing.Point(61, 3)
        Me.drDmgLaborCost.Name = "drDmgLaborCost"
        Me.drDmgLaborCost.Size = New System.Drawing.Size(50, 22)
        Me.drDmgLaborCost.TabIndex = 34
        '
        'drDmgMaterialCost
        '
        Me.drDmgMaterialCost.Enabled = False
        Me.drDmgMaterialCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drDmgMaterialCost.Location = New System.Drawing.Point(2, 3)
        Me.drDmgMaterialCost.Name = "drDmgMaterialCost"
        Me.drDmgMaterialCost.Size = New System.Drawing.Size(53, 22)
        Me.drDmgMaterialCost.TabIndex = 33
        '
        'drDmgTotalCost
        '
        Me.drDmgTotalCost.AutoSize = True
        Me.drDmgTotalCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drDmgTotalCost.ForeColor = System.Drawing.Color.Black
        Me.drDmgTotalCost.Location = New System.Drawing.Point(114, 7)
        Me.drDmgTotalCost.Name = "drDmgTotalCost"
        Me.drDmgTotalCost.Size = New System.Drawing.Size(70, 16)
        Me.drDmgTotalCost.TabIndex = 99
        Me.drDmgTotalCost.Text = "Total Cost"
        '
        'pnlVisionLightCost
        '
        Me.pnlVisionLightCost.Controls.Add(Me.lblVisionLightCostTotal)
        Me.pnlVisionLightCost.Controls.Add(Me.drTxtMaterial)
        Me.pnlVisionLightCost.Controls.Add(Me.drTxtLabour)
        Me.pnlVisionLightCost.Location = New System.Drawing.Point(768, 126)
        Me.pnlVisionLightCost.Name = "pnlVisionLightCost"
        Me.pnlVisionLightCost.Size = New System.Drawing.Size(232, 37)
        Me.pnlVisionLightCost.TabIndex = 184
        '
        'drTxtLabour
        '
        Me.drTxtLabour.Enabled = False
        Me.drTxtLabour.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drTxtLabour.Location = New System.Drawing.Point(64, 8)
        Me.drTxtLabour.Name = "drTxtLabour"
        Me.drTxtLabour.Size = New System.Drawing.Size(47, 22)
        Me.drTxtLabour.TabIndex = 17
        Me.drTxtLabour.Text = "0"
        '
        'drTxtMaterial
        '
        Me.drTxtMaterial.Enabled = False
        Me.drTxtMaterial.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drTxtMaterial.Location = New System.Drawing.Point(2, 7)
        Me.drTxtMaterial.Name = "drTxtMaterial"
        Me.drTxtMaterial.Size = New System.Drawing.Size(53, 22)
        Me.drTxtMaterial.TabIndex = 17
        Me.drTxtMaterial.Text = "0"
        '
        'lblVisionLightCostTotal
        '
        Me.lblVisionLightCostTotal.AutoSize = True
        Me.lblVisionLightCostTotal.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisionLightCostTotal.ForeColor = System.Drawing.Color.Black
        Me.lblVisionLightCostTotal.Location = New System.Drawing.Point(114, 13)
        Me.lblVisionLightCostTotal.Name = "lblVisionLightCostTotal"
        Me.lblVisionLightCostTotal.Size = New System.Drawing.Size(39, 16)
        Me.lblVisionLightCostTotal.TabIndex = 172
        Me.lblVisionLightCostTotal.Text = "Total"
        '
        'pnlDoorLabelCondition
        '
        Me.pnlDoorLabelCondition.Controls.Add(Me.Label110)
        Me.pnlDoorLabelCondition.Controls.Add(Me.drRecert)
        Me.pnlDoorLabelCondition.Location = New System.Drawing.Point(274, 61)
        Me.pnlDoorLabelCondition.Name = "pnlDoorLabelCondition"
        Me.pnlDoorLabelCondition.Size = New System.Drawing.Size(218, 37)
        Me.pnlDoorLabelCondition.TabIndex = 12
        '
        'drRecert
        '
        Me.drRecert.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drRecert.FormattingEnabled = True
        Me.drRecert.Location = New System.Drawing.Point(126, 6)
        Me.drRecert.Name = "drRecert"
        Me.drRecert.Size = New System.Drawing.Size(91, 24)
        Me.drRecert.TabIndex = 12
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
        'pnlDoorPressure
        '
        Me.pnlDoorPressure.Controls.Add(Me.Label27)
        Me.pnlDoorPressure.Controls.Add(Me.drPressure)
        Me.pnlDoorPressure.Location = New System.Drawing.Point(498, 62)
        Me.pnlDoorPressure.Name = "pnlDoorPressure"
        Me.pnlDoorPressure.Size = New System.Drawing.Size(370, 37)
        Me.pnlDoorPressure.TabIndex = 13
        '
        'drPressure
        '
        Me.drPressure.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drPressure.FormattingEnabled = True
        Me.drPressure.Items.AddRange(New Object() {"Neutral Pressure", "Positive Pressure"})
        Me.drPressure.Location = New System.Drawing.Point(232, 5)
        Me.drPressure.Name = "drPressure"
        Me.drPressure.Size = New System.Drawing.Size(134, 24)
        Me.drPressure.TabIndex = 13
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
        'pnlDoorGlass
        '
        Me.pnlDoorGlass.Controls.Add(Me.cmbDoorMaterialType)
        Me.pnlDoorGlass.Controls.Add(Me.lblGlassLabel)
        Me.pnlDoorGlass.Controls.Add(Me.lblGlasstype)
        Me.pnlDoorGlass.Location = New System.Drawing.Point(482, 105)
        Me.pnlDoorGlass.Name = "pnlDoorGlass"
        Me.pnlDoorGlass.Size = New System.Drawing.Size(249, 60)
        Me.pnlDoorGlass.TabIndex = 19
        '
        'lblGlasstype
        '
        Me.lblGlasstype.AutoSize = True
        Me.lblGlasstype.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGlasstype.ForeColor = System.Drawing.Color.Black
        Me.lblGlasstype.Location = New System.Drawing.Point(1, 10)
        Me.lblGlasstype.Name = "lblGlasstype"
        Me.lblGlasstype.Size = New System.Drawing.Size(76, 16)
        Me.lblGlasstype.TabIndex = 180
        Me.lblGlasstype.Text = "Glass Type"
        '
        'lblGlassLabel
        '
        Me.lblGlassLabel.AutoSize = True
        Me.lblGlassLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGlassLabel.ForeColor = System.Drawing.Color.Red
        Me.lblGlassLabel.Location = New System.Drawing.Point(79, 34)
        Me.lblGlassLabel.Name = "lblGlassLabel"
        Me.lblGlassLabel.Size = New System.Drawing.Size(160, 16)
        Me.lblGlassLabel.TabIndex = 24
        Me.lblGlassLabel.Text = "Rating Duration Verified"
        '
        'cmbDoorMaterialType
        '
        Me.cmbDoorMaterialType.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDoorMaterialType.FormattingEnabled = True
        Me.cmbDoorMaterialType.Location = New System.Drawing.Point(3, 32)
        Me.cmbDoorMaterialType.Name = "cmbDoorMaterialType"
        Me.cmbDoorMaterialType.Size = New System.Drawing.Size(75, 24)
        Me.cmbDoorMaterialType.TabIndex = 19
        '
        'pnlDoorRow4
        '
        Me.pnlDoorRow4.Controls.Add(Me.btnExMargin)
        Me.pnlDoorRow4.Controls.Add(Me.pnlDoorRow4GAP)
        Me.pnlDoorRow4.Controls.Add(Me.pnlDoorRow4Cost)
        Me.pnlDoorRow4.Controls.Add(Me.pnlDoorRow4Description)
        Me.pnlDoorRow4.Location = New System.Drawing.Point(278, 174)
        Me.pnlDoorRow4.Name = "pnlDoorRow4"
        Me.pnlDoorRow4.Size = New System.Drawing.Size(731, 37)
        Me.pnlDoorRow4.TabIndex = 22
        '
        'pnlDoorRow4Description
        '
        Me.pnlDoorRow4Description.Controls.Add(Me.lblExcmrgnDescription)
        Me.pnlDoorRow4Description.Controls.Add(Me.ExcMrgndescription)
        Me.pnlDoorRow4Description.Location = New System.Drawing.Point(173, 1)
        Me.pnlDoorRow4Description.Name = "pnlDoorRow4Description"
        Me.pnlDoorRow4Description.Size = New System.Drawing.Size(194, 35)
        Me.pnlDoorRow4Description.TabIndex = 23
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
        'pnlDoorRow4Cost
        '
        Me.pnlDoorRow4Cost.Controls.Add(Me.ExcMrgnTotalCost)
        Me.pnlDoorRow4Cost.Controls.Add(Me.ExcMrgnMaterialCost)
        Me.pnlDoorRow4Cost.Controls.Add(Me.ExcMrgnLaborCost)
        Me.pnlDoorRow4Cost.Location = New System.Drawing.Point(487, 3)
        Me.pnlDoorRow4Cost.Name = "pnlDoorRow4Cost"
        Me.pnlDoorRow4Cost.Size = New System.Drawing.Size(237, 34)
        Me.pnlDoorRow4Cost.TabIndex = 188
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
        'ExcMrgnMaterialCost
        '
        Me.ExcMrgnMaterialCost.Enabled = False
        Me.ExcMrgnMaterialCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExcMrgnMaterialCost.Location = New System.Drawing.Point(4, 3)
        Me.ExcMrgnMaterialCost.Name = "ExcMrgnMaterialCost"
        Me.ExcMrgnMaterialCost.Size = New System.Drawing.Size(53, 22)
        Me.ExcMrgnMaterialCost.TabIndex = 23
        '
        'ExcMrgnTotalCost
        '
        Me.ExcMrgnTotalCost.AutoSize = True
        Me.ExcMrgnTotalCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExcMrgnTotalCost.ForeColor = System.Drawing.Color.Black
        Me.ExcMrgnTotalCost.Location = New System.Drawing.Point(117, 7)
        Me.ExcMrgnTotalCost.Name = "ExcMrgnTotalCost"
        Me.ExcMrgnTotalCost.Size = New System.Drawing.Size(70, 16)
        Me.ExcMrgnTotalCost.TabIndex = 89
        Me.ExcMrgnTotalCost.Text = "Total Cost"
        '
        'pnlDoorRow4GAP
        '
        Me.pnlDoorRow4GAP.Controls.Add(Me.cmbExMarginSize)
        Me.pnlDoorRow4GAP.Controls.Add(Me.Label33)
        Me.pnlDoorRow4GAP.Location = New System.Drawing.Point(1, 1)
        Me.pnlDoorRow4GAP.Name = "pnlDoorRow4GAP"
        Me.pnlDoorRow4GAP.Size = New System.Drawing.Size(124, 36)
        Me.pnlDoorRow4GAP.TabIndex = 22
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(7, 9)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(36, 16)
        Me.Label33.TabIndex = 30
        Me.Label33.Text = "GAP"
        '
        'cmbExMarginSize
        '
        Me.cmbExMarginSize.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cmbExMarginSize.FormattingEnabled = True
        Me.cmbExMarginSize.Location = New System.Drawing.Point(40, 4)
        Me.cmbExMarginSize.Name = "cmbExMarginSize"
        Me.cmbExMarginSize.Size = New System.Drawing.Size(81, 24)
        Me.cmbExMarginSize.TabIndex = 22
        '
        'btnExMargin
        '
        Me.btnExMargin.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExMargin.ForeColor = System.Drawing.Color.Black
        Me.btnExMargin.Location = New System.Drawing.Point(134, 6)
        Me.btnExMargin.Name = "btnExMargin"
        Me.btnExMargin.Size = New System.Drawing.Size(29, 23)
        Me.btnExMargin.TabIndex = 189
        Me.btnExMargin.Text = "..."
        Me.btnExMargin.UseVisualStyleBackColor = True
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
        'pnlDoorRow5Cost
        '
        Me.pnlDoorRow5Cost.Controls.Add(Me.drBtmTotalCost)
        Me.pnlDoorRow5Cost.Controls.Add(Me.drBtmLaborCost)
        Me.pnlDoorRow5Cost.Controls.Add(Me.drBtmMaterialCost)
        Me.pnlDoorRow5Cost.Location = New System.Drawing.Point(408, 5)
        Me.pnlDoorRow5Cost.Name = "pnlDoorRow5Cost"
        Me.pnlDoorRow5Cost.Size = New System.Drawing.Size(240, 29)
        Me.pnlDoorRow5Cost.TabIndex = 185
        '
        'drBtmMaterialCost
        '
        Me.drBtmMaterialCost.Enabled = False
        Me.drBtmMaterialCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drBtmMaterialCost.Location = New System.Drawing.Point(6, 2)
        Me.drBtmMaterialCost.Name = "drBtmMaterialCost"
        Me.drBtmMaterialCost.Size = New System.Drawing.Size(52, 22)
        Me.drBtmMaterialCost.TabIndex = 29
        '
        'drBtmLaborCost
        '
        Me.drBtmLaborCost.Enabled = False
        Me.drBtmLaborCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drBtmLaborCost.Location = New System.Drawing.Point(67, 3)
        Me.drBtmLaborCost.Name = "drBtmLaborCost"
        Me.drBtmLaborCost.Size = New System.Drawing.Size(50, 22)
        Me.drBtmLaborCost.TabIndex = 30
        '
        'drBtmTotalCost
        '
        Me.drBtmTotalCost.AutoSize = True
        Me.drBtmTotalCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drBtmTotalCost.ForeColor = System.Drawing.Color.Black
        Me.drBtmTotalCost.Location = New System.Drawing.Point(120, 6)
        Me.drBtmTotalCost.Name = "drBtmTotalCost"
        Me.drBtmTotalCost.Size = New System.Drawing.Size(70, 16)
        Me.drBtmTotalCost.TabIndex = 94
        Me.drBtmTotalCost.Text = "Total Cost"
        '
        'PnlDoorRow5Description
        '
        Me.PnlDoorRow5Description.Controls.Add(Me.lbldrbtmDescription)
        Me.PnlDoorRow5Description.Controls.Add(Me.DoorbtmDescription)
        Me.PnlDoorRow5Description.Location = New System.Drawing.Point(123, 2)
        Me.PnlDoorRow5Description.Name = "PnlDoorRow5Description"
        Me.PnlDoorRow5Description.Size = New System.Drawing.Size(193, 32)
        Me.PnlDoorRow5Description.TabIndex = 28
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
        'pnlDoorRow5GAP
        '
        Me.pnlDoorRow5GAP.Controls.Add(Me.cmbExUnderCutSize)
        Me.pnlDoorRow5GAP.Controls.Add(Me.Label35)
        Me.pnlDoorRow5GAP.Location = New System.Drawing.Point(1, 3)
        Me.pnlDoorRow5GAP.Name = "pnlDoorRow5GAP"
        Me.pnlDoorRow5GAP.Size = New System.Drawing.Size(117, 29)
        Me.pnlDoorRow5GAP.TabIndex = 27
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
        'cmbExUnderCutSize
        '
        Me.cmbExUnderCutSize.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cmbExUnderCutSize.FormattingEnabled = True
        Me.cmbExUnderCutSize.Location = New System.Drawing.Point(33, 3)
        Me.cmbExUnderCutSize.Name = "cmbExUnderCutSize"
        Me.cmbExUnderCutSize.Size = New System.Drawing.Size(82, 24)
        Me.cmbExUnderCutSize.TabIndex = 27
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
        'pnlDoorHandling
        '
        Me.pnlDoorHandling.Controls.Add(Me.drHand)
        Me.pnlDoorHandling.Controls.Add(Me.Label25)
        Me.pnlDoorHandling.Location = New System.Drawing.Point(722, 15)
        Me.pnlDoorHandling.Name = "pnlDoorHandling"
        Me.pnlDoorHandling.Size = New System.Drawing.Size(146, 30)
        Me.pnlDoorHandling.TabIndex = 10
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
        'drHand
        '
        Me.drHand.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drHand.FormattingEnabled = True
        Me.drHand.Location = New System.Drawing.Point(65, 4)
        Me.drHand.Name = "drHand"
        Me.drHand.Size = New System.Drawing.Size(77, 24)
        Me.drHand.TabIndex = 10
        '
        'pnlDoorHeight
        '
        Me.pnlDoorHeight.Controls.Add(Me.cmbDoorHeight)
        Me.pnlDoorHeight.Controls.Add(Me.Label36)
        Me.pnlDoorHeight.Location = New System.Drawing.Point(356, 15)
        Me.pnlDoorHeight.Name = "pnlDoorHeight"
        Me.pnlDoorHeight.Size = New System.Drawing.Size(131, 32)
        Me.pnlDoorHeight.TabIndex = 7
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
        'cmbDoorHeight
        '
        Me.cmbDoorHeight.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.cmbDoorHeight.FormattingEnabled = True
        Me.cmbDoorHeight.Location = New System.Drawing.Point(40, 4)
        Me.cmbDoorHeight.Name = "cmbDoorHeight"
        Me.cmbDoorHeight.Size = New System.Drawing.Size(81, 24)
        Me.cmbDoorHeight.TabIndex = 7
        '
        'pnlDoorMaterial
        '
        Me.pnlDoorMaterial.Controls.Add(Me.drMater)
        Me.pnlDoorMaterial.Controls.Add(Me.btnDoorMaterial)
        Me.pnlDoorMaterial.Controls.Add(Me.Label42)
        Me.pnlDoorMaterial.Location = New System.Drawing.Point(496, 14)
        Me.pnlDoorMaterial.Name = "pnlDoorMaterial"
        Me.pnlDoorMaterial.Size = New System.Drawing.Size(223, 32)
        Me.pnlDoorMaterial.TabIndex = 8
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
        'btnDoorMaterial
        '
        Me.btnDoorMaterial.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDoorMaterial.ForeColor = System.Drawing.Color.Black
        Me.btnDoorMaterial.Location = New System.Drawing.Point(193, 5)
        Me.btnDoorMaterial.Name = "btnDoorMaterial"
        Me.btnDoorMaterial.Size = New System.Drawing.Size(23, 23)
        Me.btnDoorMaterial.TabIndex = 9
        Me.btnDoorMaterial.Text = "+"
        Me.btnDoorMaterial.UseVisualStyleBackColor = True
        '
        'drMater
        '
        Me.drMater.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drMater.FormattingEnabled = True
        Me.drMater.Location = New System.Drawing.Point(66, 5)
        Me.drMater.Name = "drMater"
        Me.drMater.Size = New System.Drawing.Size(123, 24)
        Me.drMater.TabIndex = 8
        '
        'btnDoorNotes
        '
        Me.btnDoorNotes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDoorNotes.ForeColor = System.Drawing.Color.Black
        Me.btnDoorNotes.Location = New System.Drawing.Point(120, 427)
        Me.btnDoorNotes.Name = "btnDoorNotes"
        Me.btnDoorNotes.Size = New System.Drawing.Size(70, 23)
        Me.btnDoorNotes.TabIndex = 146
        Me.btnDoorNotes.Text = "Notes"
        Me.btnDoorNotes.UseVisualStyleBackColor = True
        '
        'pnlDoorReplaceQty
        '
        Me.pnlDoorReplaceQty.Controls.Add(Me.cmbDoorLeaf)
        Me.pnlDoorReplaceQty.Controls.Add(Me.Label104)
        Me.pnlDoorReplaceQty.Location = New System.Drawing.Point(305, 306)
        Me.pnlDoorReplaceQty.Name = "pnlDoorReplaceQty"
        Me.pnlDoorReplaceQty.Size = New System.Drawing.Size(132, 34)
        Me.pnlDoorReplaceQty.TabIndex = 193
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.Black
        Me.Label104.Location = New System.Drawing.Point(25, 9)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(61, 16)
        Me.Label104.TabIndex = 36
        Me.Label104.Text = "Leaf Qty"
        '
        'cmbDoorLeaf
        '
        Me.cmbDoorLeaf.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDoorLeaf.FormattingEnabled = True
        Me.cmbDoorLeaf.Items.AddRange(New Object() {"1", "2"})
        Me.cmbDoorLeaf.Location = New System.Drawing.Point(83, 6)
        Me.cmbDoorLeaf.Name = "cmbDoorLeaf"
        Me.cmbDoorLeaf.Size = New System.Drawing.Size(39, 24)
        Me.cmbDoorLeaf.TabIndex = 42
        '
        'pnlVisionLightQty
        '
        Me.pnlVisionLightQty.Controls.Add(Me.Label107)
        Me.pnlVisionLightQty.Controls.Add(Me.cmbVisionLightQty)
        Me.pnlVisionLightQty.Location = New System.Drawing.Point(731, 113)
        Me.pnlVisionLightQty.Name = "pnlVisionLightQty"
        Me.pnlVisionLightQty.Size = New System.Drawing.Size(34, 51)
        Me.pnlVisionLightQty.TabIndex = 484
        Me.pnlVisionLightQty.Visible = False
        '
        'cmbVisionLightQty
        '
        Me.cmbVisionLightQty.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbVisionLightQty.FormattingEnabled = True
        Me.cmbVisionLightQty.Items.AddRange(New Object() {"1", "2"})
        Me.cmbVisionLightQty.Location = New System.Drawing.Point(2, 20)
        Me.cmbVisionLightQty.Name = "cmbVisionLightQty"
        Me.cmbVisionLightQty.Size = New System.Drawing.Size(33, 24)
        Me.cmbVisionLightQty.TabIndex = 487
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label107.Location = New System.Drawing.Point(4, 2)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(29, 16)
        Me.Label107.TabIndex = 488
        Me.Label107.Text = "Qty"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.Black
        Me.Label112.Location = New System.Drawing.Point(129, 269)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(61, 16)
        Me.Label112.TabIndex = 492
        Me.Label112.Text = "Signage"
        '
        'cmbSignage
        '
        Me.cmbSignage.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSignage.FormattingEnabled = True
        Me.cmbSignage.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbSignage.Location = New System.Drawing.Point(192, 265)
        Me.cmbSignage.Name = "cmbSignage"
        Me.cmbSignage.Size = New System.Drawing.Size(73, 24)
        Me.cmbSignage.TabIndex = 488
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.Black
        Me.Label111.Location = New System.Drawing.Point(8, 269)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(55, 16)
        Me.Label111.TabIndex = 493
        Me.Label111.Text = "Row 6 :"
        '
        'pnlSignageDescription
        '
        Me.pnlSignageDescription.Controls.Add(Me.cmbSignageDescription)
        Me.pnlSignageDescription.Controls.Add(Me.Label78)
        Me.pnlSignageDescription.Location = New System.Drawing.Point(495, 262)
        Me.pnlSignageDescription.Name = "pnlSignageDescription"
        Me.pnlSignageDescription.Size = New System.Drawing.Size(193, 33)
        Me.pnlSignageDescription.TabIndex = 490
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.Location = New System.Drawing.Point(7, 7)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(79, 16)
        Me.Label78.TabIndex = 110
        Me.Label78.Text = "Description"
        '
        'cmbSignageDescription
        '
        Me.cmbSignageDescription.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSignageDescription.FormattingEnabled = True
        Me.cmbSignageDescription.Location = New System.Drawing.Point(87, 3)
        Me.cmbSignageDescription.Name = "cmbSignageDescription"
        Me.cmbSignageDescription.Size = New System.Drawing.Size(104, 24)
        Me.cmbSignageDescription.TabIndex = 33
        '
        'pnlSignageCost
        '
        Me.pnlSignageCost.Controls.Add(Me.drSignageTotalCost)
        Me.pnlSignageCost.Controls.Add(Me.txtSignageMaterialCost)
        Me.pnlSignageCost.Controls.Add(Me.txtSignageLaborCost)
        Me.pnlSignageCost.Location = New System.Drawing.Point(762, 259)
        Me.pnlSignageCost.Name = "pnlSignageCost"
        Me.pnlSignageCost.Size = New System.Drawing.Size(223, 31)
        Me.pnlSignageCost.TabIndex = 491
        '
        'txtSignageLaborCost
        '
        Me.txtSignageLaborCost.Enabled = False
        Me.txtSignageLaborCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSignageLaborCost.Location = New System.Drawing.Point(72, 3)
        Me.txtSignageLaborCost.Name = "txtSignageLaborCost"
        Me.txtSignageLaborCost.Size = New System.Drawing.Size(48, 22)
        Me.txtSignageLaborCost.TabIndex = 35
        '
        'txtSignageMaterialCost
        '
        Me.txtSignageMaterialCost.Enabled = False
        Me.txtSignageMaterialCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSignageMaterialCost.Location = New System.Drawing.Point(9, 3)
        Me.txtSignageMaterialCost.Name = "txtSignageMaterialCost"
        Me.txtSignageMaterialCost.Size = New System.Drawing.Size(53, 22)
        Me.txtSignageMaterialCost.TabIndex = 34
        '
        'drSignageTotalCost
        '
        Me.drSignageTotalCost.AutoSize = True
        Me.drSignageTotalCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drSignageTotalCost.ForeColor = System.Drawing.Color.Black
        Me.drSignageTotalCost.Location = New System.Drawing.Point(123, 6)
        Me.drSignageTotalCost.Name = "drSignageTotalCost"
        Me.drSignageTotalCost.Size = New System.Drawing.Size(39, 16)
        Me.drSignageTotalCost.TabIndex = 99
        Me.drSignageTotalCost.Text = "Total"
        '
        'pnlSignageComp
        '
        Me.pnlSignageComp.Controls.Add(Me.Label20)
        Me.pnlSignageComp.Controls.Add(Me.cmbSignageComp)
        Me.pnlSignageComp.Location = New System.Drawing.Point(336, 260)
        Me.pnlSignageComp.Name = "pnlSignageComp"
        Me.pnlSignageComp.Size = New System.Drawing.Size(151, 34)
        Me.pnlSignageComp.TabIndex = 489
        '
        'cmbSignageComp
        '
        Me.cmbSignageComp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSignageComp.FormattingEnabled = True
        Me.cmbSignageComp.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.cmbSignageComp.Location = New System.Drawing.Point(50, 5)
        Me.cmbSignageComp.Name = "cmbSignageComp"
        Me.cmbSignageComp.Size = New System.Drawing.Size(88, 24)
        Me.cmbSignageComp.TabIndex = 32
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(3, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(45, 16)
        Me.Label20.TabIndex = 490
        Me.Label20.Text = "Comp"
        Me.Label20.Visible = False
        '
        'drNotes
        '
        Me.drNotes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drNotes.Location = New System.Drawing.Point(196, 427)
        Me.drNotes.MaxLength = 120
        Me.drNotes.Multiline = True
        Me.drNotes.Name = "drNotes"
        Me.drNotes.Size = New System.Drawing.Size(793, 38)
        Me.drNotes.TabIndex = 494
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Black
        Me.Label76.Location = New System.Drawing.Point(839, 101)
    End Sub
End Class
