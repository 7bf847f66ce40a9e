/*
 * Gives static insert, update, delete and read calls for the tblExcessiveMarginCost table by
 * passing Hashtables of column name and value to DatabaseConnection. Every write copies the item's
 * properties into lowercase column keys. It reports the outcome in a CysaTro.Common.Errors object
 * instead of throwing. GetRecord differs: it lets database exceptions reach the caller. No state
 * is held between calls, so they can run in any order.
 */
using System;
using System.Collections;
using System.Data;
using CysaTro.Database;
namespace CysaTro.DALSync
{
    public class tblExcessiveMarginCostProvider
    {
        #region Data Access

        /// <summary>
        /// The table name includes its square brackets and goes unchanged as the first argument to
        /// every DatabaseConnection call.
        /// </summary>
        private  const string TABLENAME = "[tblExcessiveMarginCost]";

        /// <summary>
        /// An instance property, unlike every other member, so it needs a provider object and
        /// builds a new field object on each get.
        /// </summary>
        public Fields.tblExcessiveMarginCostField Fields
        {
            get {return new Fields.tblExcessiveMarginCostField(); }
        }

        /// <summary>
        /// Deletes by the item's ID alone, under the column key "id".
        /// </summary>
        public static CysaTro.Common.Errors Delete(CysaTro.BLL.tblExcessiveMarginCost Item)
        {
            CysaTro.Common.Errors err = new CysaTro.Common.Errors();

            int ret=0;
            try
            {
                Hashtable Param = new Hashtable();
                Param.Add("id", Item.ID);
                ret = DatabaseConnection.ExecuteDeleteQuery(TABLENAME, Param);
                
                err.Success= true;
                // Holds the count returned by ExecuteDeleteQuery, so 0 means the call succeeded
                // but matched no row.
                err.AffectedRows =  ret;
            }
            catch (Exception ex)
            {
                // Message keeps the outer exception's text, but Exception gets only its
                // InnerException, which is null when there is none. AffectedRows is set to -1 so
                // that a failure differs from a delete that matched 0 rows.
                err.Message = ex.Message;
                err.Exception = ex.InnerException;
                err.AffectedRows = -1;
                err.Success = false;
            }

            return err;
        }


        /// <summary>
        /// The caller's keys are passed straight through as the delete condition, so they must be
        /// column names of this table.
        /// </summary>
        public static CysaTro.Common.Errors Delete(Hashtable Param)
        {
            CysaTro.Common.Errors err = new CysaTro.Common.Errors();

            int ret = 0;
            try
            {
                ret = DatabaseConnection.ExecuteDeleteQuery(TABLENAME, Param);

                err.Success = true;
                err.AffectedRows = ret;
            }
            catch (Exception ex)
            {
                err.Message = ex.Message;
                err.Exception = ex.InnerException;
                err.AffectedRows = -1;
                err.Success = false;
            }

            return err;
        }


        public static DataTable GetRecord(Hashtable Param)
        {
            DataTable dt = new DataTable();
            try
            {
                dt = DatabaseConnection.ExecuteQuery(TABLENAME, Param);
            }
            catch (Exception)
            {
                // Rethrows the exception unchanged, so a failed read reaches the caller instead of
                // becoming an Errors result as the writes do.
                throw;
            }
            return dt;
        }


        /// <summary>
        /// Sends the four value columns and no id. AffectedRows is left unset on both success and
        /// failure.
        /// </summary>
        public static CysaTro.Common.Errors  Insert(CysaTro.BLL.tblExcessiveMarginCost Item )
        {
            CysaTro.Common.Errors err = new CysaTro.Common.Errors();
            try
            {
                Hashtable Param = new Hashtable();
                Param.Add("description", Item.Description);
                Param.Add("materialcost", Item.MaterialCost);
                Param.Add("laborcost", Item.LaborCost);
                Param.Add("assosiacid", Item.AssosiacId);
                DatabaseConnection.ExecuteInsertQuery(TABLENAME, Param);
                err.Success = true;
            }
            catch (Exception ex)
            {
                err.Message = ex.Message;
                err.Exception = ex.InnerException;
                err.Success = false;
            }

            return err;
        }

        /// <summary>
        /// Adds IdColumn and pID to the same insert, passing pID by ref so the database helper can
        /// write a value back into the caller's variable.
        /// </summary>
        public static CysaTro.Common.Errors Insert(CysaTro.BLL.tblExcessiveMarginCost Item ,string IdColumn, ref int pID)
        {
            CysaTro.Common.Errors err = new CysaTro.Common.Errors();
            try
            {
                Hashtable Param = new Hashtable();
                Param.Add("description", Item.Description);
                Param.Add("materialcost", Item.MaterialCost);
                Param.Add("laborcost", Item.LaborCost);
                Param.Add("assosiacid", Item.AssosiacId);
                DatabaseConnection.ExecuteInsertQuery(TABLENAME, Param, IdColumn, ref pID);
                err.Success = true;
            }
            catch (Exception ex)
            {
                err.Message = ex.Message;
                err.Exception = ex.InnerException;
                err.Success = false;
            }

            return err;
        }



        /// <summary>
        /// Column values and the key go in separate Hashtables: "id" is only in PrimayKeyParam, so
        /// it picks the row and is never changed. All four value columns are written each time,
        /// including null ones.
        /// </summary>
        public static CysaTro.Common.Errors Update(CysaTro.BLL.tblExcessiveMarginCost Item)
        {
            CysaTro.Common.Errors err = new CysaTro.Common.Errors();
            try
            {
                Hashtable Param = new Hashtable();
                Hashtable PrimayKeyParam = new Hashtable();
                Param.Add("description", Item.Description);
                Param.Add("materialcost", Item.MaterialCost);
                Param.Add("laborcost", Item.LaborCost);
                Param.Add("assosiacid", Item.AssosiacId);
                PrimayKeyParam.Add("id", Item.ID);
                DatabaseConnection.ExecuteUpdateQuery(TABLENAME, Param, PrimayKeyParam);
                err.Success = true;
            }
            catch (Exception ex)
            {
                err.Message = ex.Message;
                err.Exception = ex.InnerException;
                err.Success = false;
            }

            return err;
        }

        #endregion
    }
}
