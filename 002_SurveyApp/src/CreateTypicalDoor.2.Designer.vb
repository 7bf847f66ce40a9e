Partial Class CreateTypicalDoor
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreateTypicalDoor))
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnMultiplePairHardware = New System.Windows.Forms.Button
        Me.btnMultipleProtection = New System.Windows.Forms.Button
        Me.FinishStep1 = New WizardBase.FinishStep
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.cmbDoorBottomQty = New System.Windows.Forms.ComboBox
        Me.cmbStopQty = New System.Windows.Forms.ComboBox
        Me.cmbLockQty = New System.Windows.Forms.ComboBox
        Me.cmbCloserQty = New System.Windows.Forms.ComboBox
        Me.pnlHingeQty = New System.Windows.Forms.Panel
        Me.cmbHingeQty = New System.Windows.Forms.ComboBox
        Me.pnlProtectionLabelQty = New System.Windows.Forms.Panel
        Me.cmbProtectionLabelQty = New System.Windows.Forms.ComboBox
        Me.cmbExitDeviceQty = New System.Windows.Forms.ComboBox
        Me.btnHardwareNotes = New System.Windows.Forms.Button
        Me.btnProtectionEdit = New System.Windows.Forms.Button
        Me.pnlExitDeviceThruBolt = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.cmbExitDeviceThruBoltCost = New System.Windows.Forms.ComboBox
        Me.pnlExitDeviceThruBoltCost = New System.Windows.Forms.Panel
        Me.txtExitDeviceThruBoltMaterial = New System.Windows.Forms.TextBox
        Me.txtExitDeviceThruBoltLabor = New System.Windows.Forms.TextBox
        Me.btnPHEdit = New System.Windows.Forms.Button
        Me.pnlHWExitDeviceFinishes = New System.Windows.Forms.Panel
        Me.cmbExitDeviceCompliance = New System.Windows.Forms.ComboBox
        Me.exitCompl = New System.Windows.Forms.ComboBox
        Me.pnlHwExitDevice = New System.Windows.Forms.Panel
        Me.lblExitDevice = New System.Windows.Forms.Label
        Me.hrdDevice = New System.Windows.Forms.ComboBox
        Me.btnExit = New System.Windows.Forms.Button
        Me.pnlExitDeviceAdjustment = New System.Windows.Forms.Panel
        Me.txtExitDeviceLaborCost = New System.Windows.Forms.TextBox
        Me.cmbExitDeviceAdjustment = New System.Windows.Forms.ComboBox
        Me.txtExitDeviceAdjustment = New System.Windows.Forms.TextBox
        Me.pnlHWExitDeviceCost = New System.Windows.Forms.Panel
        Me.hrddeviceCost = New System.Windows.Forms.TextBox
        Me.hrddeviceLabor = New System.Windows.Forms.TextBox
        Me.pnlThruBoltCost = New System.Windows.Forms.Panel
        Me.txtThruBoltMaterial = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtThruBoltLabor = New System.Windows.Forms.TextBox
        Me.Label102 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.lblHardwareAdjustments = New System.Windows.Forms.Label
        Me.pnlFirePin = New System.Windows.Forms.Panel
        Me.pnlFirePinCost = New System.Windows.Forms.Panel
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.txtFirePinMaterialCost = New System.Windows.Forms.TextBox
        Me.txtFirePinLaborCost = New System.Windows.Forms.TextBox
        Me.pnlFirePinIntegrity = New System.Windows.Forms.Panel
        Me.cmbFirePinIntegrity = New System.Windows.Forms.ComboBox
        Me.Label99 = New System.Windows.Forms.Label
        Me.HrdPin = New System.Windows.Forms.ComboBox
        Me.lblFirepin = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.btnMissingScrews = New System.Windows.Forms.Button
        Me.pnlAuxHardware = New System.Windows.Forms.Panel
        Me.pnlAuxHardwareCost = New System.Windows.Forms.Panel
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label94 = New System.Windows.Forms.Label
        Me.txtAuxHwMaterial = New System.Windows.Forms.TextBox
        Me.txtAuxHwLabor = New System.Windows.Forms.TextBox
        Me.cmbAuxHardwareCategory = New System.Windows.Forms.ComboBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.pnlHwRow10 = New System.Windows.Forms.Panel
        Me.pnlHwRow10Integrity = New System.Windows.Forms.Panel
        Me.cmbHss2000 = New System.Windows.Forms.ComboBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.cmbIntumescentSeal = New System.Windows.Forms.ComboBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.pnlHwRow10IntegrityCost = New System.Windows.Forms.Panel
        Me.txtHss2000LaborCost = New System.Windows.Forms.TextBox
        Me.txtHss2000MaterialCost = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.cmbSealIntegrity = New System.Windows.Forms.ComboBox
        Me.lblSealIntegrity = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.Label81 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label83 = New System.Windows.Forms.Label
        Me.Label84 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.pnlPairHardwareAdjustment = New System.Windows.Forms.Panel
        Me.txtPairLaborCost = New System.Windows.Forms.TextBox
        Me.cmbPairHardwareAdjustment = New System.Windows.Forms.ComboBox
        Me.txtPairHardwareAdjustment = New System.Windows.Forms.TextBox
        Me.pnlDoorBottomAdjustment = New System.Windows.Forms.Panel
        Me.txtDBLaborCost = New System.Windows.Forms.TextBox
        Me.cmbDoorBottomAdjustment = New System.Windows.Forms.ComboBox
        Me.txtDoorBottomAdjustment = New System.Windows.Forms.TextBox
        Me.pnlStopAdjustment = New System.Windows.Forms.Panel
        Me.txtStopLaborCost = New System.Windows.Forms.TextBox
        Me.cmbStopAdjustment = New System.Windows.Forms.ComboBox
        Me.txtStopAdjustment = New System.Windows.Forms.TextBox
        Me.pnlHWPairCost = New System.Windows.Forms.Panel
        Me.hrdpairCost = New System.Windows.Forms.TextBox
        Me.hrdpairLabor = New System.Windows.Forms.TextBox
        Me.pnlProtectionAdjustment = New System.Windows.Forms.Panel
        Me.txtProtectionLaborCost = New System.Windows.Forms.TextBox
        Me.cmbProtectionAdjustment = New System.Windows.Forms.ComboBox
        Me.txtProtectionAdjustment = New System.Windows.Forms.TextBox
        Me.pnlHWPairFinishes = New System.Windows.Forms.Panel
        Me.cmbPairHWCompliance = New System.Windows.Forms.ComboBox
        Me.pairCompl = New System.Windows.Forms.ComboBox
        Me.pnlLockAdjustment = New System.Windows.Forms.Panel
        Me.txtLockLaborCost = New System.Windows.Forms.TextBox
        Me.cmbLockAdjustment = New System.Windows.Forms.ComboBox
        Me.txtLockAdjustment = New System.Windows.Forms.TextBox
        Me.pnlCloserAdjustment = New System.Windows.Forms.Panel
        Me.txtCloserLaborCost = New System.Windows.Forms.TextBox
        Me.cmbCloserAdjustment = New System.Windows.Forms.ComboBox
        Me.txtCloserAdjustment = New System.Windows.Forms.TextBox
        Me.btnPair = New System.Windows.Forms.Button
        Me.pnlHingeAdjustment = New System.Windows.Forms.Panel
        Me.txtHingeLaborCost = New System.Windows.Forms.TextBox
        Me.cmbHingeAdjustment = New System.Windows.Forms.ComboBox
        Me.txtHingeAdjustment = New System.Windows.Forms.TextBox
        Me.pnlIntegrityCost = New System.Windows.Forms.Panel
        Me.txtIntegrityLaborCost = New System.Windows.Forms.TextBox
        Me.txtIntegrityMaterialCost = New System.Windows.Forms.TextBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.hrdPair = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.lblPairHw = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.HrdULLabel = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.lblExitDeviceULLabel = New System.Windows.Forms.Label
        Me.pnlHWDBCost = New System.Windows.Forms.Panel
        Me.hrdDrBtmCost = New System.Windows.Forms.TextBox
        Me.hrdDrBtmLabor = New System.Windows.Forms.TextBox
        Me.pnlStopCost = New System.Windows.Forms.Panel
        Me.hrdstopCost = New System.Windows.Forms.TextBox
        Me.hrdstopLabor = New System.Windows.Forms.TextBox
        Me.pnlHWProtectionCost = New System.Windows.Forms.Panel
        Me.protectionCost = New System.Windows.Forms.TextBox
        Me.protectionLabor = New System.Windows.Forms.TextBox
        Me.pnlLockCost = New System.Windows.Forms.Panel
        Me.repairlockCost = New System.Windows.Forms.TextBox
        Me.repairlockLabor = New System.Windows.Forms.TextBox
        Me.pnlCloserCost = New System.Windows.Forms.Panel
        Me.txtCloserCost = New System.Windows.Forms.TextBox
        Me.txtCloserLabor = New System.Windows.Forms.TextBox
        Me.pnlHingeCost = New System.Windows.Forms.Panel
        Me.txtHingeCost = New System.Windows.Forms.TextBox
        Me.hingeLabor = New System.Windows.Forms.TextBox
        Me.pnlDBFinishes = New System.Windows.Forms.Panel
        Me.cmbDBCompliance = New System.Windows.Forms.ComboBox
        Me.drbtmCompl = New System.Windows.Forms.ComboBox
        Me.pnlStopFinishes = New System.Windows.Forms.Panel
        Me.cmbStopCompliance = New System.Windows.Forms.ComboBox
        Me.stopCompl = New System.Windows.Forms.ComboBox
        Me.pnlProtectionFinishes = New System.Windows.Forms.Panel
        Me.cmbProtectionCompliance = New System.Windows.Forms.ComboBox
        Me.protectionCompl = New System.Windows.Forms.ComboBox
        Me.pnlLockFinishes = New System.Windows.Forms.Panel
        Me.cmbLockCompliance = New System.Windows.Forms.ComboBox
        Me.lockCompl = New System.Windows.Forms.ComboBox
        Me.pnlCloserFinishes = New System.Windows.Forms.Panel
        Me.cmbCloserCompliance = New System.Windows.Forms.ComboBox
        Me.closerCompl = New System.Windows.Forms.ComboBox
        Me.pnlHingeFinishes = New System.Windows.Forms.Panel
        Me.cmbHingeCompliance = New System.Windows.Forms.ComboBox
        Me.hingeCompl = New System.Windows.Forms.ComboBox
        Me.HrdNotes = New System.Windows.Forms.TextBox
        Me.btnDrBtm = New System.Windows.Forms.Button
        Me.btnStop = New System.Windows.Forms.Button
        Me.btnProtection = New System.Windows.Forms.Button
        Me.btnLock = New System.Windows.Forms.Button
        Me.btnCloser = New System.Windows.Forms.Button
        Me.btnHinge = New System.Windows.Forms.Button
        Me.hrdDoorBottom = New System.Windows.Forms.ComboBox
        Me.Label106 = New System.Windows.Forms.Label
        Me.hrdStop = New System.Windows.Forms.ComboBox
        Me.Label96 = New System.Windows.Forms.Label
        Me.hrdProtection = New System.Windows.Forms.ComboBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.hrdRepairLock = New System.Windows.Forms.ComboBox
        Me.Label89 = New System.Windows.Forms.Label
        Me.HrdThrubolts = New System.Windows.Forms.ComboBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.hrdCloser = New System.Windows.Forms.ComboBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.HrdScrews = New System.Windows.Forms.ComboBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.HrdSelfLatching = New System.Windows.Forms.ComboBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.HrdSelfClose = New System.Windows.Forms.ComboBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.HrdHinge = New System.Windows.Forms.ComboBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.lblVesionMessage = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblStatus = New System.Windows.Forms.Label
        Me.btnFind = New System.Windows.Forms.Button
        Me.btnReports = New System.Windows.Forms.Button
        Me.btnTextLabel = New System.Windows.Forms.Button
        Me.btnChooseDoor = New System.Windows.Forms.Button
        Me.btnNextOpening = New System.Windows.Forms.Button
        Me.btnPrevOpening = New System.Windows.Forms.Button
        Me.lblDoorNo = New System.Windows.Forms.Label
        Me.lblRow0 = New System.Windows.Forms.Label
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.btnSaveAsTypical = New System.Windows.Forms.Button
        Me.lblDoorCount = New System.Windows.Forms.Label
        Me.txtDesc = New System.Windows.Forms.TextBox
        Me.SupportInfo1 = New SurveyApp.SupportInfo
        Me.txtPhase = New System.Windows.Forms.TextBox
        Me.Label109 = New System.Windows.Forms.Label
        Me.txtCompanyName = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtFacilityName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtFacility = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.IntermediateStep1 = New WizardBase.IntermediateStep
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.drLabel = New System.Windows.Forms.ComboBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.drVision = New System.Windows.Forms.ComboBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.drExcessive = New System.Windows.Forms.ComboBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.drUndercut = New System.Windows.Forms.ComboBox
        Me.drDamage = New System.Windows.Forms.ComboBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.drCompl = New System.Windows.Forms.ComboBox
        Me.cmbDoorSize = New System.Windows.Forms.ComboBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.cmbDoorVisionCompliance = New System.Windows.Forms.ComboBox
        Me.pnlDoorDamage = New System.Windows.Forms.Panel
        Me.lblDoorDmgDescription = New System.Windows.Forms.Label
        Me.DoorDmgDescription = New System.Windows.Forms.ComboBox
        Me.pnlDoorDamageCost = New System.Windows.Forms.Panel
        Me.drDmgLaborCost = New System.Windows.Forms.TextBox
        Me.drDmgMaterialCost = New System.Windows.Forms.TextBox
        Me.drDmgTotalCost = New System.Windows.Forms.Label
        Me.pnlVisionLightCost = New System.Windows.Forms.Panel
        Me.drTxtLabour = New System.Windows.Forms.TextBox
        Me.drTxtMaterial = New System.Windows.Forms.TextBox
        Me.lblVisionLightCostTotal = New System.Windows.Forms.Label
        Me.pnlDoorLabelCondition = New System.Windows.Forms.Panel
        Me.drRecert = New System.Windows.Forms.ComboBox
        Me.Label110 = New System.Windows.Forms.Label
        Me.pnlDoorPressure = New System.Windows.Forms.Panel
        Me.drPressure = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.pnlDoorGlass = New System.Windows.Forms.Panel
        Me.lblGlasstype = New System.Windows.Forms.Label
        Me.lblGlassLabel = New System.Windows.Forms.Label
        Me.cmbDoorMaterialType = New System.Windows.Forms.ComboBox
        Me.pnlDoorRow4 = New System.Windows.Forms.Panel
        Me.pnlDoorRow4Description = New System.Windows.Forms.Panel
        Me.ExcMrgndescription = New System.Windows.Forms.ComboBox
        Me.lblExcmrgnDescription = New System.Windows.Forms.Label
        Me.pnlDoorRow4Cost = New System.Windows.Forms.Panel
        Me.ExcMrgnLaborCost = New System.Windows.Forms.TextBox
        Me.ExcMrgnMaterialCost = New System.Windows.Forms.TextBox
        Me.ExcMrgnTotalCost = New System.Windows.Forms.Label
        Me.pnlDoorRow4GAP = New System.Windows.Forms.Panel
        Me.Label33 = New System.Windows.Forms.Label
        Me.cmbExMarginSize = New System.Windows.Forms.ComboBox
        Me.btnExMargin = New System.Windows.Forms.Button
        Me.pnlDoorRow5 = New System.Windows.Forms.Panel
        Me.pnlDoorRow5Cost = New System.Windows.Forms.Panel
        Me.drBtmMaterialCost = New System.Windows.Forms.TextBox
        Me.drBtmLaborCost = New System.Windows.Forms.TextBox
        Me.drBtmTotalCost = New System.Windows.Forms.Label
        Me.PnlDoorRow5Description = New System.Windows.Forms.Panel
        Me.DoorbtmDescription = New System.Windows.Forms.ComboBox
        Me.lbldrbtmDescription = New System.Windows.Forms.Label
        Me.pnlDoorRow5GAP = New System.Windows.Forms.Panel
        Me.Label35 = New System.Windows.Forms.Label
        Me.cmbExUnderCutSize = New System.Windows.Forms.ComboBox
        Me.pnlDoorRow5Required = New System.Windows.Forms.Panel
        Me.lblDoorRow5Required = New System.Windows.Forms.Label
        Me.pnlDoorHandling = New System.Windows.Forms.Panel
        Me.Label25 = New System.Windows.Forms.Label
        Me.drHand = New System.Windows.Forms.ComboBox
        Me.pnlDoorHeight = New System.Windows.Forms.Panel
        Me.Label36 = New System.Windows.Forms.Label
        Me.cmbDoorHeight = New System.Windows.Forms.ComboBox
        Me.pnlDoorMaterial = New System.Windows.Forms.Panel
        Me.Label42 = New System.Windows.Forms.Label
        Me.btnDoorMaterial = New System.Windows.Forms.Button
        Me.drMater = New System.Windows.Forms.ComboBox
        Me.btnDoorNotes = New System.Windows.Forms.Button
        Me.pnlDoorReplaceQty = New System.Windows.Forms.Panel
        Me.Label104 = New System.Windows.Forms.Label
        Me.cmbDoorLeaf = New System.Windows.Forms.ComboBox
        Me.pnlVisionLightQty = New System.Windows.Forms.Panel
        Me.cmbVisionLightQty = New System.Windows.Forms.ComboBox
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label112 = New System.Windows.Forms.Label
        Me.cmbSignage = New System.Windows.Forms.ComboBox
        Me.Label111 = New System.Windows.Forms.Label
        Me.pnlSignageDescription = New System.Windows.Forms.Panel
        Me.Label78 = New System.Windows.Forms.Label
        Me.cmbSignageDescription = New System.Windows.Forms.ComboBox
        Me.pnlSignageCost = New System.Windows.Forms.Panel
        Me.txtSignageLaborCost = New System.Windows.Forms.TextBox
        Me.txtSignageMaterialCost = New System.Windows.Forms.TextBox
        Me.drSignageTotalCost = New System.Windows.Forms.Label
        Me.pnlSignageComp = New System.Windows.Forms.Panel
        Me.cmbSignageComp = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.drNotes = New System.Windows.Forms.TextBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.pnlExcessiveUnercutQty = New System.Windows.Forms.Panel
        Me.cmbExcessiveUndercutQty = New System.Windows.Forms.ComboBox
        Me.Label108 = New System.Windows.Forms.Label
        Me.txtFloor = New System.Windows.Forms.TextBox
        Me.txtDoor = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.frmType = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.frmTrans = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.frmDamage = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.frmHoles = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.frmPenetration = New System.Windows.Forms.ComboBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.frmSideLight = New System.Windows.Forms.ComboBox
        Me.pnlFrameCustom = New System.Windows.Forms.Panel
        Me.Label74 = New System.Windows.Forms.Label
        Me.cmbCustomFrameExtension = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.frmNotes = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.pnlFrameCoordinator = New System.Windows.Forms.Panel
        Me.cmbCoordinator = New System.Windows.Forms.ComboBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.pnlFrameTransomRow = New System.Windows.Forms.Panel
        Me.cmbTransomComp = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.pnlTransomMaterial = New System.Windows.Forms.Panel
        Me.cmbTransomMaterialType = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblTransomRating = New System.Windows.Forms.Label
        Me.pnlFrameSideLightRow = New System.Windows.Forms.Panel
        Me.cmbSideLightComp = New System.Windows.Forms.ComboBox
        Me.Label95 = New System.Windows.Forms.Label
        Me.lblSideLightRating = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.pnlCoordinatorCompl = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.cmbCoordinatorCompl = New System.Windows.Forms.ComboBox
        Me.pnlCoordinatorCost = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtCoordinatorMat = New System.Windows.Forms.TextBox
        Me.txtCoordinatorLabor = New System.Windows.Forms.TextBox
        Me.pnlFrameDamage = New System.Windows.Forms.Panel
        Me.frmDmgDescription = New System.Windows.Forms.ComboBox
        Me.lblfrmDmgdescription = New System.Windows.Forms.Label
        Me.pnlFrameDamageCost = New System.Windows.Forms.Panel
        Me.frmDmgLaborCost = New System.Windows.Forms.TextBox
        Me.frmDmgMaterialCost = New System.Windows.Forms.TextBox
        Me.frmDamagedTotalCost = New System.Windows.Forms.Label
        Me.frmDmgLabor = New System.Windows.Forms.Label
        Me.frmDmgMaterial = New System.Windows.Forms.Label
        Me.pnlSideLightMaterial = New System.Windows.Forms.Panel
        Me.cmbSideLightMaterialType = New System.Windows.Forms.ComboBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.pnlExcessiveHoles = New System.Windows.Forms.Panel
        Me.frmHolesDescription = New System.Windows.Forms.ComboBox
        Me.lblfrmHolesDescription = New System.Windows.Forms.Label
        Me.pnlExcessiveHolesCost = New System.Windows.Forms.Panel
        Me.frmExcTotalCost = New System.Windows.Forms.Label
        Me.frmExcMaterialCost = New System.Windows.Forms.TextBox
        Me.frmExcLabor = New System.Windows.Forms.Label
        Me.frmExcLaborCost = New System.Windows.Forms.TextBox
        Me.frmExcMaterial = New System.Windows.Forms.Label
        Me.pnlDryWall = New System.Windows.Forms.Panel
        Me.frmPenetrationDescriptionlbl = New System.Windows.Forms.Label
        Me.pnlDryWallCost = New System.Windows.Forms.Panel
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtDWMaterial = New System.Windows.Forms.TextBox
        Me.txtDWLabor = New System.Windows.Forms.TextBox
        Me.frmPenetrationlbl = New System.Windows.Forms.Label
        Me.frmPenetrationDescription = New System.Windows.Forms.ComboBox
        Me.pnlFrameMaterial = New System.Windows.Forms.Panel
        Me.btnFrameMaterial = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.frmMater = New System.Windows.Forms.ComboBox
        Me.pnlFrameLabel = New System.Windows.Forms.Panel
        Me.frmLabel = New System.Windows.Forms.ComboBox
        Me.lblframelabel = New System.Windows.Forms.Label
        Me.pnlFrameLabelCondition = New System.Windows.Forms.Panel
        Me.frmRecert = New System.Windows.Forms.ComboBox
        Me.lblframelabelcondition = New System.Windows.Forms.Label
        Me.btnFrameNotes = New System.Windows.Forms.Button
        Me.StartStep1 = New WizardBase.StartStep
        Me.WizardControl1 = New WizardBase.WizardControl
        Me.FinishStep1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.pnlHingeQty.SuspendLayout()
        Me.pnlProtectionLabelQty.SuspendLayout()
        Me.pnlExitDeviceThruBolt.SuspendLayout()
        Me.pnlExitDeviceThruBoltCost.SuspendLayout()
        Me.pnlHWExitDeviceFinishes.SuspendLayout()
        Me.pnlHwExitDevice.SuspendLayout()
        Me.pnlExitDeviceAdjustment.SuspendLayout()
        Me.pnlHWExitDeviceCost.SuspendLayout()
        Me.pnlThruBoltCost.SuspendLayout()
        Me.pnlFirePin.SuspendLayout()
        Me.pnlFirePinCost.SuspendLayout()
        Me.pnlFirePinIntegrity.SuspendLayout()
        Me.pnlAuxHardware.SuspendLayout()
        Me.pnlAuxHardwareCost.SuspendLayout()
        Me.pnlHwRow10.SuspendLayout()
        Me.pnlHwRow10Integrity.SuspendLayout()
        Me.pnlHwRow10IntegrityCost.SuspendLayout()
        Me.pnlPairHardwareAdjustment.SuspendLayout()
        Me.pnlDoorBottomAdjustment.SuspendLayout()
        Me.pnlStopAdjustment.SuspendLayout()
        Me.pnlHWPairCost.SuspendLayout()
        Me.pnlProtectionAdjustment.SuspendLayout()
        Me.pnlHWPairFinishes.SuspendLayout()
        Me.pnlLockAdjustment.SuspendLayout()
        Me.pnlCloserAdjustment.SuspendLayout()
        Me.pnlHingeAdjustment.SuspendLayout()
        Me.pnlIntegrityCost.SuspendLayout()
        Me.pnlHWDBCost.SuspendLayout()
        Me.pnlStopCost.SuspendLayout()
        Me.pnlHWProtectionCost.SuspendLayout()
        Me.pnlLockCost.SuspendLayout()
        Me.pnlCloserCost.SuspendLayout()
        Me.pnlHingeCost.SuspendLayout()
        Me.pnlDBFinishes.SuspendLayout()
        Me.pnlStopFinishes.SuspendLayout()
        Me.pnlProtectionFinishes.SuspendLayout()
        Me.pnlLockFinishes.SuspendLayout()
        Me.pnlCloserFinishes.SuspendLayout()
        Me.pnlHingeFinishes.SuspendLayout()
        Me.IntermediateStep1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pnlDoorDamage.SuspendLayout()
        Me.pnlDoorDamageCost.SuspendLayout()
        Me.pnlVisionLightCost.SuspendLayout()
        Me.pnlDoorLabelCondition.SuspendLayout()
        Me.pnlDoorPressure.SuspendLayout()
        Me.pnlDoorGlass.SuspendLayout()
        Me.pnlDoorRow4.SuspendLayout()
        Me.pnlDoorRow4Description.SuspendLayout()
        Me.pnlDoorRow4Cost.SuspendLayout()
        Me.pnlDoorRow4GAP.SuspendLayout()
        Me.pnlDoorRow5.SuspendLayout()
        Me.pnlDoorRow5Cost.SuspendLayout()
        Me.PnlDoorRow5Description.SuspendLayout()
        Me.pnlDoorRow5GAP.SuspendLayout()
        Me.pnlDoorRow5Required.SuspendLayout()
        Me.pnlDoorHandling.SuspendLayout()
        Me.pnlDoorHeight.SuspendLayout()
        Me.pnlDoorMaterial.SuspendLayout()
        Me.pnlDoorReplaceQty.SuspendLayout()
        Me.pnlVisionLightQty.SuspendLayout()
        Me.pnlSignageDescription.SuspendLayout()
        Me.pnlSignageCost.SuspendLayout()
        Me.pnlSignageComp.SuspendLayout()
        Me.pnlExcessiveUnercutQty.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlFrameCustom.SuspendLayout()
        Me.pnlFrameCoordinator.SuspendLayout()
        Me.pnlFrameTransomRow.SuspendLayout()
        Me.pnlTransomMaterial.SuspendLayout()
        Me.pnlFrameSideLightRow.SuspendLayout()
        Me.pnlCoordinatorCompl.SuspendLayout()
        Me.pnlCoordinatorCost.SuspendLayout()
        Me.pnlFrameDamage.SuspendLayout()
        Me.pnlFrameDamageCost.SuspendLayout()
        Me.pnlSideLightMaterial.SuspendLayout()
        Me.pnlExcessiveHoles.SuspendLayout()
        Me.pnlExcessiveHolesCost.SuspendLayout()
        Me.pnlDryWall.SuspendLayout()
        Me.pnlDryWallCost.SuspendLayout()
        Me.pnlFrameMaterial.SuspendLayout()
        Me.pnlFrameLabel.SuspendLayout()
        Me.pnlFrameLabelCondition.SuspendLayout()
        Me.StartStep1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(278, 605)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(64, 23)
        Me.btnClose.TabIndex = 38
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnMultiplePairHardware
        '
        Me.btnMultiplePairHardware.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMultiplePairHardware.ForeColor = System.Drawing.Color.Black
        Me.btnMultiplePairHardware.Location = New System.Drawing.Point(51, 657)
        Me.btnMultiplePairHardware.Name = "btnMultiplePairHardware"
        Me.btnMultiplePairHardware.Size = New System.Drawing.Size(20, 23)
        Me.btnMultiplePairHardware.TabIndex = 64
        Me.btnMultiplePairHardware.Tag = "PAIRHARDWARE"
        Me.btnMultiplePairHardware.Text = "."
        Me.btnMultiplePairHardware.UseVisualStyleBackColor = True
        Me.btnMultiplePairHardware.Visible = False
        '
        'btnMultipleProtection
        '
        Me.btnMultipleProtection.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMultipleProtection.ForeColor = System.Drawing.Color.Black
        Me.btnMultipleProtection.Location = New System.Drawing.Point(28, 657)
        Me.btnMultipleProtection.Name = "btnMultipleProtection"
        Me.btnMultipleProtection.Size = New System.Drawing.Size(20, 23)
        Me.btnMultipleProtection.TabIndex = 35
        Me.btnMultipleProtection.Tag = "PROTECTION"
        Me.btnMultipleProtection.Text = "."
        Me.btnMultipleProtection.UseVisualStyleBackColor = True
        Me.btnMultipleProtection.Visible = False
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
        Me.GroupBox3.Controls.Add(Me.pnlProtectionLabelQty)
        Me.GroupBox3.Controls.Add(Me.cmbExitDeviceQty)
        Me.GroupBox3.Controls.Add(Me.btnHardwareNotes)
        Me.GroupBox3.Controls.Add(Me.btnProtectionEdit)
        Me.GroupBox3.Controls.Add(Me.pnlExitDeviceThruBolt)
        Me.GroupBox3.Controls.Add(Me.btnPHEdit)
        Me.GroupBox3.Controls.Add(Me.pnlHWExitDeviceFinishes)
        Me.GroupBox3.Controls.Add(Me.pnlHwExitDevice)
        Me.GroupBox3.Controls.Add(Me.pnlExitDeviceAdjustment)
        Me.GroupBox3.Controls.Add(Me.pnlHWExitDeviceCost)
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
        Me.GroupBox3.Location = New System.Drawing.Point(0, 1)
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
        Me.Label103.Location = New System.Drawing.Point(964, 9)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(29, 16)
        Me.Label103.TabIndex = 495
        Me.Label103.Text = "Qty"
        '
        'cmbDoorBottomQty
        '
        Me.cmbDoorBottomQty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbDoorBottomQty.FormattingEnabled = True
        Me.cmbDoorBottomQty.Items.AddRange(New Object() {"1", "2"})
        Me.cmbDoorBottomQty.Location = New System.Drawing.Point(959, 212)
        Me.cmbDoorBottomQty.Name = "cmbDoorBottomQty"
        Me.cmbDoorBottomQty.Size = New System.Drawing.Size(46, 23)
        Me.cmbDoorBottomQty.TabIndex = 494
        '
        'cmbStopQty
        '
        Me.cmbStopQty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbStopQty.FormattingEnabled = True
        Me.cmbStopQty.Items.AddRange(New Object() {"1", "2"})
        Me.cmbStopQty.Location = New System.Drawing.Point(960, 179)
        Me.cmbStopQty.Name = "cmbStopQty"
        Me.cmbStopQty.Size = New System.Drawing.Size(46, 23)
        Me.cmbStopQty.TabIndex = 493
        '
        'cmbLockQty
        '
        Me.cmbLockQty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbLockQty.FormattingEnabled = True
        Me.cmbLockQty.Items.AddRange(New Object() {"1", "2"})
        Me.cmbLockQty.Location = New System.Drawing.Point(960, 91)
        Me.cmbLockQty.Name = "cmbLockQty"
        Me.cmbLockQty.Size = New System.Drawing.Size(46, 23)
        Me.cmbLockQty.TabIndex = 492
        '
        'cmbCloserQty
        '
        Me.cmbCloserQty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCloserQty.FormattingEnabled = True
        Me.cmbCloserQty.Items.AddRange(New Object() {"1", "2"})
        Me.cmbCloserQty.Location = New System.Drawing.Point(960, 58)
        Me.cmbCloserQty.Name = "cmbCloserQty"
        Me.cmbCloserQty.Size = New System.Drawing.Size(46, 23)
        Me.cmbCloserQty.TabIndex = 491
        '
        'pnlHingeQty
        '
        Me.pnlHingeQty.Controls.Add(Me.cmbHingeQty)
        Me.pnlHingeQty.Location = New System.Drawing.Point(961, 24)
        Me.pnlHingeQty.Name = "pnlHingeQty"
        Me.pnlHingeQty.Size = New System.Drawing.Size(44, 28)
        Me.pnlHingeQty.TabIndex = 490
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
        'pnlProtectionLabelQty
        '
        Me.pnlProtectionLabelQty.Controls.Add(Me.cmbProtectionLabelQty)
        Me.pnlProtectionLabelQty.Location = New System.Drawing.Point(959, 273)
        Me.pnlProtectionLabelQty.Name = "pnlProtectionLabelQty"
        Me.pnlProtectionLabelQty.Size = New System.Drawing.Size(45, 30)
        Me.pnlProtectionLabelQty.TabIndex = 489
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
        'cmbExitDeviceQty
        '
        Me.cmbExitDeviceQty.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbExitDeviceQty.FormattingEnabled = True
        Me.cmbExitDeviceQty.Items.AddRange(New Object() {"1", "2"})
        Me.cmbExitDeviceQty.Location = New System.Drawing.Point(960, 124)
        Me.cmbExitDeviceQty.Name = "cmbExitDeviceQty"
        Me.cmbExitDeviceQty.Size = New System.Drawing.Size(46, 23)
        Me.cmbExitDeviceQty.TabIndex = 488
        '
        'btnHardwareNotes
        '
        Me.btnHardwareNotes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHardwareNotes.ForeColor = System.Drawing.Color.Black
        Me.btnHardwareNotes.Location = New System.Drawing.Point(81, 482)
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
        Me.btnProtectionEdit.Location = New System.Drawing.Point(324, 278)
        Me.btnProtectionEdit.Name = "btnProtectionEdit"
        Me.btnProtectionEdit.Size = New System.Drawing.Size(16, 23)
        Me.btnProtectionEdit.TabIndex = 478
        Me.btnProtectionEdit.Tag = "Protection"
        Me.btnProtectionEdit.Text = "."
        Me.btnProtectionEdit.UseVisualStyleBackColor = True
        '
        'pnlExitDeviceThruBolt
        '
        Me.pnlExitDeviceThruBolt.Controls.Add(Me.Label8)
        Me.pnlExitDeviceThruBolt.Controls.Add(Me.cmbExitDeviceThruBoltCost)
        Me.pnlExitDeviceThruBolt.Controls.Add(Me.pnlExitDeviceThruBoltCost)
        Me.pnlExitDeviceThruBolt.Location = New System.Drawing.Point(250, 150)
        Me.pnlExitDeviceThruBolt.Name = "pnlExitDeviceThruBolt"
        Me.pnlExitDeviceThruBolt.Size = New System.Drawing.Size(452, 28)
        Me.pnlExitDeviceThruBolt.TabIndex = 477
        Me.pnlExitDeviceThruBolt.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(3, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(142, 16)
        Me.Label8.TabIndex = 480
        Me.Label8.Text = "Exit Device thru-bolts"
        '
        'cmbExitDeviceThruBoltCost
        '
        Me.cmbExitDeviceThruBoltCost.DisplayMember = "id"
        Me.cmbExitDeviceThruBoltCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbExitDeviceThruBoltCost.FormattingEnabled = True
        Me.cmbExitDeviceThruBoltCost.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.cmbExitDeviceThruBoltCost.Location = New System.Drawing.Point(145, 3)
        Me.cmbExitDeviceThruBoltCost.Name = "cmbExitDeviceThruBoltCost"
        Me.cmbExitDeviceThruBoltCost.Size = New System.Drawing.Size(89, 24)
        Me.cmbExitDeviceThruBoltCost.TabIndex = 479
        '
        'pnlExitDeviceThruBoltCost
        '
        Me.pnlExitDeviceThruBoltCost.Controls.Add(Me.txtExitDeviceThruBoltMaterial)
        Me.pnlExitDeviceThruBoltCost.Controls.Add(Me.txtExitDeviceThruBoltLabor)
        Me.pnlExitDeviceThruBoltCost.Location = New System.Drawing.Point(241, 1)
        Me.pnlExitDeviceThruBoltCost.Name = "pnlExitDeviceThruBoltCost"
        Me.pnlExitDeviceThruBoltCost.Size = New System.Drawing.Size(193, 25)
        Me.pnlExitDeviceThruBoltCost.TabIndex = 478
        '
        'txtExitDeviceThruBoltMaterial
        '
        Me.txtExitDeviceThruBoltMaterial.Enabled = False
        Me.txtExitDeviceThruBoltMaterial.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExitDeviceThruBoltMaterial.Location = New System.Drawing.Point(3, 1)
        Me.txtExitDeviceThruBoltMaterial.MaxLength = 4
        Me.txtExitDeviceThruBoltMaterial.Name = "txtExitDeviceThruBoltMaterial"
        Me.txtExitDeviceThruBoltMaterial.Size = New System.Drawing.Size(40, 22)
        Me.txtExitDeviceThruBoltMaterial.TabIndex = 79
        Me.txtExitDeviceThruBoltMaterial.Text = "10"
        '
        'txtExitDeviceThruBoltLabor
        '
        Me.txtExitDeviceThruBoltLabor.Enabled = False
        Me.txtExitDeviceThruBoltLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExitDeviceThruBoltLabor.Location = New System.Drawing.Point(46, 1)
        Me.txtExitDeviceThruBoltLabor.MaxLength = 4
        Me.txtExitDeviceThruBoltLabor.Name = "txtExitDeviceThruBoltLabor"
        Me.txtExitDeviceThruBoltLabor.Size = New System.Drawing.Size(40, 22)
        Me.txtExitDeviceThruBoltLabor.TabIndex = 80
        Me.txtExitDeviceThruBoltLabor.Text = "15"
        '
        'btnPHEdit
        '
        Me.btnPHEdit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPHEdit.ForeColor = System.Drawing.Color.Black
        Me.btnPHEdit.Location = New System.Drawing.Point(324, 247)
        Me.btnPHEdit.Name = "btnPHEdit"
        Me.btnPHEdit.Size = New System.Drawing.Size(16, 23)
        Me.btnPHEdit.TabIndex = 476
        Me.btnPHEdit.Tag = "PAIRHARDWARE"
        Me.btnPHEdit.Text = "."
        Me.btnPHEdit.UseVisualStyleBackColor = True
        '
        'pnlHWExitDeviceFinishes
        '
        Me.pnlHWExitDeviceFinishes.Controls.Add(Me.cmbExitDeviceCompliance)
        Me.pnlHWExitDeviceFinishes.Controls.Add(Me.exitCompl)
        Me.pnlHWExitDeviceFinishes.Location = New System.Drawing.Point(371, 122)
        Me.pnlHWExitDeviceFinishes.Name = "pnlHWExitDeviceFinishes"
        Me.pnlHWExitDeviceFinishes.Size = New System.Drawing.Size(225, 28)
        Me.pnlHWExitDeviceFinishes.TabIndex = 36
        '
        'cmbExitDeviceCompliance
        '
        Me.cmbExitDeviceCompliance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbExitDeviceCompliance.FormattingEnabled = True
        Me.cmbExitDeviceCompliance.Items.AddRange(New Object() {"Comp", "Non Comp"})
        Me.cmbExitDeviceCompliance.Location = New System.Drawing.Point(23, 2)
        Me.cmbExitDeviceCompliance.Name = "cmbExitDeviceCompliance"
        Me.cmbExitDeviceCompliance.Size = New System.Drawing.Size(89, 24)
        Me.cmbExitDeviceCompliance.TabIndex = 38
        '
        'exitCompl
        '
        Me.exitCompl.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitCompl.FormattingEnabled = True
        Me.exitCompl.Items.AddRange(New Object() {"Adj", "Replace"})
        Me.exitCompl.Location = New System.Drawing.Point(123, 2)
        Me.exitCompl.Name = "exitCompl"
        Me.exitCompl.Size = New System.Drawing.Size(80, 24)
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
        Me.lblExitDevice.Location = New System.Drawing.Point(4, 7)
        Me.lblExitDevice.Name = "lblExitDevice"
        Me.lblExitDevice.Size = New System.Drawing.Size(79, 16)
        Me.lblExitDevice.TabIndex = 214
        Me.lblExitDevice.Text = "Exit Device"
        '
        'hrdDevice
        '
        Me.hrdDevice.DisplayMember = "id"
        Me.hrdDevice.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hrdDevice.FormattingEnabled = True
        Me.hrdDevice.Location = New System.Drawing.Point(83, 4)
        Me.hrdDevice.Name = "hrdDevice"
        Me.hrdDevice.Size = New System.Drawing.Size(186, 24)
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
        Me.pnlExitDeviceAdjustment.Location = New System.Drawing.Point(757, 122)
        Me.pnlExitDeviceAdjustment.Name = "pnlExitDeviceAdjustment"
        Me.pnlExitDeviceAdjustment.Size = New System.Drawing.Size(196, 28)
        Me.pnlExitDeviceAdjustment.TabIndex = 40
        '
        'txtExitDeviceLaborCost
        '
        Me.txtExitDeviceLaborCost.Enabled = False
        Me.txtExitDeviceLaborCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExitDeviceLaborCost.Location = New System.Drawing.Point(144, 2)
        Me.txtExitDeviceLaborCost.MaxLength = 4
        Me.txtExitDeviceLaborCost.Name = "txtExitDeviceLaborCost"
        Me.txtExitDeviceLaborCost.Size = New System.Drawing.Size(49, 22)
        Me.txtExitDeviceLaborCost.TabIndex = 81
        '
        'cmbExitDeviceAdjustment
        '
        Me.cmbExitDeviceAdjustment.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbExitDeviceAdjustment.FormattingEnabled = True
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub
End Class
