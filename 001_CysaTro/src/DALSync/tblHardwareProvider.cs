/*
 * Maps tblHardware objects to rows of the [tblHardware] table. Each static method turns an item's
 * properties, or a caller's Hashtable, into column-name-to-value pairs and passes them with the
 * table name to DatabaseConnection. Delete, Insert and Update catch every exception and report the
 * outcome in a new Errors object instead of throwing, while GetRecord lets exceptions reach the
 * caller. The two Insert overloads and Update each build the same 77-column list by hand, so a
 * column added to or renamed in the table must be changed in all three to keep writes consistent.
 * The constant table name is the only state the methods share.
 */
using System;
using System.Collections;
using System.Data;
using System.Data.SqlClient;
using CysaTro.Common;
using CysaTro.Database;
using CysaTro.BLL;
using CysaTro.DALSync.Fields;
		
namespace CysaTro.DALSync
{
	/// <summary>
	/// This class is for performing all the Mapping related Operations.
	/// </summary>
	public class tblHardwareProvider
	{
	    #region Private Fields Declaration
		   /// <summary>
		   /// Table name passed to every DatabaseConnection call in this class; the square brackets
		   /// quote it as a T-SQL identifier.
		   /// </summary>
		   private const string TABLENAME = "[tblHardware]";
            #endregion

		#region Constructors		
		/// <summary>
		/// To initialize all the variables
		/// </summary>
		public tblHardwareProvider(){}
		
		#endregion
        /// <summary>
        /// Returns a new tblHardwareField on each read, so two callers never share one instance
        /// through this property.
        /// </summary>
        public tblHardwareField Fields
        {
            get { return new tblHardwareField();}
        }
		#region Public Methods
		/// <summary>
		/// This function is used to provide for deleting the related information on the basis of HardwareId from the database.
		/// </summary>
		/// <param name="Item">This is the object of the class tblHardware </param>
		 /// <returns> This returns the object of the Errors class </returns>
		public static Errors Delete(tblHardware Item)
		{
			// A new Errors is created on every call, so each caller owns its result and one call's
			// outcome never carries into another.
			Errors err = new Errors();
			// Stays 0 unless ExecuteDeleteQuery returns; it is only copied into err on the success
			// path.
			int result=0;
			try
			{	
				// The where list holds the single key hardwareid, so only Item.HardwareId selects
				// the rows and no other property of Item is read. A null Item throws a
				// NullReferenceException here, which is caught below and reported as Success
				// false.
				Hashtable colWhereList =new Hashtable();	
				colWhereList.Add("hardwareid",Item.HardwareId);							
				// Whatever count ExecuteDeleteQuery returns is copied into AffectedRows unchanged.
				result = DatabaseConnection.ExecuteDeleteQuery(TABLENAME, colWhereList);
				// Set only after the query returns, so an exception thrown by the query skips both
				// this and the row count.
				err.Success=true;
				err.AffectedRows=result;
			}
			catch(Exception ex)
			{
				// Message comes from the caught exception while Exception holds only its
				// InnerException, which is null when the failure had no inner cause; the outer
				// exception itself and its stack trace are not kept in err.
				err.Message = ex.Message;
				err.Exception = ex.InnerException;
				// -1 is written on every failure path of both Delete methods, so callers should
				// test Success rather than read the count alone.
				err.AffectedRows=-1;
				err.Success=false;
			}
			// Returned on both paths, so this method never throws to its caller.
			return err;
		}


        /// <summary>
        /// This function is used to provide for deleting the related information.
        /// </summary>
        /// <param name="Param">This is the list of column values that select the records to delete</param>
        /// <returns> This returns the object of the Errors class </returns>
        public static Errors Delete(Hashtable Param)
        {
            // Same result handling as Delete(tblHardware); only the source of the where list
            // differs.
            Errors err = new Errors();
            int result = 0;
            try
            {
                // Param goes to the query as given: its keys must be column names of [tblHardware]
                // and its values the values to match, and nothing here checks or copies them.
                result = DatabaseConnection.ExecuteDeleteQuery(TABLENAME, Param);
                err.Success = true;
                err.AffectedRows = result;
            }
            catch (Exception ex)
            {
                // Failure handling matches Delete(tblHardware): outer message, inner exception, -1
                // rows and Success false.
                err.Message = ex.Message;
                err.Exception = ex.InnerException;
                err.AffectedRows = -1;
                err.Success = false;
            }
            return err;
        }
        /// <summary>
		/// This function is used to provide the records matching the given column values.
		/// </summary>
		/// <param name="Param">This is the list of column values that select the records</param>
		/// <returns> This returns the matching records </returns>
        public static DataTable GetRecord(Hashtable Param)
        {
            // Only a placeholder; on success it is replaced by whatever ExecuteQuery returns.
            DataTable dt = new DataTable();
            try
            {
                // Param works as in Delete(Hashtable), naming the columns and values that select
                // the rows.
                dt = DatabaseConnection.ExecuteQuery(TABLENAME, Param);
            }
            catch (Exception) { throw; }
            // Unlike the other methods, exceptions from the query are rethrown unchanged by the
            // catch above, so callers of GetRecord must handle them themselves; this return is
            // reached only when the query succeeds.
            return dt;
        }
        
        /// <summary>
		/// This function is used to provide for inserting the tblHardware Information to the database.
		/// </summary>
		/// <param name="Item">This is the object of the class tblHardware</param>
		/// <returns>This returns the object of the Errors class </returns>
		public static Errors Insert(tblHardware Item)
		{
			// Insert reports only Success, Message and Exception; AffectedRows is never set, so it
			// keeps whatever value a new Errors starts with.
			Errors err = new Errors();
			try
			{
				// Each key is a column name and each value the matching property of Item.
				// Hashtable.Add throws ArgumentException on a repeated key, which would be caught
				// below and turn every insert into a failure, so every key in this list must stay
				// distinct.
				Hashtable colInsertList = new Hashtable();
                // hardwareid is not among the inserted columns, and this overload hands back
                // nothing about the new row; use the overload with IdColumn when the caller needs
                // a value from it.
                colInsertList.Add("facilityid", Item.FacilityId);
                colInsertList.Add("hwhinge", Item.hwHinge);
                colInsertList.Add("hwhingefinishes", Item.hwHingeFinishes);
                colInsertList.Add("hwhingecompl", Item.hwHingeCompl);
                colInsertList.Add("hwhingecost", Item.hwHingeCost);
                colInsertList.Add("hwhingelabor", Item.hwHingeLabor);
                colInsertList.Add("hwhingeqty", Item.hwHingeQty);
                colInsertList.Add("hwhingeadj", Item.hwHingeAdj);
                colInsertList.Add("hwcloser", Item.hwCloser);
                colInsertList.Add("hwcloserfinishes", Item.hwCloserFinishes);
                colInsertList.Add("hwclosercompl", Item.hwCloserCompl);
                colInsertList.Add("hwclosercost", Item.hwCloserCost);
                colInsertList.Add("hwcloserlabor", Item.hwCloserLabor);
                colInsertList.Add("hwcloseradj", Item.hwCloserAdj);
                colInsertList.Add("hwlocks", Item.hwLocks);
                colInsertList.Add("hwlocksfinishes", Item.hwLocksFinishes);
                colInsertList.Add("hwlockscompl", Item.hwLocksCompl);
                colInsertList.Add("hwlockscost", Item.hwLocksCost);
                colInsertList.Add("hwlockslabor", Item.hwLocksLabor);
                colInsertList.Add("hwlocksadj", Item.hwLocksAdj);
                colInsertList.Add("hwprotection", Item.hwProtection);
                colInsertList.Add("hwprotectionfinishes", Item.hwProtectionFinishes);
                colInsertList.Add("hwprotectioncompl", Item.hwProtectionCompl);
                colInsertList.Add("hwprotectioncost", Item.hwProtectionCost);
                colInsertList.Add("hwprotectionlabor", Item.hwProtectionLabor);
                colInsertList.Add("hwprotectionadj", Item.hwProtectionAdj);
                colInsertList.Add("hwstops", Item.hwStops);
                colInsertList.Add("hwstopsfinishes", Item.hwStopsFinishes);
                colInsertList.Add("hwstopscompl", Item.hwStopsCompl);
                colInsertList.Add("hwstopscost", Item.hwStopsCost);
                colInsertList.Add("hwstopslabor", Item.hwStopsLabor);
                colInsertList.Add("hwstopsadj", Item.hwStopsAdj);
                // The door-bottom group carries two extra columns, hwdrbottomw and
                // hwdrbottomlocation, beyond the finishes, compl, cost, labor and adj columns
                // shared by the groups above.
                colInsertList.Add("hwdrbottom", Item.hwDrBottom);
                colInsertList.Add("hwdrbottomfinishes", Item.hwDrBottomFinishes);
                colInsertList.Add("hwdrbottomcompl", Item.hwDrBottomCompl);
                colInsertList.Add("hwdrbottomcost", Item.hwDrBottomCost);
                colInsertList.Add("hwdrbottomlabor", Item.hwDrBottomLabor);
                colInsertList.Add("hwdrbottomw", Item.hwDrBottomW);
                colInsertList.Add("hwdrbottomadj", Item.hwDrBottomAdj);
                colInsertList.Add("hwdrbottomlocation", Item.hwDrBottomLocation);
                colInsertList.Add("hwpairhw", Item.hwPairHW);
                colInsertList.Add("hwpairhwfinishes", Item.hwPairHWFinishes);
                colInsertList.Add("hwpairhwcompl", Item.hwPairHWCompl);
                colInsertList.Add("hwpairhwcost", Item.hwPairHWCost);
                colInsertList.Add("hwpairhwlabor", Item.hwPairHWLabor);
                colInsertList.Add("hwpairhwadj", Item.hwPairHWAdj);
                colInsertList.Add("hwexitdevice", Item.hwExitDevice);
                colInsertList.Add("hwexitdevicefinishes", Item.hwExitDeviceFinishes);
                colInsertList.Add("hwexitdevicecompl", Item.hwExitDeviceCompl);
                colInsertList.Add("hwexitdevicecost", Item.hwExitDeviceCost);
                colInsertList.Add("hwexitdevicelabor", Item.hwExitDeviceLabor);
                // Like the hinge group, the exit-device group has a quantity column, and it also
                // adds its own UL label column.
                colInsertList.Add("hwexitdeviceqty", Item.hwExitDeviceQty);
                colInsertList.Add("hwexitdeviceadj", Item.hwExitDeviceAdj);
                colInsertList.Add("hwexitdeviceullabel", Item.hwExitDeviceULLabel);
                colInsertList.Add("hwsmokeseal", Item.hwSmokeSeal);
                colInsertList.Add("hws88damaged", Item.hwS88Damaged);
                colInsertList.Add("hws88replace", Item.hwS88Replace);
                colInsertList.Add("hws88missing", Item.hwS88Missing);
                colInsertList.Add("hwinstrequired", Item.hwInstRequired);
                colInsertList.Add("hwinstdamaged", Item.hwInstDamaged);
                colInsertList.Add("hwinstreplace", Item.hwInstReplace);
                colInsertList.Add("hwinstmissing", Item.hwInstMissing);
                colInsertList.Add("hwseal", Item.hwSeal);
                colInsertList.Add("hwsealfinishes", Item.hwSealFinishes);
                colInsertList.Add("hwsealcompl", Item.hwSealCompl);
                colInsertList.Add("hwsealcost", Item.hwSealCost);
                colInsertList.Add("hwseallabor", Item.hwSealLabor);
                colInsertList.Add("hwsealadj", Item.hwSealAdj);
                colInsertList.Add("hwthrubolt", Item.hwThruBolt);
                colInsertList.Add("hwselfclosing", Item.hwSelfClosing);
                colInsertList.Add("hwselflatching", Item.hwSelfLatching);
                colInsertList.Add("hwullabel", Item.hwULLabel);
                colInsertList.Add("hwmissingscrews", Item.hwMissingScrews);
                colInsertList.Add("hwfirepen", Item.hwFirePen);
                colInsertList.Add("hwnotes", Item.hwNotes);
                // These two keys keep mixed case while the rest are lowercase; a Hashtable built
                // with the default constructor compares keys case-sensitively, so they stay
                // distinct keys and reach ExecuteInsertQuery spelled as written.
                colInsertList.Add("hwAdj", Item.hwAdj);
                colInsertList.Add("hwAdjCost", Item.hwAdjCost);
				// Called only after all 77 pairs are in place; if any property read above throws,
				// the query never runs and nothing is written.
				DatabaseConnection.ExecuteInsertQuery(TABLENAME, colInsertList);
				// True only once ExecuteInsertQuery returns without throwing; no row count is
				// taken from it.
				err.Success=true;				
			}
			catch(Exception ex)
			{
				// Same failure handling as the Delete methods, except that AffectedRows is left
				// untouched.
				err.Message = ex.Message;
				err.Exception = ex.InnerException;
				err.Success=false;
			}	
			return err;
		}
		
        /// <summary>
		/// This function is used to provide for inserting the tblHardware Information to the database.
		/// </summary>
		/// <param name="Item">This is the object of the class tblHardware</param>
		/// <param name="IdColumn">This name of the column from which the Unique Identity value is to be retrived</param>
		/// <param name="pHardwareId">This is the output parameter which returns the newly created Unique Identity value</param>
		/// <returns>This returns the object of the Errors class </returns>
        public static Errors Insert(tblHardware Item, string IdColumn, ref int pHardwareId)
		{
			// Builds the same column list as Insert(tblHardware); it differs only in passing
			// IdColumn and pHardwareId on to the query.
			Errors err = new Errors();
			try
			{
				// Keep this list identical to Insert(tblHardware) and Update, so that a row
				// written by any of the three paths holds the same columns.
				Hashtable colInsertList = new Hashtable();
                colInsertList.Add("facilityid", Item.FacilityId);
                colInsertList.Add("hwhinge", Item.hwHinge);
                colInsertList.Add("hwhingefinishes", Item.hwHingeFinishes);
                colInsertList.Add("hwhingecompl", Item.hwHingeCompl);
                colInsertList.Add("hwhingecost", Item.hwHingeCost);
                colInsertList.Add("hwhingelabor", Item.hwHingeLabor);
                colInsertList.Add("hwhingeqty", Item.hwHingeQty);
                colInsertList.Add("hwhingeadj", Item.hwHingeAdj);
                colInsertList.Add("hwcloser", Item.hwCloser);
                colInsertList.Add("hwcloserfinishes", Item.hwCloserFinishes);
                colInsertList.Add("hwclosercompl", Item.hwCloserCompl);
                colInsertList.Add("hwclosercost", Item.hwCloserCost);
                colInsertList.Add("hwcloserlabor", Item.hwCloserLabor);
                colInsertList.Add("hwcloseradj", Item.hwCloserAdj);
                colInsertList.Add("hwlocks", Item.hwLocks);
                colInsertList.Add("hwlocksfinishes", Item.hwLocksFinishes);
                colInsertList.Add("hwlockscompl", Item.hwLocksCompl);
                colInsertList.Add("hwlockscost", Item.hwLocksCost);
                colInsertList.Add("hwlockslabor", Item.hwLocksLabor);
                colInsertList.Add("hwlocksadj", Item.hwLocksAdj);
                colInsertList.Add("hwprotection", Item.hwProtection);
                colInsertList.Add("hwprotectionfinishes", Item.hwProtectionFinishes);
                colInsertList.Add("hwprotectioncompl", Item.hwProtectionCompl);
                colInsertList.Add("hwprotectioncost", Item.hwProtectionCost);
                colInsertList.Add("hwprotectionlabor", Item.hwProtectionLabor);
                colInsertList.Add("hwprotectionadj", Item.hwProtectionAdj);
                colInsertList.Add("hwstops", Item.hwStops);
                colInsertList.Add("hwstopsfinishes", Item.hwStopsFinishes);
                colInsertList.Add("hwstopscompl", Item.hwStopsCompl);
                colInsertList.Add("hwstopscost", Item.hwStopsCost);
                colInsertList.Add("hwstopslabor", Item.hwStopsLabor);
                colInsertList.Add("hwstopsadj", Item.hwStopsAdj);
                colInsertList.Add("hwdrbottom", Item.hwDrBottom);
                colInsertList.Add("hwdrbottomfinishes", Item.hwDrBottomFinishes);
                colInsertList.Add("hwdrbottomcompl", Item.hwDrBottomCompl);
                colInsertList.Add("hwdrbottomcost", Item.hwDrBottomCost);
                colInsertList.Add("hwdrbottomlabor", Item.hwDrBottomLabor);
                colInsertList.Add("hwdrbottomw", Item.hwDrBottomW);
                colInsertList.Add("hwdrbottomadj", Item.hwDrBottomAdj);
                colInsertList.Add("hwdrbottomlocation", Item.hwDrBottomLocation);
                colInsertList.Add("hwpairhw", Item.hwPairHW);
                colInsertList.Add("hwpairhwfinishes", Item.hwPairHWFinishes);
                colInsertList.Add("hwpairhwcompl", Item.hwPairHWCompl);
                colInsertList.Add("hwpairhwcost", Item.hwPairHWCost);
                colInsertList.Add("hwpairhwlabor", Item.hwPairHWLabor);
                colInsertList.Add("hwpairhwadj", Item.hwPairHWAdj);
                colInsertList.Add("hwexitdevice", Item.hwExitDevice);
                colInsertList.Add("hwexitdevicefinishes", Item.hwExitDeviceFinishes);
                colInsertList.Add("hwexitdevicecompl", Item.hwExitDeviceCompl);
                colInsertList.Add("hwexitdevicecost", Item.hwExitDeviceCost);
                colInsertList.Add("hwexitdevicelabor", Item.hwExitDeviceLabor);
                colInsertList.Add("hwexitdeviceqty", Item.hwExitDeviceQty);
                colInsertList.Add("hwexitdeviceadj", Item.hwExitDeviceAdj);
                colInsertList.Add("hwexitdeviceullabel", Item.hwExitDeviceULLabel);
                colInsertList.Add("hwsmokeseal", Item.hwSmokeSeal);
                colInsertList.Add("hws88damaged", Item.hwS88Damaged);
                colInsertList.Add("hws88replace", Item.hwS88Replace);
                colInsertList.Add("hws88missing", Item.hwS88Missing);
                colInsertList.Add("hwinstrequired", Item.hwInstRequired);
                colInsertList.Add("hwinstdamaged", Item.hwInstDamaged);
                colInsertList.Add("hwinstreplace", Item.hwInstReplace);
                colInsertList.Add("hwinstmissing", Item.hwInstMissing);
                colInsertList.Add("hwseal", Item.hwSeal);
                colInsertList.Add("hwsealfinishes", Item.hwSealFinishes);
                colInsertList.Add("hwsealcompl", Item.hwSealCompl);
                colInsertList.Add("hwsealcost", Item.hwSealCost);
                colInsertList.Add("hwseallabor", Item.hwSealLabor);
                colInsertList.Add("hwsealadj", Item.hwSealAdj);
                colInsertList.Add("hwthrubolt", Item.hwThruBolt);
                colInsertList.Add("hwselfclosing", Item.hwSelfClosing);
                colInsertList.Add("hwselflatching", Item.hwSelfLatching);
                colInsertList.Add("hwullabel", Item.hwULLabel);
                colInsertList.Add("hwmissingscrews", Item.hwMissingScrews);
                colInsertList.Add("hwfirepen", Item.hwFirePen);
                colInsertList.Add("hwnotes", Item.hwNotes);
                colInsertList.Add("hwAdj", Item.hwAdj);
                colInsertList.Add("hwAdjCost", Item.hwAdjCost);
				// pHardwareId is passed by reference so the query can hand back a value for the
				// column named by IdColumn; if an exception is thrown before this call, for
				// example on a null Item, pHardwareId keeps the caller's value.
				DatabaseConnection.ExecuteInsertQuery(TABLENAME, colInsertList, IdColumn, ref pHardwareId);												
				// Reached only when the query returned, so Success true is the caller's cue that
				// pHardwareId may have been set.
				err.Success=true;				
			}
			catch(Exception ex)
			{
				// pHardwareId is not reset on failure, so callers should check Success before
				// using it.
				err.Message = ex.Message;
				err.Exception = ex.InnerException;
				err.Success=false;
			}	
			return err;
		}

        /// <summary> 
		/// This function is used to provide for updating the tblHardware Information in the database.
		/// </summary>
		/// <param name="Item">This is the object of the class tblHardware</param>
		/// <returns>This returns the object of the Errors class </returns>
		public static Errors Update(tblHardware Item)
		{
			// Update rewrites every mapped column from Item, not only the changed ones, so an Item
			// whose properties were never loaded would overwrite stored values with whatever those
			// properties hold.
			Errors err = new Errors();
			try
			{
				// colUpdateList holds the values written and colWhereList picks the rows; both go
				// to the same query call.
				Hashtable colUpdateList = new Hashtable();
				Hashtable colWhereList = new Hashtable();
                // The same 77 columns as the Insert methods; hardwareid stays out of the update
                // list, so the key used to find the row is not itself rewritten.
                colUpdateList.Add("facilityid", Item.FacilityId);
                colUpdateList.Add("hwhinge", Item.hwHinge);
                colUpdateList.Add("hwhingefinishes", Item.hwHingeFinishes);
                colUpdateList.Add("hwhingecompl", Item.hwHingeCompl);
                colUpdateList.Add("hwhingecost", Item.hwHingeCost);
                colUpdateList.Add("hwhingelabor", Item.hwHingeLabor);
                colUpdateList.Add("hwhingeqty", Item.hwHingeQty);
                colUpdateList.Add("hwhingeadj", Item.hwHingeAdj);
                colUpdateList.Add("hwcloser", Item.hwCloser);
                colUpdateList.Add("hwcloserfinishes", Item.hwCloserFinishes);
                colUpdateList.Add("hwclosercompl", Item.hwCloserCompl);
                colUpdateList.Add("hwclosercost", Item.hwCloserCost);
                colUpdateList.Add("hwcloserlabor", Item.hwCloserLabor);
                colUpdateList.Add("hwcloseradj", Item.hwCloserAdj);
                colUpdateList.Add("hwlocks", Item.hwLocks);
                colUpdateList.Add("hwlocksfinishes", Item.hwLocksFinishes);
                colUpdateList.Add("hwlockscompl", Item.hwLocksCompl);
                colUpdateList.Add("hwlockscost", Item.hwLocksCost);
                colUpdateList.Add("hwlockslabor", Item.hwLocksLabor);
                colUpdateList.Add("hwlocksadj", Item.hwLocksAdj);
                colUpdateList.Add("hwprotection", Item.hwProtection);
                colUpdateList.Add("hwprotectionfinishes", Item.hwProtectionFinishes);
                colUpdateList.Add("hwprotectioncompl", Item.hwProtectionCompl);
                colUpdateList.Add("hwprotectioncost", Item.hwProtectionCost);
                colUpdateList.Add("hwprotectionlabor", Item.hwProtectionLabor);
                colUpdateList.Add("hwprotectionadj", Item.hwProtectionAdj);
                colUpdateList.Add("hwstops", Item.hwStops);
                colUpdateList.Add("hwstopsfinishes", Item.hwStopsFinishes);
                colUpdateList.Add("hwstopscompl", Item.hwStopsCompl);
                colUpdateList.Add("hwstopscost", Item.hwStopsCost);
                colUpdateList.Add("hwstopslabor", Item.hwStopsLabor);
                colUpdateList.Add("hwstopsadj", Item.hwStopsAdj);
                colUpdateList.Add("hwdrbottom", Item.hwDrBottom);
                colUpdateList.Add("hwdrbottomfinishes", Item.hwDrBottomFinishes);
                colUpdateList.Add("hwdrbottomcompl", Item.hwDrBottomCompl);
                colUpdateList.Add("hwdrbottomcost", Item.hwDrBottomCost);
                colUpdateList.Add("hwdrbottomlabor", Item.hwDrBottomLabor);
                colUpdateList.Add("hwdrbottomw", Item.hwDrBottomW);
                colUpdateList.Add("hwdrbottomadj", Item.hwDrBottomAdj);
                colUpdateList.Add("hwdrbottomlocation", Item.hwDrBottomLocation);
                colUpdateList.Add("hwpairhw", Item.hwPairHW);
                colUpdateList.Add("hwpairhwfinishes", Item.hwPairHWFinishes);
                colUpdateList.Add("hwpairhwcompl", Item.hwPairHWCompl);
                colUpdateList.Add("hwpairhwcost", Item.hwPairHWCost);
                colUpdateList.Add("hwpairhwlabor", Item.hwPairHWLabor);
                colUpdateList.Add("hwpairhwadj", Item.hwPairHWAdj);
                colUpdateList.Add("hwexitdevice", Item.hwExitDevice);
                colUpdateList.Add("hwexitdevicefinishes", Item.hwExitDeviceFinishes);
                colUpdateList.Add("hwexitdevicecompl", Item.hwExitDeviceCompl);
                colUpdateList.Add("hwexitdevicecost", Item.hwExitDeviceCost);
                colUpdateList.Add("hwexitdevicelabor", Item.hwExitDeviceLabor);
                colUpdateList.Add("hwexitdeviceqty", Item.hwExitDeviceQty);
                colUpdateList.Add("hwexitdeviceadj", Item.hwExitDeviceAdj);
                colUpdateList.Add("hwexitdeviceullabel", Item.hwExitDeviceULLabel);
                colUpdateList.Add("hwsmokeseal", Item.hwSmokeSeal);
                colUpdateList.Add("hws88damaged", Item.hwS88Damaged);
                colUpdateList.Add("hws88replace", Item.hwS88Replace);
                colUpdateList.Add("hws88missing", Item.hwS88Missing);
                colUpdateList.Add("hwinstrequired", Item.hwInstRequired);
                colUpdateList.Add("hwinstdamaged", Item.hwInstDamaged);
                colUpdateList.Add("hwinstreplace", Item.hwInstReplace);
                colUpdateList.Add("hwinstmissing", Item.hwInstMissing);
                colUpdateList.Add("hwseal", Item.hwSeal);
                colUpdateList.Add("hwsealfinishes", Item.hwSealFinishes);
                colUpdateList.Add("hwsealcompl", Item.hwSealCompl);
                colUpdateList.Add("hwsealcost", Item.hwSealCost);
                colUpdateList.Add("hwseallabor", Item.hwSealLabor);
                colUpdateList.Add("hwsealadj", Item.hwSealAdj);
                colUpdateList.Add("hwthrubolt", Item.hwThruBolt);
                colUpdateList.Add("hwselfclosing", Item.hwSelfClosing);
                colUpdateList.Add("hwselflatching", Item.hwSelfLatching);
                colUpdateList.Add("hwullabel", Item.hwULLabel);
                colUpdateList.Add("hwmissingscrews", Item.hwMissingScrews);
                colUpdateList.Add("hwfirepen", Item.hwFirePen);
                colUpdateList.Add("hwnotes", Item.hwNotes);
                colUpdateList.Add("hwAdj", Item.hwAdj);
                colUpdateList.Add("hwAdjCost", Item.hwAdjCost);
                // The single where key means rows whose hardwareid equals Item.HardwareId are
                // updated; the number of rows changed is not read, so err cannot tell the caller
                // how many rows matched.
                colWhereList.Add("hardwareid", Item.HardwareId);
				// Runs only after both lists are complete; an exception while building them skips
				// the query entirely.
				DatabaseConnection.ExecuteUpdateQuery(TABLENAME, colUpdateList, colWhereList);
				// Success reflects only that no exception was thrown during the update.
				err.Success = true;
			}
			catch(Exception ex)
			{
				// Same failure handling as Insert: outer message, inner exception, Success false,
				// and AffectedRows left as it was.
				err.Message = ex.Message;
				err.Exception = ex.InnerException;
				err.Success = false;
			}
			// Returned on both paths, so Update never throws to its caller.
			return err;
		}
		#endregion
	}
}
