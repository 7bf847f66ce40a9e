/*
 * Reads and writes tblDoorBottomCost rows by turning an item, or a caller's Hashtable, into
 * column-to-value maps for DatabaseConnection. Insert, Update and Delete catch any exception and
 * report it through an Errors object, with Success false and the message copied. GetRecord lets
 * exceptions reach the caller. The item's ID is the key for updates and deletes and is never
 * written as a column. All four data columns are sent on every insert and update.
 */
using System;
using System.Collections;
using System.ComponentModel;
using System.Data;
using System.Data.SqlClient;
using CysaTro.BLL;
using CysaTro.Common;
using CysaTro.Database;

namespace CysaTro.DALSync
{
    public class tblDoorBottomCostProvider  
    {
        private const string TABLENAME = "[tblDoorBottomCost]";
			
        /// <summary>
        /// An instance property in a class whose methods are all static; each read returns a new
        /// field-name object.
        /// </summary>
        public CysaTro.DALSync.Fields.tblDoorBottomCostField Fields { 
            get { return new CysaTro.DALSync.Fields.tblDoorBottomCostField(); } 
        }
        
        #region Custom Methods
        /// <summary>
        /// Deletes by the item's ID under the key id. On failure, AffectedRows is -1 and Exception
        /// holds the inner exception, which can be null, so Message carries the error text.
        /// </summary>
        public static Errors Delete(BLL.tblDoorBottomCost Item)
        {
            Errors err = new Errors();
            int AffectedRows = 0;
            try
            {				
                System.Collections.Hashtable Param = new System.Collections.Hashtable();
                Param.Add("id", Item.ID);				
			
                AffectedRows = DatabaseConnection.ExecuteDeleteQuery(TABLENAME, Param);				
				
                err.Success = true;
                err.AffectedRows = AffectedRows;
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
		
        /// <summary>
        /// Passes the caller's Hashtable through unchanged as the delete filter, with the same
        /// Errors handling as the item overload.
        /// </summary>
        public static Errors Delete(Hashtable Param)
        {
            Errors err = new Errors();
            int AffectedRows = 0;
            try
            {				
                AffectedRows = DatabaseConnection.ExecuteDeleteQuery(TABLENAME, Param);				
				
                err.AffectedRows = AffectedRows;
                err.Success = true;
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
        #endregion
		
        #region Default Methods
        ///<summary>
        /// Multiple Records
        ///</summary>
        public static DataTable GetRecord(Hashtable Param)
        {
            DataTable dt = new DataTable();
            try
            {				
                dt = DatabaseConnection.ExecuteQuery(TABLENAME, Param);				
            }
            catch(Exception ex)
            {
                // throw; rethrows with the original stack trace, so read failures are not wrapped
                // in Errors the way write failures are.
                throw;
            }
            return dt;			 
        }		
			


        ///<summary>
        /// Insert
        ///</summary>
        public static Errors Insert(BLL.tblDoorBottomCost Item)
        {
            Errors err = new Errors();

            try
            {
                // Only the four data columns are sent; the id column is not part of the insert.
                Hashtable Param = new Hashtable();				
                Param.Add("description",  Item.Description);
                Param.Add("materialcost",  Item.MaterialCost);
                Param.Add("laborcost",  Item.LaborCost);
                Param.Add("assosiacid",  Item.AssosiacId);
				
				
                DatabaseConnection.ExecuteInsertQuery(TABLENAME, Param);				
                // Success only means that no exception was thrown; Insert and Update do not set
                // AffectedRows.
                err.Success = true;
            }
            catch(Exception ex)
            {
                err.Message = ex.Message;
                err.Exception = ex.InnerException;
                err.Success = false;
            }
            return err;
        }
				
				
        ///<summary>
        /// Insert by Col
        ///</summary>
        public static Errors Insert(BLL.tblDoorBottomCost Item, string IdColumn, ref int pID)
        {
            Errors err = new Errors();

            try
            {
                Hashtable Param = new Hashtable();				
                Param.Add("description",  Item.Description);
                Param.Add("materialcost",  Item.MaterialCost);
                Param.Add("laborcost",  Item.LaborCost);
                Param.Add("assosiacid",  Item.AssosiacId);
				
				
                // pID is passed by reference to ExecuteInsertQuery along with IdColumn, so the
                // caller sees whatever value that call writes there.
                DatabaseConnection.ExecuteInsertQuery(TABLENAME, Param, IdColumn, ref pID);
                err.Success = true;
            }
            catch(Exception ex)
            {
                err.Message = ex.Message;
                err.Exception = ex.InnerException;
                err.Success = false;
            }
            return err;
        }


        ///<summary>
        /// Update
        ///</summary>
        public static Errors Update(BLL.tblDoorBottomCost Item)
        {
				
            Errors err = new Errors();

            try
            {
                Hashtable Param = new Hashtable();
                Hashtable Filter = new Hashtable();
                Param.Add("description",  Item.Description);
                Param.Add("materialcost",  Item.MaterialCost);
                Param.Add("laborcost",  Item.LaborCost);
                Param.Add("assosiacid",  Item.AssosiacId);
                // All four data columns are overwritten, including with any null item values, on
                // rows whose id equals Item.ID.
                Filter.Add("id",  Item.ID);				
				
				
                DatabaseConnection.ExecuteUpdateQuery(TABLENAME, Param, Filter);				
                err.Success = true;
            }
            catch(Exception ex)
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
