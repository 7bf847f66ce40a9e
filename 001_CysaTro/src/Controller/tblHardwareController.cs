/*
 * Converts rows of a hardware table between ADO.NET data (DataRow, DataTable and SqlCeDataReader)
 * and tblHardware objects, and wraps tblHardwareProvider's lookup, insert, update and delete
 * calls. Each lookup puts a column name and value into a Hashtable and passes it to
 * tblHardwareProvider.GetRecord. It then either returns the DataTable as it came back or binds it
 * through the DataTable overload of BindObject, which calls the DataRow overload once per row. The
 * DataRow binder and the SqlCeDataReader binder read the same columns in the same order with the
 * same casts, so a schema change has to be made in both. Writes either pass a caller's tblHardware
 * straight to the provider, or build a new one from a long list of arguments first.
 */
using System.Data.SqlServerCe;
using System.Data;
using CysaTro.DALSync;
using CysaTro.Common;
using CysaTro.BLL;
using CysaTro.BLL.Collection;
using System.Collections;

namespace CysaTro.Controller
{
    /// <summary>
    /// The class holds no fields, so every method works only from its arguments and from what
    /// tblHardwareProvider returns. No call depends on an earlier one, apart from the reader rules
    /// noted on the SqlCeDataReader binders.
    /// </summary>
    public static class tblHardwareController
    {
        #region custom method section
        #region BindObject Methods
        #region DataRow
        //Bind the object from the data row 
        public static tblHardware BindObject(DataRow _Row)
        {
            // Result starts with whatever values a new tblHardware has. Any nullable column that
            // holds DBNull is skipped and its property keeps that starting value, so a stored null
            // and a stored value equal to that default come back looking the same.
            tblHardware Result=new tblHardware();
            // HardwareId and FacilityId are read with no IsNull check and with an unboxing cast to
            // int. The row must therefore hold a non-null Int32 in both columns; a DBNull, or a
            // value of another boxed type such as Int64, throws InvalidCastException.
            Result.HardwareId = (int)_Row["hardwareid"];
            Result.FacilityId = (int)_Row["facilityid"];
            // Every nullable column follows this pattern: test for DBNull, then unbox with a cast
            // that must match the stored type exactly. For example, hwhinge holding DBNull leaves
            // hwHinge untouched, and hwhinge holding true sets it to true. A column that holds a
            // string where a bool is expected throws instead.
            if(!_Row.IsNull("hwhinge"))
                Result.hwHinge = (bool)_Row["hwhinge"];
            // After the hinge flag come six text columns: finishes, compl, cost, labor, qty and
            // adj. Cost, labor and quantity are strings, so nothing is parsed or checked as a
            // number here. A stored "12.50" arrives as the text "12.50".
            if(!_Row.IsNull("hwhingefinishes"))
                Result.hwHingeFinishes = (string)_Row["hwhingefinishes"];
            if(!_Row.IsNull("hwhingecompl"))
                Result.hwHingeCompl = (string)_Row["hwhingecompl"];
            if(!_Row.IsNull("hwhingecost"))
                Result.hwHingeCost = (string)_Row["hwhingecost"];
            if(!_Row.IsNull("hwhingelabor"))
                Result.hwHingeLabor = (string)_Row["hwhingelabor"];
            if(!_Row.IsNull("hwhingeqty"))
                Result.hwHingeQty = (string)_Row["hwhingeqty"];
            if(!_Row.IsNull("hwhingeadj"))
                Result.hwHingeAdj = (string)_Row["hwhingeadj"];
            // The closer group has the same shape as the hinge group, with a bool flag and then
            // text columns, but it has no quantity column. After the flag it has five text columns
            // instead of six.
            if(!_Row.IsNull("hwcloser"))
                Result.hwCloser = (bool)_Row["hwcloser"];
            if(!_Row.IsNull("hwcloserfinishes"))
                Result.hwCloserFinishes = (string)_Row["hwcloserfinishes"];
            if(!_Row.IsNull("hwclosercompl"))
                Result.hwCloserCompl = (string)_Row["hwclosercompl"];
            if(!_Row.IsNull("hwclosercost"))
                Result.hwCloserCost = (string)_Row["hwclosercost"];
            if(!_Row.IsNull("hwcloserlabor"))
                Result.hwCloserLabor = (string)_Row["hwcloserlabor"];
            if(!_Row.IsNull("hwcloseradj"))
                Result.hwCloserAdj = (string)_Row["hwcloseradj"];
            // The locks group has the same flag plus five text columns as the closer group. Each
            // column is skipped independently when it is null, so a row can set the flag and leave
            // any of the details at their defaults.
            if(!_Row.IsNull("hwlocks"))
                Result.hwLocks = (bool)_Row["hwlocks"];
            if(!_Row.IsNull("hwlocksfinishes"))
                Result.hwLocksFinishes = (string)_Row["hwlocksfinishes"];
            if(!_Row.IsNull("hwlockscompl"))
                Result.hwLocksCompl = (string)_Row["hwlockscompl"];
            if(!_Row.IsNull("hwlockscost"))
                Result.hwLocksCost = (string)_Row["hwlockscost"];
            if(!_Row.IsNull("hwlockslabor"))
                Result.hwLocksLabor = (string)_Row["hwlockslabor"];
            if(!_Row.IsNull("hwlocksadj"))
                Result.hwLocksAdj = (string)_Row["hwlocksadj"];
            // The protection group also has one bool flag and five independent text columns,
            // handled the same way.
            if(!_Row.IsNull("hwprotection"))
                Result.hwProtection = (bool)_Row["hwprotection"];
            if(!_Row.IsNull("hwprotectionfinishes"))
                Result.hwProtectionFinishes = (string)_Row["hwprotectionfinishes"];
            if(!_Row.IsNull("hwprotectioncompl"))
                Result.hwProtectionCompl = (string)_Row["hwprotectioncompl"];
            if(!_Row.IsNull("hwprotectioncost"))
                Result.hwProtectionCost = (string)_Row["hwprotectioncost"];
            if(!_Row.IsNull("hwprotectionlabor"))
                Result.hwProtectionLabor = (string)_Row["hwprotectionlabor"];
            if(!_Row.IsNull("hwprotectionadj"))
                Result.hwProtectionAdj = (string)_Row["hwprotectionadj"];
            // Unlike the other groups, the stops group starts with a string column rather than a
            // bool flag. A bit-typed hwstops column would make this cast throw, so the column type
            // and this cast have to agree.
            if(!_Row.IsNull("hwstops"))
                Result.hwStops = (string)_Row["hwstops"];
            if(!_Row.IsNull("hwstopsfinishes"))
                Result.hwStopsFinishes = (string)_Row["hwstopsfinishes"];
            if(!_Row.IsNull("hwstopscompl"))
                Result.hwStopsCompl = (string)_Row["hwstopscompl"];
            if(!_Row.IsNull("hwstopscost"))
                Result.hwStopsCost = (string)_Row["hwstopscost"];
            if(!_Row.IsNull("hwstopslabor"))
                Result.hwStopsLabor = (string)_Row["hwstopslabor"];
            if(!_Row.IsNull("hwstopsadj"))
                Result.hwStopsAdj = (string)_Row["hwstopsadj"];
            // The door bottom group has two more text columns than the closer-style groups:
            // hwdrbottomw, read between labor and adj, and hwdrbottomlocation, read last.
            if(!_Row.IsNull("hwdrbottom"))
                Result.hwDrBottom = (bool)_Row["hwdrbottom"];
            if(!_Row.IsNull("hwdrbottomfinishes"))
                Result.hwDrBottomFinishes = (string)_Row["hwdrbottomfinishes"];
            if(!_Row.IsNull("hwdrbottomcompl"))
                Result.hwDrBottomCompl = (string)_Row["hwdrbottomcompl"];
            if(!_Row.IsNull("hwdrbottomcost"))
                Result.hwDrBottomCost = (string)_Row["hwdrbottomcost"];
            if(!_Row.IsNull("hwdrbottomlabor"))
                Result.hwDrBottomLabor = (string)_Row["hwdrbottomlabor"];
            if(!_Row.IsNull("hwdrbottomw"))
                Result.hwDrBottomW = (string)_Row["hwdrbottomw"];
            if(!_Row.IsNull("hwdrbottomadj"))
                Result.hwDrBottomAdj = (string)_Row["hwdrbottomadj"];
            if(!_Row.IsNull("hwdrbottomlocation"))
                Result.hwDrBottomLocation = (string)_Row["hwdrbottomlocation"];
            // The pair hardware group has the same flag plus five text columns as the closer
            // group.
            if(!_Row.IsNull("hwpairhw"))
                Result.hwPairHW = (bool)_Row["hwpairhw"];
            if(!_Row.IsNull("hwpairhwfinishes"))
                Result.hwPairHWFinishes = (string)_Row["hwpairhwfinishes"];
            if(!_Row.IsNull("hwpairhwcompl"))
                Result.hwPairHWCompl = (string)_Row["hwpairhwcompl"];
            if(!_Row.IsNull("hwpairhwcost"))
                Result.hwPairHWCost = (string)_Row["hwpairhwcost"];
            if(!_Row.IsNull("hwpairhwlabor"))
                Result.hwPairHWLabor = (string)_Row["hwpairhwlabor"];
            if(!_Row.IsNull("hwpairhwadj"))
                Result.hwPairHWAdj = (string)_Row["hwpairhwadj"];
            // The exit device group reads a bool flag, four text columns, a decimal quantity, an
            // adj text column and a separate bool label flag. It is the only group whose quantity
            // is numeric.
            if(!_Row.IsNull("hwexitdevice"))
                Result.hwExitDevice = (bool)_Row["hwexitdevice"];
            if(!_Row.IsNull("hwexitdevicefinishes"))
                Result.hwExitDeviceFinishes = (string)_Row["hwexitdevicefinishes"];
            if(!_Row.IsNull("hwexitdevicecompl"))
                Result.hwExitDeviceCompl = (string)_Row["hwexitdevicecompl"];
            if(!_Row.IsNull("hwexitdevicecost"))
                Result.hwExitDeviceCost = (string)_Row["hwexitdevicecost"];
            if(!_Row.IsNull("hwexitdevicelabor"))
                Result.hwExitDeviceLabor = (string)_Row["hwexitdevicelabor"];
            // This is the only column in the row besides the two ids that is read without an
            // IsNull check. It must hold a non-null boxed decimal; a DBNull, or a value stored as
            // double or int, throws InvalidCastException. A stored numeric 2 arrives as 2m.
            Result.hwExitDeviceQty = (decimal)_Row["hwexitdeviceqty"];
            if(!_Row.IsNull("hwexitdeviceadj"))
                Result.hwExitDeviceAdj = (string)_Row["hwexitdeviceadj"];
            // This exit-device label flag is a separate column from the row-level hwullabel that
            // is read further down. Setting one does not affect the other.
            if(!_Row.IsNull("hwexitdeviceullabel"))
                Result.hwExitDeviceULLabel = (bool)_Row["hwexitdeviceullabel"];
            // From here to the fire penetration column, each column is an independent bool flag
            // that is skipped when null. The exceptions are the seal group's text columns and the
            // text column hwthrubolt.
            if(!_Row.IsNull("hwsmokeseal"))
                Result.hwSmokeSeal = (bool)_Row["hwsmokeseal"];
            // The three hws88 flags and the four hwinst flags are separate columns. Nothing here
            // enforces a relationship between them, so any combination of true, false and null can
            // be bound.
            if(!_Row.IsNull("hws88damaged"))
                Result.hwS88Damaged = (bool)_Row["hws88damaged"];
            if(!_Row.IsNull("hws88replace"))
                Result.hwS88Replace = (bool)_Row["hws88replace"];
            if(!_Row.IsNull("hws88missing"))
                Result.hwS88Missing = (bool)_Row["hws88missing"];
            if(!_Row.IsNull("hwinstrequired"))
                Result.hwInstRequired = (bool)_Row["hwinstrequired"];
            if(!_Row.IsNull("hwinstdamaged"))
                Result.hwInstDamaged = (bool)_Row["hwinstdamaged"];
            if(!_Row.IsNull("hwinstreplace"))
                Result.hwInstReplace = (bool)_Row["hwinstreplace"];
            if(!_Row.IsNull("hwinstmissing"))
                Result.hwInstMissing = (bool)_Row["hwinstmissing"];
            // The seal group goes back to the shape of one flag plus five text columns, placed
            // between the standalone flags.
            if(!_Row.IsNull("hwseal"))
                Result.hwSeal = (bool)_Row["hwseal"];
            if(!_Row.IsNull("hwsealfinishes"))
                Result.hwSealFinishes = (string)_Row["hwsealfinishes"];
            if(!_Row.IsNull("hwsealcompl"))
                Result.hwSealCompl = (string)_Row["hwsealcompl"];
            if(!_Row.IsNull("hwsealcost"))
                Result.hwSealCost = (string)_Row["hwsealcost"];
            if(!_Row.IsNull("hwseallabor"))
                Result.hwSealLabor = (string)_Row["hwseallabor"];
            if(!_Row.IsNull("hwsealadj"))
                Result.hwSealAdj = (string)_Row["hwsealadj"];
            // hwThruBolt is read as a string even though it sits among bool flags, so it needs a
            // string-typed column.
            if(!_Row.IsNull("hwthrubolt"))
                Result.hwThruBolt = (string)_Row["hwthrubolt"];
            // The self-closing, self-latching, label, missing-screws and fire-penetration values
            // are plain bool flags that each default independently when null.
            if(!_Row.IsNull("hwselfclosing"))
                Result.hwSelfClosing = (bool)_Row["hwselfclosing"];
            if(!_Row.IsNull("hwselflatching"))
                Result.hwSelfLatching = (bool)_Row["hwselflatching"];
            if(!_Row.IsNull("hwullabel"))
                Result.hwULLabel = (bool)_Row["hwullabel"];
            if(!_Row.IsNull("hwmissingscrews"))
                Result.hwMissingScrews = (bool)_Row["hwmissingscrews"];
            if(!_Row.IsNull("hwfirepen"))
                Result.hwFirePen = (bool)_Row["hwfirepen"];
            // hwnotes is free text that is copied as stored; an empty string and DBNull give
            // different results, since only DBNull is skipped.
            if(!_Row.IsNull("hwnotes"))
                Result.hwNotes = (string)_Row["hwnotes"];
            // hwAdj and hwAdjCost are row-level text columns, separate from every group's own adj
            // column. They are the only names spelled in mixed case in this binder, and the reader
            // binder uses the same spelling.
            if(!_Row.IsNull("hwAdj"))
                Result.hwAdj = (string)_Row["hwAdj"];
            if(!_Row.IsNull("hwAdjCost"))
                Result.hwAdjCost = (string)_Row["hwAdjCost"];

            // Each call returns a new object that is not linked to the row. Later edits to the
            // object do not reach the DataTable, and the object is not cached anywhere.
            return Result;
        }
        
        //Bind the object from the datatable 
        public static tblHardwareCollection BindObject(DataTable dTable)
        {
            // A null table gives an empty collection rather than null. This lets the lookup
            // methods below test Count without their own null check on what GetRecord returns.
            tblHardwareCollection Result=new tblHardwareCollection();
            if(dTable==null)
                return Result;
            // Rows are bound in the table's row order, so index 0 is whatever row came first from
            // the provider. An exception on any row ends the call, and no collection is returned
            // at all.
            foreach(DataRow _Row in dTable.Rows)
                Result.Add(BindObject(_Row));
            
            return Result;
        }
        #endregion

        #region SqlCeDataReader
        //Bind the object from the sql data reader 
        public static tblHardware BindObject(SqlCeDataReader _dr)
        {
            // The reader must already sit on a row, meaning Read has returned true; BindCollection
            // does this for it. The columns, the order and the casts match the DataRow overload. A
            // column name missing from the result set makes GetOrdinal throw
            // IndexOutOfRangeException.
            tblHardware Result=new tblHardware();
            // As in the DataRow binder, both ids need non-null Int32 values or the unboxing
            // throws.
            Result.HardwareId = (int)_dr["hardwareid"];
            Result.FacilityId = (int)_dr["facilityid"];
            // As in the DataRow overload, a DBNull in any of the leading hinge and closer columns
            // leaves the property at its default.
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwhinge")))
                Result.hwHinge = (bool)_dr["hwhinge"];
            // IsDBNull takes an ordinal. Each nullable column is therefore located once by
            // GetOrdinal for the null test and once more by name for the read.
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwhingefinishes")))
                Result.hwHingeFinishes = (string)_dr["hwhingefinishes"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwhingecompl")))
                Result.hwHingeCompl = (string)_dr["hwhingecompl"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwhingecost")))
                Result.hwHingeCost = (string)_dr["hwhingecost"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwhingelabor")))
                Result.hwHingeLabor = (string)_dr["hwhingelabor"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwhingeqty")))
                Result.hwHingeQty = (string)_dr["hwhingeqty"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwhingeadj")))
                Result.hwHingeAdj = (string)_dr["hwhingeadj"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwcloser")))
                Result.hwCloser = (bool)_dr["hwcloser"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwcloserfinishes")))
                Result.hwCloserFinishes = (string)_dr["hwcloserfinishes"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwclosercompl")))
                Result.hwCloserCompl = (string)_dr["hwclosercompl"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwclosercost")))
                Result.hwCloserCost = (string)_dr["hwclosercost"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwcloserlabor")))
                Result.hwCloserLabor = (string)_dr["hwcloserlabor"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwcloseradj")))
                Result.hwCloserAdj = (string)_dr["hwcloseradj"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwlocks")))
                Result.hwLocks = (bool)_dr["hwlocks"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwlocksfinishes")))
                Result.hwLocksFinishes = (string)_dr["hwlocksfinishes"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwlockscompl")))
                Result.hwLocksCompl = (string)_dr["hwlockscompl"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwlockscost")))
                Result.hwLocksCost = (string)_dr["hwlockscost"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwlockslabor")))
                Result.hwLocksLabor = (string)_dr["hwlockslabor"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwlocksadj")))
                Result.hwLocksAdj = (string)_dr["hwlocksadj"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwprotection")))
                Result.hwProtection = (bool)_dr["hwprotection"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwprotectionfinishes")))
                Result.hwProtectionFinishes = (string)_dr["hwprotectionfinishes"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwprotectioncompl")))
                Result.hwProtectionCompl = (string)_dr["hwprotectioncompl"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwprotectioncost")))
                Result.hwProtectionCost = (string)_dr["hwprotectioncost"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwprotectionlabor")))
                Result.hwProtectionLabor = (string)_dr["hwprotectionlabor"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwprotectionadj")))
                Result.hwProtectionAdj = (string)_dr["hwprotectionadj"];
            // hwstops is read as a string here too. If its column type changes, this cast and the
            // one in the DataRow binder must change together.
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwstops")))
                Result.hwStops = (string)_dr["hwstops"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwstopsfinishes")))
                Result.hwStopsFinishes = (string)_dr["hwstopsfinishes"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwstopscompl")))
                Result.hwStopsCompl = (string)_dr["hwstopscompl"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwstopscost")))
                Result.hwStopsCost = (string)_dr["hwstopscost"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwstopslabor")))
                Result.hwStopsLabor = (string)_dr["hwstopslabor"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwstopsadj")))
                Result.hwStopsAdj = (string)_dr["hwstopsadj"];
            // The door bottom group here has the same two extra text columns as the DataRow
            // binder, hwdrbottomw and hwdrbottomlocation, in the same positions.
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwdrbottom")))
                Result.hwDrBottom = (bool)_dr["hwdrbottom"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwdrbottomfinishes")))
                Result.hwDrBottomFinishes = (string)_dr["hwdrbottomfinishes"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwdrbottomcompl")))
                Result.hwDrBottomCompl = (string)_dr["hwdrbottomcompl"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwdrbottomcost")))
                Result.hwDrBottomCost = (string)_dr["hwdrbottomcost"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwdrbottomlabor")))
                Result.hwDrBottomLabor = (string)_dr["hwdrbottomlabor"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwdrbottomw")))
                Result.hwDrBottomW = (string)_dr["hwdrbottomw"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwdrbottomadj")))
                Result.hwDrBottomAdj = (string)_dr["hwdrbottomadj"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwdrbottomlocation")))
                Result.hwDrBottomLocation = (string)_dr["hwdrbottomlocation"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwpairhw")))
                Result.hwPairHW = (bool)_dr["hwpairhw"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwpairhwfinishes")))
                Result.hwPairHWFinishes = (string)_dr["hwpairhwfinishes"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwpairhwcompl")))
                Result.hwPairHWCompl = (string)_dr["hwpairhwcompl"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwpairhwcost")))
                Result.hwPairHWCost = (string)_dr["hwpairhwcost"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwpairhwlabor")))
                Result.hwPairHWLabor = (string)_dr["hwpairhwlabor"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwpairhwadj")))
                Result.hwPairHWAdj = (string)_dr["hwpairhwadj"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwexitdevice")))
                Result.hwExitDevice = (bool)_dr["hwexitdevice"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwexitdevicefinishes")))
                Result.hwExitDeviceFinishes = (string)_dr["hwexitdevicefinishes"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwexitdevicecompl")))
                Result.hwExitDeviceCompl = (string)_dr["hwexitdevicecompl"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwexitdevicecost")))
                Result.hwExitDeviceCost = (string)_dr["hwexitdevicecost"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwexitdevicelabor")))
                Result.hwExitDeviceLabor = (string)_dr["hwexitdevicelabor"];
            // As in the DataRow binder, the exit device quantity is read with no null check and
            // must be a non-null boxed decimal.
            Result.hwExitDeviceQty = (decimal)_dr["hwexitdeviceqty"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwexitdeviceadj")))
                Result.hwExitDeviceAdj = (string)_dr["hwexitdeviceadj"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwexitdeviceullabel")))
                Result.hwExitDeviceULLabel = (bool)_dr["hwexitdeviceullabel"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwsmokeseal")))
                Result.hwSmokeSeal = (bool)_dr["hwsmokeseal"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hws88damaged")))
                Result.hwS88Damaged = (bool)_dr["hws88damaged"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hws88replace")))
                Result.hwS88Replace = (bool)_dr["hws88replace"];
            // The S88, installation, seal flag, through-bolt, self-closing, self-latching, label,
            // screw and fire-penetration columns are nullable, as in the DataRow overload.
            if(!_dr.IsDBNull(_dr.GetOrdinal("hws88missing")))
                Result.hwS88Missing = (bool)_dr["hws88missing"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwinstrequired")))
                Result.hwInstRequired = (bool)_dr["hwinstrequired"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwinstdamaged")))
                Result.hwInstDamaged = (bool)_dr["hwinstdamaged"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwinstreplace")))
                Result.hwInstReplace = (bool)_dr["hwinstreplace"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwinstmissing")))
                Result.hwInstMissing = (bool)_dr["hwinstmissing"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwseal")))
                Result.hwSeal = (bool)_dr["hwseal"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwsealfinishes")))
                Result.hwSealFinishes = (string)_dr["hwsealfinishes"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwsealcompl")))
                Result.hwSealCompl = (string)_dr["hwsealcompl"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwsealcost")))
                Result.hwSealCost = (string)_dr["hwsealcost"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwseallabor")))
                Result.hwSealLabor = (string)_dr["hwseallabor"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwsealadj")))
                Result.hwSealAdj = (string)_dr["hwsealadj"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwthrubolt")))
                Result.hwThruBolt = (string)_dr["hwthrubolt"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwselfclosing")))
                Result.hwSelfClosing = (bool)_dr["hwselfclosing"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwselflatching")))
                Result.hwSelfLatching = (bool)_dr["hwselflatching"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwullabel")))
                Result.hwULLabel = (bool)_dr["hwullabel"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwmissingscrews")))
                Result.hwMissingScrews = (bool)_dr["hwmissingscrews"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwfirepen")))
                Result.hwFirePen = (bool)_dr["hwfirepen"];
            // The notes, hwAdj and hwAdjCost columns close the row, exactly as in the DataRow
            // binder.
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwnotes")))
                Result.hwNotes = (string)_dr["hwnotes"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwAdj")))
                Result.hwAdj = (string)_dr["hwAdj"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("hwAdjCost")))
                Result.hwAdjCost = (string)_dr["hwAdjCost"];

            // The reader is left on the same row and still open. Advancing it and closing it are
            // up to the caller.
            return Result;
        }
        
        //Bind the object from the SqlCeDataReader 
        public static tblHardwareCollection BindCollection(SqlCeDataReader _dr)
        {
            // Binds every remaining row of a reader that has just been executed into a collection,
            // in the order the reader returns them.
            tblHardwareCollection Result=new tblHardwareCollection();
            // Each call to Read moves to the next row before it is bound. A reader with no rows,
            // or one already past its last row, gives an empty collection.
            while (_dr.Read())
                Result.Add(BindObject(_dr));
            
            // The reader is closed once all rows are read, so a caller cannot read from it after
            // this returns. This also happens when the collection is empty.
            _dr.Close();
            return Result;
        }
        #endregion
        #endregion

        #region GetByPk
        /// <summary>
        /// This method gets the object based on the primary key
        /// </summary>
        public static tblHardware GetByPk(long pHardwareId)
        {
            // The key is boxed as a long here, while the int overloads of GetByUKHardwareId box an
            // int. GetRecord receives whichever type the overload passes in.
            Hashtable _htParam=new Hashtable();
            _htParam.Add("hardwareid", pHardwareId);
            
            // The returned table goes through the DataTable binder, which turns a null table into
            // an empty collection. The Count test below therefore covers both no rows and no
            // table.
            DataTable dt=tblHardwareProvider.GetRecord(_htParam);
            tblHardwareCollection _tblHardwareCollection= BindObject(dt);
            // Only the first bound row is returned. If GetRecord returns more than one row, for
            // example two, index 0 is kept and index 1 is dropped. No row gives null.
            if(_tblHardwareCollection.Count>0)
                return _tblHardwareCollection[0]; 
            else
                return null; 
        }
        
        /// <summary>
        /// This method gets the datatable based on the primary key
        /// </summary>
        public static DataTable GetDataTableByPk(long pHardwareId)
        {
            // This overload returns the table exactly as GetRecord gives it, with no binding and
            // no null check. The caller sees DataRows rather than tblHardware objects.
            Hashtable _htParam=new Hashtable();
            _htParam.Add("hardwareid", pHardwareId);
        
            DataTable dt=tblHardwareProvider.GetRecord(_htParam);
            return dt; 
        }
        #endregion
        
        #region GetByFacilityId 
        /// <summary>
        /// This method gets the object based on the index FacilityId
        /// </summary>
        public static tblHardware GetByFacilityId(long pFacilityId)
        {
            // The filter is on facilityid instead of the id. If several rows share a facility,
            // only the first one the provider returns is bound and returned; no match gives null.
            Hashtable _htParam=new Hashtable();
            _htParam.Add("facilityid", pFacilityId);
            
            DataTable dt=tblHardwareProvider.GetRecord(_htParam);
            tblHardwareCollection _tblHardwareCollection= BindObject(dt);
            if(_tblHardwareCollection.Count>0)
                return _tblHardwareCollection[0];
            else
                return null;
        }
        #endregion 

        #region GetByUKHardwareId 
        /// <summary>
        /// This method gets the object based on the unique key HardwareId
        /// </summary>
        public static tblHardware GetByUKHardwareId(tblHardware obj)
        {
            // Only obj.HardwareId is read, so obj must not be null and its other fields are
            // ignored. The result is a new object, never obj itself, so it can be compared against
            // the caller's copy.
            Hashtable _htParam=new Hashtable();
            _htParam.Add("hardwareid", obj.HardwareId);
            
            DataTable dt=tblHardwareProvider.GetRecord(_htParam);
            tblHardwareCollection _tblHardwareCollection= BindObject(dt);
            if(_tblHardwareCollection.Count>0)
                return _tblHardwareCollection[0];
            else
                return null;
        }

        /// <summary>
        /// This method gets the object based on the unique key HardwareId
        /// </summary>
        public static DataTable GetDataTableByUKHardwareId(tblHardware obj)
        {
            // This takes the key from obj the same way the overload above does, but returns the
            // raw table from GetRecord unbound.
            Hashtable _htParam=new Hashtable();
            _htParam.Add("hardwareid", obj.HardwareId);
            
            DataTable dt=tblHardwareProvider.GetRecord(_htParam);
            return dt;
        }

        ///This method gets the object based on the unique key
        public static tblHardware GetByUKHardwareId(int pHardwareId)
        {
            // This has the same flow as GetByPk, but the key is boxed as an int, and the first
            // bound row or null is returned.
            Hashtable htParams = new Hashtable();
            
            htParams.Add("hardwareid", pHardwareId);
            DataTable dt = tblHardwareProvider.GetRecord(htParams);
            tblHardwareCollection _tblHardwareCollection= BindObject(dt);
            if(_tblHardwareCollection.Count>0)
                return _tblHardwareCollection[0];
            else
                return null;
        }

        /// <summary>
        /// This method gets the object based on the unique key HardwareId
        /// </summary>
        public static DataTable GetDataTableByUKHardwareId(int pHardwareId)
        {
            // This returns the raw table for an int key, with no binding or null check.
            Hashtable htParams = new Hashtable();
            htParams.Add("hardwareid", pHardwareId);
            
            DataTable dt = tblHardwareProvider.GetRecord(htParams);
            return dt;
        }
        #endregion


        #region Insert, Update and Delete
        /// <summary>
        /// This method inserts a record in the table
        /// </summary>
        public static Errors Insert(tblHardware obj)
        {
            // pkHardwareId starts at 0 and is passed by ref together with the column name
            // "HardwareId", so the provider can write a key back into it.
            int pkHardwareId=0;
            Errors errors=tblHardwareProvider.Insert(obj, "HardwareId", ref pkHardwareId);
            // This assignment runs whatever Errors holds. It overwrites any id obj already had
            // with what the provider left in pkHardwareId, which is still 0 if the provider never
            // set it.
            obj.HardwareId = pkHardwareId;
            return errors;
        }

        /// <summary>
        /// This method inserts a record in the table
        /// </summary>
        public static Errors Insert(int pFacilityId,bool phwHinge,string phwHingeFinishes,string phwHingeCompl,string phwHingeCost,string phwHingeLabor,string phwHingeQty,string phwHingeAdj,bool phwCloser,string phwCloserFinishes,string phwCloserCompl,string phwCloserCost,string phwCloserLabor,string phwCloserAdj,bool phwLocks,string phwLocksFinishes,string phwLocksCompl,string phwLocksCost,string phwLocksLabor,string phwLocksAdj,bool phwProtection,string phwProtectionFinishes,string phwProtectionCompl,string phwProtectionCost,string phwProtectionLabor,string phwProtectionAdj,string phwStops,string phwStopsFinishes,string phwStopsCompl,string phwStopsCost,string phwStopsLabor,string phwStopsAdj,bool phwDrBottom,string phwDrBottomFinishes,string phwDrBottomCompl,string phwDrBottomCost,string phwDrBottomLabor,string phwDrBottomW,string phwDrBottomAdj,string phwDrBottomLocation,bool phwPairHW,string phwPairHWFinishes,string phwPairHWCompl,string phwPairHWCost,string phwPairHWLabor,string phwPairHWAdj,bool phwExitDevice,string phwExitDeviceFinishes,string phwExitDeviceCompl,string phwExitDeviceCost,string phwExitDeviceLabor,decimal phwExitDeviceQty,string phwExitDeviceAdj,bool phwExitDeviceULLabel,bool phwSmokeSeal,bool phwS88Damaged,bool phwS88Replace,bool phwS88Missing,bool phwInstRequired,bool phwInstDamaged,bool phwInstReplace,bool phwInstMissing,bool phwSeal,string phwSealFinishes,string phwSealCompl,string phwSealCost,string phwSealLabor,string phwSealAdj,string phwThruBolt,bool phwSelfClosing,bool phwSelfLatching,bool phwULLabel,bool phwMissingScrews,bool phwFirePen,string phwNotes,string phwAdj,string phwAdjCost)
        {

            // This overload builds a new tblHardware from the arguments and leaves HardwareId at
            // its default. It calls the single-argument provider Insert and returns only Errors,
            // so the caller gets no generated key. Use Insert(tblHardware) when the new id is
            // needed.
            tblHardware tblHardware=new tblHardware();
            tblHardware.FacilityId = pFacilityId;
            tblHardware.hwHinge = phwHinge;
            tblHardware.hwHingeFinishes = phwHingeFinishes;
            tblHardware.hwHingeCompl = phwHingeCompl;
            tblHardware.hwHingeCost = phwHingeCost;
            tblHardware.hwHingeLabor = phwHingeLabor;
            tblHardware.hwHingeQty = phwHingeQty;
            tblHardware.hwHingeAdj = phwHingeAdj;
            tblHardware.hwCloser = phwCloser;
            tblHardware.hwCloserFinishes = phwCloserFinishes;
            tblHardware.hwCloserCompl = phwCloserCompl;
            tblHardware.hwCloserCost = phwCloserCost;
            tblHardware.hwCloserLabor = phwCloserLabor;
            tblHardware.hwCloserAdj = phwCloserAdj;
            tblHardware.hwLocks = phwLocks;
            tblHardware.hwLocksFinishes = phwLocksFinishes;
            tblHardware.hwLocksCompl = phwLocksCompl;
            tblHardware.hwLocksCost = phwLocksCost;
            tblHardware.hwLocksLabor = phwLocksLabor;
            tblHardware.hwLocksAdj = phwLocksAdj;
            tblHardware.hwProtection = phwProtection;
            tblHardware.hwProtectionFinishes = phwProtectionFinishes;
            tblHardware.hwProtectionCompl = phwProtectionCompl;
            tblHardware.hwProtectionCost = phwProtectionCost;
            tblHardware.hwProtectionLabor = phwProtectionLabor;
            tblHardware.hwProtectionAdj = phwProtectionAdj;
            tblHardware.hwStops = phwStops;
            tblHardware.hwStopsFinishes = phwStopsFinishes;
            tblHardware.hwStopsCompl = phwStopsCompl;
            tblHardware.hwStopsCost = phwStopsCost;
            tblHardware.hwStopsLabor = phwStopsLabor;
            tblHardware.hwStopsAdj = phwStopsAdj;
            tblHardware.hwDrBottom = phwDrBottom;
            tblHardware.hwDrBottomFinishes = phwDrBottomFinishes;
            tblHardware.hwDrBottomCompl = phwDrBottomCompl;
            tblHardware.hwDrBottomCost = phwDrBottomCost;
            tblHardware.hwDrBottomLabor = phwDrBottomLabor;
            tblHardware.hwDrBottomW = phwDrBottomW;
            tblHardware.hwDrBottomAdj = phwDrBottomAdj;
            tblHardware.hwDrBottomLocation = phwDrBottomLocation;
            tblHardware.hwPairHW = phwPairHW;
            tblHardware.hwPairHWFinishes = phwPairHWFinishes;
            tblHardware.hwPairHWCompl = phwPairHWCompl;
            tblHardware.hwPairHWCost = phwPairHWCost;
            tblHardware.hwPairHWLabor = phwPairHWLabor;
            tblHardware.hwPairHWAdj = phwPairHWAdj;
            tblHardware.hwExitDevice = phwExitDevice;
            tblHardware.hwExitDeviceFinishes = phwExitDeviceFinishes;
            tblHardware.hwExitDeviceCompl = phwExitDeviceCompl;
            tblHardware.hwExitDeviceCost = phwExitDeviceCost;
            tblHardware.hwExitDeviceLabor = phwExitDeviceLabor;
            // The exit device quantity is the only decimal argument; the hinge quantity and all
            // cost and labor values go through as strings.
            tblHardware.hwExitDeviceQty = phwExitDeviceQty;
            tblHardware.hwExitDeviceAdj = phwExitDeviceAdj;
            tblHardware.hwExitDeviceULLabel = phwExitDeviceULLabel;
            tblHardware.hwSmokeSeal = phwSmokeSeal;
            tblHardware.hwS88Damaged = phwS88Damaged;
            tblHardware.hwS88Replace = phwS88Replace;
            tblHardware.hwS88Missing = phwS88Missing;
            tblHardware.hwInstRequired = phwInstRequired;
            tblHardware.hwInstDamaged = phwInstDamaged;
            tblHardware.hwInstReplace = phwInstReplace;
            tblHardware.hwInstMissing = phwInstMissing;
            tblHardware.hwSeal = phwSeal;
            tblHardware.hwSealFinishes = phwSealFinishes;
            tblHardware.hwSealCompl = phwSealCompl;
            tblHardware.hwSealCost = phwSealCost;
            tblHardware.hwSealLabor = phwSealLabor;
            tblHardware.hwSealAdj = phwSealAdj;
            tblHardware.hwThruBolt = phwThruBolt;
            tblHardware.hwSelfClosing = phwSelfClosing;
            tblHardware.hwSelfLatching = phwSelfLatching;
            tblHardware.hwULLabel = phwULLabel;
            tblHardware.hwMissingScrews = phwMissingScrews;
            tblHardware.hwFirePen = phwFirePen;
            tblHardware.hwNotes = phwNotes;
            tblHardware.hwAdj = phwAdj;
            tblHardware.hwAdjCost = phwAdjCost;

            // Nothing from this object is returned, so any value the provider sets on it is lost
            // to the caller.
            return tblHardwareProvider.Insert(tblHardware);
        }

        /// <summary>
        /// This method updates a record in the table
        /// </summary>
        public static Errors Update(tblHardware obj)
        {
            // obj is passed as is, and nothing is read back into it. Whatever state obj carries,
            // including HardwareId, is what the provider receives.
            return tblHardwareProvider.Update(obj);
        }

        /// <summary>
        /// This method updates a record in the table
        /// </summary>
        public static Errors Update(int pHardwareId,int pFacilityId,bool phwHinge,string phwHingeFinishes,string phwHingeCompl,string phwHingeCost,string phwHingeLabor,string phwHingeQty,string phwHingeAdj,bool phwCloser,string phwCloserFinishes,string phwCloserCompl,string phwCloserCost,string phwCloserLabor,string phwCloserAdj,bool phwLocks,string phwLocksFinishes,string phwLocksCompl,string phwLocksCost,string phwLocksLabor,string phwLocksAdj,bool phwProtection,string phwProtectionFinishes,string phwProtectionCompl,string phwProtectionCost,string phwProtectionLabor,string phwProtectionAdj,string phwStops,string phwStopsFinishes,string phwStopsCompl,string phwStopsCost,string phwStopsLabor,string phwStopsAdj,bool phwDrBottom,string phwDrBottomFinishes,string phwDrBottomCompl,string phwDrBottomCost,string phwDrBottomLabor,string phwDrBottomW,string phwDrBottomAdj,string phwDrBottomLocation,bool phwPairHW,string phwPairHWFinishes,string phwPairHWCompl,string phwPairHWCost,string phwPairHWLabor,string phwPairHWAdj,bool phwExitDevice,string phwExitDeviceFinishes,string phwExitDeviceCompl,string phwExitDeviceCost,string phwExitDeviceLabor,decimal phwExitDeviceQty,string phwExitDeviceAdj,bool phwExitDeviceULLabel,bool phwSmokeSeal,bool phwS88Damaged,bool phwS88Replace,bool phwS88Missing,bool phwInstRequired,bool phwInstDamaged,bool phwInstReplace,bool phwInstMissing,bool phwSeal,string phwSealFinishes,string phwSealCompl,string phwSealCost,string phwSealLabor,string phwSealAdj,string phwThruBolt,bool phwSelfClosing,bool phwSelfLatching,bool phwULLabel,bool phwMissingScrews,bool phwFirePen,string phwNotes,string phwAdj,string phwAdjCost)
        {
            // The object given to the provider carries exactly these arguments and nothing from
            // the stored row. To change one field, the caller has to supply the current values of
            // all the others, for example by loading them with GetByPk first.
            tblHardware tblHardware=new tblHardware();
            // Setting HardwareId from pHardwareId is the only step this overload has that the
            // argument-list Insert lacks. All other assignments match one for one.
            tblHardware.HardwareId = pHardwareId;
            tblHardware.FacilityId = pFacilityId;
            tblHardware.hwHinge = phwHinge;
            tblHardware.hwHingeFinishes = phwHingeFinishes;
            tblHardware.hwHingeCompl = phwHingeCompl;
            tblHardware.hwHingeCost = phwHingeCost;
            tblHardware.hwHingeLabor = phwHingeLabor;
            tblHardware.hwHingeQty = phwHingeQty;
            tblHardware.hwHingeAdj = phwHingeAdj;
            tblHardware.hwCloser = phwCloser;
            tblHardware.hwCloserFinishes = phwCloserFinishes;
            tblHardware.hwCloserCompl = phwCloserCompl;
            tblHardware.hwCloserCost = phwCloserCost;
            tblHardware.hwCloserLabor = phwCloserLabor;
            tblHardware.hwCloserAdj = phwCloserAdj;
            tblHardware.hwLocks = phwLocks;
            tblHardware.hwLocksFinishes = phwLocksFinishes;
            tblHardware.hwLocksCompl = phwLocksCompl;
            tblHardware.hwLocksCost = phwLocksCost;
            tblHardware.hwLocksLabor = phwLocksLabor;
            tblHardware.hwLocksAdj = phwLocksAdj;
            tblHardware.hwProtection = phwProtection;
            tblHardware.hwProtectionFinishes = phwProtectionFinishes;
            tblHardware.hwProtectionCompl = phwProtectionCompl;
            tblHardware.hwProtectionCost = phwProtectionCost;
            tblHardware.hwProtectionLabor = phwProtectionLabor;
            tblHardware.hwProtectionAdj = phwProtectionAdj;
            tblHardware.hwStops = phwStops;
            tblHardware.hwStopsFinishes = phwStopsFinishes;
            tblHardware.hwStopsCompl = phwStopsCompl;
            tblHardware.hwStopsCost = phwStopsCost;
            tblHardware.hwStopsLabor = phwStopsLabor;
            tblHardware.hwStopsAdj = phwStopsAdj;
            tblHardware.hwDrBottom = phwDrBottom;
            tblHardware.hwDrBottomFinishes = phwDrBottomFinishes;
            tblHardware.hwDrBottomCompl = phwDrBottomCompl;
            tblHardware.hwDrBottomCost = phwDrBottomCost;
            tblHardware.hwDrBottomLabor = phwDrBottomLabor;
            tblHardware.hwDrBottomW = phwDrBottomW;
            tblHardware.hwDrBottomAdj = phwDrBottomAdj;
            tblHardware.hwDrBottomLocation = phwDrBottomLocation;
            tblHardware.hwPairHW = phwPairHW;
            tblHardware.hwPairHWFinishes = phwPairHWFinishes;
            tblHardware.hwPairHWCompl = phwPairHWCompl;
            tblHardware.hwPairHWCost = phwPairHWCost;
            tblHardware.hwPairHWLabor = phwPairHWLabor;
            tblHardware.hwPairHWAdj = phwPairHWAdj;
            tblHardware.hwExitDevice = phwExitDevice;
            tblHardware.hwExitDeviceFinishes = phwExitDeviceFinishes;
            tblHardware.hwExitDeviceCompl = phwExitDeviceCompl;
            tblHardware.hwExitDeviceCost = phwExitDeviceCost;
            tblHardware.hwExitDeviceLabor = phwExitDeviceLabor;
            tblHardware.hwExitDeviceQty = phwExitDeviceQty;
            tblHardware.hwExitDeviceAdj = phwExitDeviceAdj;
            tblHardware.hwExitDeviceULLabel = phwExitDeviceULLabel;
            tblHardware.hwSmokeSeal = phwSmokeSeal;
            tblHardware.hwS88Damaged = phwS88Damaged;
            tblHardware.hwS88Replace = phwS88Replace;
            tblHardware.hwS88Missing = phwS88Missing;
            tblHardware.hwInstRequired = phwInstRequired;
            tblHardware.hwInstDamaged = phwInstDamaged;
            tblHardware.hwInstReplace = phwInstReplace;
            tblHardware.hwInstMissing = phwInstMissing;
            tblHardware.hwSeal = phwSeal;
            tblHardware.hwSealFinishes = phwSealFinishes;
            tblHardware.hwSealCompl = phwSealCompl;
            tblHardware.hwSealCost = phwSealCost;
            tblHardware.hwSealLabor = phwSealLabor;
            tblHardware.hwSealAdj = phwSealAdj;
            tblHardware.hwThruBolt = phwThruBolt;
            tblHardware.hwSelfClosing = phwSelfClosing;
            tblHardware.hwSelfLatching = phwSelfLatching;
            tblHardware.hwULLabel = phwULLabel;
            tblHardware.hwMissingScrews = phwMissingScrews;
            tblHardware.hwFirePen = phwFirePen;
            tblHardware.hwNotes = phwNotes;
            tblHardware.hwAdj = phwAdj;
            tblHardware.hwAdjCost = phwAdjCost;
            // The provider's Errors is returned unchanged.
            return tblHardwareProvider.Update(tblHardware);
        }


        /// <summary>
        /// This method deletes a record from the table
        /// </summary>
        public static Errors Delete(tblHardware obj)
        {
            // The whole object is passed and the provider's Errors is returned unchanged. Nothing
            // here checks that obj or its HardwareId is set.
            return tblHardwareProvider.Delete(obj);
        }

        #endregion

        #region GetAll 
        /// <summary>
        /// This method returns a collection of tblHardwareCollection
        /// </summary>
        public static tblHardwareCollection GetAll()
        {
            // An empty Hashtable gives GetRecord no key and no value. The result goes through the
            // DataTable binder, so a null table comes back as an empty collection.
            DataTable dt=tblHardwareProvider.GetRecord(new Hashtable());
            return BindObject(dt);
        }
        #endregion
        #endregion
    }
}
