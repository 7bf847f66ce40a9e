/*
 * Turns tblItem operations into DatabaseConnection calls. Each method builds a Hashtable that maps
 * lowercase column names to values or conditions and passes it with the bracketed table name.
 * Delete, insert and update catch any exception and report it through an Errors object, while
 * GetRecord lets exceptions reach the caller. Insert and update send the same six data columns
 * without the item id, so the id appears only as a delete or update condition or comes back from
 * the id-returning insert.
 */
#region using directives

using System;
using System.Data;
using System.Data.Sql;
using System.Data.SqlClient;
using System.Data.SqlTypes;
using System.Collections;

using CysaTro.Database;
using CysaTro.DALSync.Fields;
using CysaTro.Common;
#endregion

namespace CysaTro.DALSync
{
    /// <summary>
    /// This class is responsible for database opearation for tblItem database table 
    /// </summary>
    public class tblItemProvider
    {
        #region declaring variables

        /// <summary>
        /// The square brackets quote the table name as an SQL identifier, and every
        /// DatabaseConnection call in this class receives this string.
        /// </summary>
        private const string TABLENAME = "[tblItem]";

        public tblItemField Fields
        {
            get
            {
                // Each read builds a new tblItemField, so no instance is cached or shared between
                // reads.
                return new tblItemField();
            }
        }

        #endregion

        #region "Delete Methods"

        /// <summary>
        /// This method deletes a record of database table based on primary keys specified. 
        /// </summary>
        public static Errors Delete(CysaTro.BLL.tblItem Item)
        {
            Errors errors = new Errors();
            int iRowAffected = 0;

            try
            {
                Hashtable htParam = new Hashtable();

                // Only the item id becomes a condition, so the delete matches rows on that key
                // alone and ignores Item's other properties.
                htParam.Add("itemid", Item.ItemId);
                iRowAffected = DatabaseConnection.ExecuteDeleteQuery(TABLENAME, htParam);

                //success 
                errors.Success = true;
                errors.AffectedRows = iRowAffected;
            }
            catch (Exception e)
            {
                errors.Message = e.Message;
                // Only the inner exception is kept; if the thrown exception has none, Exception
                // stays null while Message still holds the outer text.
                errors.Exception = e.InnerException;
                // -1 marks failure, so callers can tell a failed delete from one that matched zero
                // rows.
                errors.AffectedRows = -1;
                errors.Success = false;
            }

            return errors;
        }

        /// <summary>
        /// The caller's column/value pairs pass through unchanged as the delete criteria, and the
        /// result is reported the same way as in the item-based overload.
        /// </summary>
        public static Errors Delete(Hashtable Param)
        {
            Errors errors = new Errors();
            int iRowAffected = 0;

            try
            {
                iRowAffected = DatabaseConnection.ExecuteDeleteQuery(TABLENAME, Param);

                //success 
                errors.Success = true;
                errors.AffectedRows = iRowAffected;
            }
            catch (Exception e)
            {
                errors.Message = e.Message;
                errors.Exception = e.InnerException;
                errors.AffectedRows = -1;
                errors.Success = false;
            }

            return errors;
        }

        #endregion

        #region "Get Methods"

        public static DataTable GetRecord(Hashtable Param)
        {
            DataTable dTable = new DataTable();             //Create database table
            try
            {
                dTable = DatabaseConnection.ExecuteQuery(TABLENAME, Param);
            }
            catch (Exception)
            {
                // A bare throw keeps the original stack trace, so a query failure reaches the
                // caller instead of being wrapped in an Errors object.
                throw;
            }

            return dTable;
        }


        #endregion


        #region "Insert Methods"

        /// <summary>
        /// This method inserts a record to database table 
        /// </summary>
        public static Errors Insert(CysaTro.BLL.tblItem Item)
        {
            Errors errors = new Errors();

            try
            {
                //to insert  enter all the fields of database table 
                Hashtable htParam = new Hashtable();

                // Hashtable.Add throws on a duplicate key, so each column can be listed only once.
                htParam.Add("itemdescription", Item.itemDescription);
                htParam.Add("itemproductnumber", Item.itemProductNumber);
                htParam.Add("itemmaterialcost", Item.itemMaterialCost);
                htParam.Add("itemlaborcost", Item.itemLaborCost);
                htParam.Add("itemtype", Item.itemType);
                htParam.Add("assosiacid", Item.assosiacId);

                // This overload returns no id, and AffectedRows is never set, so it stays 0
                // whether the insert succeeds or fails.
                DatabaseConnection.ExecuteInsertQuery(TABLENAME, htParam);

                //success 
                errors.Success = true;

            }
            catch (Exception e)
            {
                errors.Message = e.Message;
                errors.Exception = e.InnerException;
                errors.Success = false;
            }

            return errors;
        }

        /// <summary>
        /// This method inserts a record and returns the last inserted id of a table 
        /// </summary>
        public static Errors Insert(CysaTro.BLL.tblItem Item, string IdColumn, ref int pItemId)
        {
            Errors errors = new Errors();

            try
            {
                //to insert  enter all the fields of database table 
                Hashtable htParam = new Hashtable();

                htParam.Add("itemdescription", Item.itemDescription);
                htParam.Add("itemproductnumber", Item.itemProductNumber);
                htParam.Add("itemmaterialcost", Item.itemMaterialCost);
                htParam.Add("itemlaborcost", Item.itemLaborCost);
                htParam.Add("itemtype", Item.itemType);
                htParam.Add("assosiacid", Item.assosiacId);

                // pItemId is passed by ref so the call can write the new row's value for IdColumn
                // back into the caller's variable.
                DatabaseConnection.ExecuteInsertQuery(TABLENAME, htParam, IdColumn, ref pItemId);

                //success 
                errors.Success = true;

            }
            catch (Exception e)
            {
                errors.Message = e.Message;
                errors.Exception = e.InnerException;
                errors.Success = false;
            }

            return errors;
        }

        #endregion

        #region "Update Methods"

        /// <summary>
        /// This method updates a record to database table 
        /// </summary>
        public static Errors Update(CysaTro.BLL.tblItem Item)
        {
            Errors errors = new Errors();

            try
            {
                Hashtable htParam = new Hashtable();
                // Data columns and WHERE criteria go in separate tables, so itemid filters the row
                // without being among the written columns.
                Hashtable htCondition = new Hashtable();

                //only enter the fields to be updated 
                htParam.Add("itemdescription", Item.itemDescription);
                htParam.Add("itemproductnumber", Item.itemProductNumber);
                htParam.Add("itemmaterialcost", Item.itemMaterialCost);
                htParam.Add("itemlaborcost", Item.itemLaborCost);
                htParam.Add("itemtype", Item.itemType);
                htParam.Add("assosiacid", Item.assosiacId);

                //pass condition. Only record with this criteria will be updated 
                htCondition.Add("itemid", Item.ItemId);

                // Any return value is ignored, so AffectedRows stays 0 and Success depends only on
                // whether an exception was thrown.
                DatabaseConnection.ExecuteUpdateQuery(TABLENAME, htParam, htCondition);
                //Success
                errors.Success = true;
            }
            catch (Exception e)
            {
                errors.Message = e.Message;
                errors.Exception = e.InnerException;
                errors.Success = false;
            }

            return errors;
        }

        #endregion
    }
}
