/*
 * Persists tblExcessiveCost items to the tblExcessiveCost table. Each item becomes a Hashtable
 * whose keys match the tblExcessiveCostField constants, and that table is sent with TABLENAME to
 * CysaTro.Database.DatabaseConnection. The row key here is "excessivecostid" rather than "id", so
 * hand-built criteria should follow the item overloads. Delete, Insert and Update report errors
 * through CysaTro.Common.Errors, whereas GetRecord rethrows.
 */
using System.Data;
using System.Data.SqlServerCe;
using System.Collections;

namespace CysaTro.DALSync
{
    public class tblExcessiveCostProvider
    {
        /// <summary>
        /// Bracketed table name, fixed for every call this class makes.
        /// </summary>
        private const string TABLENAME = "[tblExcessiveCost]";

        /// <summary>
        /// Creates a new tblExcessiveCostField on each read; its constants spell the same keys used
        /// below.
        /// </summary>
        public CysaTro.DALSync.Fields.tblExcessiveCostField Fields
        {
            get { return new CysaTro.DALSync.Fields.tblExcessiveCostField(); }
        }

        /// <summary>
        /// Matches on Item.ExcessiveCostID under "excessivecostid". Example: ID 40 gives
        /// {"excessivecostid": 40}. A thrown error returns Success false and AffectedRows -1, with
        /// the exception text in Message.
        /// </summary>
        public static CysaTro.Common.Errors Delete(CysaTro.BLL.tblExcessiveCost Item)
        {
            CysaTro.Common.Errors __results = new CysaTro.Common.Errors();
            int __rows = 0;
            try
            {
                Hashtable param = new Hashtable();

                param.Add("excessivecostid", Item.ExcessiveCostID);

                __rows = CysaTro.Database.DatabaseConnection.ExecuteDeleteQuery(TABLENAME, param);

                __results.Success = true;
                __results.AffectedRows = __rows;
            }
            catch (System.Exception ex)
            {
                __results.Message = ex.Message;
                __results.Exception = ex.InnerException;
                __results.AffectedRows = -1;
                __results.Success = false;
            }
            return __results;
        }

        /// <summary>
        /// Forwards Param unchanged. Hashtable keys compare case-sensitively by default, so
        /// "ExcessiveCostId" and "excessivecostid" count as different keys here.
        /// </summary>
        public static CysaTro.Common.Errors Delete(Hashtable Param)
        {
            CysaTro.Common.Errors __results = new CysaTro.Common.Errors();
            int __rows = 0;
            try
            {
                __rows = CysaTro.Database.DatabaseConnection.ExecuteDeleteQuery(TABLENAME, Param);

                __results.Success = true;
                __results.AffectedRows = __rows;
            }
            catch (System.Exception ex)
            {
                __results.Message = ex.Message;
                __results.Exception = ex.InnerException;
                __results.AffectedRows = -1;
                __results.Success = false;
            }
            return __results;
        }

        /// <summary>
        /// Only the read path rethrows. The initial empty DataTable is discarded once ExecuteQuery
        /// returns.
        /// </summary>
        public static DataTable GetRecord(Hashtable Param)
        {
            DataTable dt = new DataTable();
            try
            {
                dt = CysaTro.Database.DatabaseConnection.ExecuteQuery(TABLENAME, Param);
            }
            catch (System.Exception) { throw; }
            return dt;
        }

        /// <summary>
        /// Inserts description, materialcost, laborcost and assosiacid; excessivecostid is not
        /// sent.
        /// </summary>
        public static CysaTro.Common.Errors Insert(CysaTro.BLL.tblExcessiveCost Item)
        {
            CysaTro.Common.Errors __results = new CysaTro.Common.Errors();
            try
            {
                Hashtable param = new Hashtable();

                param.Add("description", Item.Description);
                param.Add("materialcost", Item.MaterialCost);
                param.Add("laborcost", Item.LaborCost);
                param.Add("assosiacid", Item.AssosiacId);

                CysaTro.Database.DatabaseConnection.ExecuteInsertQuery(TABLENAME, param);

                __results.Success = true;
            }
            catch (System.Exception ex)
            {
                __results.Message = ex.Message;
                __results.Exception = ex.InnerException;
                __results.Success = false;
            }
            return __results;
        }

        /// <summary>
        /// pExcessiveCostID goes by reference to ExecuteInsertQuery together with IdColumn, so any
        /// key value written there becomes the caller's. On failure the Errors result says so, and
        /// the variable should not be relied on.
        /// </summary>
        public static CysaTro.Common.Errors Insert(CysaTro.BLL.tblExcessiveCost Item,
                string IdColumn, ref int pExcessiveCostID)
        {
            CysaTro.Common.Errors __results = new CysaTro.Common.Errors();
            try
            {
                Hashtable param = new Hashtable();

                param.Add("description", Item.Description);
                param.Add("materialcost", Item.MaterialCost);
                param.Add("laborcost", Item.LaborCost);
                param.Add("assosiacid", Item.AssosiacId);

                CysaTro.Database.DatabaseConnection.ExecuteInsertQuery(TABLENAME, param, IdColumn, ref pExcessiveCostID);

                __results.Success = true;
            }
            catch (System.Exception ex)
            {
                __results.Message = ex.Message;
                __results.Exception = ex.InnerException;
                __results.Success = false;
            }
            return __results;
        }

        /// <summary>
        /// Writes the same four values as Insert and keeps the key apart in paramId. Example:
        /// ExcessiveCostID 40 gives paramId {"excessivecostid": 40}.
        /// </summary>
        public static CysaTro.Common.Errors Update(CysaTro.BLL.tblExcessiveCost Item)
        {
            CysaTro.Common.Errors __results = new CysaTro.Common.Errors();
            try
            {
                Hashtable param = new Hashtable();
                Hashtable paramId = new Hashtable();

                param.Add("description", Item.Description);
                param.Add("materialcost", Item.MaterialCost);
                param.Add("laborcost", Item.LaborCost);
                param.Add("assosiacid", Item.AssosiacId);
                paramId.Add("excessivecostid", Item.ExcessiveCostID);

                CysaTro.Database.DatabaseConnection.ExecuteUpdateQuery(TABLENAME, param, paramId);

                __results.Success = true;
            }
            catch (System.Exception ex)
            {
                __results.Message = ex.Message;
                __results.Exception = ex.InnerException;
                // Update sets no AffectedRows, so Success and Message are the whole report.
                __results.Success = false;
            }
            return __results;
        }
    }
}
