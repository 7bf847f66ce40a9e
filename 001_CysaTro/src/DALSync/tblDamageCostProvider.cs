/*
 * Runs delete, select, insert and update statements for the tblDamageCost table through
 * DatabaseConnection, using Hashtables of column name to value. Writes catch every exception and
 * report the outcome in an Errors object, while GetRecord lets exceptions reach the caller.
 * Inserts and updates always send the same four columns: description, material cost, labor cost
 * and AssosiacId. The key column appears only as a delete or update condition, or as the ref
 * output of an insert.
 */
using System;
using System.Collections;
using System.Data;
using CysaTro.BLL;
using CysaTro.DALSync.Fields;
using CysaTro.DALSync;
using CysaTro.Common;
using CysaTro.Database;

namespace CysaTro.DALSync
{
    public class tblDamageCostProvider
    {
        private const string TABLENAME = "[tblDamageCost]";
        /// <summary>
        /// Returns a new field-constants instance on every access; the instance holds no state.
        /// </summary>
        public tblDamageCostField Fields
        {
            get { return new tblDamageCostField(); }
        }
        #region Methods :

        #region Delete Methods :
        /// <summary>
        /// Deletes by DamageCostId alone, and AffectedRows reports how many rows the delete
        /// reported. If nothing matched, the call can still succeed with a count of 0.
        /// </summary>
        public static Errors Delete(tblDamageCost Item)
        {
            Errors er = new Errors();
            int result = 0;
            try
            {
                Hashtable Param = new Hashtable();
                Param.Add(tblDamageCostField.DAMAGECOSTID, Item.DamageCostId);
                result = DatabaseConnection.ExecuteDeleteQuery(TABLENAME, Param);
                er.Success = true;
                er.AffectedRows = result;                
            }
            catch (Exception ex)
            {
                // Manage The Exception
                er.Message = ex.Message;
                // Stores the inner exception, not ex itself, so Exception can be null when only
                // Message holds the details.
                er.Exception = ex.InnerException;
                // -1 marks failure, so callers can tell it apart from a successful delete of 0
                // rows.
                er.AffectedRows = -1;
                er.Success = false;
            }
            return er;
        }
        /// <summary>
        /// Param is passed through as the condition, so its keys must be column names of this
        /// table.
        /// </summary>
        public static Errors Delete(Hashtable Param)
        {
            Errors er = new Errors();
            int result = 0;
            try
            {
                result = DatabaseConnection.ExecuteDeleteQuery(TABLENAME, Param);
                er.Success = true;
                er.AffectedRows = result;                
            }
            catch (Exception ex)
            {
                // Manage The Exception
                er.Message = ex.Message;
                er.Exception = ex.InnerException;
                er.AffectedRows = -1;
                er.Success = false;
            }
            return er;
        }
        #endregion

        #region Select Methods :
        /// <summary>
        /// A failed query throws, so it is not mistaken for a query with no results.
        /// </summary>
        public static DataTable GetRecord(Hashtable Param)
        {
            DataTable dt = new DataTable();
            try
            {
                dt = DatabaseConnection.ExecuteQuery(TABLENAME, Param);
            }
            catch (Exception)
            {
                throw;
            }
            return dt;
        }
        #endregion

        #region Insert Methods :
        /// <summary>
        /// The key column is not written, and AffectedRows is never set by either insert.
        /// </summary>
        public static Errors Insert(tblDamageCost Item)
        {

            Errors er = new Errors();
            try
            {
                Hashtable htbl = new Hashtable();
                htbl.Add(tblDamageCostField.DESCRIPTION, Item.Description);
                htbl.Add(tblDamageCostField.MATERIALCOST, Item.MaterialCost);
                htbl.Add(tblDamageCostField.LABORCOST, Item.LaborCost);                
                htbl.Add(tblDamageCostField.ASSOSIACID, Item.AssosiacId);
                DatabaseConnection.ExecuteInsertQuery(TABLENAME, htbl);
                er.Success = true;
            }
            catch (Exception ex)
            {
                // Manage The Exception
                er.Message = ex.Message;
                er.Exception = ex.InnerException;
                er.Success = false; 
            }
            return er;
        }

       
        /// <summary>
        /// IdColumn names the key column to read back, and ExecuteInsertQuery writes its value into
        /// pDamageCostId through ref.
        /// </summary>
        public static Errors Insert(tblDamageCost Item, string IdColumn, ref int pDamageCostId)
        {
            Errors er = new Errors();
            try
            {
                Hashtable htbl = new Hashtable();
                htbl.Add(tblDamageCostField.DESCRIPTION, Item.Description);
                htbl.Add(tblDamageCostField.MATERIALCOST, Item.MaterialCost);
                htbl.Add(tblDamageCostField.LABORCOST, Item.LaborCost);
                htbl.Add(tblDamageCostField.ASSOSIACID, Item.AssosiacId);
                DatabaseConnection.ExecuteInsertQuery(TABLENAME, htbl, IdColumn, ref pDamageCostId);
                er.Success = true;
            }
            catch (Exception ex)
            {
                // Manage The Exception
                er.Message = ex.Message;
                er.Exception = ex.InnerException;
                er.Success = false;
            }
            return er;
        }

       
        #endregion

        #region Update Methods :
        /// <summary>
        /// Every one of the four columns is overwritten from Item, so unset properties replace the
        /// stored values with their defaults. The row is chosen only by DamageCostId.
        /// </summary>
        public static Errors Update(tblDamageCost Item)
        {
             Errors er = new Errors();
            try
            {
                Hashtable htbl = new Hashtable();
                Hashtable htblCondition = new Hashtable();
                htbl.Add(tblDamageCostField.DESCRIPTION, Item.Description);
                htbl.Add(tblDamageCostField.MATERIALCOST, Item.MaterialCost);
                htbl.Add(tblDamageCostField.LABORCOST, Item.LaborCost);
                htbl.Add(tblDamageCostField.ASSOSIACID, Item.AssosiacId);
                htblCondition.Add(tblDamageCostField.DAMAGECOSTID, Item.DamageCostId);
                DatabaseConnection.ExecuteUpdateQuery(TABLENAME, htbl, htblCondition);
                er.Success = true;
            }
            catch (Exception ex)
            {
                // Manage The Exception
                er.Message = ex.Message;
                er.Exception = ex.InnerException;
                er.Success = false;
            }
            return er;
        }
        #endregion

        #endregion

    }
}
