<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CreateTypicalDoor
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    ''' <summary>
    ''' Declaring these fields WithEvents lets Handles clauses bind to them. Renaming a field means
    ''' renaming every Handles clause that uses it. Assigning a new control to a field moves its
    ''' Handles-based handlers to the new instance and detaches them from the old one.
    ''' </summary>
    Friend WithEvents btnClose As System.Windows.Forms.Button
    ''' <summary>
    ''' A GroupBox owns the controls placed inside it. They sit in GroupBox3.Controls, not in the
    ''' form's own Controls collection, so a loop over Me.Controls that does not recurse into child
    ''' containers never reaches them.
    ''' </summary>
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Text is always a String. With Option Strict Off, arithmetic on it converts implicitly at run
    ''' time, so text that is not a number, such as "abc", throws InvalidCastException at the point
    ''' of use rather than when it was typed.
    ''' </summary>
    Friend WithEvents hrdDrBtmLabor As System.Windows.Forms.TextBox
    Friend WithEvents hrdDrBtmCost As System.Windows.Forms.TextBox
    ''' <summary>
    ''' When nothing is chosen, SelectedIndex is -1 and SelectedItem is Nothing. Code that reads
    ''' SelectedItem.ToString() must test for that case first or it throws NullReferenceException.
    ''' </summary>
    Friend WithEvents hrdDoorBottom As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' By default a Label treats an ampersand in its Text as a mnemonic marker. The text "A&amp;B"
    ''' shows as "AB" with the B underlined unless UseMnemonic is set to False.
    ''' </summary>
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents hrdstopLabor As System.Windows.Forms.TextBox
    Friend WithEvents hrdstopCost As System.Windows.Forms.TextBox
    ''' <summary>
    ''' SelectedIndexChanged is raised whenever the selection changes, including when code assigns
    ''' SelectedIndex or SelectedItem. A handler bound to this event can therefore run while the
    ''' form is still being filled, not only after a user pick.
    ''' </summary>
    Friend WithEvents hrdStop As System.Windows.Forms.ComboBox
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents protectionLabor As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TextChanged is raised for assignments made in code as well as for typing. Setting Text
    ''' inside a TextChanged handler of another box that is linked back to this one can make the two
    ''' handlers call each other again and again.
    ''' </summary>
    Friend WithEvents protectionCost As System.Windows.Forms.TextBox
    ''' <summary>
    ''' If DropDownStyle is DropDown, the user can type text that matches no item. Text then holds
    ''' that typed value while SelectedIndex stays -1, so reading only SelectedItem can miss what is
    ''' shown.
    ''' </summary>
    Friend WithEvents hrdProtection As System.Windows.Forms.ComboBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents repairlockLabor As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Decimal.Parse and CDec read this text using the current culture. "1,5" means one and a half
    ''' where the comma is the decimal separator, but fifteen where the comma groups thousands.
    ''' </summary>
    Friend WithEvents repairlockCost As System.Windows.Forms.TextBox
    Friend WithEvents hrdRepairLock As System.Windows.Forms.ComboBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    ''' <summary>
    ''' FindStringExact returns the index of the first item whose text matches the whole string,
    ''' ignoring case, or -1 when there is no match. Assigning that -1 to SelectedIndex clears the
    ''' selection instead of throwing.
    ''' </summary>
    Friend WithEvents HrdThrubolts As System.Windows.Forms.ComboBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    ''' <summary>
    ''' Parsing this text into Double can bring in binary rounding: 0.1 plus 0.2 gives
    ''' 0.30000000000000004. Decimal keeps decimal fractions exact, so sums of typed amounts stay as
    ''' entered.
    ''' </summary>
    Friend WithEvents txtCloserLabor As System.Windows.Forms.TextBox
    Friend WithEvents txtCloserCost As System.Windows.Forms.TextBox
    Friend WithEvents hrdCloser As System.Windows.Forms.ComboBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents hingeLabor As System.Windows.Forms.TextBox
    Friend WithEvents txtHingeCost As System.Windows.Forms.TextBox
    Friend WithEvents HrdScrews As System.Windows.Forms.ComboBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents HrdSelfLatching As System.Windows.Forms.ComboBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents HrdSelfClose As System.Windows.Forms.ComboBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents HrdHinge As System.Windows.Forms.ComboBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    ''' <summary>
    ''' The type comes from the WizardBase namespace, not from System.Windows.Forms, so its members
    ''' and events are defined by that library.
    ''' </summary>
    Friend WithEvents FinishStep1 As WizardBase.FinishStep
    ''' <summary>
    ''' Items holds objects, not only strings. Each item is shown through its ToString result, or
    ''' through DisplayMember when that is set, so two different objects can look identical in the
    ''' list.
    ''' </summary>
    Friend WithEvents hingeCompl As System.Windows.Forms.ComboBox
    Friend WithEvents stopCompl As System.Windows.Forms.ComboBox
    Friend WithEvents protectionCompl As System.Windows.Forms.ComboBox
    Friend WithEvents lockCompl As System.Windows.Forms.ComboBox
    Friend WithEvents closerCompl As System.Windows.Forms.ComboBox
    Friend WithEvents drbtmCompl As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Click is raised by a mouse click, by Enter or Space while the button has focus, and by a
    ''' call to PerformClick. The handler cannot tell which of these started it.
    ''' </summary>
    Friend WithEvents btnHinge As System.Windows.Forms.Button
    Friend WithEvents btnDrBtm As System.Windows.Forms.Button
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents btnProtection As System.Windows.Forms.Button
    Friend WithEvents btnLock As System.Windows.Forms.Button
    Friend WithEvents btnCloser As System.Windows.Forms.Button
    ''' <summary>
    ''' PerformClick does nothing while the button is disabled or hidden, so code that triggers a
    ''' save this way is silently skipped whenever Enabled or Visible is False.
    ''' </summary>
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnPair As System.Windows.Forms.Button
    Friend WithEvents pairCompl As System.Windows.Forms.ComboBox
    Friend WithEvents hrdpairLabor As System.Windows.Forms.TextBox
    Friend WithEvents hrdpairCost As System.Windows.Forms.TextBox
    Friend WithEvents hrdPair As System.Windows.Forms.ComboBox
    Friend WithEvents lblPairHw As System.Windows.Forms.Label
    Friend WithEvents HrdULLabel As System.Windows.Forms.ComboBox
    Friend WithEvents lblExitDeviceULLabel As System.Windows.Forms.Label
    Friend WithEvents HrdPin As System.Windows.Forms.ComboBox
    Friend WithEvents lblFirepin As System.Windows.Forms.Label
    ''' <summary>
    ''' MaxLength limits only what the user types or pastes. Text assigned from code can be longer,
    ''' so a limit that storage needs must be checked separately.
    ''' </summary>
    Friend WithEvents HrdNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    ''' <summary>
    ''' With AutoSize True a Label widens on a single line to fit its text and does not wrap. Long
    ''' text can run past the edge of its container and be cut off there.
    ''' </summary>
    Friend WithEvents lblVesionMessage As System.Windows.Forms.Label
    ''' <summary>
    ''' A ToolTip is a component, not a control. It never appears in the form's Controls collection,
    ''' so code that walks Controls will not find it.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Like every control here, this label must be updated on the thread that created it. Setting
    ''' Text from a worker thread needs Invoke or BeginInvoke, or it can throw
    ''' InvalidOperationException.
    ''' </summary>
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents btnReports As System.Windows.Forms.Button
    Friend WithEvents btnTextLabel As System.Windows.Forms.Button
    Friend WithEvents btnChooseDoor As System.Windows.Forms.Button
    Friend WithEvents btnNextOpening As System.Windows.Forms.Button
    Friend WithEvents btnPrevOpening As System.Windows.Forms.Button
    ''' <summary>
    ''' Hiding a Panel hides every control inside it. A child's Visible then reads False even though
    ''' its own setting is still True, so code that tests a child's Visible sees the parent's state
    ''' too.
    ''' </summary>
    Friend WithEvents pnlHingeFinishes As System.Windows.Forms.Panel
    Friend WithEvents pnlLockFinishes As System.Windows.Forms.Panel
    Friend WithEvents pnlCloserFinishes As System.Windows.Forms.Panel
    Friend WithEvents pnlStopFinishes As System.Windows.Forms.Panel
    Friend WithEvents pnlProtectionFinishes As System.Windows.Forms.Panel
    Friend WithEvents pnlHWPairFinishes As System.Windows.Forms.Panel
    Friend WithEvents pnlDBFinishes As System.Windows.Forms.Panel
    ''' <summary>
    ''' Hiding this panel does not clear the controls inside it. Their Text and selections keep
    ''' their last values and can still be read and saved while nothing is shown.
    ''' </summary>
    Friend WithEvents pnlHingeCost As System.Windows.Forms.Panel
    Friend WithEvents pnlStopCost As System.Windows.Forms.Panel
    Friend WithEvents pnlHWProtectionCost As System.Windows.Forms.Panel
    Friend WithEvents pnlLockCost As System.Windows.Forms.Panel
    Friend WithEvents pnlCloserCost As System.Windows.Forms.Panel
    Friend WithEvents pnlHWDBCost As System.Windows.Forms.Panel
    ''' <summary>
    ''' Setting Enabled to False on a Panel disables all of its child controls. Turning it back on
    ''' restores each child to its own Enabled setting.
    ''' </summary>
    Friend WithEvents pnlHWPairCost As System.Windows.Forms.Panel
    Friend WithEvents lblDoorNo As System.Windows.Forms.Label
    Friend WithEvents btnMultipleProtection As System.Windows.Forms.Button
    Friend WithEvents btnMultiplePairHardware As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents lblHardwareAdjustments As System.Windows.Forms.Label
    Friend WithEvents pnlHingeAdjustment As System.Windows.Forms.Panel
    ''' <summary>
    ''' SelectionChangeCommitted is raised only when the user picks an item, not when code sets the
    ''' selection. Handlers that should ignore programmatic loading can use that event instead of
    ''' SelectedIndexChanged.
    ''' </summary>
    Friend WithEvents cmbHingeAdjustment As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' When focus leaves this box, the Validating event runs. Setting e.Cancel to True there keeps
    ''' focus in the box, which blocks moving to other controls until the text is accepted.
    ''' </summary>
    Friend WithEvents txtHingeAdjustment As System.Windows.Forms.TextBox
    Friend WithEvents pnlStopAdjustment As System.Windows.Forms.Panel
    Friend WithEvents cmbStopAdjustment As System.Windows.Forms.ComboBox
    Friend WithEvents txtStopAdjustment As System.Windows.Forms.TextBox
    Friend WithEvents pnlProtectionAdjustment As System.Windows.Forms.Panel
    Friend WithEvents cmbProtectionAdjustment As System.Windows.Forms.ComboBox
    Friend WithEvents txtProtectionAdjustment As System.Windows.Forms.TextBox
    Friend WithEvents pnlLockAdjustment As System.Windows.Forms.Panel
    Friend WithEvents cmbLockAdjustment As System.Windows.Forms.ComboBox
    Friend WithEvents txtLockAdjustment As System.Windows.Forms.TextBox
    Friend WithEvents pnlCloserAdjustment As System.Windows.Forms.Panel
    Friend WithEvents cmbCloserAdjustment As System.Windows.Forms.ComboBox
    Friend WithEvents txtCloserAdjustment As System.Windows.Forms.TextBox
    Friend WithEvents pnlDoorBottomAdjustment As System.Windows.Forms.Panel
    Friend WithEvents cmbDoorBottomAdjustment As System.Windows.Forms.ComboBox
    Friend WithEvents txtDoorBottomAdjustment As System.Windows.Forms.TextBox
    Friend WithEvents pnlPairHardwareAdjustment As System.Windows.Forms.Panel
    Friend WithEvents cmbPairHardwareAdjustment As System.Windows.Forms.ComboBox
    Friend WithEvents txtPairHardwareAdjustment As System.Windows.Forms.TextBox
    Friend WithEvents pnlIntegrityCost As System.Windows.Forms.Panel
    Friend WithEvents txtIntegrityLaborCost As System.Windows.Forms.TextBox
    Friend WithEvents txtIntegrityMaterialCost As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Controls.Find(name, True) searches child containers by each control's Name property. The
    ''' field name and Name usually match but can differ, and Find returns an empty array, not
    ''' Nothing, when no control has that name.
    ''' </summary>
    Friend WithEvents lblRow0 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblSealIntegrity As System.Windows.Forms.Label
    ''' <summary>
    ''' After Items.Clear nothing is selected, and SelectedItem is Nothing until an item is chosen
    ''' again.
    ''' </summary>
    Friend WithEvents cmbSealIntegrity As System.Windows.Forms.ComboBox
    Friend WithEvents cmbIntumescentSeal As System.Windows.Forms.ComboBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents pnlHwRow10IntegrityCost As System.Windows.Forms.Panel
    Friend WithEvents txtHss2000LaborCost As System.Windows.Forms.TextBox
    Friend WithEvents txtHss2000MaterialCost As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents pnlHwRow10 As System.Windows.Forms.Panel
    Friend WithEvents cmbHss2000 As System.Windows.Forms.ComboBox
    Friend WithEvents pnlHwRow10Integrity As System.Windows.Forms.Panel
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents pnlAuxHardware As System.Windows.Forms.Panel
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents cmbAuxHardwareCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents txtAuxHwMaterial As System.Windows.Forms.TextBox
    Friend WithEvents btnMissingScrews As System.Windows.Forms.Button
    Friend WithEvents cmbHingeCompliance As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPairHWCompliance As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDBCompliance As System.Windows.Forms.ComboBox
    Friend WithEvents cmbStopCompliance As System.Windows.Forms.ComboBox
    Friend WithEvents cmbProtectionCompliance As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLockCompliance As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCloserCompliance As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' PageSetupDialog.ShowDialog throws ArgumentException unless Document, PrinterSettings or
    ''' PageSettings has been set first.
    ''' </summary>
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents SupportInfo1 As SupportInfo
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtAuxHwLabor As System.Windows.Forms.TextBox
    Friend WithEvents pnlAuxHardwareCost As System.Windows.Forms.Panel
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents pnlFirePin As System.Windows.Forms.Panel
    Friend WithEvents pnlFirePinIntegrity As System.Windows.Forms.Panel
    Friend WithEvents cmbFirePinIntegrity As System.Windows.Forms.ComboBox
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents pnlFirePinCost As System.Windows.Forms.Panel
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ReadOnly TextBox blocks typing but still accepts Text set from code and still raises
    ''' TextChanged when that happens.
    ''' </summary>
    Friend WithEvents txtFirePinMaterialCost As System.Windows.Forms.TextBox
    Friend WithEvents txtFirePinLaborCost As System.Windows.Forms.TextBox
    Friend WithEvents txtHingeLaborCost As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtPairLaborCost As System.Windows.Forms.TextBox
    Friend WithEvents txtDBLaborCost As System.Windows.Forms.TextBox
    Friend WithEvents txtStopLaborCost As System.Windows.Forms.TextBox
    Friend WithEvents txtProtectionLaborCost As System.Windows.Forms.TextBox
    Friend WithEvents txtLockLaborCost As System.Windows.Forms.TextBox
    Friend WithEvents txtCloserLaborCost As System.Windows.Forms.TextBox
    Friend WithEvents txtThruBoltMaterial As System.Windows.Forms.TextBox
    Friend WithEvents txtThruBoltLabor As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents pnlThruBoltCost As System.Windows.Forms.Panel
    Friend WithEvents pnlHWExitDeviceFinishes As System.Windows.Forms.Panel
    Friend WithEvents cmbExitDeviceCompliance As System.Windows.Forms.ComboBox
    Friend WithEvents exitCompl As System.Windows.Forms.ComboBox
    Friend WithEvents pnlHwExitDevice As System.Windows.Forms.Panel
    Friend WithEvents lblExitDevice As System.Windows.Forms.Label
    Friend WithEvents hrdDevice As System.Windows.Forms.ComboBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents pnlExitDeviceAdjustment As System.Windows.Forms.Panel
    Friend WithEvents txtExitDeviceLaborCost As System.Windows.Forms.TextBox
    Friend WithEvents cmbExitDeviceAdjustment As System.Windows.Forms.ComboBox
    Friend WithEvents txtExitDeviceAdjustment As System.Windows.Forms.TextBox
    Friend WithEvents pnlHWExitDeviceCost As System.Windows.Forms.Panel
    ''' <summary>
    ''' Decimal.TryParse returns False and sets its result to 0 for text that does not parse. A bad
    ''' entry and a real 0 look the same unless the return value is checked.
    ''' </summary>
    Friend WithEvents hrddeviceCost As System.Windows.Forms.TextBox
    Friend WithEvents hrddeviceLabor As System.Windows.Forms.TextBox
    Friend WithEvents btnPHEdit As System.Windows.Forms.Button
    Friend WithEvents pnlExitDeviceThruBolt As System.Windows.Forms.Panel
    Friend WithEvents pnlExitDeviceThruBoltCost As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbExitDeviceThruBoltCost As System.Windows.Forms.ComboBox
    Friend WithEvents txtExitDeviceThruBoltMaterial As System.Windows.Forms.TextBox
    Friend WithEvents txtExitDeviceThruBoltLabor As System.Windows.Forms.TextBox
    Friend WithEvents btnProtectionEdit As System.Windows.Forms.Button
    Friend WithEvents btnSaveAsTypical As System.Windows.Forms.Button
    Friend WithEvents lblDoorCount As System.Windows.Forms.Label
    Friend WithEvents txtDesc As System.Windows.Forms.TextBox
    Friend WithEvents btnHardwareNotes As System.Windows.Forms.Button
    Friend WithEvents Label103 As System.Windows.Forms.Label
    ''' <summary>
    ''' CInt on this box's text rounds halves to the nearest even number, so "2.5" gives 2 and "3.5"
    ''' gives 4. Text that is not numeric throws InvalidCastException.
    ''' </summary>
    Friend WithEvents cmbDoorBottomQty As System.Windows.Forms.ComboBox
    Friend WithEvents cmbStopQty As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLockQty As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCloserQty As System.Windows.Forms.ComboBox
    Friend WithEvents pnlHingeQty As System.Windows.Forms.Panel
    ''' <summary>
    ''' SelectedIndex accepts only -1 up to Items.Count - 1. With three items, assigning 3 throws
    ''' ArgumentOutOfRangeException, so an index read from stored data must be checked against the
    ''' current list.
    ''' </summary>
    Friend WithEvents cmbHingeQty As System.Windows.Forms.ComboBox
    Friend WithEvents pnlProtectionLabelQty As System.Windows.Forms.Panel
    Friend WithEvents cmbProtectionLabelQty As System.Windows.Forms.ComboBox
    Friend WithEvents cmbExitDeviceQty As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The order in which Tab moves through fields follows each control's TabIndex within its
    ''' container, not the order the fields are declared here.
    ''' </summary>
    Friend WithEvents txtPhase As System.Windows.Forms.TextBox
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txtFacilityName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFacility As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents IntermediateStep1 As WizardBase.IntermediateStep
    Friend WithEvents txtDoor As System.Windows.Forms.TextBox
    Friend WithEvents txtFloor As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents pnlExcessiveUnercutQty As System.Windows.Forms.Panel
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents cmbExcessiveUndercutQty As System.Windows.Forms.ComboBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents drNotes As System.Windows.Forms.TextBox
    Friend WithEvents pnlSignageComp As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cmbSignageComp As System.Windows.Forms.ComboBox
    Friend WithEvents pnlSignageCost As System.Windows.Forms.Panel
    Friend WithEvents drSignageTotalCost As System.Windows.Forms.Label
    Friend WithEvents txtSignageMaterialCost As System.Windows.Forms.TextBox
    Friend WithEvents txtSignageLaborCost As System.Windows.Forms.TextBox
    Friend WithEvents pnlSignageDescription As System.Windows.Forms.Panel
    Friend WithEvents cmbSignageDescription As System.Windows.Forms.ComboBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents cmbSignage As System.Windows.Forms.ComboBox
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents pnlVisionLightQty As System.Windows.Forms.Panel
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents cmbVisionLightQty As System.Windows.Forms.ComboBox
    Friend WithEvents pnlDoorReplaceQty As System.Windows.Forms.Panel
    Friend WithEvents cmbDoorLeaf As System.Windows.Forms.ComboBox
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents btnDoorNotes As System.Windows.Forms.Button
    Friend WithEvents pnlDoorMaterial As System.Windows.Forms.Panel
    Friend WithEvents drMater As System.Windows.Forms.ComboBox
    Friend WithEvents btnDoorMaterial As System.Windows.Forms.Button
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents pnlDoorHeight As System.Windows.Forms.Panel
    ''' <summary>
    ''' Val reads only the leading number and ignores the rest, so Val("84 in") returns 84 and
    ''' Val("abc") returns 0. CInt on the same text throws.
    ''' </summary>
    Friend WithEvents cmbDoorHeight As System.Windows.Forms.ComboBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents pnlDoorHandling As System.Windows.Forms.Panel
    Friend WithEvents drHand As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents pnlDoorRow5Required As System.Windows.Forms.Panel
    Friend WithEvents lblDoorRow5Required As System.Windows.Forms.Label
    Friend WithEvents pnlDoorRow5 As System.Windows.Forms.Panel
    Friend WithEvents pnlDoorRow5GAP As System.Windows.Forms.Panel
    Friend WithEvents cmbExUnderCutSize As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents PnlDoorRow5Description As System.Windows.Forms.Panel
    Friend WithEvents lbldrbtmDescription As System.Windows.Forms.Label
    Friend WithEvents DoorbtmDescription As System.Windows.Forms.ComboBox
    Friend WithEvents pnlDoorRow5Cost As System.Windows.Forms.Panel
    ''' <summary>
    ''' A Panel clips the controls inside it. An auto-sized Label whose text outgrows the panel is
    ''' cut off at the panel's edge with no sign that text is hidden.
    ''' </summary>
    Friend WithEvents drBtmTotalCost As System.Windows.Forms.Label
    Friend WithEvents drBtmLaborCost As System.Windows.Forms.TextBox
    Friend WithEvents drBtmMaterialCost As System.Windows.Forms.TextBox
    Friend WithEvents pnlDoorRow4 As System.Windows.Forms.Panel
    Friend WithEvents btnExMargin As System.Windows.Forms.Button
    Friend WithEvents pnlDoorRow4GAP As System.Windows.Forms.Panel
    Friend WithEvents cmbExMarginSize As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents pnlDoorRow4Cost As System.Windows.Forms.Panel
    Friend WithEvents ExcMrgnTotalCost As System.Windows.Forms.Label
    Friend WithEvents ExcMrgnMaterialCost As System.Windows.Forms.TextBox
    Friend WithEvents ExcMrgnLaborCost As System.Windows.Forms.TextBox
    Friend WithEvents pnlDoorRow4Description As System.Windows.Forms.Panel
    Friend WithEvents lblExcmrgnDescription As System.Windows.Forms.Label
    Friend WithEvents ExcMrgndescription As System.Windows.Forms.ComboBox
    Friend WithEvents pnlDoorGlass As System.Windows.Forms.Panel
    Friend WithEvents cmbDoorMaterialType As System.Windows.Forms.ComboBox
    Friend WithEvents lblGlassLabel As System.Windows.Forms.Label
    Friend WithEvents lblGlasstype As System.Windows.Forms.Label
    Friend WithEvents pnlDoorPressure As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents drPressure As System.Windows.Forms.ComboBox
    Friend WithEvents pnlDoorLabelCondition As System.Windows.Forms.Panel
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents drRecert As System.Windows.Forms.ComboBox
    Friend WithEvents pnlVisionLightCost As System.Windows.Forms.Panel
    Friend WithEvents lblVisionLightCostTotal As System.Windows.Forms.Label
    Friend WithEvents drTxtMaterial As System.Windows.Forms.TextBox
    Friend WithEvents drTxtLabour As System.Windows.Forms.TextBox
    Friend WithEvents pnlDoorDamageCost As System.Windows.Forms.Panel
    Friend WithEvents drDmgTotalCost As System.Windows.Forms.Label
    Friend WithEvents drDmgMaterialCost As System.Windows.Forms.TextBox
    Friend WithEvents drDmgLaborCost As System.Windows.Forms.TextBox
    Friend WithEvents pnlDoorDamage As System.Windows.Forms.Panel
    Friend WithEvents DoorDmgDescription As System.Windows.Forms.ComboBox
    Friend WithEvents lblDoorDmgDescription As System.Windows.Forms.Label
    Friend WithEvents cmbDoorVisionCompliance As System.Windows.Forms.ComboBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    ''' <summary>
    ''' If Sorted is True, each added item goes into alphabetical position, so the index of an item
    ''' already in the list can shift. Indexes saved earlier can then point at a different item.
    ''' </summary>
    Friend WithEvents cmbDoorSize As System.Windows.Forms.ComboBox
    Friend WithEvents drCompl As System.Windows.Forms.ComboBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents drDamage As System.Windows.Forms.ComboBox
    Friend WithEvents drUndercut As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents drExcessive As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents drVision As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents drLabel As System.Windows.Forms.ComboBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnFrameNotes As System.Windows.Forms.Button
    Friend WithEvents pnlFrameLabelCondition As System.Windows.Forms.Panel
    Friend WithEvents lblframelabelcondition As System.Windows.Forms.Label
    Friend WithEvents frmRecert As System.Windows.Forms.ComboBox
    Friend WithEvents pnlFrameLabel As System.Windows.Forms.Panel
    Friend WithEvents lblframelabel As System.Windows.Forms.Label
    Friend WithEvents frmLabel As System.Windows.Forms.ComboBox
    Friend WithEvents pnlFrameMaterial As System.Windows.Forms.Panel
    Friend WithEvents frmMater As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnFrameMaterial As System.Windows.Forms.Button
    Friend WithEvents pnlDryWall As System.Windows.Forms.Panel
    Friend WithEvents frmPenetrationDescription As System.Windows.Forms.ComboBox
    Friend WithEvents pnlDryWallCost As System.Windows.Forms.Panel
    Friend WithEvents frmPenetrationlbl As System.Windows.Forms.Label
    Friend WithEvents txtDWLabor As System.Windows.Forms.TextBox
    Friend WithEvents txtDWMaterial As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents frmPenetrationDescriptionlbl As System.Windows.Forms.Label
    Friend WithEvents pnlExcessiveHoles As System.Windows.Forms.Panel
    Friend WithEvents pnlExcessiveHolesCost As System.Windows.Forms.Panel
    Friend WithEvents frmExcMaterial As System.Windows.Forms.Label
    Friend WithEvents frmExcLaborCost As System.Windows.Forms.TextBox
    Friend WithEvents frmExcLabor As System.Windows.Forms.Label
    Friend WithEvents frmExcMaterialCost As System.Windows.Forms.TextBox
    Friend WithEvents frmExcTotalCost As System.Windows.Forms.Label
    Friend WithEvents lblfrmHolesDescription As System.Windows.Forms.Label
    Friend WithEvents frmHolesDescription As System.Windows.Forms.ComboBox
    Friend WithEvents pnlSideLightMaterial As System.Windows.Forms.Panel
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents cmbSideLightMaterialType As System.Windows.Forms.ComboBox
    Friend WithEvents pnlFrameDamageCost As System.Windows.Forms.Panel
    Friend WithEvents frmDmgMaterial As System.Windows.Forms.Label
    Friend WithEvents frmDmgLabor As System.Windows.Forms.Label
    Friend WithEvents frmDamagedTotalCost As System.Windows.Forms.Label
    Friend WithEvents frmDmgMaterialCost As System.Windows.Forms.TextBox
    Friend WithEvents frmDmgLaborCost As System.Windows.Forms.TextBox
    Friend WithEvents pnlFrameDamage As System.Windows.Forms.Panel
    Friend WithEvents lblfrmDmgdescription As System.Windows.Forms.Label
    Friend WithEvents frmDmgDescription As System.Windows.Forms.ComboBox
    Friend WithEvents pnlCoordinatorCost As System.Windows.Forms.Panel
    Friend WithEvents txtCoordinatorLabor As System.Windows.Forms.TextBox
    Friend WithEvents txtCoordinatorMat As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents pnlCoordinatorCompl As System.Windows.Forms.Panel
    Friend WithEvents cmbCoordinatorCompl As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents pnlFrameSideLightRow As System.Windows.Forms.Panel
    Friend WithEvents lblSideLightRating As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents cmbSideLightComp As System.Windows.Forms.ComboBox
    Friend WithEvents pnlFrameTransomRow As System.Windows.Forms.Panel
    Friend WithEvents lblTransomRating As System.Windows.Forms.Label
    Friend WithEvents pnlTransomMaterial As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbTransomMaterialType As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cmbTransomComp As System.Windows.Forms.ComboBox
    Friend WithEvents pnlFrameCoordinator As System.Windows.Forms.Panel
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents cmbCoordinator As System.Windows.Forms.ComboBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    ''' <summary>
    ''' With Multiline True and AcceptsReturn False, pressing Enter here clicks the form's
    ''' AcceptButton, if one is set, instead of starting a new line; Ctrl+Enter still inserts one.
    ''' </summary>
    Friend WithEvents frmNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents pnlFrameCustom As System.Windows.Forms.Panel
    Friend WithEvents cmbCustomFrameExtension As System.Windows.Forms.ComboBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents frmSideLight As System.Windows.Forms.ComboBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents frmPenetration As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents frmHoles As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents frmDamage As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents frmTrans As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents frmType As System.Windows.Forms.ComboBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents StartStep1 As WizardBase.StartStep
    ''' <summary>
    ''' The wizard container and its start, intermediate and finish step fields are WizardBase
    ''' types, so how steps are ordered and changed is set by that library.
    ''' </summary>
    Friend WithEvents WizardControl1 As WizardBase.WizardControl

#Region " Class Variables "
    ''' <summary>
    ''' This private reference starts as Nothing. Only code inside this class can assign it, so it
    ''' must be set there before any of its members are called.
    ''' </summary>
    Private _ItemDA As dalItemDA
    ''' <summary>
    ''' An Integer field starts at 0, so a value of 0 cannot be told apart from one that was never
    ''' assigned.
    ''' </summary>
    Private test As Integer
    ''' <summary>
    ''' With no As clause this field is Object and starts as Nothing. Other forms can read and write
    ''' it directly. Every use is late-bound, so a wrong type shows up only at run time, not at
    ''' build time.
    ''' </summary>
    Public id
    ''' <summary>
    ''' Declared without a type, so it is Object and starts as Nothing. Comparisons and arithmetic
    ''' on it are late-bound.
    ''' </summary>
    Private closeStatus
    ''' <summary>
    ''' Declared As Object, so it starts as Nothing. Storing an Integer or other value type boxes
    ''' it, and comparing two such fields with Is compares the boxes, not the numbers.
    ''' </summary>
    Private dnoexist As Object
    ''' <summary>
    ''' A String field starts as Nothing, not as an empty string. Calling an instance method on it
    ''' before it is assigned throws NullReferenceException.
    ''' </summary>
    Private versionId As String
    ''' <summary>
    ''' Comparing date strings with &lt; or &gt; orders them by characters, not by calendar. "10/1"
    ''' sorts before "9/1", so dates must be parsed before they are ordered.
    ''' </summary>
    Private releasedDate As String
    ''' <summary>
    ''' Int16 holds -32768 to 32767. Assigning 40000 throws OverflowException instead of wrapping,
    ''' unless integer overflow checks are turned off.
    ''' </summary>
    Private revisionNumber As Int16
    ''' <summary>
    ''' DateTime is a value type, so this field is never Nothing. Until it is assigned it holds
    ''' DateTime.MinValue (January 1 of year 1). Code that tests it for "not set" must compare
    ''' against that value.
    ''' </summary>
    Private revisionDate As DateTime
    ''' <summary>
    ''' Each name in this statement takes its own As clause, so flag and newdoorflag are Object
    ''' while flag1 and flag2 are Integer. Changing one type does not change the others.
    ''' </summary>
    Public flag As Object, flag1 As Integer, flag2 As Integer, newdoorflag As Object
    ''' <summary>
    ''' Untyped Public field of type Object. It stays Nothing until something assigns it.
    ''' </summary>
    Public drMatDes
    ''' <summary>
    ''' Option Strict On requires an As clause on every field, so this declaration compiles only
    ''' with Option Strict Off. The field can hold a String at one moment and a number at the next.
    ''' </summary>
    Public frmMatDes
    ''' <summary>
    ''' Public and untyped, so any caller can store any kind of value here. Code that reads it must
    ''' cope with Nothing, because no value is set at declaration.
    ''' </summary>
    Public clearHardwareDescriptionsandFinishes
    ''' <summary>
    ''' Testing with Is Nothing tells a never-assigned field apart from one set to a value, because
    ''' nothing is stored here at declaration.
    ''' </summary>
    Public redirectfromwizardform As Object
    ''' <summary>
    ''' Untyped and therefore Object, starting as Nothing until something assigns it.
    ''' </summary>
    Private flagextdes
    ''' <summary>
    ''' A Boolean field starts as False and can never be Nothing.
    ''' </summary>
    Public formLoaded As Boolean
#End Region

End Class 'End of class
