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
	/// Data access class for "tblDrywallCost" database table.
	/// </summary>
	public class tblDrywallCostProvider
	{
		/// <summary>
		/// All the database fields are available in this table object.
		/// </summary>
		public tblDrywallCostField Fields
		{
			// Each read builds a new field holder; the column names are constants, so the instance
			// only gives access to them.
			get { return new tblDrywallCostField(); }
		}
		
		#region Private Members
		
		/// <summary>
		/// The table name is bracketed so the data layer can splice it straight into SQL text.
		/// </summary>
		private const string TABLENAME = "[tblDrywallCost]";
		
		#endregion

		
		#region Delete Methods

		/// <summary>
		/// Deletes a row from the database.
		/// </summary>
		/// <param name="Item">Used to delete the row.</param>
		/// <returns>Error instance</returns>
		public static Errors Delete(tblDrywallCost Item)
		{
			Errors er = new Errors();
			int iRowsAffected = 0;
			try
			{
				Hashtable htParam = new Hashtable();
				// Rows are keyed by DrywallCostID; a missing id deletes nothing and still reports
				// success with zero affected rows.
				htParam.Add(tblDrywallCostField.DRYWALLCOSTID, Item.DrywallCostID);

				iRowsAffected = DatabaseConnection.ExecuteDeleteQuery(TABLENAME, htParam);
				
				er.Success = true;
				er.AffectedRows = iRowsAffected;
			}
			catch (Exception e)
			{
				er.Message = e.Message;
				er.Exception = e.InnerException;
				er.AffectedRows = -1;
				// Minus one marks a failure, distinct from zero, which means the delete ran but
				// matched no row.
				er.Success = false;
			}

			return er;
		}

		/// <summary>
		/// Deletes rows from the database.
		/// </summary>
		/// <param name="Param">Used to delete the rows.</param>
		/// <returns>Error instance</returns>
		public static Errors Delete(Hashtable Param)
		{
			Errors er = new Errors();
			int iRowsAffected = 0;
			try
			{
				// The hashtable becomes the filter as given; its keys must be column names of this
				// table.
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
				// Any query error is passed on to the caller, so a failure is not mistaken for
				// no matches.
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
		public static Errors Insert(tblDrywallCost Item)
		{
			Errors er = new Errors();
			try
			{
				Hashtable htValues = new Hashtable();
				htValues.Add(tblDrywallCostField.DESCRIPTION, Item.Description);
				// Cost is written as the property holds it; no range or sign check happens here.
				htValues.Add(tblDrywallCostField.COST, Item.Cost);
				htValues.Add(tblDrywallCostField.ASSOSIACID, Item.AssosiacId);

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

        public static Errors Insert(tblDrywallCost Item, string IdColumn, ref int pDrywallCostID)
		{
			Errors er = new Errors();
			try
			{
				Hashtable htValues = new Hashtable();
				htValues.Add(tblDrywallCostField.DESCRIPTION, Item.Description);
				htValues.Add(tblDrywallCostField.COST, Item.Cost);
				htValues.Add(tblDrywallCostField.ASSOSIACID, Item.AssosiacId);

                // On success pDrywallCostID holds the new row's IdColumn value; on failure it
                // keeps the caller's value.
                DatabaseConnection.ExecuteInsertQuery(TABLENAME, htValues, IdColumn, ref pDrywallCostID);
				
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
		public static Errors Update(tblDrywallCost Item)
		{
			Errors er = new Errors();
			try
			{
				Hashtable htValues = new Hashtable();
				Hashtable htWhere = new Hashtable();
				htValues.Add(tblDrywallCostField.DESCRIPTION, Item.Description);
				htValues.Add(tblDrywallCostField.COST, Item.Cost);
				htValues.Add(tblDrywallCostField.ASSOSIACID, Item.AssosiacId);
				// DrywallCostID goes only into the filter, so an update never changes the key.
				htWhere.Add(tblDrywallCostField.DRYWALLCOSTID, Item.DrywallCostID);

				DatabaseConnection.ExecuteUpdateQuery(TABLENAME, htValues, htWhere);
				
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
