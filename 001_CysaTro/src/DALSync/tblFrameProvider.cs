/*
 * Maps tblFrame objects to and from the tblFrame table by putting the item's properties into
 * Hashtables keyed by column name and passing them, with TABLENAME, to DatabaseConnection. Delete,
 * Insert and Update catch every exception and report the outcome through an Errors object, so
 * callers must check Success rather than wait for a throw; GetRecord is the one method that lets
 * exceptions reach the caller. The two Insert overloads and Update send the same 38 columns in the
 * same order, so a column added to one of them belongs in all three. Nothing is kept between calls
 * except the table name constant.
 */
using System;
using System.Data;
using System.Collections;
using CysaTro.Database;
using CysaTro.DALSync.Fields;
using CysaTro.BLL;
using CysaTro.Common;

namespace CysaTro.DALSync
{
	/// <summary>
	/// Data access class for "tblFrame" database table.
	/// </summary>
	public class tblFrameProvider
	{
		/// <summary>
		/// All the database fields are available in this table object.
		/// </summary>
		public tblFrameField Fields
		{
			// Builds a new tblFrameField on every get; the methods below read column names through
			// the type itself, not through this property.
			get { return new tblFrameField(); }
		}
		
		#region Private Members
		
		/// <summary>
		/// Passed unchanged, brackets included, as the table argument to every DatabaseConnection
		/// call in this class.
		/// </summary>
		private const string TABLENAME = "[tblFrame]";
		
		#endregion

		
		#region Delete Methods

		/// <summary>
		/// Deletes a row from the database.
		/// </summary>
		/// <param name="Item">Used to delete the row.</param>
		/// <returns>Error instance</returns>
		public static Errors Delete(tblFrame Item)
		{
			// Only Item.FrameId goes into the parameter table, so the item's other properties play
			// no part in choosing the row to delete.
			Errors er = new Errors();
			int iRowsAffected = 0;
			try
			{
				Hashtable htParam = new Hashtable();
                htParam.Add(tblFrameField.FRAMEID, Item.FrameId);

				iRowsAffected = DatabaseConnection.ExecuteDeleteQuery(TABLENAME, htParam);
				
				er.Success = true;
				// Success only says that no exception was thrown; the count returned by
				// ExecuteDeleteQuery is passed on here for the caller to check.
				er.AffectedRows = iRowsAffected;
			}
			catch (Exception e)
			{
				er.Message = e.Message;
				// Only the message and the inner exception are kept, not the caught exception
				// itself, so Exception is null when the failure had no inner exception, for
				// example a NullReferenceException from a null Item.
				er.Exception = e.InnerException;
				// -1 marks a failed call, which keeps it apart from a delete that ran and reported
				// 0 rows.
				er.AffectedRows = -1;
				er.Success = false;
			}

			return er;
		}

        /// <summary>
        /// Param goes to ExecuteDeleteQuery unchanged, so its keys must be tblFrame column names
        /// and they alone decide which rows go; failures are reported the same way as in the
        /// single-item overload.
        /// </summary>
        public static Errors Delete(Hashtable Param)
        {
            Errors er = new Errors();
            int iRowsAffected = 0;
            try
            {
                iRowsAffected = DatabaseConnection.ExecuteDeleteQuery(TABLENAME, Param);
                er.Success = true;
                er.AffectedRows = iRowsAffected;
            }
            catch (Exception e)
            {
                er.Message = e.Message;
                er.Exception = e.InnerException;
                er.AffectedRows = -1;
                er.Success = false;
            }

            return er;
        }
		#endregion

		#region Get Methods
		/// <summary>
		/// Gets a datatable containing queried records.
		/// </summary>
		/// <param name="Param">Hashtable containing parameters.</param>
		/// <returns>DataTable instance.</returns>
		public static DataTable GetRecord(Hashtable Param)
		{
			DataTable dt = new DataTable();
			try
			{
				// The catch below only rethrows, so an exception from ExecuteQuery leaves with its
				// stack intact and the empty DataTable made above is never returned in that case.
				dt = DatabaseConnection.ExecuteQuery(TABLENAME, Param);
			}
			catch (Exception)
			{
				throw;
			}
			return dt;
		}
		#endregion
		
		#region Insert Methods

		/// <summary>
		/// Inserts a row to the database.
		/// </summary>
		/// <param name="Item">Used to insert the row.</param>
		/// <returns>Error instance</returns>
		public static Errors Insert(tblFrame Item)
		{
			// FRAMEID is not among the values written, so Item.FrameId has no effect on an insert.
			Errors er = new Errors();
			try
			{
				Hashtable htValues = new Hashtable();
				// Hashtable.Add throws ArgumentException on a repeated key, so two entries with
				// the same column name would end in the catch below with Success false and nothing
				// inserted.
				htValues.Add(tblFrameField.FACILITYID, Item.FacilityId);
                htValues.Add(tblFrameField.FRMTYPE, Item.frmType);
                htValues.Add(tblFrameField.FRMMATERIALS, Item.frmMaterials);
                htValues.Add(tblFrameField.FRMLABEL, Item.frmLabel);
                htValues.Add(tblFrameField.FRMRECERT, Item.frmRecert);
                htValues.Add(tblFrameField.FRMTRANSOM, Item.frmTransom);
                htValues.Add(tblFrameField.FRMTRANSOMW, Item.frmTransomW);
                htValues.Add(tblFrameField.FRMTRANSOMH, Item.frmTransomH);
                htValues.Add(tblFrameField.FRMTRANSOMWIREGLASS, Item.frmTransomWireGlass);
                htValues.Add(tblFrameField.FRMTRANSOMLABEL, Item.frmTransomLabel);
                htValues.Add(tblFrameField.FRMSIDELIGHT, Item.frmSideLight);
                htValues.Add(tblFrameField.FRMSIDELIGHTW, Item.frmSideLightW);
                htValues.Add(tblFrameField.FRMSIDELIGHTH, Item.frmSideLightH);
                htValues.Add(tblFrameField.FRMSIDELIGHTWIREGLASS, Item.frmSideLightWireGlass);
                htValues.Add(tblFrameField.FRMSIDELIGHTLABEL, Item.frmSideLightLabel);
                htValues.Add(tblFrameField.FRMDAMAGE, Item.frmDamage);
                htValues.Add(tblFrameField.FRMDAMAGEDESCR, Item.frmDamageDescr);
                htValues.Add(tblFrameField.FRMDAMAGEMATERIAL, Item.frmDamageMaterial);
                htValues.Add(tblFrameField.FRMDAMAGELABOR, Item.frmDamageLabor);
                htValues.Add(tblFrameField.FRMEXHOLES, Item.frmExHoles);
                htValues.Add(tblFrameField.FRMEXHOLESMaterial, Item.frmExHolesMaterial);
                // These two keys are string literals, not tblFrameField constants, so changing the
                // constants will not change them; the same literals appear in the other Insert and
                // in Update and have to be kept in step there.
                htValues.Add("frmextholesdescr", Item.frmExHolesDescr);
                htValues.Add("frmextholeslabor", Item.frmExHolesLabor);
                htValues.Add(tblFrameField.FRMDW, Item.frmDW);
                htValues.Add(tblFrameField.FRMDWCOST, Item.frmDWCost);
                htValues.Add(tblFrameField.FRMDWDESCR, Item.frmDWDescr);
                htValues.Add(tblFrameField.FRMDWEXTW, Item.frmDWExtW);
                htValues.Add(tblFrameField.FRMDWEXTH, Item.frmDWExtH);
                htValues.Add(tblFrameField.FRMDWEXTR, Item.frmDWExtR);
                htValues.Add(tblFrameField.FRMDWEXTDESCR, Item.frmDWExtDescr);
                htValues.Add(tblFrameField.FRMDWEXTMATERIAL, Item.frmDWExtMaterial);
                htValues.Add(tblFrameField.FRMDWEXTLABOR, Item.frmDWExtLabor);
                htValues.Add(tblFrameField.FRMDWCUSW, Item.frmDWCusW);
                htValues.Add(tblFrameField.FRMDWCUSH, Item.frmDWCusH);
                htValues.Add(tblFrameField.FRMDWCUSR, Item.frmDWCusR);
                htValues.Add(tblFrameField.FRMDWCUSINSTALL, Item.frmDWCusInstall);
                htValues.Add(tblFrameField.FRMNOTES, Item.frmNotes);
                htValues.Add(tblFrameField.FRMADA, Item.frmADA);

				DatabaseConnection.ExecuteInsertQuery(TABLENAME, htValues);
				
				// Success is set only after ExecuteInsertQuery returns without throwing; no
				// AffectedRows value is recorded for an insert.
				er.Success = true;
			}
			catch (Exception e)
			{
				er.Message = e.Message;
				er.Exception = e.InnerException;
				er.Success = false;
			}

			return er;
		}

        /// <summary>
        /// Sends the same 38 columns as the plain Insert, then passes IdColumn and pFrameId by
        /// reference to ExecuteInsertQuery, so any value that call assigns to pFrameId reaches the
        /// caller. If an exception is thrown, pFrameId keeps whatever it held at that point and the
        /// failure shows only in the returned Errors.
        /// </summary>
        public static Errors Insert(tblFrame Item, string IdColumn, ref int pFrameId)
		{
			Errors er = new Errors();
			try
			{
				Hashtable htValues = new Hashtable();
				htValues.Add(tblFrameField.FACILITYID, Item.FacilityId);
                htValues.Add(tblFrameField.FRMTYPE, Item.frmType);
                htValues.Add(tblFrameField.FRMMATERIALS, Item.frmMaterials);
                htValues.Add(tblFrameField.FRMLABEL, Item.frmLabel);
                htValues.Add(tblFrameField.FRMRECERT, Item.frmRecert);
                htValues.Add(tblFrameField.FRMTRANSOM, Item.frmTransom);
                htValues.Add(tblFrameField.FRMTRANSOMW, Item.frmTransomW);
                htValues.Add(tblFrameField.FRMTRANSOMH, Item.frmTransomH);
                htValues.Add(tblFrameField.FRMTRANSOMWIREGLASS, Item.frmTransomWireGlass);
                htValues.Add(tblFrameField.FRMTRANSOMLABEL, Item.frmTransomLabel);
                htValues.Add(tblFrameField.FRMSIDELIGHT, Item.frmSideLight);
                htValues.Add(tblFrameField.FRMSIDELIGHTW, Item.frmSideLightW);
                htValues.Add(tblFrameField.FRMSIDELIGHTH, Item.frmSideLightH);
                htValues.Add(tblFrameField.FRMSIDELIGHTWIREGLASS, Item.frmSideLightWireGlass);
                htValues.Add(tblFrameField.FRMSIDELIGHTLABEL, Item.frmSideLightLabel);
                htValues.Add(tblFrameField.FRMDAMAGE, Item.frmDamage);
                htValues.Add(tblFrameField.FRMDAMAGEDESCR, Item.frmDamageDescr);
                htValues.Add(tblFrameField.FRMDAMAGEMATERIAL, Item.frmDamageMaterial);
                htValues.Add(tblFrameField.FRMDAMAGELABOR, Item.frmDamageLabor);
                htValues.Add(tblFrameField.FRMEXHOLES, Item.frmExHoles);
                htValues.Add(tblFrameField.FRMEXHOLESMaterial, Item.frmExHolesMaterial);
                htValues.Add("frmextholesdescr", Item.frmExHolesDescr);
                htValues.Add("frmextholeslabor", Item.frmExHolesLabor);
                htValues.Add(tblFrameField.FRMDW, Item.frmDW);
                htValues.Add(tblFrameField.FRMDWCOST, Item.frmDWCost);
                htValues.Add(tblFrameField.FRMDWDESCR, Item.frmDWDescr);
                htValues.Add(tblFrameField.FRMDWEXTW, Item.frmDWExtW);
                htValues.Add(tblFrameField.FRMDWEXTH, Item.frmDWExtH);
                htValues.Add(tblFrameField.FRMDWEXTR, Item.frmDWExtR);
                htValues.Add(tblFrameField.FRMDWEXTDESCR, Item.frmDWExtDescr);
                htValues.Add(tblFrameField.FRMDWEXTMATERIAL, Item.frmDWExtMaterial);
                htValues.Add(tblFrameField.FRMDWEXTLABOR, Item.frmDWExtLabor);
                htValues.Add(tblFrameField.FRMDWCUSW, Item.frmDWCusW);
                htValues.Add(tblFrameField.FRMDWCUSH, Item.frmDWCusH);
                htValues.Add(tblFrameField.FRMDWCUSR, Item.frmDWCusR);
                htValues.Add(tblFrameField.FRMDWCUSINSTALL, Item.frmDWCusInstall);
                htValues.Add(tblFrameField.FRMNOTES, Item.frmNotes);
                htValues.Add(tblFrameField.FRMADA, Item.frmADA);

                DatabaseConnection.ExecuteInsertQuery(TABLENAME, htValues, IdColumn, ref pFrameId);
				
				er.Success = true;
			}
			catch (Exception e)
			{
				er.Message = e.Message;
				er.Exception = e.InnerException;
				er.Success = false;
			}

			return er;
		}


		#endregion
		
		#region Update Methods
		
		/// <summary>
		/// Updates a row to the database.
		/// </summary>
		/// <param name="Item">Used to update the row.</param>
		/// <returns>Error instance</returns>
		public static Errors Update(tblFrame Item)
		{
			// Every one of the 38 value columns is sent from Item, including any the caller did
			// not mean to change, so Item should be fully loaded before this is called; the row is
			// chosen by FrameId alone.
			Errors er = new Errors();
			try
			{
				Hashtable htValues = new Hashtable();
				Hashtable htWhere = new Hashtable();
				htValues.Add(tblFrameField.FACILITYID, Item.FacilityId);
                htValues.Add(tblFrameField.FRMTYPE, Item.frmType);
                htValues.Add(tblFrameField.FRMMATERIALS, Item.frmMaterials);
                htValues.Add(tblFrameField.FRMLABEL, Item.frmLabel);
                htValues.Add(tblFrameField.FRMRECERT, Item.frmRecert);
                htValues.Add(tblFrameField.FRMTRANSOM, Item.frmTransom);
                htValues.Add(tblFrameField.FRMTRANSOMW, Item.frmTransomW);
                htValues.Add(tblFrameField.FRMTRANSOMH, Item.frmTransomH);
                htValues.Add(tblFrameField.FRMTRANSOMWIREGLASS, Item.frmTransomWireGlass);
                htValues.Add(tblFrameField.FRMTRANSOMLABEL, Item.frmTransomLabel);
                htValues.Add(tblFrameField.FRMSIDELIGHT, Item.frmSideLight);
                htValues.Add(tblFrameField.FRMSIDELIGHTW, Item.frmSideLightW);
                htValues.Add(tblFrameField.FRMSIDELIGHTH, Item.frmSideLightH);
                htValues.Add(tblFrameField.FRMSIDELIGHTWIREGLASS, Item.frmSideLightWireGlass);
                htValues.Add(tblFrameField.FRMSIDELIGHTLABEL, Item.frmSideLightLabel);
                htValues.Add(tblFrameField.FRMDAMAGE, Item.frmDamage);
                htValues.Add(tblFrameField.FRMDAMAGEDESCR, Item.frmDamageDescr);
                htValues.Add(tblFrameField.FRMDAMAGEMATERIAL, Item.frmDamageMaterial);
                htValues.Add(tblFrameField.FRMDAMAGELABOR, Item.frmDamageLabor);
                htValues.Add(tblFrameField.FRMEXHOLES, Item.frmExHoles);
                htValues.Add(tblFrameField.FRMEXHOLESMaterial, Item.frmExHolesMaterial);
                htValues.Add("frmextholesdescr", Item.frmExHolesDescr);
                htValues.Add("frmextholeslabor", Item.frmExHolesLabor);
                htValues.Add(tblFrameField.FRMDW, Item.frmDW);
                htValues.Add(tblFrameField.FRMDWCOST, Item.frmDWCost);
                htValues.Add(tblFrameField.FRMDWDESCR, Item.frmDWDescr);
                htValues.Add(tblFrameField.FRMDWEXTW, Item.frmDWExtW);
                htValues.Add(tblFrameField.FRMDWEXTH, Item.frmDWExtH);
                htValues.Add(tblFrameField.FRMDWEXTR, Item.frmDWExtR);
                htValues.Add(tblFrameField.FRMDWEXTDESCR, Item.frmDWExtDescr);
                htValues.Add(tblFrameField.FRMDWEXTMATERIAL, Item.frmDWExtMaterial);
                htValues.Add(tblFrameField.FRMDWEXTLABOR, Item.frmDWExtLabor);
                htValues.Add(tblFrameField.FRMDWCUSW, Item.frmDWCusW);
                htValues.Add(tblFrameField.FRMDWCUSH, Item.frmDWCusH);
                htValues.Add(tblFrameField.FRMDWCUSR, Item.frmDWCusR);
                htValues.Add(tblFrameField.FRMDWCUSINSTALL, Item.frmDWCusInstall);
                htValues.Add(tblFrameField.FRMNOTES, Item.frmNotes);
                htValues.Add(tblFrameField.FRMADA, Item.frmADA);
                // FRAMEID is kept in htWhere, apart from htValues, so it only finds the row and is
                // never among the values written.
                htWhere.Add(tblFrameField.FRAMEID, Item.FrameId);

				DatabaseConnection.ExecuteUpdateQuery(TABLENAME, htValues, htWhere);
				
				// Unlike Delete, no affected-row count is recorded, so Success true does not by
				// itself show that a row with this FrameId existed.
				er.Success = true;
			}
			catch (Exception e)
			{
				er.Message = e.Message;
				er.Exception = e.InnerException;
				er.Success = false;
			}

			return er;
		}
		#endregion
	}
}
