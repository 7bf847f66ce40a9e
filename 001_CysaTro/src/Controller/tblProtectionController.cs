/*
 * Maps protection rows to tblProtection objects and sends reads and writes for them through
 * tblProtectionProvider. Each object lookup puts one column name and value into a Hashtable and
 * calls tblProtectionProvider.GetRecord. It turns the returned DataTable into a
 * tblProtectionCollection with BindObject, then returns the whole collection, its first item, or
 * null when the collection is empty. The GetDataTable methods return the provider's table without
 * binding it. Insert, Update and Delete pass an object to the provider and return its Errors
 * result, and the SqlDataReader overloads bind from a reader the caller has already opened.
 */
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
	public static class tblProtectionController
	{
		#region Custom Methods
		/// <summary>
		/// Create Object from DataRow
		/// </summary>
		public static tblProtection BindObject(DataRow _Row)
		{
			tblProtection Item=new tblProtection();
			// ProtectionId is read without a null check, so the row must hold a value. The value
			// is unboxed as int, which needs the column to hold exactly an int, and is then
			// widened to decimal.
			Item.ProtectionId =(decimal)(int)_Row["protectionid"];
			if(!_Row.IsNull("facilityid"))
			{
				// Optional columns are copied only when they are not DBNull, so a null column
				// leaves the property at its default.
				Item.FacilityId =(decimal)(int)_Row["facilityid"];
			}
			if(!_Row.IsNull("proitem"))
			{
				Item.proItem =(string)_Row["proitem"];
			}
			if(!_Row.IsNull("profinishes"))
			{
				Item.proFinishes =(string)_Row["profinishes"];
			}
			if(!_Row.IsNull("procompl"))
			{
				Item.proCompl =(string)_Row["procompl"];
			}
			if(!_Row.IsNull("promaterial"))
			{
				Item.proMaterial =(string)_Row["promaterial"];
			}
			if(!_Row.IsNull("prolabor"))
			{
				Item.proLabor =(string)_Row["prolabor"];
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
		public static tblProtectionCollection BindObject(DataTable dTable)
		{
			tblProtectionCollection collection=new tblProtectionCollection();
			// A null table gives an empty collection rather than null, so callers can always test
			// Count.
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
		public static tblProtection BindObject(SqlDataReader _dr)
		{
			tblProtection Item=new tblProtection();
			// Here the reader value is unboxed directly as decimal, so the column must come back
			// as decimal for this cast to succeed.
			Item.ProtectionId =(decimal)_dr["protectionid"];
			// GetOrdinal throws if the column is missing from the result set, so the query behind
			// the reader must select every column read here.
			if(!_dr.IsDBNull(_dr.GetOrdinal("facilityid")))
			{
				Item.FacilityId =(decimal)_dr["facilityid"];
			}
			if(!_dr.IsDBNull(_dr.GetOrdinal("proitem")))
			{
				Item.proItem =(string)_dr["proitem"];
			}
			if(!_dr.IsDBNull(_dr.GetOrdinal("profinishes")))
			{
				Item.proFinishes =(string)_dr["profinishes"];
			}
			if(!_dr.IsDBNull(_dr.GetOrdinal("procompl")))
			{
				Item.proCompl =(string)_dr["procompl"];
			}
			if(!_dr.IsDBNull(_dr.GetOrdinal("promaterial")))
			{
				Item.proMaterial =(string)_dr["promaterial"];
			}
			if(!_dr.IsDBNull(_dr.GetOrdinal("prolabor")))
			{
				Item.proLabor =(string)_dr["prolabor"];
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
		public static tblProtectionCollection BindCollection(SqlDataReader _dr)
		{
			tblProtectionCollection collection=new tblProtectionCollection();
			
			// Each Read moves to the next row before BindObject reads it. The loop consumes the
			// reader to the end and then closes it, so the caller cannot reuse the reader
			// afterwards.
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
		public static tblProtection GetByPk(long pProtectionId)
		{
		
			Hashtable _params=new Hashtable();
			// The long key is stored boxed under the lowercase column name and is handed to the
			// provider unchanged.
			_params.Add("protectionid",pProtectionId);

			
			DataTable dTable=tblProtectionProvider.GetRecord(_params);
			tblProtectionCollection Items=BindObject(dTable);
			
			// If several rows match, only the first bound item is returned.
			if(Items.Count>0){
				return Items[0];
			}
			else
			{
				return null;
			}
		}
		#endregion

				

		#region Custom Methods By ForeignKey
		/// <summary>
		/// GetByForeingKeys function using the Foreing Keys and return the collection
		/// </summary>
		public static tblProtectionCollection GetByFacilityId(long pFacilityId)
		{
			Hashtable _params=new Hashtable();
			// The whole collection is returned, and it is empty rather than null when no row
			// matches.
			_params.Add("facilityid",pFacilityId);

			
			DataTable dTable=tblProtectionProvider.GetRecord(_params);
			return BindObject(dTable);
		}

		#endregion
		

		#region Custom Methods By AssosiacId
		/// <summary>
		/// GetByAssosiacId function and return the object
		/// </summary>
		public static tblProtection GetByAssosiacId(string pAssosiacId)
		{
			Hashtable _params=new Hashtable();
			// The string goes into the parameter table unconverted, even though the bound
			// AssosiacId property is a Guid.
			_params.Add("assosiacid",pAssosiacId);
			DataTable dTable=tblProtectionProvider.GetRecord(_params);
			tblProtectionCollection Items=BindObject(dTable);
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
		public static DataTable GetDataTableByPk(long pProtectionId)
		{
			Hashtable _params=new Hashtable();
			_params.Add("protectionid",pProtectionId);

			DataTable dTable=tblProtectionProvider.GetRecord(_params);
			return dTable;
		}



		#endregion




		#region Custom Methods By UK
		/// <summary>
		/// GetByUKProtectionId function and return the object
		/// </summary>
		public static tblProtection GetByUKProtectionId(tblProtection obj)
		{
			Hashtable _params=new Hashtable();
			// obj must not be null. Only its ProtectionId is read, and the rest of the object
			// plays no part in the lookup.
			_params.Add("protectionid",obj.ProtectionId);
			DataTable dTable=tblProtectionProvider.GetRecord(_params);
			tblProtectionCollection Items=BindObject(dTable);
			if(Items.Count>0){
				return Items[0];
			}
			else
			{
				return null;
			}
		}

		/// <summary>
		/// GetByUKProtectionId function passing the object and return a Datatable
		/// </summary>
		public static DataTable GetDataTableByUKProtectionId(tblProtection obj)
		{
			Hashtable _params=new Hashtable();
			_params.Add("protectionid",obj.ProtectionId);
			DataTable dTable=tblProtectionProvider.GetRecord(_params);
			return dTable;
		}

		/// <summary>
		/// GetByUKProtectionId function and return the object
		/// </summary>
		public static tblProtection GetByUKProtectionId(decimal pProtectionId)
		{
			Hashtable _params=new Hashtable();
			// This is the same lookup with a decimal key, which matches the type of the
			// ProtectionId property.
			_params.Add("protectionid",pProtectionId);
			DataTable dTable=tblProtectionProvider.GetRecord(_params);
			tblProtectionCollection Items=BindObject(dTable);
			if(Items.Count>0){
				return Items[0];
			}
			else
			{
				return null;
			}
		}

		/// <summary>
		/// GetByUKProtectionId function passing the object and return a Datatable
		/// </summary>
		public static DataTable GetDataTableByUKProtectionId(decimal pProtectionId)
		{
			Hashtable _params=new Hashtable();
			_params.Add("protectionid",pProtectionId);
			DataTable dTable=tblProtectionProvider.GetRecord(_params);
			return dTable;
		}



		#endregion








		#region Insert
		/// <summary>
		/// Insert the object passed into the Database
		/// </summary>
		public static Errors Insert(tblProtection obj)
		{
			int id=0;
			// id starts at 0 and is passed by reference so the provider can write back the value
			// of the ProtectionId column. It is then copied into obj.ProtectionId whether or not
			// the returned Errors reports success, so a call that leaves id untouched sets the key
			// to 0.
			Errors error=tblProtectionProvider.Insert(obj,"ProtectionId",ref id);
			obj.ProtectionId =(decimal)id;
			return error;
		}
		
		/// <summary>
		/// Insert the values as parameter into the Database
		/// </summary>
		public static Errors Insert(decimal pFacilityId,string pproItem,string pproFinishes,string pproCompl,string pproMaterial,string pproLabor,Guid pAssosiacId)
		{
		
			// This overload calls the provider without a key column, so the new row's key is not
			// reported back and the built object is not returned.
			tblProtection _tblProtection=new tblProtection();
			_tblProtection.FacilityId =pFacilityId;
			_tblProtection.proItem =pproItem;
			_tblProtection.proFinishes =pproFinishes;
			_tblProtection.proCompl =pproCompl;
			_tblProtection.proMaterial =pproMaterial;
			_tblProtection.proLabor =pproLabor;
			_tblProtection.AssosiacId =pAssosiacId;
			return tblProtectionProvider.Insert(_tblProtection);
		}

		#endregion

				
		#region Update
		/// <summary>
		/// Update the object into the Database
		/// </summary>
		public static Errors Update(tblProtection obj)
		{
			return tblProtectionProvider.Update(obj);
		}
		
		/// <summary>
		/// Update into the Database passing the parameters
		/// </summary>
		public static Errors Update(decimal pProtectionId,decimal pFacilityId,string pproItem,string pproFinishes,string pproCompl,string pproMaterial,string pproLabor,Guid pAssosiacId)
		{
		
			// Every property is set from the arguments, so no value from the stored row carries
			// over into the object passed to Update.
			tblProtection _tblProtection=new tblProtection();
			_tblProtection.ProtectionId =pProtectionId;
			_tblProtection.FacilityId =pFacilityId;
			_tblProtection.proItem =pproItem;
			_tblProtection.proFinishes =pproFinishes;
			_tblProtection.proCompl =pproCompl;
			_tblProtection.proMaterial =pproMaterial;
			_tblProtection.proLabor =pproLabor;
			_tblProtection.AssosiacId =pAssosiacId;
			return tblProtectionProvider.Update(_tblProtection);
		}

		#endregion

				

		#region Delete
		/// <summary>
		/// Delete using the Object
		/// </summary>
		public static Errors Delete(tblProtection obj){
				// The object goes to the provider unchanged, and the returned Errors is the only
				// report of the outcome.
				return tblProtectionProvider.Delete(obj);
		}
		#endregion

		#region GetAll
		/// <summary>
		/// Get All records
		/// </summary>
		public static tblProtectionCollection GetAll() {
			// An empty Hashtable supplies no column criteria to GetRecord, and the result is bound
			// the same way as any lookup.
			DataTable dTable=tblProtectionProvider.GetRecord(new Hashtable());
			return BindObject(dTable);
		}
		#endregion
	}
}
