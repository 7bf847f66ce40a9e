/*
 * xUnit tests that drive the handheld library's controllers against a real database, the way the
 * desktop sync uses them. Each test gets a new class instance, so the constructor runs before
 * every test and rebuilds an empty database. It rebuilds it by deleting the database file,
 * pointing c:\xml\path.xml at it and running the schema script. Parallel runs are turned off
 * because every test shares the same temp folder, current directory and c:\xml\path.xml.
 */
using System;
using System.IO;
using System.Linq;
using CysaTro.BLL;
using CysaTro.Controller;
using CysaTro.Database;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace CysaTro.Tests
{
    // What the desktop's sync (SyncHandheld.vb, SyncDesktop.vb) asks of the handheld library, through its Controllers.
    public class SyncTests
    {
        // A fresh database from the shipped schema, found as the library finds it: through the file named c:\xml\path.xml.
        public SyncTests()
        {
            // CodeBase is a file URI, and LocalPath turns it into a disk path, so the schema
            // script is read from the folder that holds the test assembly.
            string bin = Path.GetDirectoryName(new Uri(typeof(SyncTests).Assembly.CodeBase).LocalPath);
            string dir = Path.Combine(Path.GetTempPath(), "cysatro-tests");
            Directory.CreateDirectory(dir);
            Directory.SetCurrentDirectory(dir);
            string db = Path.Combine(dir, "handheld.sdf");
            // File.Delete does not throw when the file is absent. Removing the old database means
            // keys start again at 1, which the id assertions in the tests below depend on.
            File.Delete(db);
            // WriteAllText throws if the c:\xml folder does not exist, so that folder must be
            // there before any test can run.
            File.WriteAllText(@"c:\xml\path.xml", "<paths><path><a>1</a><b>1</b><db>" + db + "</db></path></paths>");
            DatabaseConnection.ExecuteNonQuery(File.ReadAllText(Path.Combine(bin, "HandheldData.sql")));
        }

        /// <summary>
        /// Every call uses the same facility, building and floor, so only the door tells the rows
        /// apart. The lookup's argument order is facility, building, door, floor. The first
        /// assertion relies on Insert writing the new key back into f.FacilityId.
        /// </summary>
        static tblFacility AddFacility(string door)
        {
            var f = new tblFacility { Line = 3, LPID = "LP", Facility = "F1", Building = "B", Floor = "2", Door = door, CreatedDate = new DateTime(2020, 5, 6, 7, 8, 9), AssosiacId = Guid.NewGuid() };
            Assert.True(tblFacilityController.Insert(f).Success);
            Assert.Equal(f.FacilityId, tblFacilityController.GetForFacility("F1", "B", door, "2").FacilityId);
            return f;
        }

        [Fact]
        public void FacilityWithItsRowsIsReadBack()
        {
            AddFacility("11");
            var f = AddFacility("12");
            int id = (int)f.FacilityId;
            // With a fresh database, the second facility inserted gets key 2.
            Assert.Equal(2, id);
            Assert.True(tblFrameController.Insert(new tblFrame { FacilityId = id, frmType = "HM", frmExHoles = true, frmExHolesMaterial = "5" }).Success);
            Assert.True(tblDoorController.Insert(new tblDoor { FacilityId = id, drW = "36", drSmokeLabel = true }).Success);
            Assert.True(tblHardwareController.Insert(new tblHardware { FacilityId = id, hwHinge = true, hwExitDeviceQty = 2.5m }).Success);
            var pair = new tblPairHardware { FacilityId = id, phHWPairItem = "Bolt", phFirePin = true, AssosiacId = Guid.NewGuid() };
            var pro = new tblProtection { FacilityId = id, proItem = "Plate", AssosiacId = Guid.NewGuid() };
            Assert.True(tblPairHardwareController.Insert(pair).Success);
            Assert.True(tblProtectionController.Insert(pro).Success);

            Assert.Equal(2, tblFacilityController.GetAll().Count);
            var back = tblFacilityController.GetByPk(id);
            Assert.Equal(f.AssosiacId, back.AssosiacId);
            Assert.Equal(new DateTime(2020, 5, 6, 7, 8, 9), back.CreatedDate);
            Assert.Equal(3m, back.Line);
            // The upper-cased Guid text must still find the row, so this asserts that the lookup
            // ignores the letter case of the Guid.
            Assert.Equal(id, (int)tblFacilityController.GetByAssosiacId(f.AssosiacId.ToString().ToUpper()).FacilityId);
            var frame = tblFrameController.GetByFacilityId(id);
            Assert.True(frame.frmExHoles);
            Assert.Equal("5", frame.frmExHolesMaterial);
            Assert.True(tblDoorController.GetDoorObjectByFacilityId(id).drSmokeLabel);
            Assert.Equal(2.5m, tblHardwareController.GetByFacilityId(id).hwExitDeviceQty);
            // This lookup takes the id as a string and returns a collection. Single fails unless
            // exactly one row came back.
            Assert.True(tblPairHardwareController.GetByFacilityId(id.ToString()).Single().phFirePin);
            Assert.Equal("Bolt", tblPairHardwareController.GetByAssosiacId(pair.AssosiacId.ToString()).phHWPairItem);
            Assert.Equal("Plate", tblProtectionController.GetByFacilityId(id).Single().proItem);
            Assert.Equal(id, (int)tblProtectionController.GetByAssosiacId(pro.AssosiacId.ToString()).FacilityId);
        }

        [Fact]
        public void UpdateIsSeenOnReadBack()
        {
            var f = AddFacility("12");
            f.Floor = "3";
            Assert.True(tblFacilityController.Update(f).Success);
            Assert.Equal("3", tblFacilityController.GetByPk((long)f.FacilityId).Floor);
            tblFrameController.Insert(new tblFrame { FacilityId = f.FacilityId, frmType = "HM" });
            var frame = tblFrameController.GetByFacilityId((long)f.FacilityId);
            frame.frmType = "WD";
            frame.frmADA = true;
            Assert.True(tblFrameController.Update(frame).Success);
            frame = tblFrameController.GetByFacilityId((long)f.FacilityId);
            Assert.Equal("WD", frame.frmType);
            Assert.True(frame.frmADA);
        }

        [Fact]
        public void LookupListIsInsertedUpdatedAndRead()
        {
            var guid = Guid.NewGuid();
            Assert.True(tblDoorLabelController.Insert(new tblDoorLabel { Description = "90 min", AssosiacId = guid }).Success);
            Assert.True(tblDoorLabelController.Insert("60 min", Guid.NewGuid()).Success);
            var label = tblDoorLabelController.GetByAssosiacId(guid.ToString());
            Assert.Equal("90 min", label.Description);
            label.Description = "3 hr";
            Assert.True(tblDoorLabelController.Update(label).Success);
            var all = tblDoorLabelController.GetAll();
            Assert.Equal(new[] { "3 hr", "60 min" }, all.Select(l => l.Description));
            // Ids follow insert order, and the update keeps the row's id, so the renamed "3 hr"
            // label stays first.
            Assert.Equal(new[] { 1, 2 }, all.Select(l => l.id));
            Assert.Equal(guid, all[0].AssosiacId);
        }

        [Fact]
        public void FailedStatementGivesSuccessFalseWithMessage()
        {
            // With the table gone, Insert must report the failure through Success and a message
            // naming the table rather than throwing. The next test's constructor builds a new
            // database, so the drop does not carry over.
            DatabaseConnection.ExecuteNonQuery("DROP TABLE tblDoorLabel");
            var err = tblDoorLabelController.Insert("90 min", Guid.NewGuid());
            Assert.False(err.Success);
            Assert.Contains("tblDoorLabel", err.Message);
        }
    }
}
