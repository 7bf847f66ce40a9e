/*
 * Reads and writes tblDoorDamageCost rows by turning each tblDoorDamageCost item into a Hashtable
 * keyed by lowercase column names and sending it with TABLENAME to
 * CysaTro.Database.DatabaseConnection. The item-based Delete and Update find the row through its
 * ID under "id", while both Insert overloads leave ID out. GetRecord rethrows its errors. Every
 * other method returns a CysaTro.Common.Errors with Success set and the exception text captured.
 */
using System.Data;
using System.Data.SqlServerCe;
using System.Collections;

namespace CysaTro.DALSync
{
    public class tblDoorDamageCostProvider
    {
        /// <summary>
        /// Square-bracketed table name used by every method; it is the only state the class holds.
        /// </summary>
        private const string TABLENAME = "[tblDoorDamageCost]";

        /// <summary>
        /// Returns a fresh tblDoorDamageCostField each time. Every other member is static and needs
        /// no instance.
        /// </summary>
        public CysaTro.DALSync.Fields.tblDoorDamageCostField Fields
        {
            get { return new CysaTro.DALSync.Fields.tblDoorDamageCostField(); }
        }

        /// <summary>
        /// Item.ID, read with a capital ID, is stored under the lowercase key "id". Example: ID 12
        /// gives {"id": 12}. A return of 0 still counts as Success with AffectedRows 0, because
        /// only an exception marks a failure.
        /// </summary>
        public static CysaTro.Common.Errors Delete(CysaTro.BLL.tblDoorDamageCost Item)
        {
            CysaTro.Common.Errors __results = new CysaTro.Common.Errors();
            int __rows = 0;
            try
            {
                Hashtable param = new Hashtable();

                param.Add("id", Item.ID);

                __rows = CysaTro.Database.DatabaseConnection.ExecuteDeleteQuery(TABLENAME, param);

                __results.Success = true;
                __results.AffectedRows = __rows;
            }
            catch (System.Exception ex)
            {
                __results.Message = ex.Message;
                __results.Exception = ex.InnerException;
                // -1 separates a thrown error from a delete that affected nothing.
                __results.AffectedRows = -1;
                __results.Success = false;
            }
            return __results;
        }

        /// <summary>
        /// For deletes by other criteria. The caller's Hashtable goes to ExecuteDeleteQuery as it
        /// is, and the result is handled the same way as in the item overload.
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
        /// Exceptions are not captured here: the catch rethrows with the original stack. The
        /// DataTable returned is the one ExecuteQuery produced.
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
        /// Sends four values: description, materialcost, laborcost and assosiacid. No affected-row
        /// count is recorded.
        /// </summary>
        public static CysaTro.Common.Errors Insert(CysaTro.BLL.tblDoorDamageCost Item)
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
        /// Adds IdColumn and the by-reference pID to the call, so a value ExecuteInsertQuery
        /// assigns to pID reaches the caller. After a caught error, pID holds whatever it had when
        /// the exception was thrown.
        /// </summary>
        public static CysaTro.Common.Errors Insert(CysaTro.BLL.tblDoorDamageCost Item,
                string IdColumn, ref int pID)
        {
            CysaTro.Common.Errors __results = new CysaTro.Common.Errors();
            try
            {
                Hashtable param = new Hashtable();

                param.Add("description", Item.Description);
                param.Add("materialcost", Item.MaterialCost);
                param.Add("laborcost", Item.LaborCost);
                param.Add("assosiacid", Item.AssosiacId);

                CysaTro.Database.DatabaseConnection.ExecuteInsertQuery(TABLENAME, param, IdColumn, ref pID);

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
        /// Example: an item with ID 12 sends param with the four text and cost values and paramId
        /// {"id": 12}. The key travels only in paramId, separate from the values.
        /// </summary>
        public static CysaTro.Common.Errors Update(CysaTro.BLL.tblDoorDamageCost Item)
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
                paramId.Add("id", Item.ID);

                CysaTro.Database.DatabaseConnection.ExecuteUpdateQuery(TABLENAME, param, paramId);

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
    }
}
