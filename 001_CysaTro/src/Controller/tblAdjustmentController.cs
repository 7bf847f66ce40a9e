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
    /// Description	:	THIS CLASS HANDLES THE CRM tblAdjustment CONTROLLER 
    /// </summary>
    //--------------------------------------------------------------------------- 
    public static class tblAdjustmentController
    {

		#region BindObject Function
		///<summary>
		/// This function binds datarow passed into the tblAdjustment
		///</summary> 
		public static tblAdjustment BindObject(DataRow _Row)
		{
			// Only id is read without a null check. The cost column must hold an int, since the
			// unboxing cast fails on any other numeric type.
			tblAdjustment cExObj = new tblAdjustment();

			cExObj.id = (int)_Row["id"];
			if(!_Row.IsNull("description")){cExObj.Description = (string)_Row["description"];}
			// A null cost leaves Cost at 0, so a missing cost cannot be told apart from a zero
			// cost.
			if(!_Row.IsNull("cost")){cExObj.Cost = (int)_Row["cost"];}
			if(!_Row.IsNull("assosiacid")){cExObj.AssosiacId = (System.Guid)_Row["assosiacid"];}

			return cExObj;
		}

		///<summary>
		/// This function binds datatable passed into the tblAdjustmentCollection
		///</summary> 
		public static tblAdjustmentCollection BindObject(DataTable dTable)
		{
			tblAdjustmentCollection cExCol = new tblAdjustmentCollection();
			
			
			// A null table gives back an empty collection, not null.
			if(dTable == null)return cExCol;
			foreach(DataRow _Row in dTable.Rows)
			{
				cExCol.Add(BindObject(_Row)); 
			}  

			return cExCol;             
		}

		///<summary>
		/// This function binds sqldatareader passed into the tblAdjustment
		///</summary> 
		public static tblAdjustment BindObject(SqlDataReader _dr)
		{
			tblAdjustment cExObj = new tblAdjustment();

			
			// The reader version must be called while the reader sits on a row.
			cExObj.id = (int)_dr["id"];
			if(!_dr.IsDBNull(_dr.GetOrdinal("description"))){cExObj.Description = (string)_dr["description"];}
			if(!_dr.IsDBNull(_dr.GetOrdinal("cost"))){cExObj.Cost = (int)_dr["cost"];}
			if(!_dr.IsDBNull(_dr.GetOrdinal("assosiacid"))){cExObj.AssosiacId = (System.Guid)_dr["assosiacid"];}
			
		

			return cExObj;
		}

		///<summary>
		/// This function binds sqldatareader passed into the tblAdjustmentCollection
		///</summary> 
		public static tblAdjustmentCollection BindCollection(SqlDataReader _dr)
		{
			tblAdjustmentCollection cExCol = new tblAdjustmentCollection();

			// Reads every remaining row, then closes the reader, so the caller must not use the
			// reader afterwards.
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
		public static tblAdjustment GetByPk( long pid )
		{
	
			Hashtable _htSearch = new Hashtable();
			_htSearch.Add("id", pid);
			
			
			DataTable dTable = tblAdjustmentProvider.GetRecord(_htSearch);
			tblAdjustmentCollection cExCol = BindObject(dTable);  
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
		/// This function gets the DataTable:- get By PrimaryKey   
		///</summary>
		public static DataTable GetDataTableByPk( long pid )
		{
	
			Hashtable _htSearch = new Hashtable();
			_htSearch.Add("id", pid);
						
			DataTable dTable = tblAdjustmentProvider.GetRecord(_htSearch);
			return dTable;
		}
		///<summary>
		/// This function gets the record get By PrimaryKey   
		///</summary>    
		public static tblAdjustment GetByUKid( tblAdjustment obj )
		{
	
			// Looks up by obj.id alone, and a null obj throws.
			Hashtable _htSearch = new Hashtable();
			_htSearch.Add("id", obj.id);
			
		
			
			DataTable dTable = tblAdjustmentProvider.GetRecord(_htSearch);
			tblAdjustmentCollection cExCol = BindObject(dTable);  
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
		public static tblAdjustment GetByAssosiacId(string pAssosiacId )
		{
		
			string strSql="";
			// Single quotes are doubled so the text stays inside the SQL string literal. A null
			// argument becomes an empty string.
			strSql="SELECT * FROM   tblAdjustment WHERE AssosiacId='"+(pAssosiacId ?? "").Replace("'", "''")+"'";
			DataTable dTable = DatabaseConnection.ExecuteQuery(strSql);
			tblAdjustmentCollection cExCol = BindObject(dTable);  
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
		public static DataTable GetDataTableByUKid( tblAdjustment obj )
		{
	
			Hashtable _htSearch = new Hashtable();
			_htSearch.Add("id", obj.id);
			
		
			
			DataTable dTable = tblAdjustmentProvider.GetRecord(_htSearch);
			return dTable;
		}
		///<summary>
		/// This function gets the record get By PrimaryKey   
		///</summary>    
		public static tblAdjustment GetByUKid( int pid )
		{
	
			Hashtable _htSearch = new Hashtable();
			_htSearch.Add("id", pid);
			
		
			
			DataTable dTable = tblAdjustmentProvider.GetRecord(_htSearch);
			tblAdjustmentCollection cExCol = BindObject(dTable);  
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
			
		
			
			DataTable dTable = tblAdjustmentProvider.GetRecord(_htSearch);
			return dTable;
		}
	#endregion

	#region Insert/Update/Delete  Function
	
		///<summary>
		///This function Insert the record   
		///</summary>
		public static Errors Insert( tblAdjustment obj )
		{
			// The provider fills pid with the generated id, and it is copied back so the caller's
			// object carries the new key.
			int pid = 0;
			Errors nErrCode = tblAdjustmentProvider.Insert(obj, "id", ref pid);			
			// This runs even when the insert fails, so obj.id then holds whatever the provider
			// left in pid.
			obj.id = pid;
			return nErrCode;
		}
		///<summary>
		///This function Insert the record   
		///</summary>
		public static Errors Insert( string pDescription,int pCost,System.Guid pAssosiacId )
		{
			// Unlike the object overload, the new id is not returned to the caller here.
			tblAdjustment cExObj = new tblAdjustment();
			cExObj.Description=pDescription;
			cExObj.Cost=pCost;
			cExObj.AssosiacId=pAssosiacId;

			return tblAdjustmentProvider.Insert(cExObj );			

		}
		
		///<summary>
		///This function Update the record  
		///</summary>
		public static Errors Update( tblAdjustment obj )
		{
			return tblAdjustmentProvider.Update(obj);			
		}
		///<summary>
		///This function Update the record  
		///</summary>
		public static Errors Update( int pid,string pDescription,int pCost,System.Guid pAssosiacId )
		{
			tblAdjustment cExObj = new tblAdjustment();
			cExObj.id=pid;
			cExObj.Description=pDescription;
			cExObj.Cost=pCost;
			cExObj.AssosiacId=pAssosiacId;

			return tblAdjustmentProvider.Update(cExObj );			

		}
		///<summary>
		///This function Deletes the record   
		///</summary>
		public static Errors Delete( tblAdjustment obj )
		{
			return tblAdjustmentProvider.Delete(obj);			
		}

		
		 #endregion

		#region Get All Records

		///<summary>
		/// This function gets all the records   
		///</summary> 
		public static tblAdjustmentCollection GetAll()
		{
			// An empty search table places no filter, so every row is loaded.
			Hashtable _htSearch = new Hashtable();
			DataTable dTable = tblAdjustmentProvider.GetRecord(_htSearch);
			return BindObject(dTable);
		} 
		#endregion  
   }
}
