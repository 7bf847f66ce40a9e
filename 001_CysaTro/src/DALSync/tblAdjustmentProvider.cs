/*
 * Stores and reads tblAdjustment rows by turning each item into a Hashtable of lowercase column
 * names and values, then passing it with TABLENAME to CysaTro.Database.DatabaseConnection. Every
 * method is static and the only shared state is that constant, so no setup or call order is
 * needed. Delete, Insert and Update catch every exception and report it in a CysaTro.Common.Errors
 * result instead of throwing. GetRecord lets exceptions through to the caller.
 */
using System.Data;
using System.Data.SqlServerCe;
using System.Collections;

namespace CysaTro.DALSync
{
    public class tblAdjustmentProvider
    {
        /// <summary>
        /// The name is in square brackets, the way SQL Server quotes an identifier, and each method
        /// passes it unchanged as the first argument.
        /// </summary>
        private const string TABLENAME = "[tblAdjustment]";

        /// <summary>
        /// This is the one instance member; it builds a new tblAdjustmentField on every read.
        /// </summary>
        public CysaTro.DALSync.Fields.tblAdjustmentField Fields
        {
            get { return new CysaTro.DALSync.Fields.tblAdjustmentField(); }
        }

        /// <summary>
        /// Deletes by key alone, with Item.id stored under "id". Example: id 7 gives {"id": 7}, and
        /// a call that returns 1 yields Success true and AffectedRows 1. A null Item fails inside
        /// the try and comes back as a failed result.
        /// </summary>
        public static CysaTro.Common.Errors Delete(CysaTro.BLL.tblAdjustment Item)
        {
            CysaTro.Common.Errors __results = new CysaTro.Common.Errors();
            int __rows = 0;
            try
            {
                Hashtable param = new Hashtable();

                param.Add("id", Item.id);

                __rows = CysaTro.Database.DatabaseConnection.ExecuteDeleteQuery(TABLENAME, param);

                __results.Success = true;
                __results.AffectedRows = __rows;
            }
            catch (System.Exception ex)
            {
                __results.Message = ex.Message;
                // Only the inner exception is kept, and it is null when ex wraps none, so Message
                // is the field to read first.
                __results.Exception = ex.InnerException;
                // -1 marks a failure, so it cannot be mistaken for a call that returned 0.
                __results.AffectedRows = -1;
                __results.Success = false;
            }
            return __results;
        }

        /// <summary>
        /// Passes the caller's Hashtable on untouched. The item overload shows the expected form:
        /// column name as the key, as in "id".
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
        /// The catch only rethrows, so errors reach the caller. The empty DataTable created first
        /// is replaced by whatever ExecuteQuery returns.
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
        /// Sends description, cost and assosiacid but not id. AffectedRows is not set on either
        /// path.
        /// </summary>
        public static CysaTro.Common.Errors Insert(CysaTro.BLL.tblAdjustment Item)
        {
            CysaTro.Common.Errors __results = new CysaTro.Common.Errors();
            try
            {
                Hashtable param = new Hashtable();

                param.Add("description", Item.Description);
                param.Add("cost", Item.Cost);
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
        /// pid goes by reference to ExecuteInsertQuery along with IdColumn, so any value written to
        /// it there reaches the caller. Read it only after Success is true.
        /// </summary>
        public static CysaTro.Common.Errors Insert(CysaTro.BLL.tblAdjustment Item,
                string IdColumn, ref int pid)
        {
            CysaTro.Common.Errors __results = new CysaTro.Common.Errors();
            try
            {
                Hashtable param = new Hashtable();

                param.Add("description", Item.Description);
                param.Add("cost", Item.Cost);
                param.Add("assosiacid", Item.AssosiacId);

                CysaTro.Database.DatabaseConnection.ExecuteInsertQuery(TABLENAME, param, IdColumn, ref pid);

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

        public static CysaTro.Common.Errors Update(CysaTro.BLL.tblAdjustment Item)
        {
            CysaTro.Common.Errors __results = new CysaTro.Common.Errors();
            try
            {
                Hashtable param = new Hashtable();
                // paramId holds only the key and is kept apart from param's three written values,
                // so the two reach ExecuteUpdateQuery as separate arguments.
                Hashtable paramId = new Hashtable();

                param.Add("description", Item.Description);
                param.Add("cost", Item.Cost);
                param.Add("assosiacid", Item.AssosiacId);
                paramId.Add("id", Item.id);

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
