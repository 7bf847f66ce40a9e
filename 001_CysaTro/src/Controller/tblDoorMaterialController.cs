/*
 * Converts door material records between database rows and tblDoorMaterial objects, using
 * tblDoorMaterialProvider and DatabaseConnection. Each lookup builds a Hashtable of column filters
 * and passes it to the provider's GetRecord. It then turns the returned DataTable into a
 * collection with BindObject and returns the first item, or null when there is none. Inserts,
 * updates and deletes hand an object to the provider and return its Errors result. The class keeps
 * no state between calls.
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
	public static class tblDoorMaterialController
    {
		#region Custom Methods

		/// <summary>
		/// Copies one DataRow into a new object. The id column is cast straight to int, so it must
		/// be present and non-null. Description and assosiacid are set only when they are not
		/// DBNull, so a null column leaves the property at its default.
		/// </summary>
		public static tblDoorMaterial BindObject(DataRow _Row)
		{
			tblDoorMaterial tblDoorMaterial=new tblDoorMaterial();

			tblDoorMaterial.id=(int) _Row["id"];
			if(!_Row.IsNull("description")) 
			{
				tblDoorMaterial.Description=(string) _Row["description"];
			}
			if(!_Row.IsNull("assosiacid")) 
			{
				tblDoorMaterial.AssosiacId=(Guid) _Row["assosiacid"];
			}
			return tblDoorMaterial;
		}

		/// <summary>
		/// A null table gives an empty collection rather than null, which lets every lookup test
		/// Count without a null check.
		/// </summary>
		public static tblDoorMaterialCollection BindObject(DataTable dTable)
		{
			tblDoorMaterialCollection tblDoorMaterialCollection=new tblDoorMaterialCollection();
			if(dTable==null) return tblDoorMaterialCollection;
			foreach (DataRow _Row in dTable.Rows)
			{
				tblDoorMaterialCollection.Add(BindObject(_Row));
			}
			return tblDoorMaterialCollection;
		}
		/// <summary>
		/// Same mapping as the DataRow overload, but it reads the reader's current row, so Read
		/// must already have returned true.
		/// </summary>
		public static tblDoorMaterial BindObject(SqlDataReader _dr)
		{
			tblDoorMaterial tblDoorMaterial=new tblDoorMaterial();

			tblDoorMaterial.id=(int) _dr["id"];
			if (!_dr.IsDBNull(_dr.GetOrdinal("description"))) 
			{
				tblDoorMaterial.Description=(string) _dr["description"];
			}
			if (!_dr.IsDBNull(_dr.GetOrdinal("assosiacid"))) 
			{
				tblDoorMaterial.AssosiacId=(Guid) _dr["assosiacid"];
			}
			return tblDoorMaterial;
		}

		/// <summary>
		/// Reads every remaining row and then closes the reader, so the caller cannot use the
		/// reader afterwards.
		/// </summary>
		public static tblDoorMaterialCollection BindCollection(SqlDataReader _dr)
		{
			tblDoorMaterialCollection tblDoorMaterialCollection=new tblDoorMaterialCollection();
			while(_dr.Read())
			{
				tblDoorMaterialCollection.Add(BindObject(_dr));
			}
			_dr.Close();
			return tblDoorMaterialCollection;
		}

        #endregion



        #region GetByPK
        /// <summary>
        /// The long id goes into the filter under the key "id". The method returns the first
        /// matching row, or null when the provider returns none.
        /// </summary>
        public static tblDoorMaterial GetByPk(long pid)
		{
			Hashtable hashtable=new Hashtable();
			hashtable.Add("id", pid);
			DataTable _dataTable=tblDoorMaterialProvider.GetRecord(hashtable);
			tblDoorMaterialCollection tblDoorMaterialCollection=BindObject(_dataTable);
			if (tblDoorMaterialCollection.Count>0)
				return tblDoorMaterialCollection[0];
			else
              return null;
		}
        #endregion

        //Get by Associac Id
        #region GetByPK

        public static tblDoorMaterial GetByAssosiacId(String pAssosiacId)
        {
            string strSql = "";
            Guid assosiacId;
            // A string that is not a Guid returns null before any query runs. For valid input,
            // only the reformatted Guid text, not the raw argument, is placed between the quotes
            // of the SQL.
            if (!Guid.TryParse(pAssosiacId, out assosiacId))
                return null;
            strSql = "SELECT * FROM   tblDoorMaterial WHERE AssosiacId='" + assosiacId.ToString() + "'";

            DataTable _dataTable = DatabaseConnection.ExecuteQuery(strSql);

            tblDoorMaterialCollection tblDoorMaterialCollection = BindObject(_dataTable);
            if (tblDoorMaterialCollection.Count > 0)
                return tblDoorMaterialCollection[0];
            else
                return null;
        }
        #endregion


        #region GetDataTableByPK
        /// <summary>
        /// Uses the same filter as GetByPk but returns the provider's table without mapping it.
        /// </summary>
        public static DataTable GetDataTableByPk(long pid)
		{
			Hashtable hashtable=new Hashtable();
			hashtable.Add("id", pid);
			DataTable _dataTable=tblDoorMaterialProvider.GetRecord(hashtable);
			return _dataTable;
		}
		#endregion

		#region GetByUKID
		/// <summary>
		/// Only obj.id is used as the filter, and the result is a new object read from the table,
		/// not obj itself.
		/// </summary>
		public static tblDoorMaterial GetByUKid(tblDoorMaterial obj)
		{
			Hashtable hashtable=new Hashtable();
			hashtable.Add("id", obj.id);
			DataTable _dataTable=tblDoorMaterialProvider.GetRecord(hashtable);
			tblDoorMaterialCollection tblDoorMaterialCollection=BindObject(_dataTable);
			if (tblDoorMaterialCollection.Count>0)
				return tblDoorMaterialCollection[0];
			else
				return null;
		}
		public static DataTable GetDataTableByUKid(tblDoorMaterial obj)
		{
			Hashtable hashtable=new Hashtable();
			hashtable.Add("id", obj.id);
			DataTable _dataTable=tblDoorMaterialProvider.GetRecord(hashtable);
			return _dataTable;
		}
		public static tblDoorMaterial GetByUKid(int pid)
		{
			Hashtable hashtable=new Hashtable();
			hashtable.Add("id", pid);
			DataTable _dataTable=tblDoorMaterialProvider.GetRecord(hashtable);
			tblDoorMaterialCollection tblDoorMaterialCollection=BindObject(_dataTable);
			if (tblDoorMaterialCollection.Count>0)
				return tblDoorMaterialCollection[0];
			else
				return null;
		}
		public static DataTable GetDataTableByUKid(int pid)
		{
			Hashtable hashtable=new Hashtable();
			hashtable.Add("id", pid);
			DataTable _dataTable=tblDoorMaterialProvider.GetRecord(hashtable);
			return _dataTable;
		}
		#endregion

		#region Insert Methods

		/// <summary>
		/// The provider is given the key column name and a ref id. Afterwards obj.id is overwritten
		/// with the value left in id, which stays 0 if the provider does not set it.
		/// </summary>
		public static Errors Insert(tblDoorMaterial obj)
		{
			int id=0;
			Errors sucess= tblDoorMaterialProvider.Insert(obj,"id",ref id);
			obj.id=id;
			return sucess;

		}
		/// <summary>
		/// Calls the provider overload without a key column, so no new id comes back to the caller.
		/// </summary>
		public static Errors Insert(string pDescription, Guid pAssosiacId)
		{
			tblDoorMaterial obj=new tblDoorMaterial();
			obj.Description=pDescription;
			obj.AssosiacId=pAssosiacId;
			return tblDoorMaterialProvider.Insert(obj);
		}
		#endregion

		#region Update Methods

		public static Errors Update(tblDoorMaterial obj)
		{
			return tblDoorMaterialProvider.Update(obj);
		}
		/// <summary>
		/// Builds a fresh object from the arguments, with pid selecting the row to change.
		/// </summary>
		public static Errors Update(int pid, string pDescription, Guid pAssosiacId)
		{
			tblDoorMaterial obj=new tblDoorMaterial();
			obj.id=pid;
			obj.Description=pDescription;
			obj.AssosiacId=pAssosiacId;
			return tblDoorMaterialProvider.Update(obj);
		}
		#endregion

		#region Delete Methods

		public static Errors Delete(tblDoorMaterial obj)
		{
			return tblDoorMaterialProvider.Delete(obj);
		}
		#endregion

		#region GetAll
		/// <summary>
		/// An empty Hashtable means no filter, so every row the provider returns is bound.
		/// </summary>
		public static tblDoorMaterialCollection GetAll()
		{
			DataTable _dataTable=tblDoorMaterialProvider.GetRecord(new Hashtable());
			return BindObject(_dataTable);
		}
		#endregion
 }
  


}
