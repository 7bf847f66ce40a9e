/*
 * Persists tblDoorLabel items, which carry only a description and assosiacid beside their id,
 * through CysaTro.Database.DatabaseConnection, using Hashtables of lowercase column names. Deletes
 * and updates find the row by "id", while inserts leave it out. The write operations return a
 * CysaTro.Common.Errors instead of throwing. GetRecord is the one method whose errors reach the
 * caller.
 */
using System.Data;
using System.Data.SqlServerCe;
using System.Collections;

namespace CysaTro.DALSync
{
    public class tblDoorLabelProvider
    {
        /// <summary>
        /// Bracketed table name, passed as the first argument of every database call.
        /// </summary>
        private const string TABLENAME = "[tblDoorLabel]";

        /// <summary>
        /// Builds a new tblDoorLabelField on every read; it is the only member that needs an
        /// instance.
        /// </summary>
        public CysaTro.DALSync.Fields.tblDoorLabelField Fields
        {
            get { return new CysaTro.DALSync.Fields.tblDoorLabelField(); }
        }

        /// <summary>
        /// The key is read from lowercase Item.id. A null Item throws inside the try and is
        /// returned as Success false with AffectedRows -1.
        /// </summary>
        public static CysaTro.Common.Errors Delete(CysaTro.BLL.tblDoorLabel Item)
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
                // Message comes from ex itself. Exception keeps only ex.InnerException, which is
                // null if ex has none.
                __results.Message = ex.Message;
                __results.Exception = ex.InnerException;
                __results.AffectedRows = -1;
                __results.Success = false;
            }
            return __results;
        }

        /// <summary>
        /// A general delete: whatever keys the caller placed in Param are forwarded as given.
        /// Success and AffectedRows are filled in as in the item overload.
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
        /// Returns the DataTable from ExecuteQuery. The catch only rethrows, so callers handle
        /// failures themselves.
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
        /// Sends two values, description and assosiacid. Success alone reports the outcome, since
        /// AffectedRows is not set.
        /// </summary>
        public static CysaTro.Common.Errors Insert(CysaTro.BLL.tblDoorLabel Item)
        {
            CysaTro.Common.Errors __results = new CysaTro.Common.Errors();
            try
            {
                Hashtable param = new Hashtable();

                param.Add("description", Item.Description);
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
        /// pid is passed by reference with IdColumn, so ExecuteInsertQuery can hand a value back
        /// through it. Rely on that value only when Success is true.
        /// </summary>
        public static CysaTro.Common.Errors Insert(CysaTro.BLL.tblDoorLabel Item,
                string IdColumn, ref int pid)
        {
            CysaTro.Common.Errors __results = new CysaTro.Common.Errors();
            try
            {
                Hashtable param = new Hashtable();

                param.Add("description", Item.Description);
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

        /// <summary>
        /// Example: id 5 with a new description gives param {description, assosiacid} and paramId
        /// {"id": 5}.
        /// </summary>
        public static CysaTro.Common.Errors Update(CysaTro.BLL.tblDoorLabel Item)
        {
            CysaTro.Common.Errors __results = new CysaTro.Common.Errors();
            try
            {
                Hashtable param = new Hashtable();
                Hashtable paramId = new Hashtable();

                param.Add("description", Item.Description);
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
