/*
 * Persists tblProtection items by mapping seven properties to lowercase column keys in a Hashtable
 * and passing it with TABLENAME to CysaTro.Database.DatabaseConnection. The row key is
 * "protectionid", taken from ProtectionId, and it appears only in the delete and update criteria.
 * Both Insert overloads and Update each build the same seven-entry table, so a new column has to
 * be added to all three together. Write errors come back in CysaTro.Common.Errors, while GetRecord
 * rethrows.
 */
using System.Data;
using System.Data.SqlServerCe;
using System.Collections;

namespace CysaTro.DALSync
{
    public class tblProtectionProvider
    {
        /// <summary>
        /// Bracketed table name, used by every call.
        /// </summary>
        private const string TABLENAME = "[tblProtection]";

        /// <summary>
        /// Returns a fresh tblProtectionField on each read; it is the only instance member.
        /// </summary>
        public CysaTro.DALSync.Fields.tblProtectionField Fields
        {
            get { return new CysaTro.DALSync.Fields.tblProtectionField(); }
        }

        /// <summary>
        /// Example: ProtectionId 9 gives {"protectionid": 9}, and the returned count becomes
        /// AffectedRows. Any exception, including one from a null Item, becomes Success false with
        /// -1.
        /// </summary>
        public static CysaTro.Common.Errors Delete(CysaTro.BLL.tblProtection Item)
        {
            CysaTro.Common.Errors __results = new CysaTro.Common.Errors();
            int __rows = 0;
            try
            {
                Hashtable param = new Hashtable();

                param.Add("protectionid", Item.ProtectionId);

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
        /// Param is sent on untouched, so its entries are the only criteria this overload supplies.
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
        /// The catch is a bare rethrow: exceptions reach the caller with their original stack
        /// trace.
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
        /// The keys for proItem, proFinishes, proCompl, proMaterial and proLabor are their property
        /// names in lowercase, e.g. proFinishes becomes "profinishes".
        /// </summary>
        public static CysaTro.Common.Errors Insert(CysaTro.BLL.tblProtection Item)
        {
            CysaTro.Common.Errors __results = new CysaTro.Common.Errors();
            try
            {
                Hashtable param = new Hashtable();

                param.Add("facilityid", Item.FacilityId);
                param.Add("proitem", Item.proItem);
                param.Add("profinishes", Item.proFinishes);
                param.Add("procompl", Item.proCompl);
                param.Add("promaterial", Item.proMaterial);
                param.Add("prolabor", Item.proLabor);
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
        /// IdColumn and the ref pProtectionId go to ExecuteInsertQuery, so a value written into
        /// pProtectionId there is visible to the caller after the return.
        /// </summary>
        public static CysaTro.Common.Errors Insert(CysaTro.BLL.tblProtection Item,
                string IdColumn, ref int pProtectionId)
        {
            CysaTro.Common.Errors __results = new CysaTro.Common.Errors();
            try
            {
                Hashtable param = new Hashtable();

                param.Add("facilityid", Item.FacilityId);
                param.Add("proitem", Item.proItem);
                param.Add("profinishes", Item.proFinishes);
                param.Add("procompl", Item.proCompl);
                param.Add("promaterial", Item.proMaterial);
                param.Add("prolabor", Item.proLabor);
                param.Add("assosiacid", Item.AssosiacId);

                CysaTro.Database.DatabaseConnection.ExecuteInsertQuery(TABLENAME, param, IdColumn, ref pProtectionId);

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
        /// param gets all seven values and paramId gets only the key, so the key itself is never
        /// among the written values.
        /// </summary>
        public static CysaTro.Common.Errors Update(CysaTro.BLL.tblProtection Item)
        {
            CysaTro.Common.Errors __results = new CysaTro.Common.Errors();
            try
            {
                Hashtable param = new Hashtable();
                Hashtable paramId = new Hashtable();

                param.Add("facilityid", Item.FacilityId);
                param.Add("proitem", Item.proItem);
                param.Add("profinishes", Item.proFinishes);
                param.Add("procompl", Item.proCompl);
                param.Add("promaterial", Item.proMaterial);
                param.Add("prolabor", Item.proLabor);
                param.Add("assosiacid", Item.AssosiacId);
                paramId.Add("protectionid", Item.ProtectionId);

                CysaTro.Database.DatabaseConnection.ExecuteUpdateQuery(TABLENAME, param, paramId);

                __results.Success = true;
            }
            catch (System.Exception ex)
            {
                // Message holds ex's own text. Exception holds only ex's inner exception, which
                // may be null.
                __results.Message = ex.Message;
                __results.Exception = ex.InnerException;
                __results.Success = false;
            }
            return __results;
        }
    }
}
