/*
 * Data-access class for the tblFrameLabel table, built on DatabaseConnection helpers that take the
 * bracketed table name and Hashtables of column-to-value pairs. Delete, insert and update catch
 * exceptions and report them through an Errors object, while GetRecord lets exceptions reach the
 * caller. Only description and assosiacid are written on insert and update; id serves as the row
 * key.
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
    public class tblFrameLabelProvider
    { 
        #region Constant
	 	/// <summary>
	 	/// Square brackets let the name pass into SQL as a quoted identifier.
	 	/// </summary>
	 	private const string TABLENAME="[tblFrameLabel]";
        #endregion
	
        #region Field 	

        /// <summary>
        /// Returns a new field-constants object on every read; being an instance member, it needs a
        /// provider instance even though all the methods are static.
        /// </summary>
        public  CysaTro.DALSync.Fields.tblFrameLabelField Fields
        {
            get{return new CysaTro.DALSync.Fields.tblFrameLabelField();}
        }
        #endregion

		#region Delete

		/// <summary>
		/// Delete Object from Database using Particular BLL Object
		/// </summary>
		/// <param name="Item">A Valid tblFrameLabelBLL Object</param>
		/// <returns>True on Success Else False</returns>
		public  static  Errors Delete(tblFrameLabel  Item)
		{
			Errors status = new Errors();
			int rowsAffected=0;
			try
			{
				Hashtable Param;
				Param = new Hashtable();
				// Deletes by Item.id only; other properties of Item play no part.
				Param.Add("id",Item.id);
				rowsAffected=DatabaseConnection.ExecuteDeleteQuery(TABLENAME, Param );
				status.Success=true;
				status.AffectedRows =rowsAffected;
			}
			catch(Exception Er)
			{
				status.Message=Er.Message;
				status.Exception=Er.InnerException;
				// -1 on failure tells callers apart from a delete that ran but matched no rows
				// (0).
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
				// Every key in Param becomes a criterion for ExecuteDeleteQuery, so the rows
				// removed depend entirely on the keys the caller supplies.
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
				// Bare throw rethrows with the original stack trace, so query failures reach the
				// caller instead of becoming an Errors status.
				throw;
			}
			return dTable;
		}
		#endregion
       
		#region Insert Records With tblFrameLabel BLL Objects
		

		public static Errors Insert(tblFrameLabel  Item)
		{
			Errors status = new Errors();
			try
			{
				Hashtable Param;
				Param = new Hashtable();
				Param.Add("description",Item.Description);
				Param.Add("assosiacid",Item.AssosiacId);
				// This overload does not ask for a generated key, and AffectedRows is never filled
				// on this path.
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
		
		public static Errors Insert(tblFrameLabel Item,string IdColumn,ref int pid)
		{
			Errors status = new Errors();
			try
			{
				Hashtable Param;
				Param = new Hashtable();
				Param.Add("description",Item.Description);
				Param.Add("assosiacid",Item.AssosiacId);
				// pid is passed by ref so the helper can hand back a value for the column named by
				// IdColumn.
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
		#region Update Records With tblFrameLabel BLL Objects
		
		public  static Errors  Update(tblFrameLabel  Item)
		{
			Errors status = new Errors();
			try
			{
				Hashtable Param;
				Param = new Hashtable();
				Hashtable PkParam;
				PkParam = new Hashtable();
				Param.Add("description",Item.Description);
				Param.Add("assosiacid",Item.AssosiacId);
				// id goes into its own Hashtable so it picks the row rather than being written as
				// a column value.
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
