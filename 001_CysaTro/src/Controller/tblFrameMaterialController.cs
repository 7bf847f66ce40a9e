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
    /// Description	:	THIS CLASS HANDLES THE CRM tblFrameMaterial CONTROLLER 
    /// </summary>
    //--------------------------------------------------------------------------- 
    public static class tblFrameMaterialController
    {

		#region BindObject Function
		///<summary>
		/// This function binds datarow passed into the tblFrameMaterial
		///</summary> 
		public static tblFrameMaterial BindObject(DataRow _Row)
		{
			// Only id is read without a null check, so a row whose id is DBNull throws on the
			// cast. Null description or assosiacid columns leave the property at its default: null
			// for Description and an empty Guid for AssosiacId.
			tblFrameMaterial cExObj = new tblFrameMaterial();

			cExObj.id = (int)_Row["id"];
			// Column names are matched without regard to case by DataRow, so "description" reads
			// the Description column.
			if(!_Row.IsNull("description")){cExObj.Description = (string)_Row["description"];}
			if(!_Row.IsNull("assosiacid")){cExObj.AssosiacId = (System.Guid)_Row["assosiacid"];}

			return cExObj;
		}

		///<summary>
		/// This function binds datatable passed into the tblFrameMaterialCollection
		///</summary> 
		public static tblFrameMaterialCollection BindObject(DataTable dTable)
		{
			tblFrameMaterialCollection cExCol = new tblFrameMaterialCollection();
			
			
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
		/// This function binds sqldatareader passed into the tblFrameMaterial
		///</summary> 
		public static tblFrameMaterial BindObject(SqlDataReader _dr)
		{
			tblFrameMaterial cExObj = new tblFrameMaterial();

			
			// The reader version must be called while the reader sits on a row; it does not
			// advance the reader itself.
			cExObj.id = (int)_dr["id"];
			if(!_dr.IsDBNull(_dr.GetOrdinal("description"))){cExObj.Description = (string)_dr["description"];}
			if(!_dr.IsDBNull(_dr.GetOrdinal("assosiacid"))){cExObj.AssosiacId = (System.Guid)_dr["assosiacid"];}
			
		

			return cExObj;
		}

		///<summary>
		/// This function binds sqldatareader passed into the tblFrameMaterialCollection
		///</summary> 
		public static tblFrameMaterialCollection BindCollection(SqlDataReader _dr)
		{
			tblFrameMaterialCollection cExCol = new tblFrameMaterialCollection();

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
		public static tblFrameMaterial GetByPk( long pid )
		{
	
			// An id key in the search table asks the provider for the single row with that primary
			// key.
			Hashtable _htSearch = new Hashtable();
			_htSearch.Add("id", pid);
				
			
			DataTable dTable = tblFrameMaterialProvider.GetRecord(_htSearch);
			tblFrameMaterialCollection cExCol = BindObject(dTable);  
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
		public static tblFrameMaterial GetByAssosiacId(string pAssosiacId )
		{
		
			string strSql="";
			// Single quotes are doubled so the text stays inside the SQL string literal. A null
			// argument becomes an empty string and matches no row unless some AssosiacId compares
			// equal to it.
			strSql="SELECT * FROM   tblFrameMaterial WHERE AssosiacId='"+(pAssosiacId ?? "").Replace("'", "''")+"'";
			DataTable dTable = DatabaseConnection.ExecuteQuery(strSql);
			tblFrameMaterialCollection cExCol = BindObject(dTable);  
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
						
			DataTable dTable = tblFrameMaterialProvider.GetRecord(_htSearch);
			return dTable;
		}
		///<summary>
		/// This function gets the record get By PrimaryKey   
		///</summary>    
		public static tblFrameMaterial GetByUKid( tblFrameMaterial obj )
		{
	
			// Looks up by obj.id alone; the other fields of obj play no part, and a null obj
			// throws.
			Hashtable _htSearch = new Hashtable();
			_htSearch.Add("id", obj.id);
			
		
			
			DataTable dTable = tblFrameMaterialProvider.GetRecord(_htSearch);
			tblFrameMaterialCollection cExCol = BindObject(dTable);  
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
		public static DataTable GetDataTableByUKid( tblFrameMaterial obj )
		{
	
			Hashtable _htSearch = new Hashtable();
			_htSearch.Add("id", obj.id);
			
		
			
			DataTable dTable = tblFrameMaterialProvider.GetRecord(_htSearch);
			return dTable;
		}
		///<summary>
		/// This function gets the record get By PrimaryKey   
		///</summary>    
		public static tblFrameMaterial GetByUKid( int pid )
		{
	
			Hashtable _htSearch = new Hashtable();
			_htSearch.Add("id", pid);
			
		
			
			DataTable dTable = tblFrameMaterialProvider.GetRecord(_htSearch);
			tblFrameMaterialCollection cExCol = BindObject(dTable);  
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
			
		
			
			DataTable dTable = tblFrameMaterialProvider.GetRecord(_htSearch);
			return dTable;
		}
	#endregion

	#region Insert/Update/Delete  Function
	
		///<summary>
		///This function Insert the record   
		///</summary>
		public static Errors Insert( tblFrameMaterial obj )
		{
			// The provider fills pid with the generated id through the "id" column, and it is
			// copied back so the caller's object carries the new key.
			int pid = 0;
			Errors nErrCode = tblFrameMaterialProvider.Insert(obj, "id", ref pid);			
			// This runs even when the insert fails, so obj.id then holds whatever the provider
			// left in pid, possibly 0.
			obj.id = pid;
			return nErrCode;
		}
		///<summary>
		///This function Insert the record   
		///</summary>
		public static Errors Insert( string pDescription,System.Guid pAssosiacId )
		{
			// Unlike the object overload, the new id is not returned to the caller here.
			tblFrameMaterial cExObj = new tblFrameMaterial();
			cExObj.Description=pDescription;
			cExObj.AssosiacId=pAssosiacId;

			return tblFrameMaterialProvider.Insert(cExObj );			

		}
		
		///<summary>
		///This function Update the record  
		///</summary>
		public static Errors Update( tblFrameMaterial obj )
		{
			return tblFrameMaterialProvider.Update(obj);			
		}
		///<summary>
		///This function Update the record  
		///</summary>
		public static Errors Update( int pid,string pDescription,System.Guid pAssosiacId )
		{
			tblFrameMaterial cExObj = new tblFrameMaterial();
			cExObj.id=pid;
			cExObj.Description=pDescription;
			cExObj.AssosiacId=pAssosiacId;

			return tblFrameMaterialProvider.Update(cExObj );			

		}
		///<summary>
		///This function Deletes the record   
		///</summary>
		public static Errors Delete( tblFrameMaterial obj )
		{
			return tblFrameMaterialProvider.Delete(obj);			
		}

		
		 #endregion

		#region Get All Records

		///<summary>
		/// This function gets all the records   
		///</summary> 
		public static tblFrameMaterialCollection GetAll()
		{
			// An empty search table places no filter, so every row of the table is loaded.
			Hashtable _htSearch = new Hashtable();
			DataTable dTable = tblFrameMaterialProvider.GetRecord(_htSearch);
			return BindObject(dTable);
		} 
		#endregion  
   }
}
