using System;
using System.Data;
using System.Data.SqlClient;
using CysaTro.Common;
using System.Collections;
using CysaTro.BLL;
using CysaTro.Database;
using CysaTro.BLL.Collection;
using CysaTro.DALSync;


namespace CysaTro.Controller
{
    //BindObject Functions is used to bind the object and the BindCollection 
    //function is used to bind the collection
    //The Rest Function is self explanetory
    public static class tblInstallationCostController
    {

        /// <summary>
        /// The Function returns the tblInstallationCost from the Row provided
        /// </summary>
        /// <param name="_Row"></param>
		/// <returns>tblInstallationCost</returns>
        public static BLL.tblInstallationCost BindObject(DataRow _Row)
		{ 
			// The id column is cast without a null check, so it must always be present and
			// non-null. A null there throws an InvalidCastException.
			BLL.tblInstallationCost _tblInstallationCost = new BLL.tblInstallationCost();
			_tblInstallationCost.id = (int)_Row["id"];
// Nullable columns are copied only when set, so a database NULL leaves the property at its default
// instead of throwing on the cast.
if(!_Row.IsNull("description")){_tblInstallationCost.Description= (string)_Row["description"];}
if(!_Row.IsNull("cost")){_tblInstallationCost.Cost= (decimal)_Row["cost"];}
if(!_Row.IsNull("assosiacid")){_tblInstallationCost.AssosiacId= (Guid)_Row["assosiacid"];}


            return _tblInstallationCost;
        }

        /// <summary>
        /// The Function returns the tblInstallationCostCollection from the DataTable Provided
        /// </summary>
        /// <param name="dTable"></param>
		/// <returns>tblInstallationCostCollection</returns>
        public static BLL.Collection.tblInstallationCostCollection BindObject(DataTable dTable)
        {
			BLL.Collection.tblInstallationCostCollection _tblInstallationCostCollection =
			new BLL.Collection.tblInstallationCostCollection();
			// A null table gives an empty collection, so callers can check Count without a null
			// test.
			if(dTable == null) return _tblInstallationCostCollection;
			foreach (DataRow _Row in dTable.Rows)
			{
				_tblInstallationCostCollection.Add(BindObject(_Row));
			}
            return _tblInstallationCostCollection;
        }

        /// <summary>
        /// Reader version of the row mapping above. It reads the current row only, and the caller
        /// must already have called Read.
        /// </summary>
        public static tblInstallationCost BindObject(SqlDataReader _dr)
		{ 
			BLL.tblInstallationCost _tblInstallationCost = new BLL.tblInstallationCost();
			_tblInstallationCost.id = (int)_dr["id"];
			if(!_dr.IsDBNull(_dr.GetOrdinal("description"))){_tblInstallationCost.Description= (string)_dr["description"];}
			if(!_dr.IsDBNull(_dr.GetOrdinal("cost"))){_tblInstallationCost.Cost= (decimal)_dr["cost"];}
			if(!_dr.IsDBNull(_dr.GetOrdinal("assosiacid"))){_tblInstallationCost.AssosiacId= (Guid)_dr["assosiacid"];}
            return _tblInstallationCost;
        }

        /// <summary>
        /// Reads every remaining row and then closes the reader, so the caller must not use the
        /// reader again after this returns. If mapping throws part way through, the reader is left
        /// open.
        /// </summary>
        public static BLL.Collection.tblInstallationCostCollection BindCollection(SqlDataReader _dr)
        {
			BLL.Collection.tblInstallationCostCollection _tblInstallationCostCollection = new BLL.Collection.tblInstallationCostCollection();
			while (_dr.Read())
			{
				_tblInstallationCostCollection.Add(BindObject(_dr));
			}
			_dr.Close();
            return _tblInstallationCostCollection;
        }

        #region Database Methods
        /// <summary>
        /// The key is passed as a long in the filter table, while the other lookups pass an int.
        /// Any matching rows beyond the first are ignored.
        /// </summary>
        public static BLL.tblInstallationCost GetByPk(long  pid)
        {
            Hashtable htbl = new Hashtable();
            htbl.Add("id", pid);
            DataTable dTable = DALSync.tblInstallationCostProvider.GetRecord(htbl);
            BLL.Collection.tblInstallationCostCollection obj = BindObject(dTable);
            if (obj.Count>0)
            {
                return obj[0];
            }
            else
            {
                return null;
            }
        }

        /// <summary>
        /// Single quotes are doubled so a value such as O'Neil stays inside the SQL string literal.
        /// A null argument is treated as an empty string, and only the first match is returned.
        /// </summary>
        public static BLL.tblInstallationCost GetByAssosiacId(string pAssosiacId)
        {
            string sqlQuery = "";
            sqlQuery = "SELECT * FROM   tblInstallationCost WHERE "
                + "AssosiacId='" + (pAssosiacId ?? "").Replace("'", "''") + "'";
            DataTable dTable = DatabaseConnection.ExecuteQuery(sqlQuery);
            BLL.Collection.tblInstallationCostCollection obj = BindObject(dTable);
            if (obj.Count > 0)
            {
                return obj[0];
            }
            else
            {
                return null;
            }
        }
        /// <summary>
        /// This Function returns the tblInstallationCost on the Basis of the Passed Values
        /// </summary>
        /// <param name="pid"></param>
		/// <returns>DataTable</returns>
		public static DataTable GetDataTableByPk(long  pid)
        {
            Hashtable htbl = new Hashtable();
            htbl.Add("id", pid);
			DataTable obj = DALSync.tblInstallationCostProvider.GetRecord(htbl);
			return obj;
        }
        /// <summary>
        /// This Function returns the tblInstallationCost on the Basis of the Passed Values
        /// </summary>
        /// <param name="obj"></param>
		/// <returns>BLL.tblInstallationCost</returns>
		public static BLL.tblInstallationCost GetByUKid(BLL.tblInstallationCost obj)
        {
            Hashtable htbl = new Hashtable();
			htbl.Add("id",obj.id);
            
            DataTable dTable = DALSync.tblInstallationCostProvider.GetRecord(htbl);
            BLL.Collection.tblInstallationCostCollection _tblInstallationCostCollection = BindObject(dTable);
			if (_tblInstallationCostCollection.Count>0)
            {
                return _tblInstallationCostCollection[0];
            }
            else
            {
                return null;
            }
        }
        /// <summary>
        /// This Function returns the tblInstallationCost on the Basis of the Passed Values
        /// </summary>
        /// <param name="obj"></param>
		/// <returns>DataTable</returns>
		public static DataTable GetDataTableByUKid(BLL.tblInstallationCost obj)
        {
            Hashtable htbl = new Hashtable();
			htbl.Add("id",obj.id);
			
			DataTable obj2 = DALSync.tblInstallationCostProvider.GetRecord(htbl);
			return obj2;
        }
		/// <summary>
        /// This Function returns the tblInstallationCost on the Basis of the Passed Values
        /// </summary>
        /// <param name="pid"></param>
		/// <returns>BLL.tblInstallationCost</returns>
		public static BLL.tblInstallationCost GetByUKid(int pid)
        {
            Hashtable htbl = new Hashtable();
			htbl.Add("id",pid);
            
            DataTable dTable = DALSync.tblInstallationCostProvider.GetRecord(htbl);
            BLL.Collection.tblInstallationCostCollection _tblInstallationCostCollection = BindObject(dTable);
			if (_tblInstallationCostCollection.Count>0)
            {
                return _tblInstallationCostCollection[0];
            }
            else
            {
                return null;
            }
        }
        /// <summary>
        /// This Function returns the tblInstallationCost on the Basis of the Passed Values
        /// </summary>
        /// <param name="pid"></param>
		/// <returns>DataTable</returns>
		public static DataTable GetDataTableByUKid(int pid)
        {
            Hashtable htbl = new Hashtable();
			htbl.Add("id",pid);
			
			DataTable obj2 = DALSync.tblInstallationCostProvider.GetRecord(htbl);
			return obj2;
        }
        /// <summary>
        /// This Function Inserts the tblInstallationCost
        /// </summary>
        /// <param name="obj"></param>
		/// <returns>CysaTro.Common.Errors</returns>
		public static Errors Insert(BLL.tblInstallationCost obj)
		{
			 // The provider writes the new key into out_id, which is then copied back to obj.id. A
			 // caller can use obj.id right after the insert returns.
			 int out_id =0;
			CysaTro.Common.Errors _Error = CysaTro.DALSync.tblInstallationCostProvider.Insert(obj,"id" , ref out_id);
			obj.id = out_id;
			return _Error;
		}
		/// <summary>
		/// This function Inserts the values in to a New Object
		/// </summary>
        
		/// <param name="pDescription"></param>
        
		/// <param name="pCost"></param>
        
		/// <param name="pAssosiacId"></param>
        
		/// <returns>CysaTro.Common.Errors</returns>
		public static Errors Insert(string pDescription,decimal pCost,Guid pAssosiacId)
		{
			BLL.tblInstallationCost obj = new BLL.tblInstallationCost();
            
			obj.Description = 	 pDescription;
			obj.Cost = 	 pCost;
			obj.AssosiacId = 	 pAssosiacId;
			CysaTro.Common.Errors _Error = CysaTro.DALSync.tblInstallationCostProvider.Insert(obj);
			return _Error;
		}
        /// <summary>
        /// This Function Updates the tblInstallationCost
        /// </summary>
        /// <param name="obj"></param>
		/// <returns>CysaTro.Common.Errors</returns>
		public static Errors Update(BLL.tblInstallationCost obj)
		{
			return CysaTro.DALSync.tblInstallationCostProvider.Update(obj);
		}

		/// <summary>
		/// This function Updates based on the given Primary Key
		/// </summary>
        
		/// <param name="pid"></param>
        
		/// <param name="pDescription"></param>
        
		/// <param name="pCost"></param>
        
		/// <param name="pAssosiacId"></param>
        
		/// <returns>CysaTro.Common.Errors</returns>
		public static Errors Update(int pid,string pDescription,decimal pCost,Guid pAssosiacId)
		{
			BLL.tblInstallationCost obj = new BLL.tblInstallationCost();
            
			obj.id = 	 pid;
			obj.Description = 	 pDescription;
			obj.Cost = 	 pCost;
			obj.AssosiacId = 	 pAssosiacId;
			return CysaTro.DALSync.tblInstallationCostProvider.Update(obj);
		}
        /// <summary>
        /// This Function Deletes the tblInstallationCost
        /// </summary>
        /// <param name="obj"></param>
		/// <returns>CysaTro.Common.Errors</returns>
		public static Errors Delete(BLL.tblInstallationCost obj)
		{
			return CysaTro.DALSync.tblInstallationCostProvider.Delete(obj);
		}
        /// <summary>
        /// This Function returns all the tblInstallationCostCollection
        /// </summary>
		/// <returns>BLL.Collection.tblInstallationCostCollection</returns>
		public static BLL.Collection.tblInstallationCostCollection GetAll()
		{
			DataTable dTable = CysaTro.DALSync.tblInstallationCostProvider.GetRecord(new Hashtable());
			return BindObject(dTable);
		}
		#endregion
    }
}
