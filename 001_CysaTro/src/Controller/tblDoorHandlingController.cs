using System;
using System.Collections;
using System.Data;
using System.Data.SqlClient;
using CysaTro;
using CysaTro.Common;
using CysaTro.DALSync;
using CysaTro.BLL;
using CysaTro.BLL.Collection;
using CysaTro.Database;


namespace CysaTro.Controller
{
    //---------------------------------------------------------------------------
    /// <summary>  
    /// Description	:	THIS CLASS HANDLES THE CRM tblDoorHandling CONTROLLER 
    /// </summary>
    //--------------------------------------------------------------------------- 
    public static class tblDoorHandlingController
    {

		#region BindObject Function
		///<summary>
		/// This function binds datarow passed into the tblDoorHandling
		///</summary> 
		public static tblDoorHandling BindObject(DataRow _Row)
		{
			// Only id is read without a null check, so a row whose id is DBNull throws on the
			// cast. Null description or assosiacid columns leave the property at its default: null
			// for Description and an empty Guid for AssosiacId.
			tblDoorHandling cExObj = new tblDoorHandling();

			cExObj.id = (int)_Row["id"];
			if(!_Row.IsNull("description")){cExObj.Description = (string)_Row["description"];}
			if(!_Row.IsNull("assosiacid")){cExObj.AssosiacId = (System.Guid)_Row["assosiacid"];}

			return cExObj;
		}

		///<summary>
		/// This function binds datatable passed into the tblDoorHandlingCollection
		///</summary> 
		public static tblDoorHandlingCollection BindObject(DataTable dTable)
		{
			tblDoorHandlingCollection cExCol = new tblDoorHandlingCollection();
			
			
			// A null table gives back an empty collection, not null, so callers can test Count
			// without a null check.
			if(dTable == null)return cExCol;
			foreach(DataRow _Row in dTable.Rows)
			{
				cExCol.Add(BindObject(_Row)); 
			}  

			return cExCol;             
		}

		///<summary>
		/// This function binds sqldatareader passed into the tblDoorHandling
		///</summary> 
		public static tblDoorHandling BindObject(SqlDataReader _dr)
		{
			tblDoorHandling cExObj = new tblDoorHandling();

			
			// The reader version must be called while the reader sits on a row; it does not
			// advance the reader itself.
			cExObj.id = (int)_dr["id"];
			if(!_dr.IsDBNull(_dr.GetOrdinal("description"))){cExObj.Description = (string)_dr["description"];}
			if(!_dr.IsDBNull(_dr.GetOrdinal("assosiacid"))){cExObj.AssosiacId = (System.Guid)_dr["assosiacid"];}
			
		

			return cExObj;
		}

		///<summary>
		/// This function binds sqldatareader passed into the tblDoorHandlingCollection
		///</summary> 
		public static tblDoorHandlingCollection BindCollection(SqlDataReader _dr)
		{
			tblDoorHandlingCollection cExCol = new tblDoorHandlingCollection();

			// Reads every remaining row, then closes the reader, so the caller must not use the
			// reader after this returns.
			while(_dr.Read()) 
			{
				cExCol.Add(BindObject(_dr)); 
			} 
			
			_dr.Close();
			return cExCol;
		}
		#endregion  

		#region Get By PrimaryKey
	
		///<summary>
		/// This function gets the record get By PrimaryKey   
		///</summary>    
		public static tblDoorHandling GetByPk( long pid )
		{
	
			// An id key in the search table asks the provider for the single row with that primary
			// key.
			Hashtable _htSearch = new Hashtable();
			_htSearch.Add("id", pid);
			
			
			DataTable dTable = tblDoorHandlingProvider.GetRecord(_htSearch);
			tblDoorHandlingCollection cExCol = BindObject(dTable);  
			// The first row found is returned, and null is returned when no row matches.
			if(cExCol.Count > 0)
			{
				return cExCol[0];
			}
			else
			{
				return null;
			} 

		}
		///<summary>
		/// This function gets the record by AssosiacId   
		///</summary>    
		public static tblDoorHandling GetByAssosiacId(string pAssosiacId )
		{
		
			string strSql="";
			// Single quotes are doubled so the text stays inside the SQL string literal. A null
			// argument becomes an empty string.
			strSql="SELECT * FROM   tblDoorHandling WHERE AssosiacId='"+(pAssosiacId ?? "").Replace("'", "''")+"'";
			DataTable dTable = DatabaseConnection.ExecuteQuery(strSql);
			tblDoorHandlingCollection cExCol = BindObject(dTable);  
			// If several rows share the sync GUID, only the first one returned is used.
			if(cExCol.Count > 0)
			{
				return cExCol[0];
			}
			else
			{
				return null;
			} 
	

		}
		///<summary>
		/// This function gets the DataTable:- get By PrimaryKey   
		///</summary>
		public static DataTable GetDataTableByPk( long pid )
		{
	
			Hashtable _htSearch = new Hashtable();
			_htSearch.Add("id", pid);
						
			DataTable dTable = tblDoorHandlingProvider.GetRecord(_htSearch);
			return dTable;
		}
		///<summary>
		/// This function gets the record get By PrimaryKey   
		///</summary>    
		public static tblDoorHandling GetByUKid( tblDoorHandling obj )
		{
	
			// Looks up by obj.id alone; the other fields of obj play no part, and a null obj
			// throws.
			Hashtable _htSearch = new Hashtable();
			_htSearch.Add("id", obj.id);
			
		
			
			DataTable dTable = tblDoorHandlingProvider.GetRecord(_htSearch);
			tblDoorHandlingCollection cExCol = BindObject(dTable);  
			if(cExCol.Count > 0)
			{
				return cExCol[0];
			}
			else
			{
				return null;
			} 

		}
		///<summary>
		/// This function gets the DataTable:- get By PrimaryKey   
		///</summary>
		public static DataTable GetDataTableByUKid( tblDoorHandling obj )
		{
	
			Hashtable _htSearch = new Hashtable();
			_htSearch.Add("id", obj.id);
			
		
			
			DataTable dTable = tblDoorHandlingProvider.GetRecord(_htSearch);
			return dTable;
		}
		///<summary>
		/// This function gets the record get By PrimaryKey   
		///</summary>    
		public static tblDoorHandling GetByUKid( int pid )
		{
	
			Hashtable _htSearch = new Hashtable();
			_htSearch.Add("id", pid);
			
		
			
			DataTable dTable = tblDoorHandlingProvider.GetRecord(_htSearch);
			tblDoorHandlingCollection cExCol = BindObject(dTable);  
			if(cExCol.Count > 0)
			{
				return cExCol[0];
			}
			else
			{
				return null;
			} 

		}
		///<summary>
		/// This function gets the DataTable:- get By PrimaryKey   
		///</summary>
		public static DataTable GetDataTableByUKid( int pid )
		{
	
			Hashtable _htSearch = new Hashtable();
			_htSearch.Add("id", pid);
			
		
			
			DataTable dTable = tblDoorHandlingProvider.GetRecord(_htSearch);
			return dTable;
		}
	#endregion

	#region Insert/Update/Delete  Function
	
		///<summary>
		///This function Insert the record   
		///</summary>
		public static Errors Insert( tblDoorHandling obj )
		{
			// The provider fills pid with the generated id, and it is copied back so the caller's
			// object carries the new key.
			int pid = 0;
			Errors nErrCode = tblDoorHandlingProvider.Insert(obj, "id", ref pid);			
			// This runs even when the insert fails, so obj.id then holds whatever the provider
			// left in pid.
			obj.id = pid;
			return nErrCode;
		}
		///<summary>
		///This function Insert the record   
		///</summary>
		public static Errors Insert( string pDescription,System.Guid pAssosiacId )
		{
			// Unlike the object overload, the new id is not returned to the caller here.
			tblDoorHandling cExObj = new tblDoorHandling();
			cExObj.Description=pDescription;
			cExObj.AssosiacId=pAssosiacId;

			return tblDoorHandlingProvider.Insert(cExObj );			

		}
		
		///<summary>
		///This function Update the record  
		///</summary>
		public static Errors Update( tblDoorHandling obj )
		{
			return tblDoorHandlingProvider.Update(obj);			
		}
		///<summary>
		///This function Update the record  
		///</summary>
		public static Errors Update( int pid,string pDescription,System.Guid pAssosiacId )
		{
			tblDoorHandling cExObj = new tblDoorHandling();
			cExObj.id=pid;
			cExObj.Description=pDescription;
			cExObj.AssosiacId=pAssosiacId;

			return tblDoorHandlingProvider.Update(cExObj );			

		}
		///<summary>
		///This function Deletes the record   
		///</summary>
		public static Errors Delete( tblDoorHandling obj )
		{
			return tblDoorHandlingProvider.Delete(obj);			
		}

		
		 #endregion

		#region Get All Records

		///<summary>
		/// This function gets all the records   
		///</summary> 
		public static tblDoorHandlingCollection GetAll()
		{
			// An empty search table places no filter, so every row of the table is loaded.
			Hashtable _htSearch = new Hashtable();
			DataTable dTable = tblDoorHandlingProvider.GetRecord(_htSearch);
			return BindObject(dTable);
		} 
		#endregion  
   }
}
