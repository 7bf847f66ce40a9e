/*
 * Moves tblDrywallCost rows between the database and objects, and exposes lookups and writes for
 * them. Most reads pass a Hashtable of column-name-to-value filters to
 * tblDrywallCostProvider.GetRecord. The DataTable overload of BindObject then turns the result
 * into a tblDrywallCostCollection by calling the DataRow overload once per row. Single-record
 * lookups keep the first row and return null when there is none. The SqlDataReader overloads do
 * the same mapping for a reader the caller has already executed. Each write hands an object to the
 * provider and returns the provider's Errors result unchanged.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Collections;
using CysaTro.BLL.Collection;
using CysaTro.BLL;
using CysaTro.DALSync;
using CysaTro.DALSync.Fields;
using CysaTro.Common;
using CysaTro.Database;

namespace CysaTro.Controller
{
    public static class tblDrywallCostController
    {
        /// <summary>
        /// DrywallCostID is cast with no null check, so that column must hold an int. Description,
        /// Cost and AssosiacId are set only when they are not DBNull; otherwise they keep their
        /// property defaults.
        /// </summary>
        public static tblDrywallCost BindObject(DataRow _Row)
        {
            tblDrywallCost NewItem = new tblDrywallCost();
            NewItem.DrywallCostID = (int)_Row[tblDrywallCostField.DRYWALLCOSTID];
            if (!_Row.IsNull(tblDrywallCostField.DESCRIPTION))
                NewItem.Description = (string)_Row[tblDrywallCostField.DESCRIPTION];
            if (!_Row.IsNull(tblDrywallCostField.COST))
                NewItem.Cost = (decimal)_Row[tblDrywallCostField.COST];
            if (!_Row.IsNull(tblDrywallCostField.ASSOSIACID))
                NewItem.AssosiacId = (Guid)_Row[tblDrywallCostField.ASSOSIACID];
            return NewItem;
        }
        public static tblDrywallCostCollection BindObject(DataTable dTable)
        {
            tblDrywallCostCollection NewCollection = new tblDrywallCostCollection();
            // A null table gives an empty collection instead of an exception, so every Get method
            // can decide on Count alone.
            if (dTable == null) return NewCollection;
            foreach (DataRow _dr in dTable.Rows)
            {
                NewCollection.Add(tblDrywallCostController.BindObject(_dr));
            }
            return NewCollection;
        }
        /// <summary>
        /// Does the same mapping as the DataRow overload, but on the reader's current row, so the
        /// caller must already have called Read. GetOrdinal throws if a named column is missing
        /// from the result set.
        /// </summary>
        public static tblDrywallCost BindObject(SqlDataReader _dr)
        {
            tblDrywallCost NewItem = new tblDrywallCost();
            NewItem.DrywallCostID = (int)_dr[tblDrywallCostField.DRYWALLCOSTID];
            if (!_dr.IsDBNull(_dr.GetOrdinal(tblDrywallCostField.DESCRIPTION)))
                NewItem.Description = (string)_dr[tblDrywallCostField.DESCRIPTION];
            if (!_dr.IsDBNull(_dr.GetOrdinal(tblDrywallCostField.COST)))
                NewItem.Cost = (decimal)_dr[tblDrywallCostField.COST];
            if (!_dr.IsDBNull(_dr.GetOrdinal(tblDrywallCostField.ASSOSIACID)))
                NewItem.AssosiacId = (Guid)_dr[tblDrywallCostField.ASSOSIACID];
            return NewItem;
        }
        public static tblDrywallCostCollection BindCollection(SqlDataReader _dr)
        {
            tblDrywallCostCollection NewCollection = new tblDrywallCostCollection();
            // Reads to the end of the result and then closes the reader, so the caller cannot use
            // it afterwards. An empty result gives an empty collection.
            while (_dr.Read())
            {
                NewCollection.Add(tblDrywallCostController.BindObject(_dr));
            }
            _dr.Close();
            return NewCollection;
        }
        /// <summary>
        /// Filters on DrywallCostID equal to the argument. If the provider returns several rows,
        /// only the first is kept.
        /// </summary>
        public static tblDrywallCost GetByPk(long pDrywallCostID)
        {
            Hashtable HashParam = new Hashtable();
            HashParam.Add(tblDrywallCostField.DRYWALLCOSTID, pDrywallCostID);
            DataTable dt = tblDrywallCostProvider.GetRecord(HashParam);
            tblDrywallCostCollection myCollection = BindObject(dt);
            if (myCollection.Count > 0)
            {
                return myCollection[0];
            }
            else
            {
                return null;
            }
        }

        /// <summary>
        /// Builds the SQL text directly instead of going through the provider. A null argument
        /// becomes an empty string before Replace runs. Each single quote is doubled, so ab'c is
        /// sent as 'ab''c' and stays inside the literal.
        /// </summary>
        public static tblDrywallCost GetByAssosiacId(string pAssosiacId)
        {

            string strsql = "";


            strsql = "SELECT * FROM   tblDrywallCost" +
                " WHERE AssosiacId='" + (pAssosiacId ?? "").Replace("'", "''") + "'";


            DataTable dt = DatabaseConnection.ExecuteQuery(strsql);

            tblDrywallCostCollection myCollection = BindObject(dt);
            if (myCollection.Count > 0)
            {
                return myCollection[0];
            }
            else
            {
                return null;
            }
        }


        /// <summary>
        /// Returns the provider's table unbound, for callers that need the DataTable itself.
        /// </summary>
        public static DataTable GetDataTableByPk(long pDrywallCostID)
        {
            Hashtable HashParam = new Hashtable();
            HashParam.Add(tblDrywallCostField.DRYWALLCOSTID, pDrywallCostID);
            DataTable dt = tblDrywallCostProvider.GetRecord(HashParam);
            return dt;
        }

        /// <summary>
        /// Only obj.DrywallCostID is read. None of the other properties of obj affect the lookup.
        /// </summary>
        public static tblDrywallCost GetByUKDrywallCostID(tblDrywallCost obj)
        {
            Hashtable HashParam = new Hashtable();
            HashParam.Add(tblDrywallCostField.DRYWALLCOSTID, obj.DrywallCostID);
            DataTable dt = tblDrywallCostProvider.GetRecord(HashParam);
            tblDrywallCostCollection myCollection = BindObject(dt);
            if (myCollection.Count > 0)
            {
                return myCollection[0];
            }
            else
            {
                return null;
            }
        }

        public static DataTable GetDataTableByUKDrywallCostID(tblDrywallCost obj)
        {
            Hashtable HashParam = new Hashtable();
            HashParam.Add(tblDrywallCostField.DRYWALLCOSTID, obj.DrywallCostID);
            DataTable dt = tblDrywallCostProvider.GetRecord(HashParam);
            return dt;
        }
        /// <summary>
        /// Works like GetByPk, but takes an int key instead of a long.
        /// </summary>
        public static tblDrywallCost GetByUKDrywallCostID(int pDrywallCostID)
        {
            Hashtable HashParam = new Hashtable();
            HashParam.Add(tblDrywallCostField.DRYWALLCOSTID, pDrywallCostID);
            DataTable dt = tblDrywallCostProvider.GetRecord(HashParam);
            tblDrywallCostCollection myCollection = BindObject(dt);
            if (myCollection.Count > 0)
            {
                return myCollection[0];
            }
            else
            {
                return null;
            }
        }

        public static DataTable GetDataTableByUKDrywallCostID(int pDrywallCostID)
        {
            Hashtable HashParam = new Hashtable();
            HashParam.Add(tblDrywallCostField.DRYWALLCOSTID, pDrywallCostID);
            DataTable dt = tblDrywallCostProvider.GetRecord(HashParam);
            return dt;
        }

        /// <summary>
        /// The provider writes the new key into the ref variable, and that value is copied onto
        /// obj. After success, obj therefore carries its database id. The variable starts at 0, so
        /// check the returned Errors before relying on the id.
        /// </summary>
        public static Errors Insert(tblDrywallCost obj)
        {
            int pDrywallCostID = 0;
            Errors er = tblDrywallCostProvider.Insert(obj, "DrywallCostID", ref pDrywallCostID);
            obj.DrywallCostID = pDrywallCostID;
            return er;
        }
        /// <summary>
        /// Builds a new object from the arguments and calls the provider overload that takes no id
        /// column, so the new key is not returned to the caller.
        /// </summary>
        public static Errors Insert(string pDescription, decimal pCost, Guid pAssosiacId)
        {
            tblDrywallCost obj = new tblDrywallCost();
            obj.Description = pDescription;
            obj.Cost = pCost;
            obj.AssosiacId = pAssosiacId;
            return tblDrywallCostProvider.Insert(obj);
        }
        public static Errors Update(tblDrywallCost obj)
        {
            return tblDrywallCostProvider.Update(obj);
        }
        /// <summary>
        /// Every value in the object sent to the provider comes from the arguments; nothing is read
        /// back from the stored row first.
        /// </summary>
        public static Errors Update(int pDrywallCostID, string pDescription, decimal pCost, Guid pAssosiacId)
        {
            tblDrywallCost obj = new tblDrywallCost();
            obj.DrywallCostID = pDrywallCostID;
            obj.Description = pDescription;
            obj.Cost = pCost;
            obj.AssosiacId = pAssosiacId;
            return tblDrywallCostProvider.Update(obj);
        }
        public static Errors Delete(tblDrywallCost obj)
        {
            return tblDrywallCostProvider.Delete(obj);
        }

        /// <summary>
        /// Passes an empty filter Hashtable to GetRecord and binds whatever rows it returns.
        /// </summary>
        public static tblDrywallCostCollection GetAll()
        {
            DataTable dt = tblDrywallCostProvider.GetRecord(new Hashtable());
            return tblDrywallCostController.BindObject(dt);
        }
    }
}
