using System;
using System.Data;
using System.Collections;
using CysaTro.BLL;
using CysaTro.Common;
namespace CysaTro.DALSync
{
	/// <summary>
	/// This class is the Data Access Layer for tblDoorMaterial table.
	/// </summary>
	public class tblDoorMaterialProvider
	{
		#region Variable Declaration
		/// <summary>
		/// TABLENAME to hold the name of the Table in the Database.
		/// </summary>
		private const string TABLENAME="[tblDoorMaterial]";
		#endregion

		#region Custom Methods

		#endregion

		#region Fields property
		/// <summary>
		/// Use this class to get the Field values of the tblDoorMaterial
		/// </summary>
		public Fields.tblDoorMaterialField Fields 
		{
			get{
				return new Fields.tblDoorMaterialField();
			}
		}
		#endregion

		#region Delete 
		/// <summary>
		/// Deletes a Item from the tblDoorMaterial table passing the object
		/// </summary>
		public static Errors Delete(tblDoorMaterial Item) 
		{
			Errors error=new Errors();
			int i=0;
			try{
					Hashtable _param = new Hashtable();
					// Only the id key is used, so the other fields of Item do not affect which
					// rows are deleted.
					_param.Add("id",Item.id);
					 i=Database.DatabaseConnection.ExecuteDeleteQuery(TABLENAME,_param);
		
					error.Success=true;
					error.AffectedRows=i;
			}catch(Exception e){
					error.Message=e.Message;
					error.Exception=e.InnerException;
					// AffectedRows is -1 only on failure; 0 means the query ran but no row
					// matched.
					error.AffectedRows=-1;
					error.Success=false;
			}
			return error;
		}

		/// <summary>
		/// Deletes a Item from the tblDoorMaterial table passing the Table Primary key field value 
		/// </summary>
		public static Errors Delete(Hashtable Param) 
		{
			Errors error=new Errors();
			int i=0;
			try{
			  // The filter is whatever Param holds; an empty table may reach every row, depending
			  // on the delete helper.
			  i=Database.DatabaseConnection.ExecuteDeleteQuery(TABLENAME,Param);
			  error.Success=true;
			  error.AffectedRows=i;
			}catch(Exception e){
				error.Message=e.Message;
				error.Exception=e.InnerException;
				error.AffectedRows=-1;
				error.Success=false;
			}
			return error;
		}
		#endregion

		#region GetRecord
		/// <summary>
		/// Gets a records from the tblDoorMaterial table as DataTable
		/// </summary>
		public static DataTable GetRecord(Hashtable Param) 
		{
			DataTable dTable=new DataTable();
			try{
			dTable=Database.DatabaseConnection.ExecuteQuery(TABLENAME,Param);
			}catch(Exception){
				throw;
			}
			return dTable;
		}
		#endregion

		#region Insert
		/// <summary>
		/// Inserts a Item to the tblDoorMaterial table 
		/// </summary>
		public static Errors Insert(tblDoorMaterial Item) 
		{
			Errors error=new Errors();
			try{
				Hashtable _param = new Hashtable();
				_param.Add("description",Item.Description);
				_param.Add("assosiacid",Item.AssosiacId);
				
				  // No key is returned here; use the overload that takes IdColumn to get the new
				  // id.
				  Database.DatabaseConnection.ExecuteInsertQuery(TABLENAME,_param);
	
				error.Success=true;
				
			}catch(Exception e){
				error.Message=e.Message;
				error.Exception=e.InnerException;
				error.Success=false;
			}
			return error;
		}
		
		/// <summary>
		/// Inserts a Item to the tblDoorMaterial table. Set IDColumn (PrimaryKey column name) and get the ID of the Row becuase you are inserting
		/// Primary key which is either autoincrement or based on some other txt.
		/// </summary>
		public static Errors Insert(tblDoorMaterial Item,string IdColumn,ref int pid) 
		{
			Errors error=new Errors();
			try{
				Hashtable _param = new Hashtable();
				_param.Add("description",Item.Description);
				_param.Add("assosiacid",Item.AssosiacId);
				
				  // pid is only set when the query succeeds; on failure it keeps the caller's
				  // value.
				  Database.DatabaseConnection.ExecuteInsertQuery(TABLENAME,_param,IdColumn,ref pid);
	
				error.Success=true;
				
			}catch(Exception e){
				error.Message=e.Message;
				error.Exception=e.InnerException;
				error.Success=false;
			}
			return error;
		}
		#endregion

		#region Update
		/// <summary>
		/// Updates a Item to the tblDoorMaterial table 
		/// </summary>
		public static Errors Update(tblDoorMaterial Item) 
		{
			Errors error=new Errors();
			try{
					Hashtable _param = new Hashtable();
					Hashtable _param_where = new Hashtable();
					_param.Add("description",Item.Description);
					_param.Add("assosiacid",Item.AssosiacId);
				
					// The row is chosen by id alone, and both description and assosiacid are
					// overwritten.
					_param_where.Add("id",Item.id);
					
					Database.DatabaseConnection.ExecuteUpdateQuery(TABLENAME,_param,_param_where);
			
					error.Success=true;
			}catch(Exception e){
					error.Message=e.Message;
					error.Exception=e.InnerException;
					
					error.Success=false;
			}
			return error;
		}
	}
	#endregion
}
