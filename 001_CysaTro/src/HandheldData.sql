-- Schema of the handheld database (SQL Server Compact on the device; a SQLite file here, reached through stubs/SqlServerCe).
-- Declared types give back the CLR types the controllers cast to: INT -> Int32, UNIQUEIDENTIFIER -> Guid, BIT -> Boolean,
-- NUMERIC -> Decimal, DATETIME -> DateTime, NVARCHAR -> String. Identity keys: INT PRIMARY KEY set by an AFTER INSERT trigger.
CREATE TABLE [tblAdjustment] (
  [id] INT PRIMARY KEY,
  [description] NVARCHAR(255) COLLATE NOCASE,
  [cost] INT,
  [assosiacid] UNIQUEIDENTIFIER COLLATE NOCASE
);
CREATE TRIGGER [tblAdjustment_identity] AFTER INSERT ON [tblAdjustment] WHEN NEW.[id] IS NULL BEGIN UPDATE [tblAdjustment] SET [id] = (SELECT IFNULL(MAX([id]),0)+1 FROM [tblAdjustment]) WHERE rowid = NEW.rowid; END;
CREATE TABLE [tblDamageCost] (
  [damagecostid] INT PRIMARY KEY,
  [description] NVARCHAR(255) COLLATE NOCASE,
  [materialcost] NUMERIC(18,4),
  [laborcost] NUMERIC(18,4),
  [assosiacid] UNIQUEIDENTIFIER COLLATE NOCASE
);
CREATE TRIGGER [tblDamageCost_identity] AFTER INSERT ON [tblDamageCost] WHEN NEW.[damagecostid] IS NULL BEGIN UPDATE [tblDamageCost] SET [damagecostid] = (SELECT IFNULL(MAX([damagecostid]),0)+1 FROM [tblDamageCost]) WHERE rowid = NEW.rowid; END;
CREATE TABLE [tblDoor] (
  [doorid] INT PRIMARY KEY,
  [facilityid] INT,
  [drw] NVARCHAR(255) COLLATE NOCASE,
  [drh] NVARCHAR(255) COLLATE NOCASE,
  [drmaterial] NVARCHAR(255) COLLATE NOCASE,
  [drhandling] NVARCHAR(255) COLLATE NOCASE,
  [drlabel] NVARCHAR(255) COLLATE NOCASE,
  [drrecert] NVARCHAR(255) COLLATE NOCASE,
  [drsmokelabel] BIT,
  [drpressurelabel] BIT,
  [drvisionlight] BIT,
  [drvisioncompl] NVARCHAR(255) COLLATE NOCASE,
  [drvisionmaterial] NVARCHAR(255) COLLATE NOCASE,
  [drvisionlabor] NVARCHAR(255) COLLATE NOCASE,
  [drvisionglasscut] BIT,
  [drvisionwireglass] BIT,
  [drexmargin] BIT,
  [drexmarginsize] NVARCHAR(255) COLLATE NOCASE,
  [drexmargindescr] NVARCHAR(255) COLLATE NOCASE,
  [drexmarginmaterial] NVARCHAR(255) COLLATE NOCASE,
  [drexmarginlabor] NVARCHAR(255) COLLATE NOCASE,
  [drexundercut] BIT,
  [drexundercutsizeunder] NVARCHAR(255) COLLATE NOCASE,
  [drexundercutbottom] BIT,
  [drexundercutsizebottom] NVARCHAR(255) COLLATE NOCASE,
  [drexundercutother] NVARCHAR(255) COLLATE NOCASE,
  [drexundercutdescr] NVARCHAR(255) COLLATE NOCASE,
  [drexundercutmaterial] NVARCHAR(255) COLLATE NOCASE,
  [drexundercutlabor] NVARCHAR(255) COLLATE NOCASE,
  [drdamagedescr] NVARCHAR(255) COLLATE NOCASE,
  [drdamagematerial] NVARCHAR(255) COLLATE NOCASE,
  [drdamagelabor] NVARCHAR(255) COLLATE NOCASE,
  [drnotes] NVARCHAR(255) COLLATE NOCASE,
  [drdamageitem] NVARCHAR(255) COLLATE NOCASE
);
CREATE TRIGGER [tblDoor_identity] AFTER INSERT ON [tblDoor] WHEN NEW.[doorid] IS NULL BEGIN UPDATE [tblDoor] SET [doorid] = (SELECT IFNULL(MAX([doorid]),0)+1 FROM [tblDoor]) WHERE rowid = NEW.rowid; END;
CREATE TABLE [tblDoorBottomCost] (
  [id] INT PRIMARY KEY,
  [description] NVARCHAR(255) COLLATE NOCASE,
  [materialcost] NUMERIC(18,4),
  [laborcost] NUMERIC(18,4),
  [assosiacid] UNIQUEIDENTIFIER COLLATE NOCASE
);
CREATE TRIGGER [tblDoorBottomCost_identity] AFTER INSERT ON [tblDoorBottomCost] WHEN NEW.[id] IS NULL BEGIN UPDATE [tblDoorBottomCost] SET [id] = (SELECT IFNULL(MAX([id]),0)+1 FROM [tblDoorBottomCost]) WHERE rowid = NEW.rowid; END;
CREATE TABLE [tblDoorDamageCost] (
  [id] INT PRIMARY KEY,
  [description] NVARCHAR(255) COLLATE NOCASE,
  [materialcost] NUMERIC(18,4),
  [laborcost] NUMERIC(18,4),
  [assosiacid] UNIQUEIDENTIFIER COLLATE NOCASE
);
CREATE TRIGGER [tblDoorDamageCost_identity] AFTER INSERT ON [tblDoorDamageCost] WHEN NEW.[id] IS NULL BEGIN UPDATE [tblDoorDamageCost] SET [id] = (SELECT IFNULL(MAX([id]),0)+1 FROM [tblDoorDamageCost]) WHERE rowid = NEW.rowid; END;
CREATE TABLE [tblDoorHandling] (
  [id] INT PRIMARY KEY,
  [description] NVARCHAR(255) COLLATE NOCASE,
  [assosiacid] UNIQUEIDENTIFIER COLLATE NOCASE
);
CREATE TRIGGER [tblDoorHandling_identity] AFTER INSERT ON [tblDoorHandling] WHEN NEW.[id] IS NULL BEGIN UPDATE [tblDoorHandling] SET [id] = (SELECT IFNULL(MAX([id]),0)+1 FROM [tblDoorHandling]) WHERE rowid = NEW.rowid; END;
CREATE TABLE [tblDoorLabel] (
  [id] INT PRIMARY KEY,
  [description] NVARCHAR(255) COLLATE NOCASE,
  [assosiacid] UNIQUEIDENTIFIER COLLATE NOCASE
);
CREATE TRIGGER [tblDoorLabel_identity] AFTER INSERT ON [tblDoorLabel] WHEN NEW.[id] IS NULL BEGIN UPDATE [tblDoorLabel] SET [id] = (SELECT IFNULL(MAX([id]),0)+1 FROM [tblDoorLabel]) WHERE rowid = NEW.rowid; END;
CREATE TABLE [tblDoorMaterial] (
  [id] INT PRIMARY KEY,
  [description] NVARCHAR(255) COLLATE NOCASE,
  [assosiacid] UNIQUEIDENTIFIER COLLATE NOCASE
);
CREATE TRIGGER [tblDoorMaterial_identity] AFTER INSERT ON [tblDoorMaterial] WHEN NEW.[id] IS NULL BEGIN UPDATE [tblDoorMaterial] SET [id] = (SELECT IFNULL(MAX([id]),0)+1 FROM [tblDoorMaterial]) WHERE rowid = NEW.rowid; END;
CREATE TABLE [tblDrywallCost] (
  [drywallcostid] INT PRIMARY KEY,
  [description] NVARCHAR(255) COLLATE NOCASE,
  [cost] NUMERIC(18,4),
  [assosiacid] UNIQUEIDENTIFIER COLLATE NOCASE
);
CREATE TRIGGER [tblDrywallCost_identity] AFTER INSERT ON [tblDrywallCost] WHEN NEW.[drywallcostid] IS NULL BEGIN UPDATE [tblDrywallCost] SET [drywallcostid] = (SELECT IFNULL(MAX([drywallcostid]),0)+1 FROM [tblDrywallCost]) WHERE rowid = NEW.rowid; END;
CREATE TABLE [tblExcessiveCost] (
  [excessivecostid] INT PRIMARY KEY,
  [description] NVARCHAR(255) COLLATE NOCASE,
  [materialcost] NUMERIC(18,4),
  [laborcost] NUMERIC(18,4),
  [assosiacid] UNIQUEIDENTIFIER COLLATE NOCASE
);
CREATE TRIGGER [tblExcessiveCost_identity] AFTER INSERT ON [tblExcessiveCost] WHEN NEW.[excessivecostid] IS NULL BEGIN UPDATE [tblExcessiveCost] SET [excessivecostid] = (SELECT IFNULL(MAX([excessivecostid]),0)+1 FROM [tblExcessiveCost]) WHERE rowid = NEW.rowid; END;
CREATE TABLE [tblExcessiveMarginCost] (
  [id] INT PRIMARY KEY,
  [description] NVARCHAR(255) COLLATE NOCASE,
  [materialcost] NUMERIC(18,4),
  [laborcost] NUMERIC(18,4),
  [assosiacid] UNIQUEIDENTIFIER COLLATE NOCASE
);
CREATE TRIGGER [tblExcessiveMarginCost_identity] AFTER INSERT ON [tblExcessiveMarginCost] WHEN NEW.[id] IS NULL BEGIN UPDATE [tblExcessiveMarginCost] SET [id] = (SELECT IFNULL(MAX([id]),0)+1 FROM [tblExcessiveMarginCost]) WHERE rowid = NEW.rowid; END;
CREATE TABLE [tblFacility] (
  [facilityid] INT PRIMARY KEY,
  [line] INT,
  [lpid] NVARCHAR(255) COLLATE NOCASE,
  [facility] NVARCHAR(255) COLLATE NOCASE,
  [facilityname] NVARCHAR(255) COLLATE NOCASE,
  [companyname] NVARCHAR(255) COLLATE NOCASE,
  [building] NVARCHAR(255) COLLATE NOCASE,
  [floor] NVARCHAR(255) COLLATE NOCASE,
  [door] NVARCHAR(255) COLLATE NOCASE,
  [createddate] DATETIME,
  [assosiacid] UNIQUEIDENTIFIER COLLATE NOCASE
);
CREATE TRIGGER [tblFacility_identity] AFTER INSERT ON [tblFacility] WHEN NEW.[facilityid] IS NULL BEGIN UPDATE [tblFacility] SET [facilityid] = (SELECT IFNULL(MAX([facilityid]),0)+1 FROM [tblFacility]) WHERE rowid = NEW.rowid; END;
CREATE TABLE [tblFinishes] (
  [finishesid] INT PRIMARY KEY,
  [finishesdescr] NVARCHAR(255) COLLATE NOCASE,
  [finishestype] INT,
  [assosiacid] UNIQUEIDENTIFIER COLLATE NOCASE
);
CREATE TRIGGER [tblFinishes_identity] AFTER INSERT ON [tblFinishes] WHEN NEW.[finishesid] IS NULL BEGIN UPDATE [tblFinishes] SET [finishesid] = (SELECT IFNULL(MAX([finishesid]),0)+1 FROM [tblFinishes]) WHERE rowid = NEW.rowid; END;
CREATE TABLE [tblFrame] (
  [frameid] INT PRIMARY KEY,
  [facilityid] INT,
  [frmtype] NVARCHAR(255) COLLATE NOCASE,
  [frmmaterials] NVARCHAR(255) COLLATE NOCASE,
  [frmlabel] NVARCHAR(255) COLLATE NOCASE,
  [frmrecert] NVARCHAR(255) COLLATE NOCASE,
  [frmtransom] BIT,
  [frmtransomw] NVARCHAR(255) COLLATE NOCASE,
  [frmtransomh] NVARCHAR(255) COLLATE NOCASE,
  [frmtransomwireglass] BIT,
  [frmtransomlabel] BIT,
  [frmsidelight] BIT,
  [frmsidelightw] NVARCHAR(255) COLLATE NOCASE,
  [frmsidelighth] NVARCHAR(255) COLLATE NOCASE,
  [frmsidelightwireglass] BIT,
  [frmsidelightlabel] BIT,
  [frmdamage] BIT,
  [frmdamagedescr] NVARCHAR(255) COLLATE NOCASE,
  [frmdamagematerial] NVARCHAR(255) COLLATE NOCASE,
  [frmdamagelabor] NVARCHAR(255) COLLATE NOCASE,
  [frmextholes] BIT,
  [frmexholesmaterial] NVARCHAR(255) COLLATE NOCASE,
  [frmextholesdescr] NVARCHAR(255) COLLATE NOCASE,
  [frmextholeslabor] NVARCHAR(255) COLLATE NOCASE,
  [frmdw] BIT,
  [frmdwcost] NVARCHAR(255) COLLATE NOCASE,
  [frmdwdescr] NVARCHAR(255) COLLATE NOCASE,
  [frmdwextw] NVARCHAR(255) COLLATE NOCASE,
  [frmdwexth] NVARCHAR(255) COLLATE NOCASE,
  [frmdwextr] NVARCHAR(255) COLLATE NOCASE,
  [frmdwextdescr] NVARCHAR(255) COLLATE NOCASE,
  [frmdwextmaterial] NVARCHAR(255) COLLATE NOCASE,
  [frmdwextlabor] NVARCHAR(255) COLLATE NOCASE,
  [frmdwcusw] NVARCHAR(255) COLLATE NOCASE,
  [frmdwcush] NVARCHAR(255) COLLATE NOCASE,
  [frmdwcusr] NVARCHAR(255) COLLATE NOCASE,
  [frmdwcusinstall] NVARCHAR(255) COLLATE NOCASE,
  [frmnotes] NVARCHAR(255) COLLATE NOCASE,
  [frmada] BIT
);
CREATE TRIGGER [tblFrame_identity] AFTER INSERT ON [tblFrame] WHEN NEW.[frameid] IS NULL BEGIN UPDATE [tblFrame] SET [frameid] = (SELECT IFNULL(MAX([frameid]),0)+1 FROM [tblFrame]) WHERE rowid = NEW.rowid; END;
CREATE TABLE [tblFrameExtension] (
  [id] INT PRIMARY KEY,
  [description] NVARCHAR(255) COLLATE NOCASE,
  [materialcost] NUMERIC(18,4),
  [laborcost] NUMERIC(18,4),
  [assosiacid] UNIQUEIDENTIFIER COLLATE NOCASE
);
CREATE TRIGGER [tblFrameExtension_identity] AFTER INSERT ON [tblFrameExtension] WHEN NEW.[id] IS NULL BEGIN UPDATE [tblFrameExtension] SET [id] = (SELECT IFNULL(MAX([id]),0)+1 FROM [tblFrameExtension]) WHERE rowid = NEW.rowid; END;
CREATE TABLE [tblFrameLabel] (
  [id] INT PRIMARY KEY,
  [description] NVARCHAR(255) COLLATE NOCASE,
  [assosiacid] UNIQUEIDENTIFIER COLLATE NOCASE
);
CREATE TRIGGER [tblFrameLabel_identity] AFTER INSERT ON [tblFrameLabel] WHEN NEW.[id] IS NULL BEGIN UPDATE [tblFrameLabel] SET [id] = (SELECT IFNULL(MAX([id]),0)+1 FROM [tblFrameLabel]) WHERE rowid = NEW.rowid; END;
CREATE TABLE [tblFrameMaterial] (
  [id] INT PRIMARY KEY,
  [description] NVARCHAR(255) COLLATE NOCASE,
  [assosiacid] UNIQUEIDENTIFIER COLLATE NOCASE
);
CREATE TRIGGER [tblFrameMaterial_identity] AFTER INSERT ON [tblFrameMaterial] WHEN NEW.[id] IS NULL BEGIN UPDATE [tblFrameMaterial] SET [id] = (SELECT IFNULL(MAX([id]),0)+1 FROM [tblFrameMaterial]) WHERE rowid = NEW.rowid; END;
CREATE TABLE [tblFrameType] (
  [id] INT PRIMARY KEY,
  [description] NVARCHAR(255) COLLATE NOCASE,
  [assosiacid] UNIQUEIDENTIFIER COLLATE NOCASE
);
CREATE TRIGGER [tblFrameType_identity] AFTER INSERT ON [tblFrameType] WHEN NEW.[id] IS NULL BEGIN UPDATE [tblFrameType] SET [id] = (SELECT IFNULL(MAX([id]),0)+1 FROM [tblFrameType]) WHERE rowid = NEW.rowid; END;
CREATE TABLE [tblHardware] (
  [hardwareid] INT PRIMARY KEY,
  [facilityid] INT,
  [hwhinge] BIT,
  [hwhingefinishes] NVARCHAR(255) COLLATE NOCASE,
  [hwhingecompl] NVARCHAR(255) COLLATE NOCASE,
  [hwhingecost] NVARCHAR(255) COLLATE NOCASE,
  [hwhingelabor] NVARCHAR(255) COLLATE NOCASE,
  [hwhingeqty] NVARCHAR(255) COLLATE NOCASE,
  [hwhingeadj] NVARCHAR(255) COLLATE NOCASE,
  [hwcloser] BIT,
  [hwcloserfinishes] NVARCHAR(255) COLLATE NOCASE,
  [hwclosercompl] NVARCHAR(255) COLLATE NOCASE,
  [hwclosercost] NVARCHAR(255) COLLATE NOCASE,
  [hwcloserlabor] NVARCHAR(255) COLLATE NOCASE,
  [hwcloseradj] NVARCHAR(255) COLLATE NOCASE,
  [hwlocks] BIT,
  [hwlocksfinishes] NVARCHAR(255) COLLATE NOCASE,
  [hwlockscompl] NVARCHAR(255) COLLATE NOCASE,
  [hwlockscost] NVARCHAR(255) COLLATE NOCASE,
  [hwlockslabor] NVARCHAR(255) COLLATE NOCASE,
  [hwlocksadj] NVARCHAR(255) COLLATE NOCASE,
  [hwprotection] BIT,
  [hwprotectionfinishes] NVARCHAR(255) COLLATE NOCASE,
  [hwprotectioncompl] NVARCHAR(255) COLLATE NOCASE,
  [hwprotectioncost] NVARCHAR(255) COLLATE NOCASE,
  [hwprotectionlabor] NVARCHAR(255) COLLATE NOCASE,
  [hwprotectionadj] NVARCHAR(255) COLLATE NOCASE,
  [hwstops] NVARCHAR(255) COLLATE NOCASE,
  [hwstopsfinishes] NVARCHAR(255) COLLATE NOCASE,
  [hwstopscompl] NVARCHAR(255) COLLATE NOCASE,
  [hwstopscost] NVARCHAR(255) COLLATE NOCASE,
  [hwstopslabor] NVARCHAR(255) COLLATE NOCASE,
  [hwstopsadj] NVARCHAR(255) COLLATE NOCASE,
  [hwdrbottom] BIT,
  [hwdrbottomfinishes] NVARCHAR(255) COLLATE NOCASE,
  [hwdrbottomcompl] NVARCHAR(255) COLLATE NOCASE,
  [hwdrbottomcost] NVARCHAR(255) COLLATE NOCASE,
  [hwdrbottomlabor] NVARCHAR(255) COLLATE NOCASE,
  [hwdrbottomw] NVARCHAR(255) COLLATE NOCASE,
  [hwdrbottomadj] NVARCHAR(255) COLLATE NOCASE,
  [hwdrbottomlocation] NVARCHAR(255) COLLATE NOCASE,
  [hwpairhw] BIT,
  [hwpairhwfinishes] NVARCHAR(255) COLLATE NOCASE,
  [hwpairhwcompl] NVARCHAR(255) COLLATE NOCASE,
  [hwpairhwcost] NVARCHAR(255) COLLATE NOCASE,
  [hwpairhwlabor] NVARCHAR(255) COLLATE NOCASE,
  [hwpairhwadj] NVARCHAR(255) COLLATE NOCASE,
  [hwexitdevice] BIT,
  [hwexitdevicefinishes] NVARCHAR(255) COLLATE NOCASE,
  [hwexitdevicecompl] NVARCHAR(255) COLLATE NOCASE,
  [hwexitdevicecost] NVARCHAR(255) COLLATE NOCASE,
  [hwexitdevicelabor] NVARCHAR(255) COLLATE NOCASE,
  [hwexitdeviceqty] NUMERIC(18,4) DEFAULT 0,
  [hwexitdeviceadj] NVARCHAR(255) COLLATE NOCASE,
  [hwexitdeviceullabel] BIT,
  [hwsmokeseal] BIT,
  [hws88damaged] BIT,
  [hws88replace] BIT,
  [hws88missing] BIT,
  [hwinstrequired] BIT,
  [hwinstdamaged] BIT,
  [hwinstreplace] BIT,
  [hwinstmissing] BIT,
  [hwseal] BIT,
  [hwsealfinishes] NVARCHAR(255) COLLATE NOCASE,
  [hwsealcompl] NVARCHAR(255) COLLATE NOCASE,
  [hwsealcost] NVARCHAR(255) COLLATE NOCASE,
  [hwseallabor] NVARCHAR(255) COLLATE NOCASE,
  [hwsealadj] NVARCHAR(255) COLLATE NOCASE,
  [hwthrubolt] NVARCHAR(255) COLLATE NOCASE,
  [hwselfclosing] BIT,
  [hwselflatching] BIT,
  [hwullabel] BIT,
  [hwmissingscrews] BIT,
  [hwfirepen] BIT,
  [hwnotes] NVARCHAR(255) COLLATE NOCASE,
  [hwAdj] NVARCHAR(255) COLLATE NOCASE,
  [hwAdjCost] NVARCHAR(255) COLLATE NOCASE
);
CREATE TRIGGER [tblHardware_identity] AFTER INSERT ON [tblHardware] WHEN NEW.[hardwareid] IS NULL BEGIN UPDATE [tblHardware] SET [hardwareid] = (SELECT IFNULL(MAX([hardwareid]),0)+1 FROM [tblHardware]) WHERE rowid = NEW.rowid; END;
CREATE TABLE [tblInstallationCost] (
  [id] INT PRIMARY KEY,
  [description] NVARCHAR(255) COLLATE NOCASE,
  [cost] NUMERIC(18,4),
  [assosiacid] UNIQUEIDENTIFIER COLLATE NOCASE
);
CREATE TRIGGER [tblInstallationCost_identity] AFTER INSERT ON [tblInstallationCost] WHEN NEW.[id] IS NULL BEGIN UPDATE [tblInstallationCost] SET [id] = (SELECT IFNULL(MAX([id]),0)+1 FROM [tblInstallationCost]) WHERE rowid = NEW.rowid; END;
CREATE TABLE [tblItem] (
  [itemid] INT PRIMARY KEY,
  [itemdescription] NVARCHAR(255) COLLATE NOCASE,
  [itemproductnumber] NVARCHAR(255) COLLATE NOCASE,
  [itemmaterialcost] NVARCHAR(255) COLLATE NOCASE,
  [itemlaborcost] NVARCHAR(255) COLLATE NOCASE,
  [itemtype] INT,
  [assosiacid] UNIQUEIDENTIFIER COLLATE NOCASE
);
CREATE TRIGGER [tblItem_identity] AFTER INSERT ON [tblItem] WHEN NEW.[itemid] IS NULL BEGIN UPDATE [tblItem] SET [itemid] = (SELECT IFNULL(MAX([itemid]),0)+1 FROM [tblItem]) WHERE rowid = NEW.rowid; END;
CREATE TABLE [tblPairHardware] (
  [pairhardwareid] INT PRIMARY KEY,
  [facilityid] INT,
  [phhwpairitem] NVARCHAR(255) COLLATE NOCASE,
  [phhwpairfinishes] NVARCHAR(255) COLLATE NOCASE,
  [phhwpaircompl] NVARCHAR(255) COLLATE NOCASE,
  [phmaterial] NVARCHAR(255) COLLATE NOCASE,
  [phlabor] NVARCHAR(255) COLLATE NOCASE,
  [phfirepin] BIT,
  [assosiacid] UNIQUEIDENTIFIER COLLATE NOCASE
);
CREATE TRIGGER [tblPairHardware_identity] AFTER INSERT ON [tblPairHardware] WHEN NEW.[pairhardwareid] IS NULL BEGIN UPDATE [tblPairHardware] SET [pairhardwareid] = (SELECT IFNULL(MAX([pairhardwareid]),0)+1 FROM [tblPairHardware]) WHERE rowid = NEW.rowid; END;
CREATE TABLE [tblProtection] (
  [protectionid] INT PRIMARY KEY,
  [facilityid] INT,
  [proitem] NVARCHAR(255) COLLATE NOCASE,
  [profinishes] NVARCHAR(255) COLLATE NOCASE,
  [procompl] NVARCHAR(255) COLLATE NOCASE,
  [promaterial] NVARCHAR(255) COLLATE NOCASE,
  [prolabor] NVARCHAR(255) COLLATE NOCASE,
  [assosiacid] UNIQUEIDENTIFIER COLLATE NOCASE
);
CREATE TRIGGER [tblProtection_identity] AFTER INSERT ON [tblProtection] WHEN NEW.[protectionid] IS NULL BEGIN UPDATE [tblProtection] SET [protectionid] = (SELECT IFNULL(MAX([protectionid]),0)+1 FROM [tblProtection]) WHERE rowid = NEW.rowid; END;
CREATE TABLE [tblRecert] (
  [id] INT PRIMARY KEY,
  [description] NVARCHAR(255) COLLATE NOCASE,
  [assosiacid] UNIQUEIDENTIFIER COLLATE NOCASE
);
CREATE TRIGGER [tblRecert_identity] AFTER INSERT ON [tblRecert] WHEN NEW.[id] IS NULL BEGIN UPDATE [tblRecert] SET [id] = (SELECT IFNULL(MAX([id]),0)+1 FROM [tblRecert]) WHERE rowid = NEW.rowid; END;
