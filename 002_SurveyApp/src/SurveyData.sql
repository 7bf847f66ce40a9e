-- SurveyData desktop database (SQLite stand-in for the Access .mdb): tables, saved queries as views, seed rows.
BEGIN;
CREATE TABLE tblAdjustment(id INTEGER PRIMARY KEY AUTOINCREMENT,Type INT,AssosiacId TEXT COLLATE NOCASE,
Description TEXT COLLATE NOCASE,LaborCost DECIMAL,Cost DECIMAL);
CREATE TABLE tblAuxHardware(ID INTEGER PRIMARY KEY AUTOINCREMENT,AssosiacId TEXT COLLATE NOCASE,
Description TEXT COLLATE NOCASE,Cost DECIMAL,Labor DECIMAL);
CREATE TABLE tblCompliantFacilityRecords(Line TEXT COLLATE NOCASE,Door TEXT COLLATE NOCASE);
CREATE TABLE tblCoordinatorCost(id INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,
AssosiacId TEXT COLLATE NOCASE,MaterialCost DECIMAL,LaborCost DECIMAL);
CREATE TABLE tblDamageCost(DamageCostId INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,
LaborCost DECIMAL,MaterialCost DECIMAL,AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblDBPath(Id INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,Path TEXT COLLATE NOCASE);
CREATE TABLE tblDoor(DoorId INTEGER PRIMARY KEY AUTOINCREMENT,FacilityId INT,drW TEXT COLLATE NOCASE,
drH TEXT COLLATE NOCASE,drMaterial TEXT COLLATE NOCASE,drHandling TEXT COLLATE NOCASE,drLabel TEXT COLLATE NOCASE,
drRecert TEXT COLLATE NOCASE,drSmokeLabel BIT,drPressureLabel TEXT COLLATE NOCASE,drVisionLight TEXT COLLATE NOCASE,
drVisionCompl TEXT COLLATE NOCASE,drVisionMaterial TEXT COLLATE NOCASE,drVisionLabor TEXT COLLATE NOCASE,
drVisionWireGlass BIT,drVisionGlassCut BIT,drExMargin TEXT COLLATE NOCASE,drExMarginSize TEXT COLLATE NOCASE,
drExMarginDescr TEXT COLLATE NOCASE,drExMarginMaterial TEXT COLLATE NOCASE,drExMarginLabor TEXT COLLATE NOCASE,
drExUnderCut TEXT COLLATE NOCASE,drExUnderCutSizeUnder TEXT COLLATE NOCASE,drExUnderCutBottom TEXT COLLATE NOCASE,
drExUnderCutSizeBottom TEXT COLLATE NOCASE,drExUnderCutOther TEXT COLLATE NOCASE,drExUnderCutDescr TEXT COLLATE NOCASE,
drExUnderCutMaterial TEXT COLLATE NOCASE,drExUnderCutLabor TEXT COLLATE NOCASE,drDamageDescr TEXT COLLATE NOCASE,
drDamageMaterial TEXT COLLATE NOCASE,drDamageLabor TEXT COLLATE NOCASE,drNotes TEXT COLLATE NOCASE,
drDamageItem TEXT COLLATE NOCASE,drMaterialType TEXT COLLATE NOCASE,drVisionCompliance TEXT COLLATE NOCASE,
drReplaceLeafQty INT,drVisionLightQty INT,drExcessiveUndercutQty INT,drSignage BIT,drSignageComp TEXT COLLATE NOCASE,
drSignageDescr TEXT COLLATE NOCASE);
CREATE TABLE tblDoorBottomCost(ID INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,LaborCost DECIMAL,
MaterialCost DECIMAL,AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblDoorConstants(ID INTEGER PRIMARY KEY AUTOINCREMENT,OverSizeCostFactor DECIMAL,StdCost1 DECIMAL,
StdCost2 DECIMAL,StdHeight1 TEXT COLLATE NOCASE,StdHeight2 TEXT COLLATE NOCASE,StdWidth1 TEXT COLLATE NOCASE,
StdWidth2 TEXT COLLATE NOCASE);
CREATE TABLE tblDoorDamageCost(ID INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,LaborCost DECIMAL,
MaterialCost DECIMAL,AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblDoorExcessiveMarginSize(id INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,
AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblDoorExcessiveUnderCutSize(id INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,
AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblDoorHandling(id INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,
AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblDoorHeight(id INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,
AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblDoorLabel(id INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,
AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblDoorMaterial(id INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,LaborCost DECIMAL,
MaterialCost DECIMAL,AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblDoorMaterialType(id INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,
AssosiacId TEXT COLLATE NOCASE,LaborCost DECIMAL,MaterialCost DECIMAL);
CREATE TABLE tblDoorSignage(id INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,LaborCost DECIMAL,
MaterialCost DECIMAL,AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblDoorSize(id INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,
AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblDoorVisionCost(ID INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,LaborCost DECIMAL,
MaterialCost DECIMAL,AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblDrywallCost(DrywallCostID INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,
LaborCost DECIMAL,MaterialCost DECIMAL,AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblExcessiveCost(ExcessiveCostID INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,
LaborCost DECIMAL,MaterialCost DECIMAL,AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblExcessiveMarginCost(ID INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,
LaborCost DECIMAL,MaterialCost DECIMAL,AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblExcessiveMarginPosition(PositionId INTEGER PRIMARY KEY AUTOINCREMENT,AssosiacId TEXT COLLATE NOCASE,
FacilityId INT,Position1 BIT,Position2 BIT,Position3 BIT,Position4 BIT,Position5 BIT,Position6 BIT,Position7 BIT,
Position8 BIT,Position9 BIT,Position10 BIT,Position11 BIT,Position12 BIT);
CREATE TABLE tblFacility(FacilityId INTEGER PRIMARY KEY AUTOINCREMENT,PhaseId INT,Facility TEXT COLLATE NOCASE,Door INT,
Line INT,DoorName TEXT COLLATE NOCASE,CompanyName TEXT COLLATE NOCASE,FacilityName TEXT COLLATE NOCASE,
BuildingName TEXT COLLATE NOCASE,Building TEXT COLLATE NOCASE,Floor TEXT COLLATE NOCASE,DoorAlpha TEXT COLLATE NOCASE,
CreatedDate DATETIME,Wing TEXT COLLATE NOCASE,AssosiacId TEXT COLLATE NOCASE,LPID TEXT COLLATE NOCASE,UserId INT,
FirstName TEXT COLLATE NOCASE,LastName TEXT COLLATE NOCASE);
CREATE TABLE tblFacilityInfo(Id INTEGER PRIMARY KEY AUTOINCREMENT,FacilityName TEXT COLLATE NOCASE,
CompanyName TEXT COLLATE NOCASE,FacilityCode TEXT COLLATE NOCASE,CreatedDate DATETIME,ContactName TEXT COLLATE NOCASE,
State TEXT COLLATE NOCASE,SupportPhone TEXT COLLATE NOCASE,Email TEXT COLLATE NOCASE,AssosiacId TEXT COLLATE NOCASE,
Address TEXT COLLATE NOCASE,City TEXT COLLATE NOCASE,Zip TEXT COLLATE NOCASE,Fax TEXT COLLATE NOCASE,
BusinessPhone TEXT COLLATE NOCASE,Web TEXT COLLATE NOCASE,Pager TEXT COLLATE NOCASE);
CREATE TABLE tblFacilityReport(Id INTEGER PRIMARY KEY AUTOINCREMENT,Cost DECIMAL,drRecert TEXT COLLATE NOCASE,
Facility TEXT COLLATE NOCASE,Door TEXT COLLATE NOCASE,Building TEXT COLLATE NOCASE,Floor TEXT COLLATE NOCASE,Line INT,
LPID TEXT COLLATE NOCASE,CreatedDate DATETIME,drW TEXT COLLATE NOCASE,drH TEXT COLLATE NOCASE,
drVisionCompl TEXT COLLATE NOCASE,drExMargin TEXT COLLATE NOCASE,drExMarginDescr TEXT COLLATE NOCASE,
drExMarginSize TEXT COLLATE NOCASE,drExUnderCut TEXT COLLATE NOCASE,drExUnderCutBottom BIT,
drExUnderCutDescr TEXT COLLATE NOCASE,drDamageDescr TEXT COLLATE NOCASE,drNotes TEXT COLLATE NOCASE,
drMaterial TEXT COLLATE NOCASE,drDamageItem TEXT COLLATE NOCASE,frmDescription TEXT COLLATE NOCASE,
frmLabel TEXT COLLATE NOCASE,frmTransomLabel BIT,frmDamage TEXT COLLATE NOCASE,frmDamageDescr TEXT COLLATE NOCASE,
frmExtHoles BIT,frmExtHolesDescr TEXT COLLATE NOCASE,frmADA BIT,frmDW TEXT COLLATE NOCASE,
frmDWExtDescr TEXT COLLATE NOCASE,frmType TEXT COLLATE NOCASE,frmNotes TEXT COLLATE NOCASE,
frmDWDescr TEXT COLLATE NOCASE,hwHingeCompl TEXT COLLATE NOCASE,hwHingeAdj TEXT COLLATE NOCASE,
hwCloserCompl TEXT COLLATE NOCASE,hwCloserAdj TEXT COLLATE NOCASE,hwLocksCompl TEXT COLLATE NOCASE,
hwLocksAdj TEXT COLLATE NOCASE,hwProtectionCompl TEXT COLLATE NOCASE,hwProtectionAdj TEXT COLLATE NOCASE,
hwStopsCompl TEXT COLLATE NOCASE,hwStopsAdj TEXT COLLATE NOCASE,hwDrBottomCompl TEXT COLLATE NOCASE,
hwDrBottomAdj TEXT COLLATE NOCASE,hwPairHWCompl TEXT COLLATE NOCASE,hwPairHWAdj TEXT COLLATE NOCASE,
hwExitDeviceCompl TEXT COLLATE NOCASE,hwExitDeviceAdj TEXT COLLATE NOCASE,hwSealCompl TEXT COLLATE NOCASE,
hwSealAdj TEXT COLLATE NOCASE,hwNotes TEXT COLLATE NOCASE,hwAdj TEXT COLLATE NOCASE,hwAdjCost TEXT COLLATE NOCASE,
CompanyName TEXT COLLATE NOCASE,frmRecert TEXT COLLATE NOCASE,drVisionCompliance TEXT COLLATE NOCASE,
drPressureLabel TEXT COLLATE NOCASE,hwHingeCompliance TEXT COLLATE NOCASE,hwCloserCompliance TEXT COLLATE NOCASE,
hwLockCompliance TEXT COLLATE NOCASE,hwProtectionCompliance TEXT COLLATE NOCASE,hwStopCompliance TEXT COLLATE NOCASE,
hwDoorBottomCompliance TEXT COLLATE NOCASE,hwPairHardwareCompliance TEXT COLLATE NOCASE,
hwExitDeviceCompliance TEXT COLLATE NOCASE,hwIntumescentMiss TEXT COLLATE NOCASE,hwIntumescentSeal TEXT COLLATE NOCASE,
hwThruBolt TEXT COLLATE NOCASE,hwULLabel TEXT COLLATE NOCASE,frmCoordinator BIT,hwSelfClosing TEXT COLLATE NOCASE,
hwSelfLatching TEXT COLLATE NOCASE,hwMissingScrews TEXT COLLATE NOCASE,hwFirePin TEXT COLLATE NOCASE,
hwAuxHardwareCompliance TEXT COLLATE NOCASE,frmTransomCompl TEXT COLLATE NOCASE,frmSideLightCompl TEXT COLLATE NOCASE,
drLabel TEXT COLLATE NOCASE,hwFirePinIntegrity TEXT COLLATE NOCASE,hwHingeType TEXT COLLATE NOCASE,
hwCloserType TEXT COLLATE NOCASE,hwLockType TEXT COLLATE NOCASE,hwExitDeviceType TEXT COLLATE NOCASE,
hwStopType TEXT COLLATE NOCASE,hwDoorBottomType TEXT COLLATE NOCASE,hwPairHardwareType TEXT COLLATE NOCASE,
hwProtectionType TEXT COLLATE NOCASE,UserId INT,FirstName TEXT COLLATE NOCASE,LastName TEXT COLLATE NOCASE,
Wing TEXT COLLATE NOCASE,drExUnderCutSizeUnder TEXT COLLATE NOCASE,hwMissingScrewCloser TEXT COLLATE NOCASE,
hwMissingScrewDoorBottom TEXT COLLATE NOCASE,hwMissingScrewHinge TEXT COLLATE NOCASE,
hwMissingScrewLock TEXT COLLATE NOCASE,hwMissingScrewProtection TEXT COLLATE NOCASE,
hwMissingScrewSmokeSeal TEXT COLLATE NOCASE,hwMissingScrewAstragal TEXT COLLATE NOCASE,
hwMissingScrewThreshold TEXT COLLATE NOCASE,frmCoordinatorCompl TEXT COLLATE NOCASE,
drReplaceLeafQty TEXT COLLATE NOCASE,hwHingeQty TEXT COLLATE NOCASE,hwExitDeviceQty TEXT COLLATE NOCASE,
hwCloserQty TEXT COLLATE NOCASE,hwLockQty TEXT COLLATE NOCASE,hwStopQty TEXT COLLATE NOCASE,
hwDoorBottomQty TEXT COLLATE NOCASE,protection_label_qty TEXT COLLATE NOCASE,drVisionLightQty TEXT COLLATE NOCASE,
drExcessiveUndercutQty TEXT COLLATE NOCASE,Position1 BIT,Position2 BIT,Position3 BIT,Position4 BIT,Position5 BIT,
Position6 BIT,Position7 BIT,Position8 BIT,Position9 BIT,Position10 BIT,Position11 BIT,Position12 BIT,
drHandling TEXT COLLATE NOCASE,drExcessiveMarginPosition TEXT COLLATE NOCASE,FacilityName TEXT COLLATE NOCASE,
drSignage BIT,drSignageComp TEXT COLLATE NOCASE,drSignageDescr TEXT COLLATE NOCASE);
CREATE TABLE tblFinishes(FinishesId INTEGER PRIMARY KEY AUTOINCREMENT,finishesType INT,
finishesDescr TEXT COLLATE NOCASE,AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblFirepinMaterial(Id INTEGER PRIMARY KEY AUTOINCREMENT,MaterialCost DECIMAL,LaborCost DECIMAL,
Name TEXT COLLATE NOCASE);
CREATE TABLE tblFrame(FrameId INTEGER PRIMARY KEY AUTOINCREMENT,FacilityId INT,frmType TEXT COLLATE NOCASE,
frmMaterials TEXT COLLATE NOCASE,frmLabel TEXT COLLATE NOCASE,frmRecert TEXT COLLATE NOCASE,frmTransom BIT,
frmTransomW TEXT COLLATE NOCASE,frmTransomH TEXT COLLATE NOCASE,frmTransomWireGlass TEXT COLLATE NOCASE,
frmTransomLabel BIT,frmSideLight BIT,frmSideLightW TEXT COLLATE NOCASE,frmSideLightH TEXT COLLATE NOCASE,
frmSideLightWireGlass TEXT COLLATE NOCASE,frmSideLightLabel BIT,frmDamage TEXT COLLATE NOCASE,
frmDamageDescr TEXT COLLATE NOCASE,frmDamageMaterial TEXT COLLATE NOCASE,frmDamageLabor TEXT COLLATE NOCASE,
frmExtHoles BIT,frmExtHolesDescr TEXT COLLATE NOCASE,frmExHolesMaterial TEXT COLLATE NOCASE,
frmExtHolesLabor TEXT COLLATE NOCASE,frmDW TEXT COLLATE NOCASE,frmDWCost TEXT COLLATE NOCASE,
frmDWDescr TEXT COLLATE NOCASE,frmDWExtW TEXT COLLATE NOCASE,frmDWExtH TEXT COLLATE NOCASE,
frmDWExtR TEXT COLLATE NOCASE,frmDWExtDescr TEXT COLLATE NOCASE,frmDWExtMaterial TEXT COLLATE NOCASE,
frmDWExtLabor TEXT COLLATE NOCASE,frmDWCusW TEXT COLLATE NOCASE,frmDWCusH TEXT COLLATE NOCASE,
frmDWCusR TEXT COLLATE NOCASE,frmDWCusInstall TEXT COLLATE NOCASE,frmNotes TEXT COLLATE NOCASE,frmADA BIT,
frmTransomCompl TEXT COLLATE NOCASE,frmSideLightCompl TEXT COLLATE NOCASE,frmCoordinator BIT,
frmCoordinatorCompl TEXT COLLATE NOCASE,frmCustomFrameExtension TEXT COLLATE NOCASE);
CREATE TABLE tblFrameDamageReplaceCost(Id INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,
LaborCost DECIMAL,MaterialCost DECIMAL,AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblFrameExtension(id INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,LaborCost DECIMAL,
MaterialCost DECIMAL,AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblFrameExtensionHeight(id INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,
AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblFrameExtensionRadius(id INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,
AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblFrameExtensionSize(id INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,
AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblFrameGlassType(id INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,
AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblFrameLabel(id INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,
AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblFrameMaterial(id INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,
AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblFrameSideLightHeight(id INTEGER PRIMARY KEY AUTOINCREMENT,AssosiacId TEXT COLLATE NOCASE,
Description TEXT COLLATE NOCASE);
CREATE TABLE tblFrameSideLightSize(id INTEGER PRIMARY KEY AUTOINCREMENT,AssosiacId TEXT COLLATE NOCASE,
Description TEXT COLLATE NOCASE);
CREATE TABLE tblFrameSideLightType(id INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,
AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblFrameTransomHeight(id INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,
AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblFrameTransomSize(id INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,
AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblFrameType(id INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,
AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblHardware(HardwareId INTEGER PRIMARY KEY AUTOINCREMENT,FacilityId INT,hwHinge BIT,
hwHingeFinishes TEXT COLLATE NOCASE,hwHingeCompl TEXT COLLATE NOCASE,hwHingeCost TEXT COLLATE NOCASE,
hwHingeLabor TEXT COLLATE NOCASE,hwHingeQty TEXT COLLATE NOCASE,hwHingeAdj TEXT COLLATE NOCASE,hwCloser BIT,
hwCloserFinishes TEXT COLLATE NOCASE,hwCloserCompl TEXT COLLATE NOCASE,hwCloserCost TEXT COLLATE NOCASE,
hwCloserLabor TEXT COLLATE NOCASE,hwCloserAdj TEXT COLLATE NOCASE,hwLocks BIT,hwLocksFinishes TEXT COLLATE NOCASE,
hwLocksCompl TEXT COLLATE NOCASE,hwLocksCost TEXT COLLATE NOCASE,hwLocksLabor TEXT COLLATE NOCASE,
hwLocksAdj TEXT COLLATE NOCASE,hwProtection BIT,hwProtectionFinishes TEXT COLLATE NOCASE,
hwProtectionCompl TEXT COLLATE NOCASE,hwProtectionCost TEXT COLLATE NOCASE,hwProtectionLabor TEXT COLLATE NOCASE,
hwProtectionAdj TEXT COLLATE NOCASE,hwStops TEXT COLLATE NOCASE,hwStopsFinishes TEXT COLLATE NOCASE,
hwStopsCompl TEXT COLLATE NOCASE,hwStopsCost TEXT COLLATE NOCASE,hwStopsLabor TEXT COLLATE NOCASE,
hwStopsAdj TEXT COLLATE NOCASE,hwDrBottom BIT,hwDrBottomFinishes TEXT COLLATE NOCASE,
hwDrBottomCompl TEXT COLLATE NOCASE,hwDrBottomCost TEXT COLLATE NOCASE,hwDrBottomLabor TEXT COLLATE NOCASE,
hwDrBottomW TEXT COLLATE NOCASE,hwDrBottomAdj TEXT COLLATE NOCASE,hwDrBottomLocation TEXT COLLATE NOCASE,hwPairHW BIT,
hwPairHWFinishes TEXT COLLATE NOCASE,hwPairHWCompl TEXT COLLATE NOCASE,hwPairHWCost TEXT COLLATE NOCASE,
hwPairHWLabor TEXT COLLATE NOCASE,hwPairHWAdj TEXT COLLATE NOCASE,hwExitDevice BIT,
hwExitDeviceFinishes TEXT COLLATE NOCASE,hwExitDeviceCompl TEXT COLLATE NOCASE,hwExitDeviceCost TEXT COLLATE NOCASE,
hwExitDeviceLabor TEXT COLLATE NOCASE,hwExitDeviceQty INT,hwExitDeviceAdj TEXT COLLATE NOCASE,
hwExitDeviceULLabel TEXT COLLATE NOCASE,hwSmokeSeal BIT,hwS88Damaged BIT,hwS88Replace BIT,hwS88Missing BIT,
hwInstRequired BIT,hwInstDamaged BIT,hwInstReplace BIT,hwInstMissing BIT,hwSeal BIT,hwSealFinishes TEXT COLLATE NOCASE,
hwSealCompl TEXT COLLATE NOCASE,hwSealCost TEXT COLLATE NOCASE,hwSealLabor TEXT COLLATE NOCASE,
hwSealAdj TEXT COLLATE NOCASE,hwThruBolt TEXT COLLATE NOCASE,hwSelfClosing TEXT COLLATE NOCASE,
hwSelfLatching TEXT COLLATE NOCASE,hwULLabel TEXT COLLATE NOCASE,hwMissingScrews TEXT COLLATE NOCASE,
hwFirePen TEXT COLLATE NOCASE,hwNotes TEXT COLLATE NOCASE,hwAdj TEXT COLLATE NOCASE,hwAdjCost TEXT COLLATE NOCASE,
hwHingeAdjustment TEXT COLLATE NOCASE,hwCloserAdjustment TEXT COLLATE NOCASE,hwLocksAdjustment TEXT COLLATE NOCASE,
hwProtectionAdjustment TEXT COLLATE NOCASE,hwStopsAdjustment TEXT COLLATE NOCASE,
hwDoorBottomAdjustment TEXT COLLATE NOCASE,hwPairHardwareAdjustment TEXT COLLATE NOCASE,
hwExitDeviceAdjustment TEXT COLLATE NOCASE,hwSealAdjustment TEXT COLLATE NOCASE,hwHss2000 TEXT COLLATE NOCASE,
hwIntumescentSeal TEXT COLLATE NOCASE,hwAuxHardwareCategory TEXT COLLATE NOCASE,hwMissingScrewCloser BIT,
hwMissingScrewHinge BIT,hwMissingScrewLock BIT,hwMissingScrewProtection BIT,hwMissingScrewDoorBottom BIT,
hwMissingScrewThreshold BIT,hwMissingScrewAstragal BIT,hwMissingScrewSmokeSeal BIT,
hwHingeCompliance TEXT COLLATE NOCASE,hwCloserCompliance TEXT COLLATE NOCASE,hwLockCompliance TEXT COLLATE NOCASE,
hwProtectionCompliance TEXT COLLATE NOCASE,hwStopCompliance TEXT COLLATE NOCASE,
hwDoorBottomCompliance TEXT COLLATE NOCASE,hwPairHardwareCompliance TEXT COLLATE NOCASE,
hwExitDeviceCompliance TEXT COLLATE NOCASE,hwFirePinIntegrity TEXT COLLATE NOCASE,Protection_label_qty INT,
hwExitDeviceThruBolt TEXT COLLATE NOCASE,hwCloserQty INT,hwLockQty INT,hwStopQty INT,hwDoorBottomQty INT);
CREATE TABLE tblHWPairHw(id INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,MaterialCost DECIMAL,
LaborCost DECIMAL);
CREATE TABLE tblHWPairHwDetail(id INTEGER PRIMARY KEY AUTOINCREMENT,Finishes TEXT COLLATE NOCASE);
CREATE TABLE tblHWProtection(id INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,MaterialCost DECIMAL,
LaborCost DECIMAL);
CREATE TABLE tblHWProtectionDetail(id INTEGER PRIMARY KEY AUTOINCREMENT,Finishes TEXT COLLATE NOCASE);
CREATE TABLE tblInstallationCost(id INTEGER PRIMARY KEY AUTOINCREMENT,AssosiacId TEXT COLLATE NOCASE,
Description TEXT COLLATE NOCASE,Cost DECIMAL);
CREATE TABLE tblItem(ItemId INTEGER PRIMARY KEY AUTOINCREMENT,itemType INT,itemMaterialCost TEXT COLLATE NOCASE,
itemLaborCost TEXT COLLATE NOCASE,itemDescription TEXT COLLATE NOCASE,AssosiacId TEXT COLLATE NOCASE,
itemProductNumber TEXT COLLATE NOCASE DEFAULT '');
CREATE TABLE tblLicense(LicenseId INTEGER PRIMARY KEY AUTOINCREMENT,Address TEXT COLLATE NOCASE,
City TEXT COLLATE NOCASE,CompanyName TEXT COLLATE NOCASE,ContactName TEXT COLLATE NOCASE,LastName TEXT COLLATE NOCASE,
DateActivated TEXT COLLATE NOCASE,Email TEXT COLLATE NOCASE,LicenseNumber TEXT COLLATE NOCASE,Phone TEXT COLLATE NOCASE,
State TEXT COLLATE NOCASE,Status BIT,Zip TEXT COLLATE NOCASE);
CREATE TABLE tblMaintenanceFormChanges(MaintenanceForm TEXT COLLATE NOCASE,ChangeDate DATETIME);
CREATE TABLE tblNonBudgetedReport(Section TEXT COLLATE NOCASE,Item TEXT COLLATE NOCASE,Description TEXT COLLATE NOCASE);
CREATE TABLE tblNonCompliantFacilityRecords(Line TEXT COLLATE NOCASE,Door TEXT COLLATE NOCASE);
CREATE TABLE tblNote(NoteId INTEGER PRIMARY KEY AUTOINCREMENT,Facility INT,Description TEXT COLLATE NOCASE,Type INT,
AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblOfficeReport(ID INTEGER PRIMARY KEY AUTOINCREMENT,FacilityId INT,Line INT,LPID TEXT COLLATE NOCASE,
Facility TEXT COLLATE NOCASE,Building TEXT COLLATE NOCASE,Floor TEXT COLLATE NOCASE,Door TEXT COLLATE NOCASE,
CreatedDate DATETIME,frmType TEXT COLLATE NOCASE,frmMaterials TEXT COLLATE NOCASE,frmLabel TEXT COLLATE NOCASE,
frmRecert TEXT COLLATE NOCASE,frmTransom BIT,frmTransomW TEXT COLLATE NOCASE,frmTransomH TEXT COLLATE NOCASE,
frmTransomWireGlass TEXT COLLATE NOCASE,frmTransomLabel BIT,frmSideLight BIT,frmDamage BIT,
frmDamageDescr TEXT COLLATE NOCASE,frmDamageMaterial TEXT COLLATE NOCASE,frmDamageLabor TEXT COLLATE NOCASE,
frmExtHoles BIT,frmExtHolesDescr TEXT COLLATE NOCASE,frmExtHolesLabor TEXT COLLATE NOCASE,frmDW TEXT COLLATE NOCASE,
frmDWExtW TEXT COLLATE NOCASE,frmDWExtH TEXT COLLATE NOCASE,frmDWExtR TEXT COLLATE NOCASE,
frmDWExtDescr TEXT COLLATE NOCASE,frmDWExtMaterial TEXT COLLATE NOCASE,frmDWExtLabor TEXT COLLATE NOCASE,
frmDWCusW TEXT COLLATE NOCASE,frmDWCusH TEXT COLLATE NOCASE,frmDWCusR TEXT COLLATE NOCASE,
frmDWCusInstall TEXT COLLATE NOCASE,frmNotes TEXT COLLATE NOCASE,frmDWDescr TEXT COLLATE NOCASE,
frmDWCost TEXT COLLATE NOCASE,frmExHolesMaterial TEXT COLLATE NOCASE,frmADA BIT,drW TEXT COLLATE NOCASE,
drH TEXT COLLATE NOCASE,drMaterial TEXT COLLATE NOCASE,drHandling TEXT COLLATE NOCASE,drLabel TEXT COLLATE NOCASE,
drRecert TEXT COLLATE NOCASE,drSmokeLabel BIT,drPressureLabel BIT,drVisionLight BIT,drVisionCompl TEXT COLLATE NOCASE,
drVisionMaterial TEXT COLLATE NOCASE,drVisionLabor TEXT COLLATE NOCASE,drVisionWireGlass BIT,drExMargin BIT,
drExMarginSize TEXT COLLATE NOCASE,drExMarginDescr TEXT COLLATE NOCASE,drExMarginMaterial TEXT COLLATE NOCASE,
drExMarginLabor TEXT COLLATE NOCASE,drExUnderCut BIT,drExUnderCutSizeUnder TEXT COLLATE NOCASE,drExUnderCutBottom BIT,
drExUnderCutSizeBottom TEXT COLLATE NOCASE,drExUnderCutOther TEXT COLLATE NOCASE,drExUnderCutDescr TEXT COLLATE NOCASE,
drExUnderCutMaterial TEXT COLLATE NOCASE,drExUnderCutLabor TEXT COLLATE NOCASE,drDamageDescr TEXT COLLATE NOCASE,
drDamagematerial TEXT COLLATE NOCASE,drDamageLabor TEXT COLLATE NOCASE,drNotes TEXT COLLATE NOCASE,drVisionGlassCut BIT,
drDamageItem TEXT COLLATE NOCASE,hwHinge BIT,hwHingeFinishes TEXT COLLATE NOCASE,hwHingeCompl TEXT COLLATE NOCASE,
hwHingeCost TEXT COLLATE NOCASE,hwHingeLabor TEXT COLLATE NOCASE,hwHingeQty INT,hwHingeAdj TEXT COLLATE NOCASE,
hwCloser BIT,hwCloserFinishes TEXT COLLATE NOCASE,hwCloserCompl TEXT COLLATE NOCASE,hwCloserCost TEXT COLLATE NOCASE,
hwCloserLabor TEXT COLLATE NOCASE,hwCloserAdj TEXT COLLATE NOCASE,hwLocks BIT,hwLocksFinishes TEXT COLLATE NOCASE,
hwLocksCompl TEXT COLLATE NOCASE,hwLocksCost TEXT COLLATE NOCASE,hwLocksLabor TEXT COLLATE NOCASE,
hwLocksAdj TEXT COLLATE NOCASE,hwProtection BIT,hwProtectionFinishes TEXT COLLATE NOCASE,
hwProtectionCompl TEXT COLLATE NOCASE,hwProtectionCost TEXT COLLATE NOCASE,hwProtectionLabor TEXT COLLATE NOCASE,
hwProtectionAdj TEXT COLLATE NOCASE,hwStops TEXT COLLATE NOCASE,hwStopsFinishes TEXT COLLATE NOCASE,
hwStopsCompl TEXT COLLATE NOCASE,hwStopsCost TEXT COLLATE NOCASE,hwStopsLabor TEXT COLLATE NOCASE,
hwStopsAdj TEXT COLLATE NOCASE,hwDrBottom BIT,hwDrBottomFinishes TEXT COLLATE NOCASE,
hwDrBottomCompl TEXT COLLATE NOCASE,hwDrBottomCost TEXT COLLATE NOCASE,hwDrBottomLabor TEXT COLLATE NOCASE,
hwDrBottomW TEXT COLLATE NOCASE,hwDrBottomAdj TEXT COLLATE NOCASE,hwDrBottomLocation TEXT COLLATE NOCASE,hwPairHW BIT,
hwPairHWFinishes TEXT COLLATE NOCASE,hwPairHWCompl TEXT COLLATE NOCASE,hwPairHWCost TEXT COLLATE NOCASE,
hwPairHWLabor TEXT COLLATE NOCASE,hwPairHWAdj TEXT COLLATE NOCASE,hwExitDevice BIT,
hwExitDeviceFinishes TEXT COLLATE NOCASE,hwExitDeviceCompl TEXT COLLATE NOCASE,hwExitDeviceCost TEXT COLLATE NOCASE,
hwExitDeviceLabor TEXT COLLATE NOCASE,hwExitDeviceQty INT,hwExitDeviceAdj TEXT COLLATE NOCASE,hwExitDeviceULLabel BIT,
hwSmokeSeal BIT,hwS88Damaged BIT,hwS88Replace BIT,hwS88Missing BIT,hwInstRequired BIT,hwInstDamaged BIT,
hwInstReplace BIT,hwInstMissing BIT,hwSeal BIT,hwSealFinishes TEXT COLLATE NOCASE,hwSealCompl TEXT COLLATE NOCASE,
hwSealCost TEXT COLLATE NOCASE,hwSealLabor TEXT COLLATE NOCASE,hwSealAdj TEXT COLLATE NOCASE,
hwThruBolt TEXT COLLATE NOCASE,hwSelfClosing BIT,hwSelfLatching BIT,hwULLabel BIT,hwMissingScrews BIT,hwFirePen BIT,
hwNotes TEXT COLLATE NOCASE,hwAdj TEXT COLLATE NOCASE,hwAdjCost TEXT COLLATE NOCASE);
CREATE TABLE tblPairHardware(PairHardwareId INTEGER PRIMARY KEY AUTOINCREMENT,SurveyID INT,
pairhardwareFinishes TEXT COLLATE NOCASE,PairhardwareComplText TEXT COLLATE NOCASE,
pairhardwareMaterial TEXT COLLATE NOCASE,pairhardwareLabor TEXT COLLATE NOCASE,hrdFirepin BIT,FacilityId INT,
AssosiacId TEXT COLLATE NOCASE,phHWPairItem TEXT COLLATE NOCASE,phHWPairFinishes TEXT COLLATE NOCASE,
phHWPairCompl TEXT COLLATE NOCASE,phMaterial TEXT COLLATE NOCASE,phLabor TEXT COLLATE NOCASE,phFirePin BIT);
CREATE TABLE tblPhase(PhaseId INTEGER PRIMARY KEY AUTOINCREMENT,FacilityNumber INT,PhaseNumber INT,
Description TEXT COLLATE NOCASE,AssociacId TEXT COLLATE NOCASE);
CREATE TABLE tblPreviewFormGrid(Line INT,Facility TEXT COLLATE NOCASE,Door TEXT COLLATE NOCASE,Checkbox BIT,
CompanyName TEXT COLLATE NOCASE,FacilityName TEXT COLLATE NOCASE);
CREATE TABLE tblProtection(ProtectionId INTEGER PRIMARY KEY AUTOINCREMENT,SurveyID INT,
protectionFinishes TEXT COLLATE NOCASE,protectionComplText TEXT COLLATE NOCASE,protectionMaterial TEXT COLLATE NOCASE,
protectionLabor TEXT COLLATE NOCASE,FacilityId INT,AssosiacId TEXT COLLATE NOCASE,proItem TEXT COLLATE NOCASE,
proFinishes TEXT COLLATE NOCASE,proCompl TEXT COLLATE NOCASE,proCompliance TEXT COLLATE NOCASE,
proAdjustment TEXT COLLATE NOCASE,proMaterial TEXT COLLATE NOCASE,proLabor TEXT COLLATE NOCASE);
CREATE TABLE tblRecert(id INTEGER PRIMARY KEY AUTOINCREMENT,Description TEXT COLLATE NOCASE,
AssosiacId TEXT COLLATE NOCASE);
CREATE TABLE tblRevisionNumber(RevisionNumber INTEGER PRIMARY KEY AUTOINCREMENT,RevisionDate DATETIME);
CREATE TABLE tblServerPath(id INTEGER PRIMARY KEY AUTOINCREMENT,Spath TEXT COLLATE NOCASE);
CREATE TABLE tblSetting(SettingName TEXT COLLATE NOCASE,SettingValue TEXT);
CREATE TABLE tblSupportInfo(Id INTEGER PRIMARY KEY AUTOINCREMENT,AssosiacId TEXT COLLATE NOCASE,
Address TEXT COLLATE NOCASE,City TEXT COLLATE NOCASE,State TEXT COLLATE NOCASE,Zip TEXT COLLATE NOCASE,
SupportPhone TEXT COLLATE NOCASE,BusinessPhone TEXT COLLATE NOCASE,Web TEXT COLLATE NOCASE,Email TEXT COLLATE NOCASE);
CREATE TABLE tblThruBoltCost(ID INTEGER PRIMARY KEY AUTOINCREMENT,AssosiacId TEXT COLLATE NOCASE,
Description TEXT COLLATE NOCASE,MaterialCost DECIMAL,LaborCost DECIMAL);
CREATE TABLE tblUser(UserId INTEGER PRIMARY KEY AUTOINCREMENT,LoginName TEXT COLLATE NOCASE,UserPwd TEXT COLLATE NOCASE,
FirstName TEXT COLLATE NOCASE,LastName TEXT COLLATE NOCASE,Administrator BIT,Qualification TEXT COLLATE NOCASE);
CREATE TABLE tblVersion(versionid INTEGER PRIMARY KEY AUTOINCREMENT,number TEXT COLLATE NOCASE,date DATETIME,
Address TEXT COLLATE NOCASE,City TEXT COLLATE NOCASE,State TEXT COLLATE NOCASE,Zip TEXT COLLATE NOCASE,
SupportPhone TEXT COLLATE NOCASE,BusinessPhone TEXT COLLATE NOCASE,Web TEXT COLLATE NOCASE,Email TEXT COLLATE NOCASE,
AssosiacId TEXT COLLATE NOCASE,FacilityNumber TEXT COLLATE NOCASE,TotalOpening TEXT COLLATE NOCASE,
SelectedOpening TEXT COLLATE NOCASE,Phase TEXT COLLATE NOCASE);
CREATE TABLE rptThruBoltCost(Description TEXT COLLATE NOCASE,qty TEXT COLLATE NOCASE,MaterialCost DECIMAL,
LaborCost DECIMAL);
CREATE TABLE rptAuxHardware(Description TEXT COLLATE NOCASE,qty TEXT COLLATE NOCASE,MaterialCost DECIMAL,
LaborCost DECIMAL);
CREATE TABLE rptHingeAdjustment(Description TEXT COLLATE NOCASE,qty TEXT COLLATE NOCASE,MaterialCost DECIMAL,
LaborCost DECIMAL);
CREATE TABLE rptCloserAdjustment(Description TEXT COLLATE NOCASE,qty TEXT COLLATE NOCASE,MaterialCost DECIMAL,
LaborCost DECIMAL);
CREATE TABLE rptLockAdjustment(Description TEXT COLLATE NOCASE,qty TEXT COLLATE NOCASE,MaterialCost DECIMAL,
LaborCost DECIMAL);
CREATE TABLE rptProtectionAdjustment(Description TEXT COLLATE NOCASE,qty TEXT COLLATE NOCASE,MaterialCost DECIMAL,
LaborCost DECIMAL);
CREATE TABLE rptStopsAdjustment(Description TEXT COLLATE NOCASE,qty TEXT COLLATE NOCASE,MaterialCost DECIMAL,
LaborCost DECIMAL);
CREATE TABLE rptDoorBottomAdjustment(Description TEXT COLLATE NOCASE,qty TEXT COLLATE NOCASE,MaterialCost DECIMAL,
LaborCost DECIMAL);
CREATE TABLE rptPairHardwareAdjustment(Description TEXT COLLATE NOCASE,qty TEXT COLLATE NOCASE,MaterialCost DECIMAL,
LaborCost DECIMAL);
CREATE TABLE rptExitDeviceAdjustment(Description TEXT COLLATE NOCASE,qty TEXT COLLATE NOCASE,MaterialCost DECIMAL,
LaborCost DECIMAL);
CREATE TABLE rptCoordinatorCost(Description TEXT COLLATE NOCASE,qty TEXT COLLATE NOCASE,MaterialCost DECIMAL,
LaborCost DECIMAL);
CREATE TABLE rptFrameDamageCost(Description TEXT COLLATE NOCASE,qty TEXT COLLATE NOCASE,MaterialCost DECIMAL,
LaborCost DECIMAL);
CREATE TABLE rptFrameExcessiveHoles(Description TEXT COLLATE NOCASE,qty TEXT COLLATE NOCASE,MaterialCost DECIMAL,
LaborCost DECIMAL);
CREATE TABLE rptDryWallCost(Description TEXT COLLATE NOCASE,qty TEXT COLLATE NOCASE,MaterialCost DECIMAL,
LaborCost DECIMAL);
CREATE TABLE rptInstallationCost(Description TEXT COLLATE NOCASE,qty TEXT COLLATE NOCASE,MaterialCost DECIMAL,
LaborCost DECIMAL);
CREATE TABLE rptDoorVisionCost(Description TEXT COLLATE NOCASE,qty TEXT COLLATE NOCASE,MaterialCost DECIMAL,
LaborCost DECIMAL);
CREATE TABLE rptDoorSignage(Description TEXT COLLATE NOCASE,qty TEXT COLLATE NOCASE,MaterialCost DECIMAL,
LaborCost DECIMAL);
CREATE TABLE rptDoorExcessiveMargin(Description TEXT COLLATE NOCASE,qty TEXT COLLATE NOCASE,MaterialCost DECIMAL,
LaborCost DECIMAL);
CREATE TABLE rptDoorExUnderCut(Description TEXT COLLATE NOCASE,qty TEXT COLLATE NOCASE,MaterialCost DECIMAL,
LaborCost DECIMAL);
CREATE TABLE rptDoorDamage(Description TEXT COLLATE NOCASE,qty TEXT COLLATE NOCASE,MaterialCost DECIMAL,
LaborCost DECIMAL);
CREATE TABLE rptDoorReplace(Description TEXT COLLATE NOCASE,qty TEXT COLLATE NOCASE,MaterialCost DECIMAL,
LaborCost DECIMAL);
CREATE TABLE rptIntumescent(Description TEXT COLLATE NOCASE,qty TEXT COLLATE NOCASE,MaterialCost DECIMAL,
LaborCost DECIMAL);
CREATE TABLE rptHingeDetails(HingeID TEXT COLLATE NOCASE,hingeFinishes TEXT COLLATE NOCASE,hingeMaterial DECIMAL,
hingeLabor DECIMAL);
CREATE TABLE rptCloserDetails(CloserID TEXT COLLATE NOCASE,closerFinishes TEXT COLLATE NOCASE,closerMaterial DECIMAL,
closerLabor DECIMAL);
CREATE TABLE rptLocksDetails(LocksID TEXT COLLATE NOCASE,locksFinishes TEXT COLLATE NOCASE,locksMaterial DECIMAL,
locksLabor DECIMAL);
CREATE TABLE rptProtectionDetails(ProtectionID TEXT COLLATE NOCASE,protectionFinishes TEXT COLLATE NOCASE,
protectionMaterial DECIMAL,protectionLabor DECIMAL);
CREATE TABLE rptStopsDetails(StopsID TEXT COLLATE NOCASE,stopsFinishes TEXT COLLATE NOCASE,stopsMaterial DECIMAL,
stopsLabor DECIMAL);
CREATE TABLE rptSealDetails(SealID TEXT COLLATE NOCASE,sealFinishes TEXT COLLATE NOCASE,sealMaterial DECIMAL,
sealLabor DECIMAL);
CREATE TABLE rptDoorBottomDetails(DoorBottomID TEXT COLLATE NOCASE,DoorBottomFinishes TEXT COLLATE NOCASE,
DoorBottomMaterial DECIMAL,DoorBottomLabor DECIMAL);
CREATE TABLE rptPairhardwareDetails(PairhardwareID TEXT COLLATE NOCASE,PairhardwareFinishes TEXT COLLATE NOCASE,
PairhardwareMaterial DECIMAL,PairhardwareLabor DECIMAL);
CREATE TABLE rptExitDeviceDetails(ExitDeviceID TEXT COLLATE NOCASE,ExitDeviceFinishes TEXT COLLATE NOCASE,
ExitDeviceMaterial DECIMAL,ExitDeviceLabor DECIMAL);
CREATE TABLE rptFirePinCost(FirePinID TEXT COLLATE NOCASE,qty TEXT COLLATE NOCASE,MaterialCost DECIMAL,
LaborCost DECIMAL);
CREATE TABLE rptFinalData(Description TEXT COLLATE NOCASE,Qty INT,MaterialCost DECIMAL,LaborCost DECIMAL);
CREATE TABLE rptFinalDataHeader(Facility TEXT COLLATE NOCASE,Building TEXT COLLATE NOCASE,Door1 INT,Door2 INT,
Recert TEXT COLLATE NOCASE,DoorCount INT);
CREATE TABLE GrandTotal(GrandTotal DECIMAL,MaterialTotal DECIMAL,LaborTotal DECIMAL);
-- saved queries
CREATE VIEW qryFacilityReport AS SELECT f.*,d.*,fr.*,h.* FROM tblFacility f LEFT JOIN tblDoor d ON
d.FacilityId=f.FacilityId LEFT JOIN tblFrame fr ON fr.FacilityId=f.FacilityId LEFT JOIN tblHardware h ON
h.FacilityId=f.FacilityId;
CREATE VIEW qryFacilityBudgetReport AS SELECT * FROM qryFacilityReport;
CREATE VIEW qryFacility AS SELECT
f.FacilityId,f.PhaseId,f.Facility,f.Line,f.DoorName,f.CompanyName,f.FacilityName,f.BuildingName,f.Building,
f.Floor,f.DoorAlpha,f.CreatedDate,f.Wing,f.AssosiacId,f.LPID,f.UserId,f.FirstName,f.LastName,(CAST(f.Door AS
TEXT)||IFNULL(f.DoorAlpha,'')) COLLATE NOCASE AS Door,d.*,fr.*,h.* FROM tblFacility f LEFT JOIN tblDoor d ON
d.FacilityId=f.FacilityId LEFT JOIN tblFrame fr ON fr.FacilityId=f.FacilityId LEFT JOIN tblHardware h ON
h.FacilityId=f.FacilityId;
CREATE VIEW qryFrame AS SELECT  f.FacilityId,f.Facility,f.Building,f.Floor,(CAST(f.Door AS
TEXT)||IFNULL(f.DoorAlpha,'')) COLLATE NOCASE AS Door, ci.Description AS FrameInstallation,dc.Description AS
FrameDamage,dw.Description AS DryWall, fe.Description AS FrameExtension,ec.Description AS
FrameExcessiveHoles,fl.Description AS FrameLabel, fm.Description AS FrameMaterial,rc.Description AS
FrameRecert,ft.Description AS FrameType FROM tblFacility f JOIN tblFrame x ON x.FacilityId=f.FacilityId LEFT JOIN
tblInstallationCost ci ON ci.AssosiacId=x.frmDWCusInstall LEFT JOIN tblDamageCost dc ON dc.AssosiacId=x.frmDamageDescr
LEFT JOIN tblDrywallCost dw ON dw.AssosiacId=x.frmDWDescr LEFT JOIN tblFrameExtension fe ON
fe.AssosiacId=x.frmDWExtDescr LEFT JOIN tblExcessiveCost ec ON ec.AssosiacId=x.frmExtHolesDescr LEFT JOIN
tblFrameLabel fl ON fl.AssosiacId=x.frmLabel LEFT JOIN tblFrameMaterial fm ON fm.AssosiacId=x.frmMaterials LEFT JOIN
tblRecert rc ON rc.AssosiacId=x.frmRecert LEFT JOIN tblFrameType ft ON ft.AssosiacId=x.frmType;
CREATE VIEW qryDoor AS SELECT  f.FacilityId,f.Facility,f.Building,f.Floor,(CAST(f.Door AS
TEXT)||IFNULL(f.DoorAlpha,'')) COLLATE NOCASE AS Door, dd.Description AS DoorDamage,em.Description AS
DoorMargin,db.Description AS DoorBottom,dh.Description AS DoorHandling, dl.Description AS DoorLabel,dm.Description AS
DoorMaterial,rc.Description AS DoorRecert FROM tblFacility f JOIN tblDoor x ON x.FacilityId=f.FacilityId LEFT JOIN
tblDoorDamageCost dd ON dd.AssosiacId=x.drDamageItem LEFT JOIN tblExcessiveMarginCost em ON
em.AssosiacId=x.drExMarginDescr LEFT JOIN tblDoorBottomCost db ON db.AssosiacId=x.drExUnderCutDescr LEFT JOIN
tblDoorHandling dh ON dh.AssosiacId=x.drHandling LEFT JOIN tblDoorLabel dl ON dl.AssosiacId=x.drLabel LEFT JOIN
tblDoorMaterial dm ON dm.AssosiacId=x.drMaterial LEFT JOIN tblRecert rc ON rc.AssosiacId=x.drRecert;
CREATE VIEW qryHardwareItem AS SELECT  f.FacilityId,f.Facility,f.Building,f.Floor,(CAST(f.Door AS
TEXT)||IFNULL(f.DoorAlpha,'')) COLLATE NOCASE AS Door, i0.itemDescription AS CloserItem,i1.itemDescription AS
DoorBottomItem,i2.itemDescription AS ExitDeviceItem, i3.itemDescription AS HingeItem,i4.itemDescription AS
LocksItem,i5.itemDescription AS PairHardwareItem, i6.itemDescription AS ProtectionItem,i7.itemDescription AS
SealItem,i8.itemDescription AS StopsItem, a.Description AS Adjustment FROM tblFacility f JOIN tblHardware x ON
x.FacilityId=f.FacilityId LEFT JOIN tblItem i0 ON i0.AssosiacId=x.hwCloserAdj LEFT JOIN tblItem i1 ON
i1.AssosiacId=x.hwDrBottomAdj LEFT JOIN tblItem i2 ON i2.AssosiacId=x.hwExitDeviceAdj LEFT JOIN tblItem i3 ON
i3.AssosiacId=x.hwHingeAdj LEFT JOIN tblItem i4 ON i4.AssosiacId=x.hwLocksAdj LEFT JOIN tblItem i5 ON
i5.AssosiacId=x.hwPairHWAdj LEFT JOIN tblItem i6 ON i6.AssosiacId=x.hwProtectionAdj LEFT JOIN tblItem i7 ON
i7.AssosiacId=x.hwSealAdj LEFT JOIN tblItem i8 ON i8.AssosiacId=x.hwStopsAdj LEFT JOIN tblAdjustment a ON
a.AssosiacId=x.hwAdj;
CREATE VIEW qryHardwareFinishes AS SELECT  f.FacilityId,f.Facility,f.Building,f.Floor,(CAST(f.Door AS
TEXT)||IFNULL(f.DoorAlpha,'')) COLLATE NOCASE AS Door, i0.finishesDescr AS CloserFinishes,i1.finishesDescr AS
DoorBottomFinishes,i2.finishesDescr AS ExitDeviceFinishes, i3.finishesDescr AS HingeFinishes,i4.finishesDescr AS
LocksFinishes,i5.finishesDescr AS PairHardwareFinishes, i6.finishesDescr AS ProtectionFinishes,i7.finishesDescr AS
SealFinishes,i8.finishesDescr AS StopsFinishes FROM tblFacility f JOIN tblHardware x ON x.FacilityId=f.FacilityId LEFT
JOIN tblFinishes i0 ON i0.AssosiacId=x.hwCloserFinishes LEFT JOIN tblFinishes i1 ON i1.AssosiacId=x.hwDrBottomFinishes
LEFT JOIN tblFinishes i2 ON i2.AssosiacId=x.hwExitDeviceFinishes LEFT JOIN tblFinishes i3 ON
i3.AssosiacId=x.hwHingeFinishes LEFT JOIN tblFinishes i4 ON i4.AssosiacId=x.hwLocksFinishes LEFT JOIN tblFinishes i5
ON i5.AssosiacId=x.hwPairHWFinishes LEFT JOIN tblFinishes i6 ON i6.AssosiacId=x.hwProtectionFinishes LEFT JOIN
tblFinishes i7 ON i7.AssosiacId=x.hwSealFinishes LEFT JOIN tblFinishes i8 ON i8.AssosiacId=x.hwStopsFinishes;
CREATE VIEW qryDoorRecert AS SELECT f.FacilityId,f.Facility,f.Door,f.DoorAlpha,r.Description FROM tblFacility f JOIN
tblDoor x ON x.FacilityId=f.FacilityId JOIN tblRecert r ON r.AssosiacId=x.drRecert;
CREATE VIEW qryFrameRecert AS SELECT f.FacilityId,f.Facility,f.Door,f.DoorAlpha,r.Description FROM tblFacility f JOIN
tblFrame x ON x.FacilityId=f.FacilityId JOIN tblRecert r ON r.AssosiacId=x.frmRecert;
CREATE VIEW qryBudgetReportHingeCost AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.itemDescription,c.itemMaterialCost,c.itemLaborCost FROM tblFacility
f JOIN tblHardware x ON x.FacilityId=f.FacilityId JOIN tblItem c ON c.AssosiacId=x.hwHingeAdj;
CREATE VIEW qryBudgetReportCloserCost AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.itemDescription,c.itemMaterialCost,c.itemLaborCost FROM tblFacility
f JOIN tblHardware x ON x.FacilityId=f.FacilityId JOIN tblItem c ON c.AssosiacId=x.hwCloserAdj;
CREATE VIEW qryBudgetReportLockCost AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.itemDescription,c.itemMaterialCost,c.itemLaborCost FROM tblFacility
f JOIN tblHardware x ON x.FacilityId=f.FacilityId JOIN tblItem c ON c.AssosiacId=x.hwLocksAdj;
CREATE VIEW qryBudgetReportProtectionCost AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.itemDescription,c.itemMaterialCost,c.itemLaborCost FROM tblFacility
f JOIN tblHardware x ON x.FacilityId=f.FacilityId JOIN tblItem c ON c.AssosiacId=x.hwProtectionAdj;
CREATE VIEW qryBudgetReportStopCost AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.itemDescription,c.itemMaterialCost,c.itemLaborCost FROM tblFacility
f JOIN tblHardware x ON x.FacilityId=f.FacilityId JOIN tblItem c ON c.AssosiacId=x.hwStopsAdj;
CREATE VIEW qryBudgetReportSealCost AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.itemDescription,c.itemMaterialCost,c.itemLaborCost FROM tblFacility
f JOIN tblHardware x ON x.FacilityId=f.FacilityId JOIN tblItem c ON c.AssosiacId=x.hwSealCompl;
CREATE VIEW qryBudgetReportDoorBottomCost AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.itemDescription,c.itemMaterialCost,c.itemLaborCost FROM tblFacility
f JOIN tblHardware x ON x.FacilityId=f.FacilityId JOIN tblItem c ON c.AssosiacId=x.hwDrBottomAdj;
CREATE VIEW qryBudgetReportPairHardwareCost AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.itemDescription,c.itemMaterialCost,c.itemLaborCost FROM tblFacility
f JOIN tblHardware x ON x.FacilityId=f.FacilityId JOIN tblItem c ON c.AssosiacId=x.hwPairHWAdj;
CREATE VIEW qryBudgetReportExitDeviceCost AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.itemDescription,c.itemMaterialCost,c.itemLaborCost FROM tblFacility
f JOIN tblHardware x ON x.FacilityId=f.FacilityId JOIN tblItem c ON c.AssosiacId=x.hwExitDeviceAdj;
CREATE VIEW qryBudgetReportFirePinCost AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.itemDescription,c.itemMaterialCost,c.itemLaborCost FROM tblFacility
f JOIN tblHardware x ON x.FacilityId=f.FacilityId JOIN tblItem c ON c.AssosiacId=x.hwFirePinIntegrity;
CREATE VIEW qryBudgetReportIntumescentCost AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.itemDescription,c.itemMaterialCost,c.itemLaborCost FROM tblFacility
f JOIN tblHardware x ON x.FacilityId=f.FacilityId JOIN tblItem c ON c.AssosiacId=x.hwHss2000;
CREATE VIEW qryBudgetReportHingeAdjCost AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.Description,c.Cost,c.LaborCost FROM tblFacility f JOIN tblHardware
x ON x.FacilityId=f.FacilityId JOIN tblAdjustment c ON c.AssosiacId=x.hwHingeAdjustment;
CREATE VIEW qryBudgetReportCloserAdjCost AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.Description,c.Cost,c.LaborCost FROM tblFacility f JOIN tblHardware
x ON x.FacilityId=f.FacilityId JOIN tblAdjustment c ON c.AssosiacId=x.hwCloserAdjustment;
CREATE VIEW qryBudgetReportLockAdjCost AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.Description,c.Cost,c.LaborCost FROM tblFacility f JOIN tblHardware
x ON x.FacilityId=f.FacilityId JOIN tblAdjustment c ON c.AssosiacId=x.hwLocksAdjustment;
CREATE VIEW qryBudgetReportProtectionAdjCost AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.Description,c.Cost,c.LaborCost FROM tblFacility f JOIN tblHardware
x ON x.FacilityId=f.FacilityId JOIN tblAdjustment c ON c.AssosiacId=x.hwProtectionAdjustment;
CREATE VIEW qryBudgetReportStopAdjCost AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.Description,c.Cost,c.LaborCost FROM tblFacility f JOIN tblHardware
x ON x.FacilityId=f.FacilityId JOIN tblAdjustment c ON c.AssosiacId=x.hwStopsAdjustment;
CREATE VIEW qryBudgetReportDrBottomAdjCost AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.Description,c.Cost,c.LaborCost FROM tblFacility f JOIN tblHardware
x ON x.FacilityId=f.FacilityId JOIN tblAdjustment c ON c.AssosiacId=x.hwDoorBottomAdjustment;
CREATE VIEW qryBudgetReportPairHwAdjCost AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.Description,c.Cost,c.LaborCost FROM tblFacility f JOIN tblHardware
x ON x.FacilityId=f.FacilityId JOIN tblAdjustment c ON c.AssosiacId=x.hwPairHardwareAdjustment;
CREATE VIEW qryBudgetReportExitDeviceAdjCost AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.Description,c.Cost,c.LaborCost FROM tblFacility f JOIN tblHardware
x ON x.FacilityId=f.FacilityId JOIN tblAdjustment c ON c.AssosiacId=x.hwExitDeviceAdjustment;
CREATE VIEW qryBudgetReportThruBoltCost AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.Description,c.MaterialCost,c.LaborCost FROM tblFacility f JOIN
tblHardware x ON x.FacilityId=f.FacilityId JOIN tblThruBoltCost c ON c.AssosiacId=x.hwThruBolt;
CREATE VIEW qryBudgetReportAuxHardwareCost AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.Description,c.Cost,c.Labor FROM tblFacility f JOIN tblHardware x ON
x.FacilityId=f.FacilityId JOIN tblAuxHardware c ON c.AssosiacId=x.hwAuxHardwareCategory;
CREATE VIEW qryBudgetReportCoordinatorCost AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.Description,c.MaterialCost,c.LaborCost FROM tblFacility f JOIN
tblFrame x ON x.FacilityId=f.FacilityId JOIN tblCoordinatorCost c ON c.Description=x.frmCoordinatorCompl;
CREATE VIEW qryBudgetReportFrameDamageCost AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.Description,c.MaterialCost,c.LaborCost FROM tblFacility f JOIN
tblFrame x ON x.FacilityId=f.FacilityId JOIN tblDamageCost c ON c.AssosiacId=x.frmDamageDescr;
CREATE VIEW qryBudgetReportFrameExcessiveHoles AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.Description,c.MaterialCost,c.LaborCost FROM tblFacility f JOIN
tblFrame x ON x.FacilityId=f.FacilityId JOIN tblExcessiveCost c ON c.AssosiacId=x.frmExtHolesDescr;
CREATE VIEW qryBudgetReportDrywallCost AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.Description,c.MaterialCost,c.LaborCost FROM tblFacility f JOIN
tblFrame x ON x.FacilityId=f.FacilityId JOIN tblDrywallCost c ON c.AssosiacId=x.frmDWDescr;
CREATE VIEW qryBudgetReportDoorVisionCost AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.Description,c.MaterialCost,c.LaborCost FROM tblFacility f JOIN
tblDoor x ON x.FacilityId=f.FacilityId JOIN tblDoorVisionCost c ON c.AssosiacId=x.drVisionCompl;
CREATE VIEW qryBudgetReportExcessiveMargin AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.Description,c.MaterialCost,c.LaborCost FROM tblFacility f JOIN
tblDoor x ON x.FacilityId=f.FacilityId JOIN tblExcessiveMarginCost c ON c.AssosiacId=x.drExMarginDescr;
CREATE VIEW qryBudgetReportExUnderCut AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.Description,c.MaterialCost,c.LaborCost FROM tblFacility f JOIN
tblDoor x ON x.FacilityId=f.FacilityId JOIN tblDoorBottomCost c ON c.AssosiacId=x.drExUnderCutDescr;
CREATE VIEW qryBudgetReportDoorSignage AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.Description,c.MaterialCost,c.LaborCost FROM tblFacility f JOIN
tblDoor x ON x.FacilityId=f.FacilityId JOIN tblDoorSignage c ON c.AssosiacId=x.drSignageDescr;
CREATE VIEW qryBudgetReportDoorDamage AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.Description,c.MaterialCost,c.LaborCost FROM tblFacility f JOIN
tblDoor x ON x.FacilityId=f.FacilityId JOIN tblDoorDamageCost c ON c.AssosiacId=x.drDamageItem;
CREATE VIEW qryBudgetReportDoorDamageReplace AS SELECT
f.Facility,f.Building,f.Floor,f.Door,f.DoorAlpha,c.Description,c.MaterialCost,c.LaborCost FROM tblFacility f JOIN
tblDoor x ON x.FacilityId=f.FacilityId JOIN tblDoorMaterial c ON c.AssosiacId=x.drMaterial;
-- seed rows
INSERT INTO tblUser(LoginName,UserPwd,FirstName,LastName,Administrator) VALUES
('admin','admin','System','Administrator',1);
INSERT INTO tblVersion(number,date,Address,City,State,Zip,SupportPhone,BusinessPhone,Web,Email,AssosiacId) VALUES
('1.0','2024-01-01 00:00:00','100 Main Street','Springfield','IL','62701','555-0101','555-0100','www.example.com','support@example.com','661a247f-f911-4163-b4f7-2c9033c828c7');
INSERT INTO tblDoorConstants(StdWidth1,StdWidth2,StdHeight1,StdHeight2,StdCost1,StdCost2,OverSizeCostFactor) VALUES
('3`0','4`0','7`0','8`0',850,1150,150);
INSERT INTO tblFirepinMaterial(Name,MaterialCost,LaborCost) VALUES('Fire Pin',35,25);
INSERT INTO tblCoordinatorCost(Description,AssosiacId,MaterialCost,LaborCost) VALUES
('Non Comp','8f330922-99cb-4d56-a2b3-8fd3f8d7bbf4',225,75);
INSERT INTO tblFrameDamageReplaceCost(Description,AssosiacId,MaterialCost,LaborCost) VALUES
('Replace','22d3eb29-9b03-4cfb-8d70-500b99e30619',450,300);
INSERT INTO tblRecert(Description,AssosiacId) VALUES('Compliant','54572c92-0f05-4c58-bf45-745bd530aad1'),
('Painted','988f29ee-c663-4aaa-8f50-3baf49d24fc7'),('Missing','84e706ad-5a21-48de-9871-7147ae87893b'),
('Damaged','a9eec085-e690-4d78-a981-adae828114ab'),('Recert 1','62b049ad-04f0-4e4a-87cb-0fc9e887099e'),
('Recert 2','39b28dcf-b801-4756-a4a8-2a0977592fd2');
INSERT INTO tblDoorHandling(Description,AssosiacId) VALUES('LH','2fc80bb3-faf9-4679-9049-7e2f5a955e21'),
('RH','aaa2e51f-2a0a-40e3-9c6a-e5f51ac3a2db'),('LHR','fe56e1af-b18e-4ee0-a0bd-465d27caa0f8'),
('RHR','2c17be40-4fdc-4c8d-8352-e4bd386e0594');
INSERT INTO tblFrameType(Description,AssosiacId) VALUES('Single','55a17bbb-4ea5-4078-9e6e-f2289dc3af50'),
('Dutch','02da1367-2b7d-4c44-b0d1-8476a3e619e6'),('Pair','3439b565-4d57-4369-a929-62cb2c92bc12'),
('Dual Egress','3439b565-4d57-4369-a929-62cb2c92bc13');
INSERT INTO tblDoorHeight(Description,AssosiacId) VALUES('6`8','29414300-935a-4173-9c8a-87811d3135c1'),
('6`10','bdac8b63-b217-41d0-96bb-e23b8fbefb3c'),('7`0','bedfc5e5-97f4-473d-b338-d0da4258a986'),
('7`6','6af5e6c3-ee25-4d4b-bdcf-8e17a5da8a69'),('8`0','080e6371-522f-4273-9305-8cafd62e8275'),
('8`6','1e830c36-508f-44f3-bc5b-c65ca4f8d3d1'),('9`0','f9ed10bb-86f8-4be6-be3c-409c462d43ab');
INSERT INTO tblDoorSize(Description,AssosiacId) VALUES('3`0','b87eda99-80f9-436e-be96-5b28eefcc4a5'),
('3`4','013eaa56-5fe9-46e6-93a2-e6cf3f34c5fc'),('3`6','e59bac9b-5504-48e3-b69e-46fb38dd3bc6'),
('4`0','0ccd36dd-b7c7-4fb8-bc0b-a4a166525ab0');
INSERT INTO tblDoorLabel(Description,AssosiacId) VALUES('20','69c474dc-9d53-4d31-b6e2-109af439698d'),
('30','35e5c671-0fd7-47ad-8ecf-d09619ed169c'),('45','52956a0a-1d3d-4491-9f4e-5269055b205b'),
('60','7acf9688-3699-45bf-9cc0-bbcc523f4d7f'),('90','ffe57c2b-fd96-49b4-a851-a9ccb9e48f86'),
('180','45e0e74d-fec3-4c8f-877c-90d8af3c36e6'),('N/R','c729afd5-7089-4008-99a6-908f0eb24aa0');
INSERT INTO tblFrameLabel(Description,AssosiacId) VALUES('20','16009312-2c36-468a-87ef-e39c08746732'),
('30','9dcc651b-cc37-4be8-bb47-a4bdabebd059'),('45','ddfe7882-d01c-4b7e-a8d2-6ee7fcc3b6f8'),
('60','32e04f13-a15c-4bf0-bbb2-c3975c2d45d6'),('90','924a51c2-a645-495b-8709-1d25c6b77f0e'),
('180','407c8113-457e-4e1d-aaad-d689aa6c1a86'),('N/R','9671e10a-889a-44cc-be08-8257c63bd318');
INSERT INTO tblDoorExcessiveMarginSize(Description,AssosiacId) VALUES('3/16"','ab985543-1c75-41cf-b43c-780ec775f2d7'),
('1/4"','2724f1e4-f723-4db9-8a3d-d4fb892e1d97'),('5/16"','409af18c-7f5c-4b5e-b830-bf079bb4b5ea'),
('3/8"','7fea483b-2a7d-42c9-9605-4e4afb4327ce'),('7/16"','49dbe3f0-fa19-4edb-bb22-463c69c3c1a3'),
('1/2"','e7dd28fd-f086-4b61-912f-8fe1bb0b3600'),('Other','c9089b22-3630-41ec-96c5-41f7ae749533');
INSERT INTO tblDoorExcessiveUnderCutSize(Description,AssosiacId) VALUES('3/4"','28eb7e5c-dd63-414c-8549-da9deaf1b0f3'),
('7/8"','63384235-7401-4eed-b08f-0739fe41f0c8'),('1"','e6ae9a03-ff09-4353-a092-5cc00af793d1'),
('1-1/8"','73a20ed6-974c-4626-83ba-ba2e1da69956'),('1-1/4"','5613783e-c50d-4705-b5b2-c2e7f2369a38'),
('Other','3649cefb-9070-4f74-9edd-c8e5086e5467');
INSERT INTO tblFrameMaterial(Description,AssosiacId) VALUES('Alum','a6370988-1b09-40e8-90a8-92d3c591f391'),
('Hollow Metal','e2f5380c-24b9-4e09-83a1-93fec51c2d1c'),('Wood','218f87db-d92a-4003-bbc3-a22499740eef');
INSERT INTO tblFrameGlassType(Description,AssosiacId) VALUES('Ceramic','2c0691aa-3b74-47a7-a5ba-7ef752222377'),
('Wire','2961f5a2-c7d2-4e17-978a-6452790350a4'),('Laminate','ace39fdb-05b7-486c-9b0a-4b97242bd93a'),
('Film','5bc92c86-cf5d-4c82-8d0b-173a80511616'),('Wood','a8cf36a2-cc4c-4c7a-803b-0d03e329c24a');
INSERT INTO tblFrameSideLightType(Description,AssosiacId) VALUES('Ceramic','f02e45b0-c96d-41fe-9be2-68186b41d3dd'),
('Wire','bb8f32f2-e206-46ce-b3da-d8285a286f76'),('Laminate','0e954d16-2dac-44db-a4e6-9fa259227fbe');
INSERT INTO tblDoorMaterialType(Description,AssosiacId,MaterialCost,LaborCost) VALUES
('Ceramic','a5774e7c-7a1d-47da-ae70-0a3aea6b7d03',120,60),('Wire','468f7a29-369c-4aef-9b2c-e7733ab4693c',60,60),
('Laminate','40ac49d5-e387-4c9e-9e5d-c2d28d07cac6',90,60),('Film','86616f03-8442-4e69-bd40-a32433cbcd86',40,45);
INSERT INTO tblDoorMaterial(Description,AssosiacId,MaterialCost,LaborCost) VALUES
('Hollow Metal','818284dc-d5be-4a58-985f-e848cc5b19cf',900,350),('Wood','61f4e61f-e122-4b9a-9043-a9af9fd454cc',750,300),
('Aluminum','bd9352ee-eb0a-4c15-a725-cad080608ebf',1100,350);
INSERT INTO tblDoorBottomCost(Description,AssosiacId,MaterialCost,LaborCost) VALUES
('Threshold','cceef8d9-967d-4ee7-b04b-a1f74b4476fc',60,45),('Door Bottom','574ac34d-4806-4d87-bb6c-49dc29b05943',85,40),
('Replace','7f92d9c1-dd54-4e0b-8c8e-00ad159ecc86',150,60);
INSERT INTO tblExcessiveMarginCost(Description,AssosiacId,MaterialCost,LaborCost) VALUES
('0-15 min','4b6ab369-23b1-4fa0-a8c7-f90bedc5bab3',10,15),('15-30 min','97437599-ba24-49f2-b6c0-41a7b1b71fb0',20,30),
('30-45 min','47d7d9e2-6500-4d3e-95fa-1f94decd13c1',30,45),('45-60 min','c34e5ad6-f603-426b-9ade-75bbe6c13b3b',40,60);
INSERT INTO tblDoorDamageCost(Description,AssosiacId,MaterialCost,LaborCost) VALUES
('0-15 min','31a28c34-1f75-4352-901d-b7665dca2f93',10,15),('15-30 min','e4a1e66a-65bb-4b28-b914-50169365dfed',20,30),
('30-45 min','cd73c0a1-ee91-4cfd-91e3-0a4e64e102ad',30,45),('45-60 min','e421faba-aeec-4225-84c3-7ba3238a6368',40,60);
INSERT INTO tblDoorSignage(Description,AssosiacId,MaterialCost,LaborCost) VALUES
('0-15 min','32692a69-9c5f-4393-8722-7ede68b6c3b6',10,15),('15-30 min','3ea376c9-1826-4c87-8c29-3032c52a3ee6',20,30),
('30-45 min','b8652a7b-1a26-43c5-bb3e-86ef2307ac78',30,45),('45-60 min','43b466d7-4b7b-4801-8bcb-a3991376f110',40,60);
INSERT INTO tblDamageCost(Description,AssosiacId,MaterialCost,LaborCost) VALUES
('0-15 min','2de6f607-b483-4b13-94d5-18fc4f7405a3',10,15),('15-30 min','048eeeb3-d8a8-4e76-8fb3-016431b11a2e',20,30),
('30-45 min','7022bd0a-ff29-4dd6-ac71-214347d2a68c',30,45),('45-60 min','749d97b3-61ec-41ca-adcc-78ab4f7b09ec',40,60);
INSERT INTO tblExcessiveCost(Description,AssosiacId,MaterialCost,LaborCost) VALUES
('0-15 min','8700718a-6326-42f6-874b-282d6adb5a2f',10,15),('15-30 min','2ad75cf7-b1b0-443b-b3a0-14a5db9f2ff0',20,30),
('30-45 min','7e196866-c562-48c2-b6a0-1c707facd6fb',30,45),('45-60 min','10113406-905a-4dba-92d4-84d1e65d8cb7',40,60);
INSERT INTO tblDrywallCost(Description,AssosiacId,MaterialCost,LaborCost) VALUES
('0-15 min','877e6bfb-d052-4568-9a42-d51c830c7dc2',10,15),('15-30 min','9dd9a3c9-e5fc-4937-a6f2-5b7d288fa0ef',20,30),
('30-45 min','54dd139f-d1a4-4fff-9b0a-33589cd5df0c',30,45),('45-60 min','7aa0932b-ef34-427b-81bb-8da76f64b839',40,60);
INSERT INTO tblAuxHardware(Description,AssosiacId,Cost,Labor) VALUES
('0-15 min','71bfdb3b-879c-42ff-bd65-cbabdf505e23',10,15),('15-30 min','697f0c82-dbe5-40ca-a234-47ca6f10740c',20,30),
('30-45 min','142e5fa9-aeaf-4dbf-9571-78f79e72a31d',30,45),('45-60 min','7b3840cc-ef58-470f-afef-68d95286b660',40,60);
INSERT INTO tblThruBoltCost(Description,AssosiacId,MaterialCost,LaborCost) VALUES
('Yes','3ab0a60d-0a46-4dce-92c1-802c1a794ed5',0,0),('None','82f07731-a111-423c-a253-92b9c9a631a3',0,0),
('Replace','94259a6c-6765-4961-80a8-a24d76b17e26',25,30),('N/A','63d52e6e-252d-47db-8cd8-6cd36dba76ad',0,0);
INSERT INTO tblDoorVisionCost(Description,AssosiacId,MaterialCost,LaborCost) VALUES
('Replace Glass','8772e37d-49ae-44ab-ab72-90fd37e5d65a',150,90),
('Replace Assembly','f151fc60-903f-480d-bd43-c49deda3ab38',350,150),
('Tape Integrity','fd31f052-3d41-4550-8cbc-6f6bcfaa9efe',20,30);
INSERT INTO tblFrameExtension(Description,AssosiacId,MaterialCost,LaborCost) VALUES
('Standard Extension','978b6ed8-97a7-4582-aac2-8c62046a4555',120,90),
('Custom Extension','d4035af6-b529-4460-a52d-eb96dc91c301',240,150);
INSERT INTO tblInstallationCost(Description,AssosiacId,Cost) VALUES
('Standard Installation','b589fda7-95d4-4adc-b3d7-0aafe7789a4c',250),
('Custom Installation','787ac275-23cb-42a8-9737-1fde7f32ac5e',400);
INSERT INTO tblAdjustment(Type,Description,AssosiacId,Cost,LaborCost) VALUES
(1,'Tighten Hinge Screws','b9aa50e4-5a4c-4d38-ac90-ec0cce412645',0,20),
(2,'Adjust Closer Speed','c5c43932-d69c-4654-961e-7daa80feaa9e',0,35),
(3,'Adjust Latch/Strike','d2f62bc6-cd0f-4e0b-8203-f3495d03ba70',0,30),
(4,'Refasten Plate','c8af6492-c515-4a90-a2d1-8d5cec54878a',5,20),
(5,'Reset Stop','9d5c0c4e-7fc1-49be-847e-7341ad1d880e',5,20),
(6,'Adjust Door Bottom','7cba81ab-817a-469a-a057-19383020d0c9',0,25),
(7,'Adjust Flush Bolts','a5635fa2-7c9e-4876-8b28-eebb6d0e6549',0,30),
(8,'Adjust Exit Device','44ea8646-d216-41e3-98a9-56bf10e1fa0a',0,40);
INSERT INTO tblItem(itemType,itemDescription,itemMaterialCost,itemLaborCost,AssosiacId) VALUES
(1,'Butt Hinge 4.5x4.5','18','25','d650a803-5384-4d81-aa54-cf390e3945a1'),
(1,'Continuous Hinge','240','90','d1b919ed-2b5d-4814-bec6-c81945922d9c'),
(1,'None','0','0','0dd2e911-6f6f-4b14-97ef-5f7b718e20d2'),
(2,'Closure','260','120','32760baf-fbf0-47a1-98ce-f05553f03154'),
(2,'Pivot','180','120','220315f4-e9ce-465e-a289-627e366f21f8'),
(2,'Alarm Hold Open','420','180','ebb7b237-f8eb-42d9-b4ac-ad7ce833e326'),
(2,'Other','150','100','70df904e-d7fb-47b6-9d1f-80c517dec301'),
(2,'None','0','0','f0d3bf51-80c7-45e8-873f-a90f4d230f4a'),
(2,'Closer Combo Pack','310','140','e72ecd67-ca25-4bad-a9d1-671aa1f85ec0'),
(3,'Mortise Lock','420','150','d04a0ba4-5da2-470f-a76b-9906856bfdb8'),
(3,'Cylindrical Lock','260','110','85d24703-47fd-4519-9ca4-0ec890937abd'),
(3,'None','0','0','067c533b-da78-4e8a-9152-c4246d4310c9'),
(4,'Kick Plate','45','30','6d712537-ad7e-4fee-b3c7-c4117009a5c7'),
(4,'Armor Plate','95','40','9b6407d1-5822-4cb8-849a-d687b0452b32'),
(4,'None','0','0','e035a933-4d14-4d07-b118-8759e9ffe4e7'),
(5,'Wall Bumper','12','20','566905a3-8d13-4486-a58c-80d1af106941'),
(5,'Floor Stop','15','25','87841d35-7879-4ef0-b915-db9445537ead'),
(5,'Overhead Stop','85','60','dbe580fe-94a6-4ea8-88d5-d26a73c73f5c'),
(5,'Mag Hold Opens','230','150','9e300f68-c562-4fa1-ba7e-472642c2b522'),
(5,'None','0','0','df6adb75-30ba-4adb-a190-0bb564af3154'),
(6,'Automatic Door Bottom','110','60','5e97a208-958a-4255-a139-b58c2cab841e'),
(6,'Door Sweep','30','25','ac3fc755-950a-45ea-85cb-7f4a447f9b50'),
(6,'None','0','0','b365c91a-3fb6-4758-8a4b-7988fdae5c59'),
(7,'Flush Bolts','75','80','b85fb569-9f84-4f54-8537-e68cadf60770'),
(7,'Astragal','60','50','bd0e2f7d-44b7-4649-8add-6d4baec6a0d9'),
(7,'None','0','0','ae9a6dbf-36c5-4dd3-a9ee-7da6f800a949'),
(8,'Rim Exit Device','650','200','d22ebf08-c640-4bb4-aa1f-3d714c7a26cc'),
(8,'Vertical Rod Exit Device','900','280','2ddf7ae5-0020-4062-bb03-dd97429c4bff'),
(8,'None','0','0','9cc3cc9c-ce71-4c67-b284-e55080535974'),(9,'Comp','0','0','0e6b92f1-451e-41c6-b7e7-d177e4385b3f'),
(9,'Damaged','40','30','751fcb0d-680d-497b-9184-d55ee02960bb'),
(9,'Missing','40','30','70a4f1b0-cf3b-4744-b321-aa6c1e1847b0'),(9,'N/A','0','0','d1ecbad8-3192-4b51-b706-0c64019fc527'),
(10,'Comp','0','0','e6759091-7169-460d-9436-78d77b2c3d98'),
(10,'Damaged','40','30','e8e96aa8-d1cf-475b-843a-4fe9e973d954'),
(10,'Missing','40','30','750ede2b-504b-453a-8816-fa654e796806'),
(10,'N/A','0','0','88ef288a-c54c-4706-8fd1-2972f14222cd'),(11,'Comp','0','0','fe71a810-2b53-4511-a62f-9c8fa71a1e8f'),
(11,'Damaged','40','30','9eb1467f-3a70-4b3e-887d-ab858c968fb5'),
(11,'Missing','40','30','81b16362-8f8b-4780-b5c6-e610053a6ed7'),
(11,'N/A','0','0','9d3d2500-3deb-46d5-af95-7cbf03dc45fd');
INSERT INTO tblFinishes(finishesType,finishesDescr,AssosiacId) VALUES(1,'N/A','3d4b00ee-9a72-4db1-b9ef-1acc17d63d3e'),
(1,'US26D','7091c13f-fabd-4187-a6a1-155304def582'),(2,'N/A','e6cb11e4-1b48-4ff7-85df-091797d04a21'),
(2,'US26D','9afb8804-30c5-434f-9f46-5872fe0836d1'),(3,'N/A','f59edd47-599a-420e-9320-69d34bb109c0'),
(3,'US26D','98acc1be-68d6-465e-a416-f9ae77b289c1'),(4,'N/A','e279471c-baa4-40c7-8b74-5e495fde63d9'),
(4,'US26D','23676043-6b4b-4059-ad8d-ec91f143fd13'),(5,'N/A','554f07f4-28fc-4c50-af11-6aab07923a6d'),
(5,'US26D','aa952a75-ba72-4677-8907-7f696a931218'),(6,'N/A','7656b982-4608-4cfd-a2a3-960a0bcb5fb1'),
(6,'US26D','8205b787-d336-43dd-87ff-db4adaed3d10'),(7,'N/A','d17d1ba8-2b51-4272-b104-e4a7bfa7094c'),
(7,'US26D','a92930f7-8f61-4164-9c56-1be4b2292d59'),(8,'N/A','e4e7661b-59d5-40c4-bdda-010677ff65ab'),
(8,'US26D','123979ac-44b1-4479-896c-16119df90ca2'),(9,'N/A','8a265729-13a6-42bd-8d53-fad599aef0c1');
COMMIT;
