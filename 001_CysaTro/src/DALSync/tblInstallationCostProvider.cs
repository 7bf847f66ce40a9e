/*
 * Data-access class for tblInstallationCost that converts objects into column-to-value Hashtables
 * and hands them to DatabaseConnection together with the bracketed table name. Writes carry
 * description, cost and assosiacid; id only ever identifies the row for update and delete. Every
 * write method returns an Errors status rather than throwing, and GetRecord is the one method that
 * lets exceptions propagate.
 */
using System;
using System.Collections;
using System.Data.SqlClient;
using System.Data;
using CysaTro.BLL;
using CysaTro.Database;
using CysaTro.Common;
namespace CysaTro.DALSync
{
    public class tblInstallationCostProvider
    { 
        #region Constant
	 	private const string TABLENAME="[tblInstallationCost]";
        #endregion
	
        #region Field 	
        /// <summary>
        /// A new constants object is created on each access, and reaching it requires an instance
        /// of the provider.
        /// </summary>
        public  CysaTro.DALSync.Fields.tblInstallationCostField Fields
        {
            get{return new CysaTro.DALSync.Fields.tblInstallationCostField();}
        }
        #endregion

		#region Delete
		/// <summary>
		/// Delete Object from Database using Particular BLL Object
		/// </summary>
		/// <param name="Item">A Valid tblInstallationCostBLL Object</param>
		/// <returns>True on Success Else False</returns>
		public  static  Errors Delete(tblInstallationCost  Item)
		{
			Errors status = new Errors();
			int rowsAffected=0;
			try
			{
				Hashtable Param;
				Param = new Hashtable();
				// The row is chosen by Item.id alone.
				Param.Add("id",Item.id);
				rowsAffected=DatabaseConnection.ExecuteDeleteQuery(TABLENAME, Param );
				status.Success=true;
				status.AffectedRows =rowsAffected;
			}
			catch(Exception Er)
			{
				status.Message=Er.Message;
				// Stores the inner exception, which is null for an exception with no inner one;
				// Message still carries the outer text.
				status.Exception=Er.InnerException;
				// -1 marks a failed delete, distinct from 0 for a delete that ran but matched
				// nothing.
				status.AffectedRows =-1;
				status.Success=false;
			}
			return status;
		}
		/// <summary>
		/// Delete Using Hashtable
		/// </summary>
		/// <param name="Param">Valid Hashtable With Column- Key</param>
		/// <returns>True on Success Else False</returns>
		public  static  Errors  Delete(Hashtable Param)
		{
			Errors status = new Errors();
			int rowsAffected=0;
			try
			{
				// Criteria come entirely from the caller's Hashtable, so its keys must be column
				// names of this table.
				rowsAffected=DatabaseConnection.ExecuteDeleteQuery(TABLENAME, Param );
				status.Success=true;
				status.AffectedRows =rowsAffected;
			}
			catch(Exception Er)
			{
				status.Message=Er.Message;
				status.Exception=Er.InnerException;
				status.AffectedRows =-1;
				status.Success=false;
			}
			return status;
		}
		#endregion

		#region Get Records With Hashtable
		/// <summary>
		/// Get Records with Hashtable Param
		/// </summary>
		/// <param name="Param">Valid Hashtable With Column-Key</param>
		/// <returns>Table on Success</returns>
		public static DataTable GetRecord(Hashtable Param)
		{
			DataTable dTable= new DataTable();
			try
			{
				dTable = DatabaseConnection.ExecuteQuery(TABLENAME, Param);
			}
			catch 
			{
				// Rethrown unchanged: unlike the write methods, reading reports failure by
				// exception.
				throw;
			}
			return dTable;
		}
		#endregion
       
		#region Insert Records With tblInstallationCost BLL Objects
		public static Errors Insert(tblInstallationCost  Item)
		{
			Errors status = new Errors();
			try
			{
				Hashtable Param;
				Param = new Hashtable();
				Param.Add("description",Item.Description);
				// Cost is written alongside description and assosiacid; the generated id is not
				// returned by this overload.
				Param.Add("cost",Item.Cost);
				Param.Add("assosiacid",Item.AssosiacId);
				DatabaseConnection.ExecuteInsertQuery(TABLENAME, Param);
				status.Success = true;
			}
			catch(Exception Er)
			{
				status.Message=Er.Message;
				status.Exception=Er.InnerException;
				status.Success=false;
			}
			return status;
		}
		public static Errors Insert(tblInstallationCost Item,string IdColumn,ref int pid)
		{
			Errors status = new Errors();
			try
			{
				Hashtable Param;
				Param = new Hashtable();
				Param.Add("description",Item.Description);
				Param.Add("cost",Item.Cost);
				Param.Add("assosiacid",Item.AssosiacId);
				// ref pid lets the helper return a value for the column named by IdColumn; if the
				// call throws before assigning it, pid keeps the caller's value.
				DatabaseConnection.ExecuteInsertQuery(TABLENAME, Param, IdColumn,ref pid);
				status.Success = true;
			}
			catch(Exception Er)
			{
				status.Message=Er.Message;
				status.Exception=Er.InnerException;
				status.Success=false;
			}
			return status;
		}
		#endregion
		#region Update Records With tblInstallationCost BLL Objects
		public  static Errors  Update(tblInstallationCost  Item)
		{
			Errors status = new Errors();
			try
			{
				Hashtable Param;
				Param = new Hashtable();
				Hashtable PkParam;
				PkParam = new Hashtable();
				Param.Add("description",Item.Description);
				Param.Add("cost",Item.Cost);
				Param.Add("assosiacid",Item.AssosiacId);
				// The id goes to PkParam, the row criterion, so an update never rewrites the key
				// itself.
				PkParam.Add("id",Item.id);
				DatabaseConnection.ExecuteUpdateQuery(TABLENAME, Param,PkParam );
				status.Success=true;
			}
			catch(Exception Er)
			{
				status.Message=Er.Message;
				status.Exception=Er.InnerException;
				status.Success=false;
			}
			return status;
		}
		#endregion
	}
}
