Partial Class Survey_Detail_Form
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Survey_Detail_Form))
        Me.frmDmgLabor.Location = New System.Drawing.Point(182, 10)
        Me.frmDmgLabor.Name = "frmDmgLabor"
        Me.frmDmgLabor.Size = New System.Drawing.Size(45, 16)
        Me.frmDmgLabor.TabIndex = 50
        Me.frmDmgLabor.Text = "Labor"
        '
        'frmDamagedTotalCost
        '
        Me.frmDamagedTotalCost.AutoSize = True
        Me.frmDamagedTotalCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmDamagedTotalCost.ForeColor = System.Drawing.Color.Black
        Me.frmDamagedTotalCost.Location = New System.Drawing.Point(314, 10)
        Me.frmDamagedTotalCost.Name = "frmDamagedTotalCost"
        Me.frmDamagedTotalCost.Size = New System.Drawing.Size(70, 16)
        Me.frmDamagedTotalCost.TabIndex = 52
        Me.frmDamagedTotalCost.Text = "Total Cost"
        '
        'frmDmgMaterialCost
        '
        Me.frmDmgMaterialCost.Enabled = False
        Me.frmDmgMaterialCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmDmgMaterialCost.Location = New System.Drawing.Point(99, 5)
        Me.frmDmgMaterialCost.Name = "frmDmgMaterialCost"
        Me.frmDmgMaterialCost.Size = New System.Drawing.Size(70, 22)
        Me.frmDmgMaterialCost.TabIndex = 22
        '
        'frmDmgLaborCost
        '
        Me.frmDmgLaborCost.Enabled = False
        Me.frmDmgLaborCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmDmgLaborCost.Location = New System.Drawing.Point(232, 5)
        Me.frmDmgLaborCost.Name = "frmDmgLaborCost"
        Me.frmDmgLaborCost.Size = New System.Drawing.Size(70, 22)
        Me.frmDmgLaborCost.TabIndex = 23
        '
        'pnlFrameDamage
        '
        Me.pnlFrameDamage.Controls.Add(Me.lblfrmDmgdescription)
        Me.pnlFrameDamage.Controls.Add(Me.frmDmgDescription)
        Me.pnlFrameDamage.Location = New System.Drawing.Point(288, 167)
        Me.pnlFrameDamage.Name = "pnlFrameDamage"
        Me.pnlFrameDamage.Size = New System.Drawing.Size(677, 36)
        Me.pnlFrameDamage.TabIndex = 21
        '
        'lblfrmDmgdescription
        '
        Me.lblfrmDmgdescription.AutoSize = True
        Me.lblfrmDmgdescription.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblfrmDmgdescription.ForeColor = System.Drawing.Color.Black
        Me.lblfrmDmgdescription.Location = New System.Drawing.Point(24, 11)
        Me.lblfrmDmgdescription.Name = "lblfrmDmgdescription"
        Me.lblfrmDmgdescription.Size = New System.Drawing.Size(79, 16)
        Me.lblfrmDmgdescription.TabIndex = 91
        Me.lblfrmDmgdescription.Text = "Description"
        '
        'frmDmgDescription
        '
        Me.frmDmgDescription.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmDmgDescription.FormattingEnabled = True
        Me.frmDmgDescription.Location = New System.Drawing.Point(107, 7)
        Me.frmDmgDescription.Name = "frmDmgDescription"
        Me.frmDmgDescription.Size = New System.Drawing.Size(103, 24)
        Me.frmDmgDescription.TabIndex = 21
        '
        'pnlCoordinatorCost
        '
        Me.pnlCoordinatorCost.Controls.Add(Me.txtCoordinatorLabor)
        Me.pnlCoordinatorCost.Controls.Add(Me.txtCoordinatorMat)
        Me.pnlCoordinatorCost.Controls.Add(Me.Label13)
        Me.pnlCoordinatorCost.Controls.Add(Me.Label12)
        Me.pnlCoordinatorCost.Location = New System.Drawing.Point(530, 11)
        Me.pnlCoordinatorCost.Name = "pnlCoordinatorCost"
        Me.pnlCoordinatorCost.Size = New System.Drawing.Size(147, 57)
        Me.pnlCoordinatorCost.TabIndex = 144
        Me.pnlCoordinatorCost.Visible = False
        '
        'txtCoordinatorLabor
        '
        Me.txtCoordinatorLabor.Enabled = False
        Me.txtCoordinatorLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoordinatorLabor.Location = New System.Drawing.Point(81, 23)
        Me.txtCoordinatorLabor.Name = "txtCoordinatorLabor"
        Me.txtCoordinatorLabor.Size = New System.Drawing.Size(60, 22)
        Me.txtCoordinatorLabor.TabIndex = 9
        '
        'txtCoordinatorMat
        '
        Me.txtCoordinatorMat.Enabled = False
        Me.txtCoordinatorMat.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoordinatorMat.Location = New System.Drawing.Point(9, 23)
        Me.txtCoordinatorMat.Name = "txtCoordinatorMat"
        Me.txtCoordinatorMat.Size = New System.Drawing.Size(60, 22)
        Me.txtCoordinatorMat.TabIndex = 8
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(79, 7)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 16)
        Me.Label13.TabIndex = 51
        Me.Label13.Text = "Labor"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(6, 7)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 16)
        Me.Label12.TabIndex = 49
        Me.Label12.Text = "Material"
        '
        'pnlCoordinatorCompl
        '
        Me.pnlCoordinatorCompl.Controls.Add(Me.cmbCoordinatorCompl)
        Me.pnlCoordinatorCompl.Controls.Add(Me.Label11)
        Me.pnlCoordinatorCompl.Location = New System.Drawing.Point(414, 11)
        Me.pnlCoordinatorCompl.Name = "pnlCoordinatorCompl"
        Me.pnlCoordinatorCompl.Size = New System.Drawing.Size(105, 56)
        Me.pnlCoordinatorCompl.TabIndex = 7
        Me.pnlCoordinatorCompl.Visible = False
        '
        'cmbCoordinatorCompl
        '
        Me.cmbCoordinatorCompl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCoordinatorCompl.FormattingEnabled = True
        Me.cmbCoordinatorCompl.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.cmbCoordinatorCompl.Location = New System.Drawing.Point(12, 23)
        Me.cmbCoordinatorCompl.Name = "cmbCoordinatorCompl"
        Me.cmbCoordinatorCompl.Size = New System.Drawing.Size(88, 24)
        Me.cmbCoordinatorCompl.TabIndex = 7
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(6, 7)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 16)
        Me.Label11.TabIndex = 141
        Me.Label11.Text = "Compliance"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(121, 315)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(73, 16)
        Me.Label10.TabIndex = 127
        Me.Label10.Text = "Compliant"
        '
        'pnlFrameSideLightRow
        '
        Me.pnlFrameSideLightRow.Controls.Add(Me.lblSideLightRating)
        Me.pnlFrameSideLightRow.Controls.Add(Me.Label95)
        Me.pnlFrameSideLightRow.Controls.Add(Me.cmbSideLightComp)
        Me.pnlFrameSideLightRow.Location = New System.Drawing.Point(284, 121)
        Me.pnlFrameSideLightRow.Name = "pnlFrameSideLightRow"
        Me.pnlFrameSideLightRow.Size = New System.Drawing.Size(715, 36)
        Me.pnlFrameSideLightRow.TabIndex = 18
        '
        'lblSideLightRating
        '
        Me.lblSideLightRating.AutoSize = True
        Me.lblSideLightRating.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSideLightRating.ForeColor = System.Drawing.Color.Red
        Me.lblSideLightRating.Location = New System.Drawing.Point(422, 13)
        Me.lblSideLightRating.Name = "lblSideLightRating"
        Me.lblSideLightRating.Size = New System.Drawing.Size(160, 16)
        Me.lblSideLightRating.TabIndex = 148
        Me.lblSideLightRating.Text = "Rating Duration Verified"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.Black
        Me.Label95.Location = New System.Drawing.Point(21, 10)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(84, 16)
        Me.Label95.TabIndex = 136
        Me.Label95.Text = "Compliance"
        '
        'cmbSideLightComp
        '
        Me.cmbSideLightComp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSideLightComp.FormattingEnabled = True
        Me.cmbSideLightComp.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.cmbSideLightComp.Location = New System.Drawing.Point(111, 5)
        Me.cmbSideLightComp.Name = "cmbSideLightComp"
        Me.cmbSideLightComp.Size = New System.Drawing.Size(103, 24)
        Me.cmbSideLightComp.TabIndex = 18
        '
        'pnlFrameTransomRow
        '
        Me.pnlFrameTransomRow.Controls.Add(Me.lblTransomRating)
        Me.pnlFrameTransomRow.Controls.Add(Me.pnlTransomMaterial)
        Me.pnlFrameTransomRow.Controls.Add(Me.Label18)
        Me.pnlFrameTransomRow.Controls.Add(Me.cmbTransomComp)
        Me.pnlFrameTransomRow.Location = New System.Drawing.Point(284, 75)
        Me.pnlFrameTransomRow.Name = "pnlFrameTransomRow"
        Me.pnlFrameTransomRow.Size = New System.Drawing.Size(715, 37)
        Me.pnlFrameTransomRow.TabIndex = 15
        '
        'lblTransomRating
        '
        Me.lblTransomRating.AutoSize = True
        Me.lblTransomRating.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransomRating.ForeColor = System.Drawing.Color.Red
        Me.lblTransomRating.Location = New System.Drawing.Point(422, 9)
        Me.lblTransomRating.Name = "lblTransomRating"
        Me.lblTransomRating.Size = New System.Drawing.Size(160, 16)
        Me.lblTransomRating.TabIndex = 128
        Me.lblTransomRating.Text = "Rating Duration Verified"
        '
        'pnlTransomMaterial
        '
        Me.pnlTransomMaterial.Controls.Add(Me.Label14)
        Me.pnlTransomMaterial.Controls.Add(Me.cmbTransomMaterialType)
        Me.pnlTransomMaterial.Location = New System.Drawing.Point(216, 3)
        Me.pnlTransomMaterial.Name = "pnlTransomMaterial"
        Me.pnlTransomMaterial.Size = New System.Drawing.Size(198, 33)
        Me.pnlTransomMaterial.TabIndex = 16
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(3, 7)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(94, 16)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "Material Type"
        '
        'cmbTransomMaterialType
        '
        Me.cmbTransomMaterialType.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTransomMaterialType.FormattingEnabled = True
        Me.cmbTransomMaterialType.Location = New System.Drawing.Point(101, 3)
        Me.cmbTransomMaterialType.Name = "cmbTransomMaterialType"
        Me.cmbTransomMaterialType.Size = New System.Drawing.Size(88, 24)
        Me.cmbTransomMaterialType.TabIndex = 16
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(21, 9)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(84, 16)
        Me.Label18.TabIndex = 127
        Me.Label18.Text = "Compliance"
        '
        'cmbTransomComp
        '
        Me.cmbTransomComp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTransomComp.FormattingEnabled = True
        Me.cmbTransomComp.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.cmbTransomComp.Location = New System.Drawing.Point(111, 7)
        Me.cmbTransomComp.Name = "cmbTransomComp"
        Me.cmbTransomComp.Size = New System.Drawing.Size(103, 24)
        Me.cmbTransomComp.TabIndex = 15
        '
        'pnlFrameCoordinator
        '
        Me.pnlFrameCoordinator.Controls.Add(Me.Label60)
        Me.pnlFrameCoordinator.Controls.Add(Me.cmbCoordinator)
        Me.pnlFrameCoordinator.Location = New System.Drawing.Point(315, 11)
        Me.pnlFrameCoordinator.Name = "pnlFrameCoordinator"
        Me.pnlFrameCoordinator.Size = New System.Drawing.Size(89, 56)
        Me.pnlFrameCoordinator.TabIndex = 6
        Me.pnlFrameCoordinator.Visible = False
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(1, 7)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(87, 16)
        Me.Label60.TabIndex = 139
        Me.Label60.Text = "Coordinator "
        '
        'cmbCoordinator
        '
        Me.cmbCoordinator.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCoordinator.FormattingEnabled = True
        Me.cmbCoordinator.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbCoordinator.Location = New System.Drawing.Point(6, 23)
        Me.cmbCoordinator.Name = "cmbCoordinator"
        Me.cmbCoordinator.Size = New System.Drawing.Size(54, 24)
        Me.cmbCoordinator.TabIndex = 6
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(6, 301)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(55, 16)
        Me.Label55.TabIndex = 125
        Me.Label55.Text = "Row 6 :"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(6, 225)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(55, 16)
        Me.Label54.TabIndex = 124
        Me.Label54.Text = "Row 5 :"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(6, 180)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(55, 16)
        Me.Label53.TabIndex = 123
        Me.Label53.Text = "Row 4 :"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(6, 131)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(55, 16)
        Me.Label45.TabIndex = 122
        Me.Label45.Text = "Row 3 :"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(6, 85)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(55, 16)
        Me.Label44.TabIndex = 121
        Me.Label44.Text = "Row 2 :"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(6, 40)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(55, 16)
        Me.Label43.TabIndex = 120
        Me.Label43.Text = "Row 1 :"
        '
        'frmNotes
        '
        Me.frmNotes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmNotes.Location = New System.Drawing.Point(198, 382)
        Me.frmNotes.MaxLength = 120
        Me.frmNotes.Multiline = True
        Me.frmNotes.Name = "frmNotes"
        Me.frmNotes.Size = New System.Drawing.Size(791, 38)
        Me.frmNotes.TabIndex = 36
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(64, 359)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(313, 16)
        Me.Label24.TabIndex = 52
        Me.Label24.Text = "Deficiencies noted requiring further explanation"
        '
        'pnlFrameCustom
        '
        Me.pnlFrameCustom.Controls.Add(Me.cmbCustomFrameExtension)
        Me.pnlFrameCustom.Controls.Add(Me.Label74)
        Me.pnlFrameCustom.Location = New System.Drawing.Point(726, 284)
        Me.pnlFrameCustom.Name = "pnlFrameCustom"
        Me.pnlFrameCustom.Size = New System.Drawing.Size(279, 45)
        Me.pnlFrameCustom.TabIndex = 32
        '
        'cmbCustomFrameExtension
        '
        Me.cmbCustomFrameExtension.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCustomFrameExtension.FormattingEnabled = True
        Me.cmbCustomFrameExtension.Items.AddRange(New Object() {"Standard", "Custom"})
        Me.cmbCustomFrameExtension.Location = New System.Drawing.Point(180, 10)
        Me.cmbCustomFrameExtension.Name = "cmbCustomFrameExtension"
        Me.cmbCustomFrameExtension.Size = New System.Drawing.Size(90, 24)
        Me.cmbCustomFrameExtension.TabIndex = 125
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(4, 17)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(174, 16)
        Me.Label74.TabIndex = 124
        Me.Label74.Text = "Custom Frame Extension :"
        '
        'frmSideLight
        '
        Me.frmSideLight.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmSideLight.FormattingEnabled = True
        Me.frmSideLight.Items.AddRange(New Object() {"Yes", "No"})
        Me.frmSideLight.Location = New System.Drawing.Point(198, 126)
        Me.frmSideLight.Name = "frmSideLight"
        Me.frmSideLight.Size = New System.Drawing.Size(86, 24)
        Me.frmSideLight.TabIndex = 17
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(121, 131)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(73, 16)
        Me.Label57.TabIndex = 93
        Me.Label57.Text = "Side Light"
        '
        'frmPenetration
        '
        Me.frmPenetration.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmPenetration.FormattingEnabled = True
        Me.frmPenetration.Items.AddRange(New Object() {"Yes", "No", "Drawing Required"})
        Me.frmPenetration.Location = New System.Drawing.Point(198, 296)
        Me.frmPenetration.Name = "frmPenetration"
        Me.frmPenetration.Size = New System.Drawing.Size(127, 24)
        Me.frmPenetration.TabIndex = 28
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(61, 301)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(134, 16)
        Me.Label19.TabIndex = 24
        Me.Label19.Text = "Drywall Penetration"
        '
        'frmHoles
        '
        Me.frmHoles.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmHoles.FormattingEnabled = True
        Me.frmHoles.Items.AddRange(New Object() {"Yes", "No"})
        Me.frmHoles.Location = New System.Drawing.Point(198, 222)
        Me.frmHoles.Name = "frmHoles"
        Me.frmHoles.Size = New System.Drawing.Size(86, 24)
        Me.frmHoles.TabIndex = 24
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(81, 225)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(113, 16)
        Me.Label17.TabIndex = 20
        Me.Label17.Text = "Excessive Holes "
        '
        'frmDamage
        '
        Me.frmDamage.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmDamage.FormattingEnabled = True
        Me.frmDamage.Items.AddRange(New Object() {"Yes", "No", "Replace"})
        Me.frmDamage.Location = New System.Drawing.Point(198, 176)
        Me.frmDamage.Name = "frmDamage"
        Me.frmDamage.Size = New System.Drawing.Size(86, 24)
        Me.frmDamage.TabIndex = 20
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(88, 178)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(106, 16)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "Frame Damage"
        '
        'frmTrans
        '
        Me.frmTrans.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmTrans.FormattingEnabled = True
        Me.frmTrans.Items.AddRange(New Object() {"Yes", "No"})
        Me.frmTrans.Location = New System.Drawing.Point(198, 81)
        Me.frmTrans.Name = "frmTrans"
        Me.frmTrans.Size = New System.Drawing.Size(86, 24)
        Me.frmTrans.TabIndex = 14
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(129, 85)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 16)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Transom"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(151, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 16)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Type"
        '
        'frmType
        '
        Me.frmType.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmType.FormattingEnabled = True
        Me.frmType.Location = New System.Drawing.Point(198, 34)
        Me.frmType.Name = "frmType"
        Me.frmType.Size = New System.Drawing.Size(109, 24)
        Me.frmType.TabIndex = 5
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(6, 396)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(55, 16)
        Me.Label56.TabIndex = 126
        Me.Label56.Text = "Row 7 :"
        '
        'IntermediateStep1
        '
        Me.IntermediateStep1.BindingImage = CType(resources.GetObject("IntermediateStep1.BindingImage"), System.Drawing.Image)
        Me.IntermediateStep1.Controls.Add(Me.GroupBox2)
        Me.IntermediateStep1.Name = "IntermediateStep1"
        Me.IntermediateStep1.Subtitle = ""
        Me.IntermediateStep1.SubtitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.IntermediateStep1.Title = ""
        Me.IntermediateStep1.TitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.pnlDoorMaterialLaborLabel)
        Me.GroupBox2.Controls.Add(Me.btnExMargin)
        Me.GroupBox2.Controls.Add(Me.pnlSignageComp)
        Me.GroupBox2.Controls.Add(Me.pnlDoorRow4GAP)
        Me.GroupBox2.Controls.Add(Me.pnlSignageCost)
        Me.GroupBox2.Controls.Add(Me.pnlSignageDescription)
        Me.GroupBox2.Controls.Add(Me.Label111)
        Me.GroupBox2.Controls.Add(Me.cmbSignage)
        Me.GroupBox2.Controls.Add(Me.Label112)
        Me.GroupBox2.Controls.Add(Me.pnlExcessiveUnercutQty)
        Me.GroupBox2.Controls.Add(Me.pnlVisionLightQty)
        Me.GroupBox2.Controls.Add(Me.pnlDoorGlass)
        Me.GroupBox2.Controls.Add(Me.pnlDoorReplaceQty)
        Me.GroupBox2.Controls.Add(Me.btnDoorNotes)
        Me.GroupBox2.Controls.Add(Me.pnlDoorMaterial)
        Me.GroupBox2.Controls.Add(Me.pnlDoorHeight)
        Me.GroupBox2.Controls.Add(Me.pnlDoorHandling)
        Me.GroupBox2.Controls.Add(Me.pnlDoorRow5Required)
        Me.GroupBox2.Controls.Add(Me.pnlDoorRow4)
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
        Me.GroupBox2.Controls.Add(Me.drNotes)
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
        Me.GroupBox2.Controls.Add(Me.Label41)
        Me.GroupBox2.Controls.Add(Me.Label46)
        Me.GroupBox2.Controls.Add(Me.pnlDoorRow5)
        Me.GroupBox2.Controls.Add(Me.Label61)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.GroupBox2.Location = New System.Drawing.Point(0, 7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1010, 502)
        Me.GroupBox2.TabIndex = 12
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "DOOR :"
        '
        'pnlDoorMaterialLaborLabel
        '
        Me.pnlDoorMaterialLaborLabel.Controls.Add(Me.Label76)
        Me.pnlDoorMaterialLaborLabel.Controls.Add(Me.Label75)
        Me.pnlDoorMaterialLaborLabel.Location = New System.Drawing.Point(795, 98)
        Me.pnlDoorMaterialLaborLabel.Name = "pnlDoorMaterialLaborLabel"
        Me.pnlDoorMaterialLaborLabel.Size = New System.Drawing.Size(126, 21)
        Me.pnlDoorMaterialLaborLabel.TabIndex = 488
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Black
        Me.Label76.Location = New System.Drawing.Point(3, 7)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(60, 16)
        Me.Label76.TabIndex = 172
        Me.Label76.Text = "Material"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Location = New System.Drawing.Point(65, 7)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(45, 16)
        Me.Label75.TabIndex = 173
        Me.Label75.Text = "Labor"
        '
        'btnExMargin
        '
        Me.btnExMargin.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExMargin.ForeColor = System.Drawing.Color.Black
        Me.btnExMargin.Location = New System.Drawing.Point(398, 176)
        Me.btnExMargin.Name = "btnExMargin"
        Me.btnExMargin.Size = New System.Drawing.Size(29, 23)
        Me.btnExMargin.TabIndex = 10
        Me.btnExMargin.Text = "..."
        Me.btnExMargin.UseVisualStyleBackColor = True
        '
        'pnlSignageComp
        '
        Me.pnlSignageComp.Controls.Add(Me.Label20)
        Me.pnlSignageComp.Controls.Add(Me.cmbSignageComp)
        Me.pnlSignageComp.Location = New System.Drawing.Point(337, 268)
        Me.pnlSignageComp.Name = "pnlSignageComp"
        Me.pnlSignageComp.Size = New System.Drawing.Size(151, 34)
        Me.pnlSignageComp.TabIndex = 32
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
        'pnlDoorRow4GAP
        '
        Me.pnlDoorRow4GAP.Controls.Add(Me.cmbExMarginSize)
        Me.pnlDoorRow4GAP.Controls.Add(Me.Label33)
        Me.pnlDoorRow4GAP.Location = New System.Drawing.Point(271, 171)
        Me.pnlDoorRow4GAP.Name = "pnlDoorRow4GAP"
        Me.pnlDoorRow4GAP.Size = New System.Drawing.Size(124, 36)
        Me.pnlDoorRow4GAP.TabIndex = 22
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
        'pnlSignageCost
        '
        Me.pnlSignageCost.Controls.Add(Me.drSignageTotalCost)
        Me.pnlSignageCost.Controls.Add(Me.txtSignageMaterialCost)
        Me.pnlSignageCost.Controls.Add(Me.txtSignageLaborCost)
        Me.pnlSignageCost.Location = New System.Drawing.Point(791, 270)
        Me.pnlSignageCost.Name = "pnlSignageCost"
        Me.pnlSignageCost.Size = New System.Drawing.Size(210, 31)
        Me.pnlSignageCost.TabIndex = 33
        '
        'drSignageTotalCost
        '
        Me.drSignageTotalCost.AutoSize = True
        Me.drSignageTotalCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drSignageTotalCost.ForeColor = System.Drawing.Color.Black
        Me.drSignageTotalCost.Location = New System.Drawing.Point(125, 7)
        Me.drSignageTotalCost.Name = "drSignageTotalCost"
        Me.drSignageTotalCost.Size = New System.Drawing.Size(39, 16)
        Me.drSignageTotalCost.TabIndex = 99
        Me.drSignageTotalCost.Text = "Total"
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
        'txtSignageLaborCost
        '
        Me.txtSignageLaborCost.Enabled = False
        Me.txtSignageLaborCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSignageLaborCost.Location = New System.Drawing.Point(72, 3)
        Me.txtSignageLaborCost.Name = "txtSignageLaborCost"
        Me.txtSignageLaborCost.Size = New System.Drawing.Size(50, 22)
        Me.txtSignageLaborCost.TabIndex = 35
        '
        'pnlSignageDescription
        '
        Me.pnlSignageDescription.Controls.Add(Me.cmbSignageDescription)
        Me.pnlSignageDescription.Controls.Add(Me.Label78)
        Me.pnlSignageDescription.Location = New System.Drawing.Point(496, 270)
        Me.pnlSignageDescription.Name = "pnlSignageDescription"
        Me.pnlSignageDescription.Size = New System.Drawing.Size(193, 33)
        Me.pnlSignageDescription.TabIndex = 33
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
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.Black
        Me.Label111.Location = New System.Drawing.Point(9, 277)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(55, 16)
        Me.Label111.TabIndex = 487
        Me.Label111.Text = "Row 6 :"
        '
        'cmbSignage
        '
        Me.cmbSignage.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSignage.FormattingEnabled = True
        Me.cmbSignage.Items.AddRange(New Object() {"Yes", "No"})
        Me.cmbSignage.Location = New System.Drawing.Point(193, 273)
        Me.cmbSignage.Name = "cmbSignage"
        Me.cmbSignage.Size = New System.Drawing.Size(73, 24)
        Me.cmbSignage.TabIndex = 31
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.Black
        Me.Label112.Location = New System.Drawing.Point(130, 277)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(61, 16)
        Me.Label112.TabIndex = 486
        Me.Label112.Text = "Signage"
        '
        'pnlExcessiveUnercutQty
        '
        Me.pnlExcessiveUnercutQty.Controls.Add(Me.Label108)
        Me.pnlExcessiveUnercutQty.Controls.Add(Me.cmbExcessiveUndercutQty)
        Me.pnlExcessiveUnercutQty.Location = New System.Drawing.Point(751, 204)
        Me.pnlExcessiveUnercutQty.Name = "pnlExcessiveUnercutQty"
        Me.pnlExcessiveUnercutQty.Size = New System.Drawing.Size(37, 46)
        Me.pnlExcessiveUnercutQty.TabIndex = 483
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label108.Location = New System.Drawing.Point(1, 2)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(29, 16)
        Me.Label108.TabIndex = 489
        Me.Label108.Text = "Qty"
        '
        'cmbExcessiveUndercutQty
        '
        Me.cmbExcessiveUndercutQty.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbExcessiveUndercutQty.FormattingEnabled = True
        Me.cmbExcessiveUndercutQty.Items.AddRange(New Object() {"1", "2"})
        Me.cmbExcessiveUndercutQty.Location = New System.Drawing.Point(0, 19)
        Me.cmbExcessiveUndercutQty.Name = "cmbExcessiveUndercutQty"
        Me.cmbExcessiveUndercutQty.Size = New System.Drawing.Size(39, 24)
        Me.cmbExcessiveUndercutQty.TabIndex = 487
        '
        'pnlVisionLightQty
        '
        Me.pnlVisionLightQty.Controls.Add(Me.Label107)
        Me.pnlVisionLightQty.Controls.Add(Me.cmbVisionLightQty)
        Me.pnlVisionLightQty.Location = New System.Drawing.Point(749, 100)
        Me.pnlVisionLightQty.Name = "pnlVisionLightQty"
        Me.pnlVisionLightQty.Size = New System.Drawing.Size(41, 52)
        Me.pnlVisionLightQty.TabIndex = 483
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label107.Location = New System.Drawing.Point(-1, 0)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(29, 16)
        Me.Label107.TabIndex = 488
        Me.Label107.Text = "Qty"
        '
        'cmbVisionLightQty
        '
        Me.cmbVisionLightQty.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbVisionLightQty.FormattingEnabled = True
        Me.cmbVisionLightQty.Items.AddRange(New Object() {"1", "2"})
        Me.cmbVisionLightQty.Location = New System.Drawing.Point(0, 22)
        Me.cmbVisionLightQty.Name = "cmbVisionLightQty"
        Me.cmbVisionLightQty.Size = New System.Drawing.Size(39, 24)
        Me.cmbVisionLightQty.TabIndex = 487
        '
        'pnlDoorGlass
        '
        Me.pnlDoorGlass.Controls.Add(Me.cmbDoorMaterialType)
        Me.pnlDoorGlass.Controls.Add(Me.lblGlassLabel)
        Me.pnlDoorGlass.Controls.Add(Me.lblGlasstype)
        Me.pnlDoorGlass.Location = New System.Drawing.Point(503, 99)
        Me.pnlDoorGlass.Name = "pnlDoorGlass"
        Me.pnlDoorGlass.Size = New System.Drawing.Size(242, 53)
        Me.pnlDoorGlass.TabIndex = 19
        '
        'cmbDoorMaterialType
        '
        Me.cmbDoorMaterialType.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDoorMaterialType.FormattingEnabled = True
        Me.cmbDoorMaterialType.Location = New System.Drawing.Point(4, 24)
        Me.cmbDoorMaterialType.Name = "cmbDoorMaterialType"
        Me.cmbDoorMaterialType.Size = New System.Drawing.Size(77, 24)
        Me.cmbDoorMaterialType.TabIndex = 19
        '
        'lblGlassLabel
        '
        Me.lblGlassLabel.AutoSize = True
        Me.lblGlassLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGlassLabel.ForeColor = System.Drawing.Color.Red
        Me.lblGlassLabel.Location = New System.Drawing.Point(80, 27)
        Me.lblGlassLabel.Name = "lblGlassLabel"
        Me.lblGlassLabel.Size = New System.Drawing.Size(160, 16)
        Me.lblGlassLabel.TabIndex = 24
        Me.lblGlassLabel.Text = "Rating Duration Verified"
        '
        'lblGlasstype
        '
        Me.lblGlasstype.AutoSize = True
        Me.lblGlasstype.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGlasstype.ForeColor = System.Drawing.Color.Black
        Me.lblGlasstype.Location = New System.Drawing.Point(1, 6)
        Me.lblGlasstype.Name = "lblGlasstype"
        Me.lblGlasstype.Size = New System.Drawing.Size(76, 16)
        Me.lblGlasstype.TabIndex = 180
        Me.lblGlasstype.Text = "Glass Type"
        '
        'pnlDoorReplaceQty
        '
        Me.pnlDoorReplaceQty.Controls.Add(Me.cmbDoorLeaf)
        Me.pnlDoorReplaceQty.Controls.Add(Me.Label104)
        Me.pnlDoorReplaceQty.Location = New System.Drawing.Point(305, 311)
        Me.pnlDoorReplaceQty.Name = "pnlDoorReplaceQty"
        Me.pnlDoorReplaceQty.Size = New System.Drawing.Size(132, 34)
        Me.pnlDoorReplaceQty.TabIndex = 35
        '
        'cmbDoorLeaf
        '
        Me.cmbDoorLeaf.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDoorLeaf.FormattingEnabled = True
        Me.cmbDoorLeaf.Items.AddRange(New Object() {"1", "2"})
        Me.cmbDoorLeaf.Location = New System.Drawing.Point(86, 8)
        Me.cmbDoorLeaf.Name = "cmbDoorLeaf"
        Me.cmbDoorLeaf.Size = New System.Drawing.Size(39, 24)
        Me.cmbDoorLeaf.TabIndex = 35
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.Black
        Me.Label104.Location = New System.Drawing.Point(26, 12)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(61, 16)
        Me.Label104.TabIndex = 36
        Me.Label104.Text = "Leaf Qty"
        '
        'btnDoorNotes
        '
        Me.btnDoorNotes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDoorNotes.ForeColor = System.Drawing.Color.Black
        Me.btnDoorNotes.Location = New System.Drawing.Point(116, 407)
        Me.btnDoorNotes.Name = "btnDoorNotes"
        Me.btnDoorNotes.Size = New System.Drawing.Size(70, 23)
        Me.btnDoorNotes.TabIndex = 37
        Me.btnDoorNotes.Text = "Notes"
        Me.btnDoorNotes.UseVisualStyleBackColor = True
        '
        'pnlDoorMaterial
        '
        Me.pnlDoorMaterial.Controls.Add(Me.drMater)
        Me.pnlDoorMaterial.Controls.Add(Me.btnDoorMaterial)
        Me.pnlDoorMaterial.Controls.Add(Me.Label42)
        Me.pnlDoorMaterial.Location = New System.Drawing.Point(496, 13)
        Me.pnlDoorMaterial.Name = "pnlDoorMaterial"
        Me.pnlDoorMaterial.Size = New System.Drawing.Size(223, 32)
        Me.pnlDoorMaterial.TabIndex = 8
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
        'btnDoorMaterial
        '
        Me.btnDoorMaterial.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDoorMaterial.ForeColor = System.Drawing.Color.Black
    End Sub

End Class
