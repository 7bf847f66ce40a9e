Partial Class CreateTypicalDoor
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(60, 16)
        Me.Label76.TabIndex = 495
        Me.Label76.Text = "Material"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Location = New System.Drawing.Point(901, 101)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(45, 16)
        Me.Label75.TabIndex = 496
        Me.Label75.Text = "Labor"
        '
        'pnlExcessiveUnercutQty
        '
        Me.pnlExcessiveUnercutQty.Controls.Add(Me.Label108)
        Me.pnlExcessiveUnercutQty.Controls.Add(Me.cmbExcessiveUndercutQty)
        Me.pnlExcessiveUnercutQty.Location = New System.Drawing.Point(719, 204)
        Me.pnlExcessiveUnercutQty.Name = "pnlExcessiveUnercutQty"
        Me.pnlExcessiveUnercutQty.Size = New System.Drawing.Size(37, 46)
        Me.pnlExcessiveUnercutQty.TabIndex = 497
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
        'txtFloor
        '
        Me.txtFloor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFloor.Location = New System.Drawing.Point(441, -5)
        Me.txtFloor.Name = "txtFloor"
        Me.txtFloor.Size = New System.Drawing.Size(51, 22)
        Me.txtFloor.TabIndex = 13
        '
        'txtDoor
        '
        Me.txtDoor.Enabled = False
        Me.txtDoor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDoor.Location = New System.Drawing.Point(658, -6)
        Me.txtDoor.MaxLength = 10
        Me.txtDoor.Name = "txtDoor"
        Me.txtDoor.Size = New System.Drawing.Size(81, 22)
        Me.txtDoor.TabIndex = 14
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnFrameNotes)
        Me.GroupBox1.Controls.Add(Me.pnlFrameLabelCondition)
        Me.GroupBox1.Controls.Add(Me.pnlFrameLabel)
        Me.GroupBox1.Controls.Add(Me.pnlFrameMaterial)
        Me.GroupBox1.Controls.Add(Me.pnlDryWall)
        Me.GroupBox1.Controls.Add(Me.pnlExcessiveHoles)
        Me.GroupBox1.Controls.Add(Me.pnlSideLightMaterial)
        Me.GroupBox1.Controls.Add(Me.pnlFrameDamageCost)
        Me.GroupBox1.Controls.Add(Me.pnlFrameDamage)
        Me.GroupBox1.Controls.Add(Me.pnlCoordinatorCost)
        Me.GroupBox1.Controls.Add(Me.pnlCoordinatorCompl)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.pnlFrameSideLightRow)
        Me.GroupBox1.Controls.Add(Me.pnlFrameTransomRow)
        Me.GroupBox1.Controls.Add(Me.pnlFrameCoordinator)
        Me.GroupBox1.Controls.Add(Me.Label55)
        Me.GroupBox1.Controls.Add(Me.Label54)
        Me.GroupBox1.Controls.Add(Me.Label53)
        Me.GroupBox1.Controls.Add(Me.Label45)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.Label43)
        Me.GroupBox1.Controls.Add(Me.frmNotes)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.pnlFrameCustom)
        Me.GroupBox1.Controls.Add(Me.frmSideLight)
        Me.GroupBox1.Controls.Add(Me.Label57)
        Me.GroupBox1.Controls.Add(Me.frmPenetration)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.frmHoles)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.frmDamage)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.frmTrans)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.frmType)
        Me.GroupBox1.Controls.Add(Me.Label56)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.GroupBox1.Location = New System.Drawing.Point(2, -1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1008, 548)
        Me.GroupBox1.TabIndex = 400
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "FRAME :"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(6, 424)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(55, 16)
        Me.Label56.TabIndex = 126
        Me.Label56.Text = "Row 7 :"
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
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(129, 84)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 16)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Transom"
        '
        'frmTrans
        '
        Me.frmTrans.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmTrans.FormattingEnabled = True
        Me.frmTrans.Items.AddRange(New Object() {"Yes", "No"})
        Me.frmTrans.Location = New System.Drawing.Point(198, 81)
        Me.frmTrans.Name = "frmTrans"
        Me.frmTrans.Size = New System.Drawing.Size(50, 24)
        Me.frmTrans.TabIndex = 14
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
        'frmDamage
        '
        Me.frmDamage.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmDamage.FormattingEnabled = True
        Me.frmDamage.Items.AddRange(New Object() {"Yes", "No"})
        Me.frmDamage.Location = New System.Drawing.Point(198, 175)
        Me.frmDamage.Name = "frmDamage"
        Me.frmDamage.Size = New System.Drawing.Size(50, 24)
        Me.frmDamage.TabIndex = 20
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
        'frmHoles
        '
        Me.frmHoles.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmHoles.FormattingEnabled = True
        Me.frmHoles.Items.AddRange(New Object() {"Yes", "No"})
        Me.frmHoles.Location = New System.Drawing.Point(198, 222)
        Me.frmHoles.Name = "frmHoles"
        Me.frmHoles.Size = New System.Drawing.Size(50, 24)
        Me.frmHoles.TabIndex = 24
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
        'frmSideLight
        '
        Me.frmSideLight.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmSideLight.FormattingEnabled = True
        Me.frmSideLight.Items.AddRange(New Object() {"Yes", "No"})
        Me.frmSideLight.Location = New System.Drawing.Point(198, 126)
        Me.frmSideLight.Name = "frmSideLight"
        Me.frmSideLight.Size = New System.Drawing.Size(50, 24)
        Me.frmSideLight.TabIndex = 17
        '
        'pnlFrameCustom
        '
        Me.pnlFrameCustom.Controls.Add(Me.cmbCustomFrameExtension)
        Me.pnlFrameCustom.Controls.Add(Me.Label74)
        Me.pnlFrameCustom.Location = New System.Drawing.Point(722, 252)
        Me.pnlFrameCustom.Name = "pnlFrameCustom"
        Me.pnlFrameCustom.Size = New System.Drawing.Size(284, 77)
        Me.pnlFrameCustom.TabIndex = 32
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(4, 47)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(174, 16)
        Me.Label74.TabIndex = 124
        Me.Label74.Text = "Custom Frame Extension :"
        '
        'cmbCustomFrameExtension
        '
        Me.cmbCustomFrameExtension.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCustomFrameExtension.FormattingEnabled = True
        Me.cmbCustomFrameExtension.Items.AddRange(New Object() {"Standard", "Custom"})
        Me.cmbCustomFrameExtension.Location = New System.Drawing.Point(177, 43)
        Me.cmbCustomFrameExtension.Name = "cmbCustomFrameExtension"
        Me.cmbCustomFrameExtension.Size = New System.Drawing.Size(90, 24)
        Me.cmbCustomFrameExtension.TabIndex = 126
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(64, 342)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(313, 16)
        Me.Label24.TabIndex = 52
        Me.Label24.Text = "Deficiencies noted requiring further explanation"
        '
        'frmNotes
        '
        Me.frmNotes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmNotes.Location = New System.Drawing.Point(198, 361)
        Me.frmNotes.Multiline = True
        Me.frmNotes.Name = "frmNotes"
        Me.frmNotes.Size = New System.Drawing.Size(791, 120)
        Me.frmNotes.TabIndex = 36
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
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(6, 84)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(55, 16)
        Me.Label44.TabIndex = 121
        Me.Label44.Text = "Row 2 :"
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
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(1, 6)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(87, 16)
        Me.Label60.TabIndex = 139
        Me.Label60.Text = "Coordinator "
        '
        'pnlFrameTransomRow
        '
        Me.pnlFrameTransomRow.Controls.Add(Me.lblTransomRating)
        Me.pnlFrameTransomRow.Controls.Add(Me.pnlTransomMaterial)
        Me.pnlFrameTransomRow.Controls.Add(Me.Label18)
        Me.pnlFrameTransomRow.Controls.Add(Me.cmbTransomComp)
        Me.pnlFrameTransomRow.Location = New System.Drawing.Point(253, 75)
        Me.pnlFrameTransomRow.Name = "pnlFrameTransomRow"
        Me.pnlFrameTransomRow.Size = New System.Drawing.Size(715, 37)
        Me.pnlFrameTransomRow.TabIndex = 15
        '
        'cmbTransomComp
        '
        Me.cmbTransomComp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTransomComp.FormattingEnabled = True
        Me.cmbTransomComp.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.cmbTransomComp.Location = New System.Drawing.Point(111, 6)
        Me.cmbTransomComp.Name = "cmbTransomComp"
        Me.cmbTransomComp.Size = New System.Drawing.Size(103, 24)
        Me.cmbTransomComp.TabIndex = 15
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
        'pnlTransomMaterial
        '
        Me.pnlTransomMaterial.Controls.Add(Me.Label14)
        Me.pnlTransomMaterial.Controls.Add(Me.cmbTransomMaterialType)
        Me.pnlTransomMaterial.Location = New System.Drawing.Point(216, 3)
        Me.pnlTransomMaterial.Name = "pnlTransomMaterial"
        Me.pnlTransomMaterial.Size = New System.Drawing.Size(198, 32)
        Me.pnlTransomMaterial.TabIndex = 16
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
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(3, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(94, 16)
        Me.Label14.TabIndex = 14
        Me.Label14.Text = "Material Type"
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
        'pnlFrameSideLightRow
        '
        Me.pnlFrameSideLightRow.Controls.Add(Me.lblSideLightRating)
        Me.pnlFrameSideLightRow.Controls.Add(Me.Label95)
        Me.pnlFrameSideLightRow.Controls.Add(Me.cmbSideLightComp)
        Me.pnlFrameSideLightRow.Location = New System.Drawing.Point(253, 121)
        Me.pnlFrameSideLightRow.Name = "pnlFrameSideLightRow"
        Me.pnlFrameSideLightRow.Size = New System.Drawing.Size(715, 36)
        Me.pnlFrameSideLightRow.TabIndex = 18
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
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(6, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 16)
        Me.Label11.TabIndex = 141
        Me.Label11.Text = "Compliance"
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
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(6, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 16)
        Me.Label12.TabIndex = 49
        Me.Label12.Text = "Material"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(79, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 16)
        Me.Label13.TabIndex = 51
        Me.Label13.Text = "Labor"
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
        'txtCoordinatorLabor
        '
        Me.txtCoordinatorLabor.Enabled = False
        Me.txtCoordinatorLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoordinatorLabor.Location = New System.Drawing.Point(81, 23)
        Me.txtCoordinatorLabor.Name = "txtCoordinatorLabor"
        Me.txtCoordinatorLabor.Size = New System.Drawing.Size(60, 22)
        Me.txtCoordinatorLabor.TabIndex = 9
        '
        'pnlFrameDamage
        '
        Me.pnlFrameDamage.Controls.Add(Me.lblfrmDmgdescription)
        Me.pnlFrameDamage.Controls.Add(Me.frmDmgDescription)
        Me.pnlFrameDamage.Location = New System.Drawing.Point(257, 167)
        Me.pnlFrameDamage.Name = "pnlFrameDamage"
        Me.pnlFrameDamage.Size = New System.Drawing.Size(677, 36)
        Me.pnlFrameDamage.TabIndex = 21
        '
        'frmDmgDescription
        '
        Me.frmDmgDescription.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmDmgDescription.FormattingEnabled = True
        Me.frmDmgDescription.Location = New System.Drawing.Point(107, 6)
        Me.frmDmgDescription.Name = "frmDmgDescription"
        Me.frmDmgDescription.Size = New System.Drawing.Size(103, 24)
        Me.frmDmgDescription.TabIndex = 21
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
        'pnlFrameDamageCost
        '
        Me.pnlFrameDamageCost.Controls.Add(Me.frmDmgMaterial)
        Me.pnlFrameDamageCost.Controls.Add(Me.frmDmgLabor)
        Me.pnlFrameDamageCost.Controls.Add(Me.frmDamagedTotalCost)
        Me.pnlFrameDamageCost.Controls.Add(Me.frmDmgMaterialCost)
        Me.pnlFrameDamageCost.Controls.Add(Me.frmDmgLaborCost)
        Me.pnlFrameDamageCost.Location = New System.Drawing.Point(471, 169)
        Me.pnlFrameDamageCost.Name = "pnlFrameDamageCost"
        Me.pnlFrameDamageCost.Size = New System.Drawing.Size(459, 33)
        Me.pnlFrameDamageCost.TabIndex = 22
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
        'frmDmgMaterialCost
        '
        Me.frmDmgMaterialCost.Enabled = False
        Me.frmDmgMaterialCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmDmgMaterialCost.Location = New System.Drawing.Point(99, 5)
        Me.frmDmgMaterialCost.Name = "frmDmgMaterialCost"
        Me.frmDmgMaterialCost.Size = New System.Drawing.Size(70, 22)
        Me.frmDmgMaterialCost.TabIndex = 22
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
        'frmDmgLabor
        '
        Me.frmDmgLabor.AutoSize = True
        Me.frmDmgLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmDmgLabor.ForeColor = System.Drawing.Color.Black
        Me.frmDmgLabor.Location = New System.Drawing.Point(182, 10)
        Me.frmDmgLabor.Name = "frmDmgLabor"
        Me.frmDmgLabor.Size = New System.Drawing.Size(45, 16)
        Me.frmDmgLabor.TabIndex = 50
        Me.frmDmgLabor.Text = "Labor"
        '
        'frmDmgMaterial
        '
        Me.frmDmgMaterial.AutoSize = True
        Me.frmDmgMaterial.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmDmgMaterial.ForeColor = System.Drawing.Color.Black
        Me.frmDmgMaterial.Location = New System.Drawing.Point(36, 9)
        Me.frmDmgMaterial.Name = "frmDmgMaterial"
        Me.frmDmgMaterial.Size = New System.Drawing.Size(60, 16)
        Me.frmDmgMaterial.TabIndex = 48
        Me.frmDmgMaterial.Text = "Material"
        '
        'pnlSideLightMaterial
        '
        Me.pnlSideLightMaterial.Controls.Add(Me.Label97)
        Me.pnlSideLightMaterial.Controls.Add(Me.cmbSideLightMaterialType)
        Me.pnlSideLightMaterial.Location = New System.Drawing.Point(469, 121)
        Me.pnlSideLightMaterial.Name = "pnlSideLightMaterial"
        Me.pnlSideLightMaterial.Size = New System.Drawing.Size(199, 32)
        Me.pnlSideLightMaterial.TabIndex = 19
        '
        'cmbSideLightMaterialType
        '
        Me.cmbSideLightMaterialType.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSideLightMaterialType.FormattingEnabled = True
        Me.cmbSideLightMaterialType.Location = New System.Drawing.Point(101, 5)
        Me.cmbSideLightMaterialType.Name = "cmbSideLightMaterialType"
        Me.cmbSideLightMaterialType.Size = New System.Drawing.Size(88, 24)
        Me.cmbSideLightMaterialType.TabIndex = 19
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.Black
        Me.Label97.Location = New System.Drawing.Point(3, 10)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(94, 16)
        Me.Label97.TabIndex = 135
        Me.Label97.Text = "Material Type"
        '
        'pnlExcessiveHoles
        '
        Me.pnlExcessiveHoles.Controls.Add(Me.pnlExcessiveHolesCost)
        Me.pnlExcessiveHoles.Controls.Add(Me.lblfrmHolesDescription)
        Me.pnlExcessiveHoles.Controls.Add(Me.frmHolesDescription)
        Me.pnlExcessiveHoles.Location = New System.Drawing.Point(257, 216)
        Me.pnlExcessiveHoles.Name = "pnlExcessiveHoles"
        Me.pnlExcessiveHoles.Size = New System.Drawing.Size(681, 36)
        Me.pnlExcessiveHoles.TabIndex = 25
        '
        'frmHolesDescription
        '
        Me.frmHolesDescription.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmHolesDescription.FormattingEnabled = True
        Me.frmHolesDescription.Location = New System.Drawing.Point(107, 5)
        Me.frmHolesDescription.Name = "frmHolesDescription"
        Me.frmHolesDescription.Size = New System.Drawing.Size(103, 24)
        Me.frmHolesDescription.TabIndex = 25
        '
        'lblfrmHolesDescription
        '
        Me.lblfrmHolesDescription.AutoSize = True
        Me.lblfrmHolesDescription.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblfrmHolesDescription.ForeColor = System.Drawing.Color.Black
        Me.lblfrmHolesDescription.Location = New System.Drawing.Point(24, 9)
        Me.lblfrmHolesDescription.Name = "lblfrmHolesDescription"
        Me.lblfrmHolesDescription.Size = New System.Drawing.Size(79, 16)
        Me.lblfrmHolesDescription.TabIndex = 100
        Me.lblfrmHolesDescription.Text = "Description"
        '
        'pnlExcessiveHolesCost
        '
        Me.pnlExcessiveHolesCost.Controls.Add(Me.frmExcMaterial)
        Me.pnlExcessiveHolesCost.Controls.Add(Me.frmExcLaborCost)
        Me.pnlExcessiveHolesCost.Controls.Add(Me.frmExcLabor)
        Me.pnlExcessiveHolesCost.Controls.Add(Me.frmExcMaterialCost)
        Me.pnlExcessiveHolesCost.Controls.Add(Me.frmExcTotalCost)
        Me.pnlExcessiveHolesCost.Location = New System.Drawing.Point(214, 2)
        Me.pnlExcessiveHolesCost.Name = "pnlExcessiveHolesCost"
        Me.pnlExcessiveHolesCost.Size = New System.Drawing.Size(452, 32)
        Me.pnlExcessiveHolesCost.TabIndex = 26
        '
        'frmExcTotalCost
        '
        Me.frmExcTotalCost.AutoSize = True
        Me.frmExcTotalCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmExcTotalCost.ForeColor = System.Drawing.Color.Black
        Me.frmExcTotalCost.Location = New System.Drawing.Point(315, 8)
        Me.frmExcTotalCost.Name = "frmExcTotalCost"
        Me.frmExcTotalCost.Size = New System.Drawing.Size(70, 16)
        Me.frmExcTotalCost.TabIndex = 89
        Me.frmExcTotalCost.Text = "Total Cost"
        '
        'frmExcMaterialCost
        '
        Me.frmExcMaterialCost.Enabled = False
        Me.frmExcMaterialCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmExcMaterialCost.Location = New System.Drawing.Point(100, 4)
        Me.frmExcMaterialCost.Name = "frmExcMaterialCost"
        Me.frmExcMaterialCost.Size = New System.Drawing.Size(70, 22)
        Me.frmExcMaterialCost.TabIndex = 26
        '
        'frmExcLabor
        '
        Me.frmExcLabor.AutoSize = True
        Me.frmExcLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmExcLabor.ForeColor = System.Drawing.Color.Black
        Me.frmExcLabor.Location = New System.Drawing.Point(183, 8)
        Me.frmExcLabor.Name = "frmExcLabor"
        Me.frmExcLabor.Size = New System.Drawing.Size(45, 16)
        Me.frmExcLabor.TabIndex = 87
        Me.frmExcLabor.Text = "Labor"
        '
        'frmExcLaborCost
        '
        Me.frmExcLaborCost.Enabled = False
        Me.frmExcLaborCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmExcLaborCost.Location = New System.Drawing.Point(233, 4)
        Me.frmExcLaborCost.Name = "frmExcLaborCost"
        Me.frmExcLaborCost.Size = New System.Drawing.Size(70, 22)
        Me.frmExcLaborCost.TabIndex = 27
        '
        'frmExcMaterial
        '
        Me.frmExcMaterial.AutoSize = True
        Me.frmExcMaterial.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmExcMaterial.ForeColor = System.Drawing.Color.Black
        Me.frmExcMaterial.Location = New System.Drawing.Point(36, 7)
        Me.frmExcMaterial.Name = "frmExcMaterial"
        Me.frmExcMaterial.Size = New System.Drawing.Size(60, 16)
        Me.frmExcMaterial.TabIndex = 85
        Me.frmExcMaterial.Text = "Material"
        '
        'pnlDryWall
        '
        Me.pnlDryWall.Controls.Add(Me.frmPenetrationDescription)
        Me.pnlDryWall.Controls.Add(Me.pnlDryWallCost)
        Me.pnlDryWall.Controls.Add(Me.frmPenetrationDescriptionlbl)
        Me.pnlDryWall.Location = New System.Drawing.Point(326, 285)
        Me.pnlDryWall.Name = "pnlDryWall"
        Me.pnlDryWall.Size = New System.Drawing.Size(397, 45)
        Me.pnlDryWall.TabIndex = 29
        '
        'frmPenetrationDescriptionlbl
        '
        Me.frmPenetrationDescriptionlbl.AutoSize = True
        Me.frmPenetrationDescriptionlbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmPenetrationDescriptionlbl.ForeColor = System.Drawing.Color.Black
        Me.frmPenetrationDescriptionlbl.Location = New System.Drawing.Point(4, 16)
        Me.frmPenetrationDescriptionlbl.Name = "frmPenetrationDescriptionlbl"
        Me.frmPenetrationDescriptionlbl.Size = New System.Drawing.Size(79, 16)
        Me.frmPenetrationDescriptionlbl.TabIndex = 118
        Me.frmPenetrationDescriptionlbl.Text = "Description"
        '
        'pnlDryWallCost
        '
        Me.pnlDryWallCost.Controls.Add(Me.frmPenetrationlbl)
        Me.pnlDryWallCost.Controls.Add(Me.txtDWLabor)
        Me.pnlDryWallCost.Controls.Add(Me.txtDWMaterial)
        Me.pnlDryWallCost.Controls.Add(Me.Label15)
        Me.pnlDryWallCost.Location = New System.Drawing.Point(189, 1)
        Me.pnlDryWallCost.Name = "pnlDryWallCost"
        Me.pnlDryWallCost.Size = New System.Drawing.Size(207, 39)
        Me.pnlDryWallCost.TabIndex = 30
        Me.pnlDryWallCost.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(111, 15)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 16)
        Me.Label15.TabIndex = 147
        Me.Label15.Text = "Labor"
        '
        'txtDWMaterial
        '
        Me.txtDWMaterial.Enabled = False
        Me.txtDWMaterial.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDWMaterial.Location = New System.Drawing.Point(61, 10)
        Me.txtDWMaterial.Name = "txtDWMaterial"
        Me.txtDWMaterial.Size = New System.Drawing.Size(48, 22)
        Me.txtDWMaterial.TabIndex = 30
        '
        'txtDWLabor
        '
        Me.txtDWLabor.Enabled = False
        Me.txtDWLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDWLabor.Location = New System.Drawing.Point(157, 10)
        Me.txtDWLabor.Name = "txtDWLabor"
        Me.txtDWLabor.Size = New System.Drawing.Size(48, 22)
        Me.txtDWLabor.TabIndex = 31
        '
        'frmPenetrationlbl
        '
        Me.frmPenetrationlbl.AutoSize = True
        Me.frmPenetrationlbl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmPenetrationlbl.ForeColor = System.Drawing.Color.Black
        Me.frmPenetrationlbl.Location = New System.Drawing.Point(1, 15)
        Me.frmPenetrationlbl.Name = "frmPenetrationlbl"
        Me.frmPenetrationlbl.Size = New System.Drawing.Size(60, 16)
        Me.frmPenetrationlbl.TabIndex = 90
        Me.frmPenetrationlbl.Text = "Material"
        '
        'frmPenetrationDescription
        '
        Me.frmPenetrationDescription.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.frmPenetrationDescription.FormattingEnabled = True
        Me.frmPenetrationDescription.Location = New System.Drawing.Point(82, 11)
        Me.frmPenetrationDescription.Name = "frmPenetrationDescription"
        Me.frmPenetrationDescription.Size = New System.Drawing.Size(105, 24)
        Me.frmPenetrationDescription.TabIndex = 29
        '
        'pnlFrameMaterial
        '
        Me.pnlFrameMaterial.Controls.Add(Me.frmMater)
        Me.pnlFrameMaterial.Controls.Add(Me.Label7)
        Me.pnlFrameMaterial.Controls.Add(Me.btnFrameMaterial)
        Me.pnlFrameMaterial.Location = New System.Drawing.Point(680, 13)
        Me.pnlFrameMaterial.Name = "pnlFrameMaterial"
        Me.pnlFrameMaterial.Size = New System.Drawing.Size(142, 50)
        Me.pnlFrameMaterial.TabIndex = 10
        '
        'btnFrameMaterial
        '
        Me.btnFrameMaterial.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFrameMaterial.ForeColor = System.Drawing.Color.Black
        Me.btnFrameMaterial.Location = New System.Drawing.Point(114, 20)
        Me.btnFrameMaterial.Name = "btnFrameMaterial"
        Me.btnFrameMaterial.Size = New System.Drawing.Size(23, 23)
        Me.btnFrameMaterial.TabIndex = 11
        Me.btnFrameMaterial.Text = "+"
        Me.btnFrameMaterial.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(7, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 16)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Material"
        '
        'frmMater
        '
        Me.frmMater.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmMater.FormattingEnabled = True
        Me.frmMater.Location = New System.Drawing.Point(8, 21)
        Me.frmMater.Name = "frmMater"
        Me.frmMater.Size = New System.Drawing.Size(103, 24)
        Me.frmMater.TabIndex = 10
        '
        'pnlFrameLabel
        '
        Me.pnlFrameLabel.Controls.Add(Me.lblframelabel)
        Me.pnlFrameLabel.Controls.Add(Me.frmLabel)
        Me.pnlFrameLabel.Location = New System.Drawing.Point(824, 12)
        Me.pnlFrameLabel.Name = "pnlFrameLabel"
        Me.pnlFrameLabel.Size = New System.Drawing.Size(55, 49)
        Me.pnlFrameLabel.TabIndex = 12
        '
        'frmLabel
        '
        Me.frmLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmLabel.FormattingEnabled = True
        Me.frmLabel.Location = New System.Drawing.Point(4, 22)
        Me.frmLabel.Name = "frmLabel"
    End Sub

End Class
