/*
 * Maps rows of the damage-cost table to tblDamageCost objects and back, sitting between callers
 * and tblDamageCostProvider. Reads go either through the provider's GetRecord with a Hashtable of
 * column-name filters or through SQL text sent to DatabaseConnection.ExecuteQuery. Every resulting
 * DataTable is turned into a tblDamageCostCollection by BindObject, and single-record lookups
 * return the first bound row or null. Insert, Update and Delete hand the object to the provider
 * and pass its Errors result back, with Insert(obj) also copying the generated id onto the object.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Collections;
using CysaTro.BLL;
using CysaTro.BLL.Collection;
using CysaTro.Database;
using CysaTro.Common;
using CysaTro.DALSync;

namespace CysaTro.Controller
{
    /// <summary>
    /// Summary description for tblDamageCostController
    /// </summary>
    public static class tblDamageCostController
    {
        #region Binding Methods From DataTable/DataReader:

        /// <summary>
        /// Copies one DataRow into a new object. damagecostid is cast without a null check, so it
        /// must be a non-null int. The other four columns are copied only when not DBNull and
        /// otherwise keep their defaults (null, 0, 0, Guid.Empty).
        /// </summary>
        public static tblDamageCost BindObject(DataRow _Row)
        {
            tblDamageCost obj = new tblDamageCost();
            //---------------------------
            obj.DamageCostId = (int)_Row["damagecostid"];
            if (!_Row.IsNull("description")) { obj.Description = (string)_Row["description"]; }
            if (!_Row.IsNull("materialcost")) { obj.MaterialCost = (decimal)_Row["materialcost"]; }
            if (!_Row.IsNull("laborcost")) { obj.LaborCost = (decimal)_Row["laborcost"]; }
            if (!_Row.IsNull("assosiacid")) { obj.AssosiacId = (Guid)_Row["assosiacid"]; }
            //---------------------------
            return obj;
        }//end of BindObject

        /// <summary>
        /// A null table yields an empty collection rather than an exception, which is why the
        /// lookup methods below can test Count alone.
        /// </summary>
        public static tblDamageCostCollection BindObject(DataTable dTable)
        {
            tblDamageCostCollection objs = new tblDamageCostCollection();
            //------------------------------------------------
            if (dTable == null) return objs;
            foreach (DataRow _Row in dTable.Rows)
            {
                objs.Add(BindObject(_Row));
            }// end of the foreach loop
            //------------------------------------------------
            return objs;
        }//end of method

        /// <summary>
        /// Same mapping as the DataRow overload, but it reads the current row of an open reader;
        /// GetOrdinal turns each column name into the index that IsDBNull needs.
        /// </summary>
        public static tblDamageCost BindObject(SqlDataReader _dr)
        {
            tblDamageCost obj = new tblDamageCost();
            //---------------------------
            obj.DamageCostId = (int)_dr["damagecostid"];
            if (!_dr.IsDBNull(_dr.GetOrdinal("description"))) { obj.Description = (string)_dr["description"]; }
            if (!_dr.IsDBNull(_dr.GetOrdinal("materialcost"))) { obj.MaterialCost = (decimal)_dr["materialcost"]; }
            if (!_dr.IsDBNull(_dr.GetOrdinal("laborcost"))) { obj.LaborCost = (decimal)_dr["laborcost"]; }
            if (!_dr.IsDBNull(_dr.GetOrdinal("assosiacid"))) { obj.AssosiacId = (Guid)_dr["assosiacid"]; }
            //---------------------------
            return obj;
        }//end of BindObject

        /// <summary>
        /// Consumes the reader to its end and then closes it, so the caller must not read from it
        /// afterwards; a reader with no rows gives an empty collection.
        /// </summary>
        public static tblDamageCostCollection BindCollection(SqlDataReader _dr)
        {
            tblDamageCostCollection objs = new tblDamageCostCollection();
            //------------------------------------------------
            while (_dr.Read())
            {
                objs.Add(BindObject(_dr));
            }// end of reader
            _dr.Close();
            //------------------------------------------------
            return objs;
        }//end of method


        #endregion

        #region Get Data Methods By Pk:

        /// <summary>
        /// Filters GetRecord on damagecostid and returns the first bound row, or null when the
        /// table is null or empty.
        /// </summary>
        public static tblDamageCost GetByPk(long pDamageCostId)
        {
            Hashtable param = new Hashtable();
            param.Add("damagecostid", pDamageCostId);
            DataTable dTable = tblDamageCostProvider.GetRecord(param);
            tblDamageCostCollection objs = tblDamageCostController.BindObject(dTable);
            if (objs.Count > 0)
            {
                return objs[0];
            }//end of if Part
            else
            {
                return null;
            }
        }

        public static DataTable GetDataTableByPk(long pDamageCostId)
        {
            Hashtable param = new Hashtable();
            param.Add("damagecostid", pDamageCostId);
            DataTable dTable = tblDamageCostProvider.GetRecord(param);
            return dTable;
        }//end of method


        #endregion

        #region Get Data Methods by Unique Keys:

        /// <summary>
        /// Only obj.DamageCostId is used as the filter; the object's other fields are ignored, and
        /// a fresh instance is returned, not obj itself.
        /// </summary>
        public static tblDamageCost GetByUKDamageCostId(tblDamageCost obj)
        {
            Hashtable param = new Hashtable();
            param.Add("damagecostid", obj.DamageCostId);
            DataTable dTable = tblDamageCostProvider.GetRecord(param);
            tblDamageCostCollection objs = tblDamageCostController.BindObject(dTable);
            if (objs.Count > 0)
            {
                return objs[0];
            }//end of if Part
            else
            {
                return null;
            }
        }

        public static DataTable GetDataTableByUKDamageCostId(tblDamageCost obj)
        {
            Hashtable param = new Hashtable();
            param.Add("damagecostid", obj.DamageCostId);
            DataTable dTable = tblDamageCostProvider.GetRecord(param);
            return dTable;
        }//end of method
        #region ByOtherColumns:
        /// <summary>
        /// The int overload of the same damagecostid lookup; it matches GetByPk except for the key
        /// type boxed into the Hashtable.
        /// </summary>
        public static tblDamageCost GetByUKDamageCostId(int pDamageCostId)
        {
            Hashtable param = new Hashtable();
            param.Add("damagecostid", pDamageCostId);
            DataTable dTable = tblDamageCostProvider.GetRecord(param);
            tblDamageCostCollection objs = tblDamageCostController.BindObject(dTable);
            if (objs.Count > 0)
            {
                return objs[0];
            }//end of if Part
            else
            {
                return null;
            }
        }

        /// <summary>
        /// Builds the SQL text directly instead of going through the provider. A null argument
        /// becomes an empty string and each single quote is doubled, so a'b is sent as 'a''b'. Only
        /// the first matching row is returned, or null.
        /// </summary>
        public static tblDamageCost GetByAssosiacId(string pAssosiacId)
        {
            #region Query:
            string Sql = "";
            Sql = "SELECT * FROM   tblDamageCost WHERE AssosiacId='" + (pAssosiacId ?? "").Replace("'", "''") + "'";
            #endregion
            DataTable dTable = DatabaseConnection.ExecuteQuery(Sql);
            tblDamageCostCollection collections = tblDamageCostController.BindObject(dTable);
            if (collections.Count > 0)
            {
                return collections[0];
            }
            return null;

        }
        #endregion


        #endregion
        #region Get Data Methods by Other Columns:

        public static DataTable GetDataTableByUKDamageCostId(int pDamageCostId)
        {
            Hashtable param = new Hashtable();
            param.Add("damagecostid", pDamageCostId);
            DataTable dTable = tblDamageCostProvider.GetRecord(param);
            return dTable;
        }//end of method

        #endregion

        #region Insert Methods:

        /// <summary>
        /// pDamageCostId starts at 0 and is filled through ref by the provider. The object's
        /// DamageCostId is overwritten with it whatever err says, so check err.Success before
        /// trusting the id.
        /// </summary>
        public static Errors Insert(tblDamageCost obj)
        {
            int pDamageCostId = 0;
            Errors err = tblDamageCostProvider.Insert(obj, "DamageCostId", ref pDamageCostId);
            obj.DamageCostId = pDamageCostId;
            return err;
        }

        /// <summary>
        /// Builds a fresh object from the four values and inserts it. Unlike Insert(obj), no
        /// generated id is read back, and the caller holds no object that could receive one.
        /// </summary>
        public static Errors Insert(string pDescription, decimal pMaterialCost, decimal pLaborCost, Guid pAssosiacId)
        {
            tblDamageCost obj = new tblDamageCost();
            obj.Description = pDescription;
            obj.MaterialCost = pMaterialCost;
            obj.LaborCost = pLaborCost;
            obj.AssosiacId = pAssosiacId;
            return tblDamageCostProvider.Insert(obj);
        }

        #endregion

        #region Update Methods:

        public static Errors Update(tblDamageCost obj)
        {
            return tblDamageCostProvider.Update(obj);
        }

        /// <summary>
        /// Rebuilds an object from the arguments and hands it to the provider's Update, so every
        /// property of the object sent comes from these arguments rather than from a loaded record.
        /// </summary>
        public static Errors Update(int pDamageCostId, string pDescription, decimal pMaterialCost, decimal pLaborCost, Guid pAssosiacId)
        {
            tblDamageCost obj = new tblDamageCost();
            obj.DamageCostId = pDamageCostId;
            obj.Description = pDescription;
            obj.MaterialCost = pMaterialCost;
            obj.LaborCost = pLaborCost;
            obj.AssosiacId = pAssosiacId;
            return tblDamageCostProvider.Update(obj);
        }

        #endregion

        #region Delete Methods:

        public static Errors Delete(tblDamageCost obj)
        {

            return tblDamageCostProvider.Delete(obj);
        }

        #endregion

        #region Get Data Methods From dbo View:

        /// <summary>
        /// Calls GetRecord with an empty Hashtable, so this method supplies no column filter, and
        /// binds whatever table comes back.
        /// </summary>
        public static tblDamageCostCollection GetAll()
        {
            DataTable dTable = tblDamageCostProvider.GetRecord(new Hashtable());

            return tblDamageCostController.BindObject(dTable);
        }

        #endregion

    }//end of class

}//end of namespace
