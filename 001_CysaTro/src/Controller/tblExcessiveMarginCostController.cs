/*
 * Maps rows of the excessive margin cost table into tblExcessiveMarginCost objects and passes
 * objects back to tblExcessiveMarginCostProvider for writing. Id lookups hand GetRecord a
 * Hashtable of column name to value, while the AssosiacId lookup runs its own SQL through
 * DatabaseConnection; both results go through the DataTable binder, which builds a collection row
 * by row. Single-record getters return the first bound row or null. Insert, Update and Delete
 * forward to the provider and return its Errors value unchanged.
 */
using System;
using System.Data;
using System.Collections;
using System.Data.SqlClient;
using CysaTro.BLL;
using CysaTro.DALSync;
using CysaTro.BLL.Collection;
using CysaTro.Database;
using CysaTro.Common;
namespace CysaTro.Controller
{
    public static class tblExcessiveMarginCostController
    {
        /// <summary>
        /// Method To Bind The Object for DataRow
        /// </summary>
        public static tblExcessiveMarginCost BindObject(DataRow _Row)
        {
            // Only id is read without a NULL check, so a NULL id throws on the int cast; the other
            // columns are skipped when NULL and keep the new object's defaults.
            tblExcessiveMarginCost obj = new tblExcessiveMarginCost();
            obj.ID = (int)_Row["id"];
            if (!_Row.IsNull("description"))
                obj.Description = (string)_Row["description"];
            if (!_Row.IsNull("materialcost"))
                obj.MaterialCost = (decimal)_Row["materialcost"];
            if (!_Row.IsNull("laborcost"))
                obj.LaborCost = (decimal)_Row["laborcost"];
            // The column must hold a Guid value; the unboxing cast fails on text, such as a GUID
            // stored as a string.
            if (!_Row.IsNull("assosiacid"))
                obj.AssosiacId = (Guid)_Row["assosiacid"];
            return obj;
        }

        public static tblExcessiveMarginCostCollection BindObject(DataTable dTable)
        {
            tblExcessiveMarginCostCollection LstObj = new tblExcessiveMarginCostCollection();
            // A null table gives an empty collection rather than null, so callers can test Count
            // directly.
            if (dTable == null)
                return LstObj;
            foreach (DataRow _Row in dTable.Rows)
            {
                LstObj.Add(BindObject(_Row));
            }
            return LstObj;
        }

        /// <summary>
        /// Method To Bind The Object for SqlDataReader
        /// </summary>
        public static tblExcessiveMarginCost BindObject(SqlDataReader _dr)
        {
            // Reads only the reader's current row, so Read must already have returned true, as
            // BindCollection ensures.
            tblExcessiveMarginCost obj = new tblExcessiveMarginCost();
            obj.ID = (int)_dr["id"];
            // GetOrdinal throws if the result set lacks the column, so the query must select all
            // five columns.
            if(!_dr.IsDBNull(_dr.GetOrdinal("description")))
                obj.Description = (string)_dr["description"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("materialcost")))
                obj.MaterialCost = (decimal)_dr["materialcost"];
            if(!_dr.IsDBNull(_dr.GetOrdinal("laborcost")))
                obj.LaborCost = (decimal)_dr["laborcost"];
            if (!_dr.IsDBNull(_dr.GetOrdinal("assosiacid")))
                obj.AssosiacId = (Guid)_dr["assosiacid"];
            return obj;
        }

        public static tblExcessiveMarginCostCollection BindCollection(SqlDataReader _dr)
        {
            tblExcessiveMarginCostCollection LstObj = new tblExcessiveMarginCostCollection();
            while (_dr.Read())
            {
                LstObj.Add(BindObject(_dr));
            }
            // The reader is closed once every row is consumed, so it cannot be read again
            // afterwards.
            _dr.Close();
            return LstObj;
        }
        /// <summary>
        ///Get The Record From The Table By Primary Key
        /// </summary>
        public static tblExcessiveMarginCost GetByPk(long pID)
        {
            Hashtable ht = new Hashtable();
            // The key is the column name and the value is the id; GetRecord receives this
            // one-entry filter.
            ht.Add("id", pID);
            DataTable dTable = tblExcessiveMarginCostProvider.GetRecord(ht);
            tblExcessiveMarginCostCollection objCol = tblExcessiveMarginCostController.BindObject(dTable);
            // With several matching rows only the first is returned; with none, null.
            if (objCol.Count > 0)
                return objCol[0];
            else
                return null;
        }
        public static tblExcessiveMarginCost GetByAssosiacId(string pAssosiacId)
        {
            Guid assosiacGuid;
            // Null, empty or non-GUID text returns null before any query runs.
            if (!Guid.TryParse(pAssosiacId, out assosiacGuid))
                return null;
            string query ="";
            // ToString formats the parsed Guid as 32 lowercase hex digits in 8-4-4-4-12 groups, so
            // braces or upper case in the input never reach the SQL text.
            query = "SELECT * FROM   tblExcessiveMarginCost WHERE AssosiacId='" + assosiacGuid.ToString() + "'";
            DataTable dTable = DatabaseConnection.ExecuteQuery(query);
            tblExcessiveMarginCostCollection objCol = tblExcessiveMarginCostController.BindObject(dTable);
            if (objCol.Count > 0)
                return objCol[0];
            else
                return null;
        }


        /// <summary>
        /// Get The DataTable By Primary Key
        /// </summary>
        public static DataTable GetDataTableByPk(long pID)
        {
            Hashtable ht = new Hashtable();
            ht.Add("id", pID);
            DataTable dTable = tblExcessiveMarginCostProvider.GetRecord(ht);
            return dTable;
        }
        ///<summary>
        ///Get The Record From The Table By Unique Key
        ///</summary>
        public static tblExcessiveMarginCost GetByUKID(tblExcessiveMarginCost obj)
        {
            // The key used is obj.ID, the same id filter as GetByPk, so obj must not be null.
            Hashtable ht = new Hashtable();
            ht.Add("id", obj.ID);
            DataTable dTable = tblExcessiveMarginCostProvider.GetRecord(ht);
            tblExcessiveMarginCostCollection objCol = tblExcessiveMarginCostController.BindObject(dTable);
            if (objCol.Count > 0)
                return objCol[0];
            else
                return null;
        }

        ///<summary>
        ///Get The DataTable By Unique Key
        ///</summary>
        public static DataTable GetDataTableByUKID(tblExcessiveMarginCost obj)
        {
            Hashtable ht = new Hashtable();
            ht.Add("id", obj.ID);
            DataTable dTable = tblExcessiveMarginCostProvider.GetRecord(ht);
            return dTable;
        }
        /// <summary>
        /// Int overload of the same id lookup; it gives the same result as GetByPk for the same
        /// value.
        /// </summary>
        public static tblExcessiveMarginCost GetByUKID(int pID)
        {
            Hashtable ht = new Hashtable();
            ht.Add("id", pID);
            DataTable dTable = tblExcessiveMarginCostProvider.GetRecord(ht);
            tblExcessiveMarginCostCollection objCol = tblExcessiveMarginCostController.BindObject(dTable);
            if (objCol.Count > 0)
                return objCol[0];
            else
                return null;
        }

        ///<summary>
        ///Get The DataTable By Unique Key
        ///</summary>
        public static DataTable GetDataTableByUKID(int pID)
        {
            Hashtable ht = new Hashtable();
            ht.Add("id", pID);
            DataTable dTable = tblExcessiveMarginCostProvider.GetRecord(ht);
            return dTable;
        }
        /// <summary>
        /// Insert Operation
        /// </summary>
        public static Errors Insert(tblExcessiveMarginCost obj)
        {
            int newID=0;
            // newID is passed by ref and then copied onto obj.ID whatever Err reports, so if the
            // provider leaves it untouched, obj.ID becomes 0.
            Errors Err = tblExcessiveMarginCostProvider.Insert(obj, "ID" ,ref newID);
            obj.ID = newID;
            return Err;
        }

        public static Errors Insert(string pDescription,decimal pMaterialCost,decimal pLaborCost,Guid pAssosiacId)
        {
            tblExcessiveMarginCost obj = new tblExcessiveMarginCost();
            obj.Description = pDescription;
            obj.MaterialCost = pMaterialCost;
            obj.LaborCost = pLaborCost;
            obj.AssosiacId = pAssosiacId;
            // Uses the provider's Insert without the ref id, and obj is local, so the new row's ID
            // is not returned to the caller.
            return tblExcessiveMarginCostProvider.Insert(obj);

        }
        /// <summary>
        /// Update Operation
        /// </summary>
        public static Errors Update(tblExcessiveMarginCost obj)
        {
            return tblExcessiveMarginCostProvider.Update(obj);
        }

        public static Errors Update(int pID,string pDescription,decimal pMaterialCost,decimal pLaborCost,Guid pAssosiacId)
        {
            // A fresh object is built from the parameters, so all five values are sent, not just
            // the changed ones.
            tblExcessiveMarginCost obj = new tblExcessiveMarginCost();
            obj.ID = pID;
            obj.Description = pDescription;
            obj.MaterialCost = pMaterialCost;
            obj.LaborCost = pLaborCost;
            obj.AssosiacId = pAssosiacId;
            return tblExcessiveMarginCostProvider.Update(obj);
        }
        /// <summary>
        /// Delete Operation
        /// </summary>
        public static Errors Delete(tblExcessiveMarginCost obj)
        {
            // Passes the object straight through; the provider decides which fields pick the row.
            return tblExcessiveMarginCostProvider.Delete(obj);
        }
        ///<summary>
        ///Get All The Record From The Table  
        ///</summary>
        public static tblExcessiveMarginCostCollection GetAll()
        {
            // No filters are given, and the null-safe table binder turns a null result into an
            // empty collection.
            DataTable dTable = tblExcessiveMarginCostProvider.GetRecord(new Hashtable());
            return BindObject(dTable);
        }
    }
}
