/*
 * Static controller that turns tblDoorBottomCost rows into objects and routes reads and writes to
 * tblDoorBottomCostProvider. Lookups build a Hashtable keyed by the lowercase column name "id",
 * let the provider return a DataTable, and run it through the DataTable overload of BindObject,
 * which calls the DataRow overload for each row. Single-record getters return the first bound item
 * or null when nothing matched. Write methods pass the provider's Errors result straight back, so
 * failures surface as a status object rather than an exception.
 */
using System;
using CysaTro.DALSync;
using CysaTro.BLL;
using CysaTro.BLL.Collection;
using System.Data;
using System.Collections;
using System.Data.SqlClient;
using CysaTro.Common;
using CysaTro.Database;
namespace CysaTro.Controller
{

/// <summary>
 /// Summary description for tblDoorBottomCostController
 /// </summary>
 public static class tblDoorBottomCostController
    {
        #region Read from Objects
        /// <summary>
        /// Column id is read with a direct cast and so must be present and non-null; the other four
        /// columns are copied only when not DBNull, so a null column leaves the property at
        /// whatever the new object holds by default.
        /// </summary>
        public static tblDoorBottomCost BindObject(DataRow _Row)
        {
            tblDoorBottomCost obj = new tblDoorBottomCost();
             obj.ID=(int)_Row["id"];
           bool IsNull;
                IsNull = _Row.IsNull("description");
                if (!IsNull)
                {
                    obj.Description= (string)_Row["description"];
                }
                IsNull = _Row.IsNull("materialcost");
                if (!IsNull)
                {
                    obj.MaterialCost= (decimal)_Row["materialcost"];
                }
                IsNull = _Row.IsNull("laborcost");
                if (!IsNull)
                {
                    obj.LaborCost= (decimal)_Row["laborcost"];
                }
                IsNull = _Row.IsNull("assosiacid");
                if (!IsNull)
                {
                    obj.AssosiacId= (Guid)_Row["assosiacid"];
                }
            return obj;
        }
        /// <summary>
        /// A null table yields an empty collection, so callers never get null back from this
        /// overload.
        /// </summary>
        public static tblDoorBottomCostCollection BindObject(DataTable dTable)
        {
            tblDoorBottomCostCollection Coll = new tblDoorBottomCostCollection();
            if (dTable == null) return Coll;
            	foreach (DataRow Row in dTable.Rows)
                {
                   Coll.Add(BindObject(Row));
               
                }
            return Coll;
        }
        /// <summary>
        /// Reads the reader's current row only; the caller must already have called Read and
        /// positioned it on a row.
        /// </summary>
        public static tblDoorBottomCost BindObject(SqlDataReader _dr)
        {
             tblDoorBottomCost obj = new tblDoorBottomCost();
             obj.ID=(int )_dr["id"];
                if (!_dr.IsDBNull(_dr.GetOrdinal("description")))
                {
                    obj.Description= (string)_dr["description"];
                }
                if (!_dr.IsDBNull(_dr.GetOrdinal("materialcost")))
                {
                    obj.MaterialCost= (decimal )_dr["materialcost"];
                }
                if (!_dr.IsDBNull(_dr.GetOrdinal("laborcost")))
                {
                    obj.LaborCost= (decimal )_dr["laborcost"];
                }
                if (!_dr.IsDBNull(_dr.GetOrdinal("assosiacid")))
                {
                    obj.AssosiacId= (Guid )_dr["assosiacid"];
                }
            return obj;
           
        }
        /// <summary>
        /// Reads every remaining row, then closes the reader, so the reader cannot be used again
        /// after this returns.
        /// </summary>
        public static tblDoorBottomCostCollection BindCollection(SqlDataReader _dr)
        {
            tblDoorBottomCostCollection Coll = new tblDoorBottomCostCollection();
            while (_dr.Read())
            {
               Coll.Add(BindObject(_dr));
            }
            _dr.Close();
            return Coll;
        }
        #endregion
        #region "GetByPk"
         /// <summary>
         /// Returns the first matching object or null; the long key goes into the Hashtable as a
         /// long.
         /// </summary>
         public static tblDoorBottomCost GetByPk(long pID)
        {
            Hashtable param = new Hashtable();
            param.Add("id",pID);
            DataTable dTable = tblDoorBottomCostProvider.GetRecord(param); 
            tblDoorBottomCostCollection Coll = BindObject(dTable);
            if (Coll.Count > 0)
                return Coll[0];
            else return null;
        }
        /// <summary>
        /// Same lookup as GetByPk but hands back the provider's raw DataTable unbound.
        /// </summary>
        public static DataTable GetDataTableByPk(long pID)
        {
            Hashtable param = new Hashtable();
            param.Add("id",pID);
            DataTable dTable = tblDoorBottomCostProvider.GetRecord(param); 
            return dTable;
        }
        #endregion
        #region "GetByUKID"
        /// <summary>
        /// Only obj.ID is used as the criterion; every other property on the argument is ignored.
        /// </summary>
        public static tblDoorBottomCost GetByUKID(tblDoorBottomCost obj)
        {
            Hashtable param = new Hashtable();
            param.Add("id",obj.ID);
            DataTable dTable = tblDoorBottomCostProvider.GetRecord(param); 
            tblDoorBottomCostCollection Coll = BindObject(dTable);
            if (Coll.Count > 0)
                return Coll[0];
            else return null;
        }
        /// <summary>
        /// A string that does not parse as a Guid returns null before any query runs; otherwise the
        /// parsed Guid's own text, not the raw argument, is placed between quotes in the SQL, and
        /// only the first returned row is kept.
        /// </summary>
        public static tblDoorBottomCost GetByAssosiacId(string pAssosiacId)
        {
            Guid assosiacId;
            if (!Guid.TryParse(pAssosiacId, out assosiacId))
                return null;
            String query="" ;
            query="SELECT * FROM   tblDoorBottomCost ";
            query+="WHERE AssosiacId='";
            query+=assosiacId.ToString();
            query+="'";
            DataTable dTable = DatabaseConnection.ExecuteQuery(query);
            tblDoorBottomCostCollection Coll = BindObject(dTable);
            if (Coll.Count > 0)
                return Coll[0];
            else return null;
        }
        public static DataTable GetDataTableByUKID(tblDoorBottomCost obj)
        {
            Hashtable param = new Hashtable();
            param.Add("id",obj.ID);
            DataTable dTable = tblDoorBottomCostProvider.GetRecord(param); 
            return dTable;
        }
        public static tblDoorBottomCost GetByUKID(int pID)
        {
            Hashtable param = new Hashtable();
            param.Add("id",pID);
            DataTable dTable = tblDoorBottomCostProvider.GetRecord(param); 
            tblDoorBottomCostCollection Coll = BindObject(dTable);
            if (Coll.Count > 0)
                return Coll[0];
            else return null;
        }
        public static DataTable GetDataTableByUKID(int pID)
        {
            Hashtable param = new Hashtable();
            param.Add("id",pID);
            DataTable dTable = tblDoorBottomCostProvider.GetRecord(param); 
            return dTable;
        }
        #endregion 
        #region "Insert"
       /// <summary>
       /// After the provider call, obj.ID takes whatever value pid holds, so if the provider never
       /// assigns pid the object ends up with ID 0; if the provider sets pid to 42, obj.ID becomes
       /// 42.
       /// </summary>
       public static Errors Insert(tblDoorBottomCost obj)
        {
            int pid=0;
            Errors err= tblDoorBottomCostProvider.Insert(obj ,"ID", ref pid);
            obj.ID=pid;
            return err ;
        }
        /// <summary>
        /// Uses the provider overload that does not report the new key, so the caller gets no ID
        /// back from this path.
        /// </summary>
        public static Errors Insert(String pDescription,decimal pMaterialCost,decimal pLaborCost,Guid pAssosiacId)
        {
            tblDoorBottomCost obj = new tblDoorBottomCost();
            obj.Description=pDescription;
            obj.MaterialCost=pMaterialCost;
            obj.LaborCost=pLaborCost;
            obj.AssosiacId=pAssosiacId;
            return tblDoorBottomCostProvider.Insert(obj );
        }
        #endregion 
        #region "Update"
        public static Errors Update(tblDoorBottomCost obj)
        {
            return tblDoorBottomCostProvider.Update(obj);
        }
        /// <summary>
        /// Builds a fresh object from the arguments, so every listed column is written from them
        /// and pID selects the row.
        /// </summary>
        public static Errors Update(int pID,String pDescription,decimal pMaterialCost,decimal pLaborCost,Guid pAssosiacId)
        {
            tblDoorBottomCost obj = new tblDoorBottomCost();
            obj.ID=pID;
            obj.Description=pDescription;
            obj.MaterialCost=pMaterialCost;
            obj.LaborCost=pLaborCost;
            obj.AssosiacId=pAssosiacId;
            return tblDoorBottomCostProvider.Update(obj);
        }
        #endregion 
        #region "Delete"
        public  static  Errors Delete(tblDoorBottomCost obj)
        {
            return tblDoorBottomCostProvider.Delete(obj);
        } 
        #endregion
        #region "GetAll"
        /// <summary>
        /// Passes an empty criteria table to the provider and binds whatever rows it returns.
        /// </summary>
        public static tblDoorBottomCostCollection GetAll()
        {
            DataTable dTable = tblDoorBottomCostProvider.GetRecord(new Hashtable());
            return BindObject(dTable);
        }
        #endregion 
    }
}
