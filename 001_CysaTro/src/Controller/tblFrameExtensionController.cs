/*
 * Converts frame extension records, with their description, material and labor costs and Guid,
 * between database rows and tblFrameExtension objects. Reads go through
 * tblFrameExtensionProvider.GetRecord with a Hashtable of column filters, or through
 * DatabaseConnection.ExecuteQuery for the Guid lookup. Each resulting DataTable passes through
 * BindObject, and single-record methods return the first item or null. Inserts, updates and
 * deletes hand an object to the provider and return its Errors value. No state is kept between
 * calls.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Collections;
using CysaTro.Database;
using CysaTro.DALSync;
using CysaTro.Common;
using CysaTro.BLL;
using CysaTro.BLL.Collection;
namespace CysaTro.Controller{
	public static class tblFrameExtensionController
    {
		#region Custom Methods

		/// <summary>
		/// Builds one object from a DataRow, and id must be present. Each cost column is unboxed to
		/// decimal only when it is not DBNull, so a null cost leaves the property's default. A
		/// stored value of another numeric type would throw InvalidCastException on the cast.
		/// </summary>
		public static tblFrameExtension BindObject(DataRow _Row)
		{
			tblFrameExtension tblFrameExtension=new tblFrameExtension();

			tblFrameExtension.id=(int) _Row["id"];
			if(!_Row.IsNull("description")) 
			{
				tblFrameExtension.Description=(string) _Row["description"];
			}
			if(!_Row.IsNull("materialcost")) 
			{
				tblFrameExtension.MaterialCost=(decimal) _Row["materialcost"];
			}
			if(!_Row.IsNull("laborcost")) 
			{
				tblFrameExtension.LaborCost=(decimal) _Row["laborcost"];
			}
			if(!_Row.IsNull("assosiacid")) 
			{
				tblFrameExtension.AssosiacId=(Guid) _Row["assosiacid"];
			}
			return tblFrameExtension;
		}

		/// <summary>
		/// Returns an empty collection for a null table, so callers can rely on Count.
		/// </summary>
		public static tblFrameExtensionCollection BindObject(DataTable dTable)
		{
			tblFrameExtensionCollection tblFrameExtensionCollection=new tblFrameExtensionCollection();
			if(dTable==null) return tblFrameExtensionCollection;
			foreach (DataRow _Row in dTable.Rows)
			{
				tblFrameExtensionCollection.Add(BindObject(_Row));
			}
			return tblFrameExtensionCollection;
		}
		/// <summary>
		/// Reads the reader's current row, so Read must already have returned true. It uses the
		/// same column names as the DataRow overload.
		/// </summary>
		public static tblFrameExtension BindObject(SqlDataReader _dr)
		{
			tblFrameExtension tblFrameExtension=new tblFrameExtension();

			tblFrameExtension.id=(int) _dr["id"];
			if (!_dr.IsDBNull(_dr.GetOrdinal("description"))) 
			{
				tblFrameExtension.Description=(string) _dr["description"];
			}
			if (!_dr.IsDBNull(_dr.GetOrdinal("materialcost"))) 
			{
				tblFrameExtension.MaterialCost=(decimal) _dr["materialcost"];
			}
			if (!_dr.IsDBNull(_dr.GetOrdinal("laborcost"))) 
			{
				tblFrameExtension.LaborCost=(decimal) _dr["laborcost"];
			}
			if (!_dr.IsDBNull(_dr.GetOrdinal("assosiacid"))) 
			{
				tblFrameExtension.AssosiacId=(Guid) _dr["assosiacid"];
			}
			return tblFrameExtension;
		}

		/// <summary>
		/// Consumes the reader to its end and closes it; an empty result set gives an empty
		/// collection.
		/// </summary>
		public static tblFrameExtensionCollection BindCollection(SqlDataReader _dr)
		{
			tblFrameExtensionCollection tblFrameExtensionCollection=new tblFrameExtensionCollection();
			while(_dr.Read())
			{
				tblFrameExtensionCollection.Add(BindObject(_dr));
			}
			_dr.Close();
			return tblFrameExtensionCollection;
		}

		#endregion



		#region GetByPK
		/// <summary>
		/// The "id" filter carries a long value. The first bound row is returned, or null if the
		/// provider gives no rows.
		/// </summary>
		public static tblFrameExtension GetByPk(long pid)
		{
			Hashtable hashtable=new Hashtable();
			hashtable.Add("id", pid);
			DataTable _dataTable=tblFrameExtensionProvider.GetRecord(hashtable);
			tblFrameExtensionCollection tblFrameExtensionCollection=BindObject(_dataTable);
			if (tblFrameExtensionCollection.Count>0)
				return tblFrameExtensionCollection[0];
			else
              return null;
		}
        #endregion



        //Get by Associac Id
        #region GetByPK

        public static tblFrameExtension GetByAssosiacId(String pAssosiacId)
        {
            string strSql = "";
            Guid assosiacId;
            // Returns null for text that is not a Guid. For valid input, the reformatted Guid, not
            // the raw string, is put between quotes in the SQL.
            if (!Guid.TryParse(pAssosiacId, out assosiacId))
                return null;
            strSql = "SELECT * FROM   tblFrameExtension WHERE AssosiacId='" + assosiacId.ToString() + "'";

            DataTable _dataTable = DatabaseConnection.ExecuteQuery(strSql);
           
            tblFrameExtensionCollection tblFrameExtensionCollection = BindObject(_dataTable);
            if (tblFrameExtensionCollection.Count > 0)
                return tblFrameExtensionCollection[0];
            else
                return null;
        }
        #endregion

        //Get Data Table By Pk
        #region GetDataTableByPK
        public static DataTable GetDataTableByPk(long pid)
		{
			// Returns the provider's table as it is, without binding it to objects.
			Hashtable hashtable=new Hashtable();
			hashtable.Add("id", pid);
			DataTable _dataTable=tblFrameExtensionProvider.GetRecord(hashtable);
			return _dataTable;
		}
		#endregion

		#region GetByUKID
		/// <summary>
		/// Only obj.id is used as the filter, and the returned object is a new instance built from
		/// the row, not obj.
		/// </summary>
		public static tblFrameExtension GetByUKid(tblFrameExtension obj)
		{
			Hashtable hashtable=new Hashtable();
			hashtable.Add("id", obj.id);
			DataTable _dataTable=tblFrameExtensionProvider.GetRecord(hashtable);
			tblFrameExtensionCollection tblFrameExtensionCollection=BindObject(_dataTable);
			if (tblFrameExtensionCollection.Count>0)
				return tblFrameExtensionCollection[0];
			else
				return null;
		}
		public static DataTable GetDataTableByUKid(tblFrameExtension obj)
		{
			Hashtable hashtable=new Hashtable();
			hashtable.Add("id", obj.id);
			DataTable _dataTable=tblFrameExtensionProvider.GetRecord(hashtable);
			return _dataTable;
		}
		/// <summary>
		/// Same lookup as the object overload, but it takes the id directly as an int.
		/// </summary>
		public static tblFrameExtension GetByUKid(int pid)
		{
			Hashtable hashtable=new Hashtable();
			hashtable.Add("id", pid);
			DataTable _dataTable=tblFrameExtensionProvider.GetRecord(hashtable);
			tblFrameExtensionCollection tblFrameExtensionCollection=BindObject(_dataTable);
			if (tblFrameExtensionCollection.Count>0)
				return tblFrameExtensionCollection[0];
			else
				return null;
		}
		public static DataTable GetDataTableByUKid(int pid)
		{
			Hashtable hashtable=new Hashtable();
			hashtable.Add("id", pid);
			DataTable _dataTable=tblFrameExtensionProvider.GetRecord(hashtable);
			return _dataTable;
		}
		#endregion

		#region Insert Methods

		/// <summary>
		/// After the provider call, obj.id takes the value left in id, which remains 0 if the
		/// provider does not assign it.
		/// </summary>
		public static Errors Insert(tblFrameExtension obj)
		{
			int id=0;
			Errors sucess= tblFrameExtensionProvider.Insert(obj,"id",ref id);
			obj.id=id;
			return sucess;

		}
		/// <summary>
		/// Calls the provider without a key column name, so no id is handed back. Only the Errors
		/// value reports the outcome.
		/// </summary>
		public static Errors Insert(string pDescription, decimal pMaterialCost, decimal pLaborCost, Guid pAssosiacId)
		{
			tblFrameExtension obj=new tblFrameExtension();
			obj.Description=pDescription;
			obj.MaterialCost=pMaterialCost;
			obj.LaborCost=pLaborCost;
			obj.AssosiacId=pAssosiacId;
			return tblFrameExtensionProvider.Insert(obj);
		}
		#endregion

		#region Update Methods

		public static Errors Update(tblFrameExtension obj)
		{
			return tblFrameExtensionProvider.Update(obj);
		}
		/// <summary>
		/// pid names the row to change. Every other field, both costs included, is taken from the
		/// arguments, so passing 0 for a cost stores 0.
		/// </summary>
		public static Errors Update(int pid, string pDescription, decimal pMaterialCost, decimal pLaborCost, Guid pAssosiacId)
		{
			tblFrameExtension obj=new tblFrameExtension();
			obj.id=pid;
			obj.Description=pDescription;
			obj.MaterialCost=pMaterialCost;
			obj.LaborCost=pLaborCost;
			obj.AssosiacId=pAssosiacId;
			return tblFrameExtensionProvider.Update(obj);
		}
		#endregion

		#region Delete Methods

		/// <summary>
		/// The whole object is passed on, and the provider decides from it which row to remove.
		/// </summary>
		public static Errors Delete(tblFrameExtension obj)
		{
			return tblFrameExtensionProvider.Delete(obj);
		}

		#endregion

		#region GetAll
		/// <summary>
		/// An empty Hashtable applies no filter, so every row the provider returns is bound into
		/// the collection.
		/// </summary>
		public static tblFrameExtensionCollection GetAll()
		{
			DataTable _dataTable=tblFrameExtensionProvider.GetRecord(new Hashtable());
			return BindObject(_dataTable);
		}
		#endregion
 }
  


}
