Partial Public Class Survey_Detail_Form
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Survey_Detail_Form))
        Me.btnClose = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtFacility = New System.Windows.Forms.TextBox()
        Me.txtBldg = New System.Windows.Forms.TextBox()
        Me.txtFloor = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtDoor = New System.Windows.Forms.TextBox()
        Me.WizardControl1 = New WizardBase.WizardControl()
        Me.StartStep1 = New WizardBase.StartStep()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnFrameNotes = New System.Windows.Forms.Button()
        Me.pnlFrameLabelCondition = New System.Windows.Forms.Panel()
        Me.lblframelabelcondition = New System.Windows.Forms.Label()
        Me.frmRecert = New System.Windows.Forms.ComboBox()
        Me.pnlFrameLabel = New System.Windows.Forms.Panel()
        Me.lblframelabel = New System.Windows.Forms.Label()
        Me.frmLabel = New System.Windows.Forms.ComboBox()
        Me.pnlFrameMaterial = New System.Windows.Forms.Panel()
        Me.frmMater = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnFrameMaterial = New System.Windows.Forms.Button()
        Me.pnlDryWall = New System.Windows.Forms.Panel()
        Me.frmPenetrationDescription = New System.Windows.Forms.ComboBox()
        Me.pnlDryWallCost = New System.Windows.Forms.Panel()
        Me.frmPenetrationlbl = New System.Windows.Forms.Label()
        Me.txtDWLabor = New System.Windows.Forms.TextBox()
        Me.txtDWMaterial = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.frmPenetrationDescriptionlbl = New System.Windows.Forms.Label()
        Me.pnlExcessiveHoles = New System.Windows.Forms.Panel()
        Me.pnlExcessiveHolesCost = New System.Windows.Forms.Panel()
        Me.frmExcMaterial = New System.Windows.Forms.Label()
        Me.frmExcLaborCost = New System.Windows.Forms.TextBox()
        Me.frmExcLabor = New System.Windows.Forms.Label()
        Me.frmExcMaterialCost = New System.Windows.Forms.TextBox()
        Me.frmExcTotalCost = New System.Windows.Forms.Label()
        Me.lblfrmHolesDescription = New System.Windows.Forms.Label()
        Me.frmHolesDescription = New System.Windows.Forms.ComboBox()
        Me.pnlSideLightMaterial = New System.Windows.Forms.Panel()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.cmbSideLightMaterialType = New System.Windows.Forms.ComboBox()
        Me.pnlFrameDamageCost = New System.Windows.Forms.Panel()
        Me.frmDmgMaterial = New System.Windows.Forms.Label()
        Me.frmDmgLabor = New System.Windows.Forms.Label()
        Me.frmDamagedTotalCost = New System.Windows.Forms.Label()
        Me.frmDmgMaterialCost = New System.Windows.Forms.TextBox()
        Me.frmDmgLaborCost = New System.Windows.Forms.TextBox()
        Me.pnlFrameDamage = New System.Windows.Forms.Panel()
        Me.lblfrmDmgdescription = New System.Windows.Forms.Label()
        Me.frmDmgDescription = New System.Windows.Forms.ComboBox()
        Me.pnlCoordinatorCost = New System.Windows.Forms.Panel()
        Me.txtCoordinatorLabor = New System.Windows.Forms.TextBox()
        Me.txtCoordinatorMat = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.pnlCoordinatorCompl = New System.Windows.Forms.Panel()
        Me.cmbCoordinatorCompl = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.pnlFrameSideLightRow = New System.Windows.Forms.Panel()
        Me.lblSideLightRating = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.cmbSideLightComp = New System.Windows.Forms.ComboBox()
        Me.pnlFrameTransomRow = New System.Windows.Forms.Panel()
        Me.lblTransomRating = New System.Windows.Forms.Label()
        Me.pnlTransomMaterial = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbTransomMaterialType = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmbTransomComp = New System.Windows.Forms.ComboBox()
        Me.pnlFrameCoordinator = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.cmbCoordinator = New System.Windows.Forms.ComboBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.frmNotes = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.pnlFrameCustom = New System.Windows.Forms.Panel()
        Me.cmbCustomFrameExtension = New System.Windows.Forms.ComboBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.frmSideLight = New System.Windows.Forms.ComboBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.frmPenetration = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.frmHoles = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.frmDamage = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.frmTrans = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.frmType = New System.Windows.Forms.ComboBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.IntermediateStep1 = New WizardBase.IntermediateStep()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.pnlDoorMaterialLaborLabel = New System.Windows.Forms.Panel()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.btnExMargin = New System.Windows.Forms.Button()
        Me.pnlSignageComp = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmbSignageComp = New System.Windows.Forms.ComboBox()
        Me.pnlDoorRow4GAP = New System.Windows.Forms.Panel()
        Me.cmbExMarginSize = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.pnlSignageCost = New System.Windows.Forms.Panel()
        Me.drSignageTotalCost = New System.Windows.Forms.Label()
        Me.txtSignageMaterialCost = New System.Windows.Forms.TextBox()
        Me.txtSignageLaborCost = New System.Windows.Forms.TextBox()
        Me.pnlSignageDescription = New System.Windows.Forms.Panel()
        Me.cmbSignageDescription = New System.Windows.Forms.ComboBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.cmbSignage = New System.Windows.Forms.ComboBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.pnlExcessiveUnercutQty = New System.Windows.Forms.Panel()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.cmbExcessiveUndercutQty = New System.Windows.Forms.ComboBox()
        Me.pnlVisionLightQty = New System.Windows.Forms.Panel()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.cmbVisionLightQty = New System.Windows.Forms.ComboBox()
        Me.pnlDoorGlass = New System.Windows.Forms.Panel()
        Me.cmbDoorMaterialType = New System.Windows.Forms.ComboBox()
        Me.lblGlassLabel = New System.Windows.Forms.Label()
        Me.lblGlasstype = New System.Windows.Forms.Label()
        Me.pnlDoorReplaceQty = New System.Windows.Forms.Panel()
        Me.cmbDoorLeaf = New System.Windows.Forms.ComboBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.btnDoorNotes = New System.Windows.Forms.Button()
        Me.pnlDoorMaterial = New System.Windows.Forms.Panel()
        Me.drMater = New System.Windows.Forms.ComboBox()
        Me.btnDoorMaterial = New System.Windows.Forms.Button()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.pnlDoorHeight = New System.Windows.Forms.Panel()
        Me.cmbDoorHeight = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.pnlDoorHandling = New System.Windows.Forms.Panel()
        Me.drHand = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.pnlDoorRow5Required = New System.Windows.Forms.Panel()
        Me.lblDoorRow5Required = New System.Windows.Forms.Label()
        Me.pnlDoorRow4 = New System.Windows.Forms.Panel()
        Me.pnlDoorRow4Cost = New System.Windows.Forms.Panel()
        Me.ExcMrgnTotalCost = New System.Windows.Forms.Label()
        Me.ExcMrgnMaterialCost = New System.Windows.Forms.TextBox()
        Me.ExcMrgnLaborCost = New System.Windows.Forms.TextBox()
        Me.pnlDoorRow4Description = New System.Windows.Forms.Panel()
        Me.lblExcmrgnDescription = New System.Windows.Forms.Label()
        Me.ExcMrgndescription = New System.Windows.Forms.ComboBox()
        Me.pnlDoorPressure = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.drPressure = New System.Windows.Forms.ComboBox()
        Me.pnlDoorLabelCondition = New System.Windows.Forms.Panel()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.drRecert = New System.Windows.Forms.ComboBox()
        Me.pnlVisionLightCost = New System.Windows.Forms.Panel()
        Me.lblVisionLightCostTotal = New System.Windows.Forms.Label()
        Me.drTxtMaterial = New System.Windows.Forms.TextBox()
        Me.drTxtLabour = New System.Windows.Forms.TextBox()
        Me.pnlDoorDamageCost = New System.Windows.Forms.Panel()
        Me.drDmgTotalCost = New System.Windows.Forms.Label()
        Me.drDmgMaterialCost = New System.Windows.Forms.TextBox()
        Me.drDmgLaborCost = New System.Windows.Forms.TextBox()
        Me.pnlDoorDamage = New System.Windows.Forms.Panel()
        Me.DoorDmgDescription = New System.Windows.Forms.ComboBox()
        Me.lblDoorDmgDescription = New System.Windows.Forms.Label()
        Me.cmbDoorVisionCompliance = New System.Windows.Forms.ComboBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.cmbDoorSize = New System.Windows.Forms.ComboBox()
        Me.drCompl = New System.Windows.Forms.ComboBox()
        Me.drNotes = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.drDamage = New System.Windows.Forms.ComboBox()
        Me.drUndercut = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.drExcessive = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.drVision = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.drLabel = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.pnlDoorRow5 = New System.Windows.Forms.Panel()
        Me.pnlDoorRow5GAP = New System.Windows.Forms.Panel()
        Me.cmbExUnderCutSize = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.PnlDoorRow5Description = New System.Windows.Forms.Panel()
        Me.lbldrbtmDescription = New System.Windows.Forms.Label()
        Me.DoorbtmDescription = New System.Windows.Forms.ComboBox()
        Me.pnlDoorRow5Cost = New System.Windows.Forms.Panel()
        Me.drBtmTotalCost = New System.Windows.Forms.Label()
        Me.drBtmLaborCost = New System.Windows.Forms.TextBox()
        Me.drBtmMaterialCost = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.FinishStep1 = New WizardBase.FinishStep()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.cmbDoorBottomQty = New System.Windows.Forms.ComboBox()
        Me.cmbStopQty = New System.Windows.Forms.ComboBox()
        Me.cmbLockQty = New System.Windows.Forms.ComboBox()
        Me.cmbCloserQty = New System.Windows.Forms.ComboBox()
        Me.pnlHingeQty = New System.Windows.Forms.Panel()
        Me.cmbHingeQty = New System.Windows.Forms.ComboBox()
        Me.btnHardwareNotes = New System.Windows.Forms.Button()
        Me.btnProtectionEdit = New System.Windows.Forms.Button()
        Me.pnlExitDeviceThruBolt = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbExitDeviceThruBoltCost = New System.Windows.Forms.ComboBox()
        Me.pnlExitDeviceThruBoltCost = New System.Windows.Forms.Panel()
        Me.txtExitDeviceThruBoltMaterial = New System.Windows.Forms.TextBox()
        Me.txtExitDeviceThruBoltLabor = New System.Windows.Forms.TextBox()
        Me.btnPHEdit = New System.Windows.Forms.Button()
        Me.pnlProtectionLabelQty = New System.Windows.Forms.Panel()
        Me.cmbProtectionLabelQty = New System.Windows.Forms.ComboBox()
        Me.pnlHWExitDeviceFinishes = New System.Windows.Forms.Panel()
        Me.cmbExitDeviceCompliance = New System.Windows.Forms.ComboBox()
        Me.exitCompl = New System.Windows.Forms.ComboBox()
        Me.pnlHwExitDevice = New System.Windows.Forms.Panel()
        Me.lblExitDevice = New System.Windows.Forms.Label()
        Me.hrdDevice = New System.Windows.Forms.ComboBox()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.pnlExitDeviceAdjustment = New System.Windows.Forms.Panel()
        Me.txtExitDeviceLaborCost = New System.Windows.Forms.TextBox()
        Me.cmbExitDeviceAdjustment = New System.Windows.Forms.ComboBox()
        Me.txtExitDeviceAdjustment = New System.Windows.Forms.TextBox()
        Me.pnlHWExitDeviceCost = New System.Windows.Forms.Panel()
        Me.hrddeviceCost = New System.Windows.Forms.TextBox()
        Me.hrddeviceLabor = New System.Windows.Forms.TextBox()
        Me.cmbExitDeviceQty = New System.Windows.Forms.ComboBox()
        Me.pnlThruBoltCost = New System.Windows.Forms.Panel()
        Me.txtThruBoltMaterial = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtThruBoltLabor = New System.Windows.Forms.TextBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lblHardwareAdjustments = New System.Windows.Forms.Label()
        Me.pnlFirePin = New System.Windows.Forms.Panel()
        Me.pnlFirePinCost = New System.Windows.Forms.Panel()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.txtFirePinMaterialCost = New System.Windows.Forms.TextBox()
        Me.txtFirePinLaborCost = New System.Windows.Forms.TextBox()
        Me.pnlFirePinIntegrity = New System.Windows.Forms.Panel()
        Me.cmbFirePinIntegrity = New System.Windows.Forms.ComboBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.HrdPin = New System.Windows.Forms.ComboBox()
        Me.lblFirepin = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.btnMissingScrews = New System.Windows.Forms.Button()
        Me.pnlAuxHardware = New System.Windows.Forms.Panel()
        Me.pnlAuxHardwareCost = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.txtAuxHwMaterial = New System.Windows.Forms.TextBox()
        Me.txtAuxHwLabor = New System.Windows.Forms.TextBox()
        Me.cmbAuxHardwareCategory = New System.Windows.Forms.ComboBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.pnlHwRow10 = New System.Windows.Forms.Panel()
        Me.pnlHwRow10Integrity = New System.Windows.Forms.Panel()
        Me.cmbHss2000 = New System.Windows.Forms.ComboBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.cmbIntumescentSeal = New System.Windows.Forms.ComboBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.pnlHwRow10IntegrityCost = New System.Windows.Forms.Panel()
        Me.txtHss2000LaborCost = New System.Windows.Forms.TextBox()
        Me.txtHss2000MaterialCost = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.cmbSealIntegrity = New System.Windows.Forms.ComboBox()
        Me.lblSealIntegrity = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.pnlPairHardwareAdjustment = New System.Windows.Forms.Panel()
        Me.txtPairLaborCost = New System.Windows.Forms.TextBox()
        Me.cmbPairHardwareAdjustment = New System.Windows.Forms.ComboBox()
        Me.txtPairHardwareAdjustment = New System.Windows.Forms.TextBox()
        Me.pnlDoorBottomAdjustment = New System.Windows.Forms.Panel()
        Me.txtDBLaborCost = New System.Windows.Forms.TextBox()
        Me.cmbDoorBottomAdjustment = New System.Windows.Forms.ComboBox()
        Me.txtDoorBottomAdjustment = New System.Windows.Forms.TextBox()
        Me.pnlStopAdjustment = New System.Windows.Forms.Panel()
        Me.txtStopLaborCost = New System.Windows.Forms.TextBox()
        Me.cmbStopAdjustment = New System.Windows.Forms.ComboBox()
        Me.txtStopAdjustment = New System.Windows.Forms.TextBox()
        Me.pnlHWPairCost = New System.Windows.Forms.Panel()
        Me.hrdpairCost = New System.Windows.Forms.TextBox()
        Me.hrdpairLabor = New System.Windows.Forms.TextBox()
        Me.pnlProtectionAdjustment = New System.Windows.Forms.Panel()
        Me.txtProtectionLaborCost = New System.Windows.Forms.TextBox()
        Me.cmbProtectionAdjustment = New System.Windows.Forms.ComboBox()
        Me.txtProtectionAdjustment = New System.Windows.Forms.TextBox()
        Me.pnlHWPairFinishes = New System.Windows.Forms.Panel()
        Me.cmbPairHWCompliance = New System.Windows.Forms.ComboBox()
        Me.pairCompl = New System.Windows.Forms.ComboBox()
        Me.pnlLockAdjustment = New System.Windows.Forms.Panel()
        Me.txtLockLaborCost = New System.Windows.Forms.TextBox()
        Me.cmbLockAdjustment = New System.Windows.Forms.ComboBox()
        Me.txtLockAdjustment = New System.Windows.Forms.TextBox()
        Me.pnlCloserAdjustment = New System.Windows.Forms.Panel()
        Me.txtCloserLaborCost = New System.Windows.Forms.TextBox()
        Me.cmbCloserAdjustment = New System.Windows.Forms.ComboBox()
        Me.txtCloserAdjustment = New System.Windows.Forms.TextBox()
        Me.btnPair = New System.Windows.Forms.Button()
        Me.pnlHingeAdjustment = New System.Windows.Forms.Panel()
        Me.txtHingeLaborCost = New System.Windows.Forms.TextBox()
        Me.cmbHingeAdjustment = New System.Windows.Forms.ComboBox()
        Me.txtHingeAdjustment = New System.Windows.Forms.TextBox()
        Me.pnlIntegrityCost = New System.Windows.Forms.Panel()
        Me.txtIntegrityLaborCost = New System.Windows.Forms.TextBox()
        Me.txtIntegrityMaterialCost = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.hrdPair = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblPairHw = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.HrdULLabel = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblExitDeviceULLabel = New System.Windows.Forms.Label()
        Me.pnlHWDBCost = New System.Windows.Forms.Panel()
        Me.hrdDrBtmCost = New System.Windows.Forms.TextBox()
        Me.hrdDrBtmLabor = New System.Windows.Forms.TextBox()
        Me.pnlStopCost = New System.Windows.Forms.Panel()
        Me.hrdstopCost = New System.Windows.Forms.TextBox()
        Me.hrdstopLabor = New System.Windows.Forms.TextBox()
        Me.pnlHWProtectionCost = New System.Windows.Forms.Panel()
        Me.protectionCost = New System.Windows.Forms.TextBox()
        Me.protectionLabor = New System.Windows.Forms.TextBox()
        Me.pnlLockCost = New System.Windows.Forms.Panel()
        Me.repairlockCost = New System.Windows.Forms.TextBox()
        Me.repairlockLabor = New System.Windows.Forms.TextBox()
        Me.pnlCloserCost = New System.Windows.Forms.Panel()
        Me.txtCloserCost = New System.Windows.Forms.TextBox()
        Me.txtCloserLabor = New System.Windows.Forms.TextBox()
        Me.pnlHingeCost = New System.Windows.Forms.Panel()
        Me.txtHingeCost = New System.Windows.Forms.TextBox()
        Me.hingeLabor = New System.Windows.Forms.TextBox()
        Me.pnlDBFinishes = New System.Windows.Forms.Panel()
        Me.cmbDBCompliance = New System.Windows.Forms.ComboBox()
        Me.drbtmCompl = New System.Windows.Forms.ComboBox()
        Me.pnlStopFinishes = New System.Windows.Forms.Panel()
        Me.cmbStopCompliance = New System.Windows.Forms.ComboBox()
        Me.stopCompl = New System.Windows.Forms.ComboBox()
        Me.pnlProtectionFinishes = New System.Windows.Forms.Panel()
        Me.cmbProtectionCompliance = New System.Windows.Forms.ComboBox()
        Me.protectionCompl = New System.Windows.Forms.ComboBox()
        Me.pnlLockFinishes = New System.Windows.Forms.Panel()
        Me.cmbLockCompliance = New System.Windows.Forms.ComboBox()
        Me.lockCompl = New System.Windows.Forms.ComboBox()
        Me.pnlCloserFinishes = New System.Windows.Forms.Panel()
        Me.cmbCloserCompliance = New System.Windows.Forms.ComboBox()
        Me.closerCompl = New System.Windows.Forms.ComboBox()
        Me.pnlHingeFinishes = New System.Windows.Forms.Panel()
        Me.cmbHingeCompliance = New System.Windows.Forms.ComboBox()
        Me.hingeCompl = New System.Windows.Forms.ComboBox()
        Me.HrdNotes = New System.Windows.Forms.TextBox()
        Me.btnDrBtm = New System.Windows.Forms.Button()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.btnProtection = New System.Windows.Forms.Button()
        Me.btnLock = New System.Windows.Forms.Button()
        Me.btnCloser = New System.Windows.Forms.Button()
        Me.btnHinge = New System.Windows.Forms.Button()
        Me.hrdDoorBottom = New System.Windows.Forms.ComboBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.hrdStop = New System.Windows.Forms.ComboBox()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.hrdProtection = New System.Windows.Forms.ComboBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.hrdRepairLock = New System.Windows.Forms.ComboBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.HrdThrubolts = New System.Windows.Forms.ComboBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.hrdCloser = New System.Windows.Forms.ComboBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.HrdScrews = New System.Windows.Forms.ComboBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.HrdSelfLatching = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.HrdSelfClose = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.HrdHinge = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.lblVesionMessage = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnFind = New System.Windows.Forms.Button()
        Me.btnChooseDoor = New System.Windows.Forms.Button()
        Me.btnNextOpening = New System.Windows.Forms.Button()
        Me.btnPrevOpening = New System.Windows.Forms.Button()
        Me.lblDoorNo = New System.Windows.Forms.Label()
        Me.txtFacilityName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCompanyName = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.lblRow0 = New System.Windows.Forms.Label()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.btnSaveAsTypical = New System.Windows.Forms.Button()
        Me.lblDoorCount = New System.Windows.Forms.Label()
        Me.txtDesc = New System.Windows.Forms.TextBox()
        Me.btnPopUpForms = New System.Windows.Forms.Button()
        Me.txtWing = New System.Windows.Forms.TextBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.btnChangeDoor = New System.Windows.Forms.Button()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.txtPhase = New System.Windows.Forms.TextBox()
        Me.StartStep1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlFrameLabelCondition.SuspendLayout()
        Me.pnlFrameLabel.SuspendLayout()
        Me.pnlFrameMaterial.SuspendLayout()
        Me.pnlDryWall.SuspendLayout()
        Me.pnlDryWallCost.SuspendLayout()
        Me.pnlExcessiveHoles.SuspendLayout()
        Me.pnlExcessiveHolesCost.SuspendLayout()
        Me.pnlSideLightMaterial.SuspendLayout()
        Me.pnlFrameDamageCost.SuspendLayout()
        Me.pnlFrameDamage.SuspendLayout()
        Me.pnlCoordinatorCost.SuspendLayout()
        Me.pnlCoordinatorCompl.SuspendLayout()
        Me.pnlFrameSideLightRow.SuspendLayout()
        Me.pnlFrameTransomRow.SuspendLayout()
        Me.pnlTransomMaterial.SuspendLayout()
        Me.pnlFrameCoordinator.SuspendLayout()
        Me.pnlFrameCustom.SuspendLayout()
        Me.IntermediateStep1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pnlDoorMaterialLaborLabel.SuspendLayout()
        Me.pnlSignageComp.SuspendLayout()
        Me.pnlDoorRow4GAP.SuspendLayout()
        Me.pnlSignageCost.SuspendLayout()
        Me.pnlSignageDescription.SuspendLayout()
        Me.pnlExcessiveUnercutQty.SuspendLayout()
        Me.pnlVisionLightQty.SuspendLayout()
        Me.pnlDoorGlass.SuspendLayout()
        Me.pnlDoorReplaceQty.SuspendLayout()
        Me.pnlDoorMaterial.SuspendLayout()
        Me.pnlDoorHeight.SuspendLayout()
        Me.pnlDoorHandling.SuspendLayout()
        Me.pnlDoorRow5Required.SuspendLayout()
        Me.pnlDoorRow4.SuspendLayout()
        Me.pnlDoorRow4Cost.SuspendLayout()
        Me.pnlDoorRow4Description.SuspendLayout()
        Me.pnlDoorPressure.SuspendLayout()
        Me.pnlDoorLabelCondition.SuspendLayout()
        Me.pnlVisionLightCost.SuspendLayout()
        Me.pnlDoorDamageCost.SuspendLayout()
        Me.pnlDoorDamage.SuspendLayout()
        Me.pnlDoorRow5.SuspendLayout()
        Me.pnlDoorRow5GAP.SuspendLayout()
        Me.PnlDoorRow5Description.SuspendLayout()
        Me.pnlDoorRow5Cost.SuspendLayout()
        Me.FinishStep1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.pnlHingeQty.SuspendLayout()
        Me.pnlExitDeviceThruBolt.SuspendLayout()
        Me.pnlExitDeviceThruBoltCost.SuspendLayout()
        Me.pnlProtectionLabelQty.SuspendLayout()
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
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(254, 612)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(64, 23)
        Me.btnClose.TabIndex = 40
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(656, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 15)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Facility"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(184, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 15)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "Building"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(451, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 15)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "Floor"
        '
        'txtFacility
        '
        Me.txtFacility.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFacility.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFacility.Location = New System.Drawing.Point(711, 2)
        Me.txtFacility.Name = "txtFacility"
        Me.txtFacility.Size = New System.Drawing.Size(81, 22)
        Me.txtFacility.TabIndex = 2
        '
        'txtBldg
        '
        Me.txtBldg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBldg.Location = New System.Drawing.Point(245, 27)
        Me.txtBldg.Name = "txtBldg"
        Me.txtBldg.Size = New System.Drawing.Size(149, 22)
        Me.txtBldg.TabIndex = 3
        '
        'txtFloor
        '
        Me.txtFloor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFloor.Location = New System.Drawing.Point(494, 27)
        Me.txtFloor.Name = "txtFloor"
        Me.txtFloor.Size = New System.Drawing.Size(51, 22)
        Me.txtFloor.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(647, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 15)
        Me.Label5.TabIndex = 34
        Me.Label5.Text = "Opening"
        '
        'txtDoor
        '
        Me.txtDoor.Enabled = False
        Me.txtDoor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDoor.Location = New System.Drawing.Point(711, 30)
        Me.txtDoor.MaxLength = 10
        Me.txtDoor.Name = "txtDoor"
        Me.txtDoor.Size = New System.Drawing.Size(81, 22)
        Me.txtDoor.TabIndex = 5
        '
        'WizardControl1
        '
        Me.WizardControl1.BackButtonEnabled = True
        Me.WizardControl1.BackButtonVisible = True
        Me.WizardControl1.CancelButtonEnabled = True
        Me.WizardControl1.CancelButtonVisible = False
        Me.WizardControl1.FinishButtonText = "New Door"
        Me.WizardControl1.HelpButtonEnabled = True
        Me.WizardControl1.HelpButtonVisible = False
        Me.WizardControl1.Location = New System.Drawing.Point(3, 42)
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.NextButtonEnabled = True
        Me.WizardControl1.NextButtonVisible = True
        Me.WizardControl1.Size = New System.Drawing.Size(1010, 566)
        Me.WizardControl1.WizardSteps.Add(Me.StartStep1)
        Me.WizardControl1.WizardSteps.Add(Me.IntermediateStep1)
        Me.WizardControl1.WizardSteps.Add(Me.FinishStep1)
        '
        'StartStep1
        '
        Me.StartStep1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.StartStep1.BindingImage = CType(resources.GetObject("StartStep1.BindingImage"), System.Drawing.Image)
        Me.StartStep1.Controls.Add(Me.GroupBox1)
        Me.StartStep1.Icon = CType(resources.GetObject("StartStep1.Icon"), System.Drawing.Image)
        Me.StartStep1.Name = "StartStep1"
        Me.StartStep1.Subtitle = ""
        Me.StartStep1.SubtitleFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.StartStep1.Title = ""
        Me.StartStep1.TitleFont = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold)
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
        Me.GroupBox1.Location = New System.Drawing.Point(2, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1008, 548)
        Me.GroupBox1.TabIndex = 400
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "FRAME :"
        '
        'btnFrameNotes
        '
        Me.btnFrameNotes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFrameNotes.ForeColor = System.Drawing.Color.Black
        Me.btnFrameNotes.Location = New System.Drawing.Point(122, 389)
        Me.btnFrameNotes.Name = "btnFrameNotes"
        Me.btnFrameNotes.Size = New System.Drawing.Size(70, 23)
        Me.btnFrameNotes.TabIndex = 145
        Me.btnFrameNotes.Text = "Notes"
        Me.btnFrameNotes.UseVisualStyleBackColor = True
        '
        'pnlFrameLabelCondition
        '
        Me.pnlFrameLabelCondition.Controls.Add(Me.lblframelabelcondition)
        Me.pnlFrameLabelCondition.Controls.Add(Me.frmRecert)
        Me.pnlFrameLabelCondition.Location = New System.Drawing.Point(883, 14)
        Me.pnlFrameLabelCondition.Name = "pnlFrameLabelCondition"
        Me.pnlFrameLabelCondition.Size = New System.Drawing.Size(118, 48)
        Me.pnlFrameLabelCondition.TabIndex = 13
        '
        'lblframelabelcondition
        '
        Me.lblframelabelcondition.AutoSize = True
        Me.lblframelabelcondition.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblframelabelcondition.ForeColor = System.Drawing.Color.Black
        Me.lblframelabelcondition.Location = New System.Drawing.Point(4, 3)
        Me.lblframelabelcondition.Name = "lblframelabelcondition"
        Me.lblframelabelcondition.Size = New System.Drawing.Size(109, 16)
        Me.lblframelabelcondition.TabIndex = 116
        Me.lblframelabelcondition.Text = "Label Condition"
        '
        'frmRecert
        '
        Me.frmRecert.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmRecert.FormattingEnabled = True
        Me.frmRecert.Location = New System.Drawing.Point(7, 20)
        Me.frmRecert.Name = "frmRecert"
        Me.frmRecert.Size = New System.Drawing.Size(89, 24)
        Me.frmRecert.TabIndex = 13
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
        'lblframelabel
        '
        Me.lblframelabel.AutoSize = True
        Me.lblframelabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblframelabel.ForeColor = System.Drawing.Color.Black
        Me.lblframelabel.Location = New System.Drawing.Point(2, 5)
        Me.lblframelabel.Name = "lblframelabel"
        Me.lblframelabel.Size = New System.Drawing.Size(44, 16)
        Me.lblframelabel.TabIndex = 4
        Me.lblframelabel.Text = "Label"
        '
        'frmLabel
        '
        Me.frmLabel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmLabel.FormattingEnabled = True
        Me.frmLabel.Location = New System.Drawing.Point(4, 22)
        Me.frmLabel.Name = "frmLabel"
        Me.frmLabel.Size = New System.Drawing.Size(49, 24)
        Me.frmLabel.TabIndex = 12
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
        'frmMater
        '
        Me.frmMater.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmMater.FormattingEnabled = True
        Me.frmMater.Location = New System.Drawing.Point(8, 21)
        Me.frmMater.Name = "frmMater"
        Me.frmMater.Size = New System.Drawing.Size(103, 24)
        Me.frmMater.TabIndex = 10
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
        'pnlDryWall
        '
        Me.pnlDryWall.Controls.Add(Me.frmPenetrationDescription)
        Me.pnlDryWall.Controls.Add(Me.pnlDryWallCost)
        Me.pnlDryWall.Controls.Add(Me.frmPenetrationDescriptionlbl)
        Me.pnlDryWall.Location = New System.Drawing.Point(326, 285)
        Me.pnlDryWall.Name = "pnlDryWall"
        Me.pnlDryWall.Size = New System.Drawing.Size(397, 46)
        Me.pnlDryWall.TabIndex = 29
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
        'txtDWLabor
        '
        Me.txtDWLabor.Enabled = False
        Me.txtDWLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDWLabor.Location = New System.Drawing.Point(157, 10)
        Me.txtDWLabor.Name = "txtDWLabor"
        Me.txtDWLabor.Size = New System.Drawing.Size(48, 22)
        Me.txtDWLabor.TabIndex = 31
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
        'pnlExcessiveHoles
        '
        Me.pnlExcessiveHoles.Controls.Add(Me.pnlExcessiveHolesCost)
        Me.pnlExcessiveHoles.Controls.Add(Me.lblfrmHolesDescription)
        Me.pnlExcessiveHoles.Controls.Add(Me.frmHolesDescription)
        Me.pnlExcessiveHoles.Location = New System.Drawing.Point(288, 216)
        Me.pnlExcessiveHoles.Name = "pnlExcessiveHoles"
        Me.pnlExcessiveHoles.Size = New System.Drawing.Size(681, 36)
        Me.pnlExcessiveHoles.TabIndex = 25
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
        Me.pnlExcessiveHolesCost.Size = New System.Drawing.Size(452, 33)
        Me.pnlExcessiveHolesCost.TabIndex = 26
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
        'frmExcLaborCost
        '
        Me.frmExcLaborCost.Enabled = False
        Me.frmExcLaborCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmExcLaborCost.Location = New System.Drawing.Point(233, 4)
        Me.frmExcLaborCost.Name = "frmExcLaborCost"
        Me.frmExcLaborCost.Size = New System.Drawing.Size(70, 22)
        Me.frmExcLaborCost.TabIndex = 27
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
        'frmExcMaterialCost
        '
        Me.frmExcMaterialCost.Enabled = False
        Me.frmExcMaterialCost.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmExcMaterialCost.Location = New System.Drawing.Point(100, 4)
        Me.frmExcMaterialCost.Name = "frmExcMaterialCost"
        Me.frmExcMaterialCost.Size = New System.Drawing.Size(70, 22)
        Me.frmExcMaterialCost.TabIndex = 26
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
        'frmHolesDescription
        '
        Me.frmHolesDescription.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmHolesDescription.FormattingEnabled = True
        Me.frmHolesDescription.Location = New System.Drawing.Point(107, 5)
        Me.frmHolesDescription.Name = "frmHolesDescription"
        Me.frmHolesDescription.Size = New System.Drawing.Size(103, 24)
        Me.frmHolesDescription.TabIndex = 25
        '
        'pnlSideLightMaterial
        '
        Me.pnlSideLightMaterial.Controls.Add(Me.Label97)
        Me.pnlSideLightMaterial.Controls.Add(Me.cmbSideLightMaterialType)
        Me.pnlSideLightMaterial.Location = New System.Drawing.Point(500, 121)
        Me.pnlSideLightMaterial.Name = "pnlSideLightMaterial"
        Me.pnlSideLightMaterial.Size = New System.Drawing.Size(199, 33)
        Me.pnlSideLightMaterial.TabIndex = 19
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
        'cmbSideLightMaterialType
        '
        Me.cmbSideLightMaterialType.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSideLightMaterialType.FormattingEnabled = True
        Me.cmbSideLightMaterialType.Location = New System.Drawing.Point(101, 5)
        Me.cmbSideLightMaterialType.Name = "cmbSideLightMaterialType"
        Me.cmbSideLightMaterialType.Size = New System.Drawing.Size(88, 24)
        Me.cmbSideLightMaterialType.TabIndex = 19
        '
        'pnlFrameDamageCost
        '
        Me.pnlFrameDamageCost.Controls.Add(Me.frmDmgMaterial)
        Me.pnlFrameDamageCost.Controls.Add(Me.frmDmgLabor)
        Me.pnlFrameDamageCost.Controls.Add(Me.frmDamagedTotalCost)
        Me.pnlFrameDamageCost.Controls.Add(Me.frmDmgMaterialCost)
        Me.pnlFrameDamageCost.Controls.Add(Me.frmDmgLaborCost)
        Me.pnlFrameDamageCost.Location = New System.Drawing.Point(502, 169)
        Me.pnlFrameDamageCost.Name = "pnlFrameDamageCost"
        Me.pnlFrameDamageCost.Size = New System.Drawing.Size(459, 33)
        Me.pnlFrameDamageCost.TabIndex = 22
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
        'frmDmgLabor
        '
        Me.frmDmgLabor.AutoSize = True
        Me.frmDmgLabor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmDmgLabor.ForeColor = System.Drawing.Color.Black
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
