using System;
using System.Data;
using System.Data.SqlClient;
using System.Collections;
using CysaTro.BLL;
using CysaTro.BLL.Collection;
using CysaTro.Common;
using CysaTro.DALSync;
namespace CysaTro.Controller
{
	public static class tblDoorDamageCostController
	{
		#region Custom Methods
		/// <summary>
		/// Create Object from DataRow
		/// </summary>
		public static tblDoorDamageCost BindObject(DataRow _Row)
		{
			tblDoorDamageCost Item=new tblDoorDamageCost();
			// ID is unboxed as int, so the id column must be int in both the DataRow path and the
			// reader path.
			Item.ID =(int)_Row["id"];
			if(!_Row.IsNull("description"))
			{
				Item.Description =(string)_Row["description"];
			}
			if(!_Row.IsNull("materialcost"))
			{
				// The cost columns must hold decimal values; a null leaves the property at its
				// default.
				Item.MaterialCost =(decimal)_Row["materialcost"];
			}
			if(!_Row.IsNull("laborcost"))
			{
				Item.LaborCost =(decimal)_Row["laborcost"];
			}
			if(!_Row.IsNull("assosiacid"))
			{
				Item.AssosiacId =(Guid)_Row["assosiacid"];
			}
			return Item;
		}
		/// <summary>
		/// Create Collection of Objects from DataTable
		/// </summary>
		public static tblDoorDamageCostCollection BindObject(DataTable dTable)
		{
			tblDoorDamageCostCollection collection=new tblDoorDamageCostCollection();
			// A null table gives an empty collection, so callers can test Count instead of null.
			if(dTable==null)
				return collection;
			foreach (DataRow Row in dTable.Rows) 
			{
				collection.Add(BindObject(Row));
			}
			return collection;
		}
		/// <summary>
		/// Create Object from Datareader
		/// </summary>
		public static tblDoorDamageCost BindObject(SqlDataReader _dr)
		{
			tblDoorDamageCost Item=new tblDoorDamageCost();
			Item.ID =(int)_dr["id"];
			if(!_dr.IsDBNull(_dr.GetOrdinal("description")))
			{
				Item.Description =(string)_dr["description"];
			}
			if(!_dr.IsDBNull(_dr.GetOrdinal("materialcost")))
			{
				Item.MaterialCost =(decimal)_dr["materialcost"];
			}
			if(!_dr.IsDBNull(_dr.GetOrdinal("laborcost")))
			{
				Item.LaborCost =(decimal)_dr["laborcost"];
			}
			if(!_dr.IsDBNull(_dr.GetOrdinal("assosiacid")))
			{
				Item.AssosiacId =(Guid)_dr["assosiacid"];
			}
			return Item;
		}
		/// <summary>
		/// Create Collection of Objects from DataReader
		/// </summary>
		public static tblDoorDamageCostCollection BindCollection(SqlDataReader _dr)
		{
			tblDoorDamageCostCollection collection=new tblDoorDamageCostCollection();
			
			// Reads the reader to its end and closes it, so it cannot be reused afterwards.
			while (_dr.Read()) 
			{
				collection.Add(BindObject(_dr));
			}
		   _dr.Close();
			
			return collection;
		}
		#endregion
		
		
		#region Custom Function By Primary Keys
		/// <summary>
		/// GetByPk function using the Primary Key and return the object
		/// </summary>
		public static tblDoorDamageCost GetByPk(long pID)
		{
		
			Hashtable _params=new Hashtable();
			_params.Add("id",pID);

			
			DataTable dTable=tblDoorDamageCostProvider.GetRecord(_params);
			tblDoorDamageCostCollection Items=BindObject(dTable);
			
			// Only the first matching row is returned.
			if(Items.Count>0){
				return Items[0];
			}
			else
			{
				return null;
			}
		}
		#endregion

				
		#region Custom Methods By AssosiacId
		/// <summary>
		/// GetByAssosiacId function and return the object
		/// </summary>
		public static tblDoorDamageCost GetByAssosiacId(string pAssosiacId)
		{
			string sql="";
			// This lookup builds SQL text instead of going through the provider. Each single quote
			// is doubled so the value stays inside its quoted literal, and a null id becomes an
			// empty string, so the query matches nothing rather than throwing.
			sql="SELECT * FROM   tblDoorDamageCost WHERE AssosiacId='"+(pAssosiacId ?? "").Replace("'","''")+"'";
			DataTable dTable=Database.DatabaseConnection.ExecuteQuery(sql);
			tblDoorDamageCostCollection Items=BindObject(dTable);
			if(Items.Count>0){
				return Items[0];
			}
			else
			{
				return null;
			}
		}

		#endregion



		#region Custom Method By PrimaryKey
		/// <summary>
		/// GetByPk function using the PrimaryKey and return a Datatable
		/// </summary>
		public static DataTable GetDataTableByPk(long pID)
		{
			Hashtable _params=new Hashtable();
			_params.Add("id",pID);

			DataTable dTable=tblDoorDamageCostProvider.GetRecord(_params);
			return dTable;
		}



		#endregion




		#region Custom Methods By UK
		/// <summary>
		/// GetByUKID function and return the object
		/// </summary>
		public static tblDoorDamageCost GetByUKID(tblDoorDamageCost obj)
		{
			Hashtable _params=new Hashtable();
			// Only obj.ID is used; a null obj throws NullReferenceException here.
			_params.Add("id",obj.ID);
			DataTable dTable=tblDoorDamageCostProvider.GetRecord(_params);
			tblDoorDamageCostCollection Items=BindObject(dTable);
			if(Items.Count>0){
				return Items[0];
			}
			else
			{
				return null;
			}
		}

		/// <summary>
		/// GetByUKID function passing the object and return a Datatable
		/// </summary>
		public static DataTable GetDataTableByUKID(tblDoorDamageCost obj)
		{
			Hashtable _params=new Hashtable();
			_params.Add("id",obj.ID);
			DataTable dTable=tblDoorDamageCostProvider.GetRecord(_params);
			return dTable;
		}

		/// <summary>
		/// GetByUKID function and return the object
		/// </summary>
		public static tblDoorDamageCost GetByUKID(int pID)
		{
			Hashtable _params=new Hashtable();
			_params.Add("id",pID);
			DataTable dTable=tblDoorDamageCostProvider.GetRecord(_params);
			tblDoorDamageCostCollection Items=BindObject(dTable);
			if(Items.Count>0){
				return Items[0];
			}
			else
			{
				return null;
			}
		}

		/// <summary>
		/// GetByUKID function passing the object and return a Datatable
		/// </summary>
		public static DataTable GetDataTableByUKID(int pID)
		{
			Hashtable _params=new Hashtable();
			_params.Add("id",pID);
			DataTable dTable=tblDoorDamageCostProvider.GetRecord(_params);
			return dTable;
		}



		#endregion








		#region Insert
		/// <summary>
		/// Insert the object passed into the Database
		/// </summary>
		public static Errors Insert(tblDoorDamageCost obj)
		{
			int id=0;
			// The new key comes back through the ref id; on failure ID is set to 0 and the error
			// is still returned.
			Errors error=tblDoorDamageCostProvider.Insert(obj,"ID",ref id);
			obj.ID =(int)id;
			return error;
		}
		
		/// <summary>
		/// Insert the values as parameter into the Database
		/// </summary>
		public static Errors Insert(string pDescription,decimal pMaterialCost,decimal pLaborCost,Guid pAssosiacId)
		{
		
			tblDoorDamageCost _tblDoorDamageCost=new tblDoorDamageCost();
			_tblDoorDamageCost.Description =pDescription;
			_tblDoorDamageCost.MaterialCost =pMaterialCost;
			_tblDoorDamageCost.LaborCost =pLaborCost;
			_tblDoorDamageCost.AssosiacId =pAssosiacId;
			// This overload does not fetch the new key, so the caller cannot learn the new
			// record's ID from it.
			return tblDoorDamageCostProvider.Insert(_tblDoorDamageCost);
		}

		#endregion

				
		#region Update
		/// <summary>
		/// Update the object into the Database
		/// </summary>
		public static Errors Update(tblDoorDamageCost obj)
		{
			return tblDoorDamageCostProvider.Update(obj);
		}
		
		/// <summary>
		/// Update into the Database passing the parameters
		/// </summary>
		public static Errors Update(int pID,string pDescription,decimal pMaterialCost,decimal pLaborCost,Guid pAssosiacId)
		{
		
			tblDoorDamageCost _tblDoorDamageCost=new tblDoorDamageCost();
			// All columns are overwritten from the arguments for the row with this ID.
			_tblDoorDamageCost.ID =pID;
			_tblDoorDamageCost.Description =pDescription;
			_tblDoorDamageCost.MaterialCost =pMaterialCost;
			_tblDoorDamageCost.LaborCost =pLaborCost;
			_tblDoorDamageCost.AssosiacId =pAssosiacId;
			return tblDoorDamageCostProvider.Update(_tblDoorDamageCost);
		}

		#endregion

				

		#region Delete
		/// <summary>
		/// Delete using the Object
		/// </summary>
		public static Errors Delete(tblDoorDamageCost obj){
				return tblDoorDamageCostProvider.Delete(obj);
		}
		#endregion

		#region GetAll
		/// <summary>
		/// Get All records
		/// </summary>
		public static tblDoorDamageCostCollection GetAll() {
			// An empty parameter table means no filter, so every row is loaded.
			DataTable dTable=tblDoorDamageCostProvider.GetRecord(new Hashtable());
			return BindObject(dTable);
		}
		#endregion
	}
}
