/*
 * Gives static insert, update, delete and read calls for the tblFrameExtension table, built the
 * same way as tblExcessiveMarginCostProvider. Each write turns the item's description, material
 * cost, labor cost and AssosiacId into a Hashtable with lowercase column keys for
 * DatabaseConnection. Writes catch exceptions and return an Errors object, while GetRecord
 * rethrows them. The item's key is read from its lowercase id property.
 */
using System;
using System.Data;
using CysaTro.Common;
using System.Collections;
using CysaTro.Database;
namespace CysaTro.DALSync
{
    public class tblFrameExtensionProvider
    {
        #region Data Access

        /// <summary>
        /// The bracketed name is passed as-is to every DatabaseConnection call in this class.
        /// </summary>
        private const string TABLENAME = "[tblFrameExtension]";

        /// <summary>
        /// Instance-only and returns a new field object on each access.
        /// </summary>
        public Fields.tblFrameExtensionField Fields
        {
            get { return new Fields.tblFrameExtensionField(); }
        }

        /// <summary>
        /// Only Item.id is used; the other properties of the item do not affect which rows are
        /// deleted.
        /// </summary>
        public static Errors Delete(CysaTro.BLL.tblFrameExtension Item)
        {
            Errors err = new Errors();
            int ret = 0;
            try
            {
                Hashtable Param = new Hashtable();
                Param.Add("id", Item.id);
                ret = DatabaseConnection.ExecuteDeleteQuery(TABLENAME, Param);

                err.Success = true;
                // The row count from ExecuteDeleteQuery, so a success can still report 0 rows
                // removed.
                err.AffectedRows = ret;
            }
            catch (Exception ex)
            {
                // Exception holds only the inner exception, which is null if ex has none; -1 rows
                // marks the failure.
                err.Message = ex.Message;
                err.Exception = ex.InnerException;
                err.AffectedRows = -1;
                err.Success = false;
            }

            return err;
        }


        /// <summary>
        /// Each key/value pair in Param becomes part of the delete condition; the keys must match
        /// this table's column names.
        /// </summary>
        public static Errors Delete(Hashtable Param)
        {
            Errors err = new Errors();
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
                // Exceptions from the query propagate to the caller, so callers of GetRecord need
                // their own try/catch.
                throw;
            }
            return dt;
        }


        /// <summary>
        /// The id is left out of the column list. On success only Success is set; AffectedRows is
        /// not filled in.
        /// </summary>
        public static CysaTro.Common.Errors Insert(CysaTro.BLL.tblFrameExtension Item)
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
        /// pid is passed by ref together with IdColumn to the insert helper, which can write a
        /// value back into it. On failure pid may be left as it was.
        /// </summary>
        public static CysaTro.Common.Errors Insert(CysaTro.BLL.tblFrameExtension Item, string IdColumn, ref int pid)
        {
            CysaTro.Common.Errors err = new CysaTro.Common.Errors();
            try
            {
                Hashtable Param = new Hashtable();
                Param.Add("description", Item.Description);
                Param.Add("materialcost", Item.MaterialCost);
                Param.Add("laborcost", Item.LaborCost);
                Param.Add("assosiacid", Item.AssosiacId);
                DatabaseConnection.ExecuteInsertQuery(TABLENAME, Param, IdColumn, ref pid);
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
        /// Writes all four value columns to the row whose id equals Item.id; the id goes only in
        /// PrimayKeyParam, so it is never rewritten.
        /// </summary>
        public static CysaTro.Common.Errors Update(CysaTro.BLL.tblFrameExtension Item)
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
                PrimayKeyParam.Add("id", Item.id);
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
