/*
 * Reads and writes tblFrameType rows, each a Description with an AssosiacId, by putting
 * column-value pairs into Hashtables and passing them with TABLENAME to DatabaseConnection. Writes
 * and deletes catch every exception and report through an Errors object, while GetRecord lets
 * exceptions reach the caller. Rows are found by the id column, read from Item.id for Delete and
 * Update and left out of the insert values.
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
	/// Data access class for "tblFrameType" database table.
	/// </summary>
	public class tblFrameTypeProvider
	{
		/// <summary>
		/// All the database fields are available in this table object.
		/// </summary>
		public tblFrameTypeField Fields
		{
			// A new tblFrameTypeField is returned on every get.
			get { return new tblFrameTypeField(); }
		}
		
		#region Private Members
		
		private const string TABLENAME = "[tblFrameType]";
		
		#endregion

		
		#region Delete Methods

		/// <summary>
		/// Deletes a row from the database.
		/// </summary>
		/// <param name="Item">Used to delete the row.</param>
		/// <returns>Error instance</returns>
		public static Errors Delete(tblFrameType Item)
		{
			Errors er = new Errors();
			int iRowsAffected = 0;
			try
			{
				Hashtable htParam = new Hashtable();
                // Only Item.id selects the row; Description and AssosiacId are not used.
                htParam.Add(tblFrameTypeField.ID, Item.id);

				iRowsAffected = DatabaseConnection.ExecuteDeleteQuery(TABLENAME, htParam);
				
				er.Success = true;
				er.AffectedRows = iRowsAffected;
			}
			catch (Exception e)
			{
				er.Message = e.Message;
				er.Exception = e.InnerException;
				// -1 keeps a failed delete apart from one that ran and reported 0 rows.
				er.AffectedRows = -1;
				er.Success = false;
			}

			return er;
		}

        /// <summary>
        /// Param goes to ExecuteDeleteQuery unchanged, so the caller's column names and values
        /// alone decide what is deleted.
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
				dt = DatabaseConnection.ExecuteQuery(TABLENAME, Param);
			}
			catch (Exception)
			{
				// Rethrown as it is, so a query error reaches the caller instead of an empty
				// table.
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
		public static Errors Insert(tblFrameType Item)
		{
			Errors er = new Errors();
			try
			{
				Hashtable htValues = new Hashtable();
                // Only Description and AssosiacId are written; Item.id is left out.
                htValues.Add(tblFrameTypeField.DESCRIPTION, Item.Description);
                htValues.Add(tblFrameTypeField.ASSOSIACID, Item.AssosiacId);

				DatabaseConnection.ExecuteInsertQuery(TABLENAME, htValues);
				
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
        /// Sends the same values as the plain Insert; pid is passed by reference together with
        /// IdColumn, so whatever ExecuteInsertQuery assigns to it is visible to the caller once the
        /// call returns.
        /// </summary>
        public static Errors Insert(tblFrameType Item, string IdColumn, ref int pid)
		{
			Errors er = new Errors();
			try
			{
				Hashtable htValues = new Hashtable();
                htValues.Add(tblFrameTypeField.DESCRIPTION, Item.Description);
                htValues.Add(tblFrameTypeField.ASSOSIACID, Item.AssosiacId);

                DatabaseConnection.ExecuteInsertQuery(TABLENAME, htValues, IdColumn, ref pid);
				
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
		public static Errors Update(tblFrameType Item)
		{
			Errors er = new Errors();
			try
			{
				Hashtable htValues = new Hashtable();
				Hashtable htWhere = new Hashtable();
                htValues.Add(tblFrameTypeField.DESCRIPTION, Item.Description);
                htValues.Add(tblFrameTypeField.ASSOSIACID, Item.AssosiacId);
                // The id goes into htWhere, not htValues, so it selects the row and is never
                // changed itself.
                htWhere.Add(tblFrameTypeField.ID, Item.id);

				DatabaseConnection.ExecuteUpdateQuery(TABLENAME, htValues, htWhere);
				
				// No row count is kept, so Success only means that no exception was thrown.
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
