/*
 * Reads and writes tblFacility rows by copying a tblFacility item's ten data properties into a
 * Hashtable for DatabaseConnection, keyed by lower-case column names. FacilityId is the key: it
 * filters updates and item deletes and is never sent as a column. Insert, Update and Delete catch
 * exceptions and return an Errors object with Success false and the message, while GetRecord
 * rethrows. The ten-column list is repeated in Insert, Insert by column and Update, so a new
 * column has to be added in all three places.
 */
using System;
using System.Collections;
using System.Data;
using System.Data.SqlClient;
using CysaTro.BLL;
using CysaTro.Common;
using CysaTro.Database;

namespace CysaTro.DALSync
{
    public class tblFacilityProvider  
    {
        private const string TABLENAME = "[tblFacility]";
			
        /// <summary>
        /// The only instance member; each read builds a new field-name object, and reaching it
        /// needs an instance of the provider.
        /// </summary>
        public CysaTro.DALSync.Fields.tblFacilityField Fields { 
            get { return new CysaTro.DALSync.Fields.tblFacilityField(); } 
        }
        
        #region Custom Methods
        public static Errors Delete(BLL.tblFacility Item)
        {
            Errors err = new Errors();
            int AffectedRows = 0;
            try
            {				
                System.Collections.Hashtable Param = new System.Collections.Hashtable();
                Param.Add("facilityid", Item.FacilityId);				
			
                // AffectedRows is the count that ExecuteDeleteQuery returns, or -1 after a caught
                // exception.
                AffectedRows = DatabaseConnection.ExecuteDeleteQuery(TABLENAME, Param);				
				
                err.Success = true;
                err.AffectedRows = AffectedRows;
            }
            catch (Exception ex)
            {
                err.Message = ex.Message;
                // Exception holds only the inner exception, which is null when the failure had
                // none, so Message carries the error text.
                err.Exception = ex.InnerException;
                err.AffectedRows = -1;
                err.Success = false;
            }
            return err;
        }
		
        /// <summary>
        /// Filters by whatever keys the caller puts in Param rather than by facilityid alone.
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
                // throw; keeps the original stack trace, so read errors reach the caller instead
                // of becoming an Errors result.
                throw;
            }
            return dt;			 
        }		
			


        ///<summary>
        /// Insert
        ///</summary>
        public static Errors Insert(BLL.tblFacility Item)
        {
            Errors err = new Errors();
            
            try
            {
                Hashtable Param = new Hashtable();				
                Param.Add("line",  Item.Line);
                Param.Add("lpid",  Item.LPID);
                Param.Add("facility",  Item.Facility);
                Param.Add("facilityname",  Item.FacilityName);
                Param.Add("companyname",  Item.CompanyName);
                Param.Add("building",  Item.Building);
                Param.Add("floor",  Item.Floor);
                Param.Add("door",  Item.Door);
                // createddate is taken from the item as the caller set it; nothing here fills in a
                // time.
                Param.Add("createddate",  Item.CreatedDate);
                Param.Add("assosiacid",  Item.AssosiacId);
				
				
                DatabaseConnection.ExecuteInsertQuery(TABLENAME, Param);				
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
        public static Errors Insert(BLL.tblFacility Item, string IdColumn, ref int pFacilityId)
        {
            Errors err = new Errors();
            
            try
            {
                Hashtable Param = new Hashtable();				
                Param.Add("line",  Item.Line);
                Param.Add("lpid",  Item.LPID);
                Param.Add("facility",  Item.Facility);
                Param.Add("facilityname",  Item.FacilityName);
                Param.Add("companyname",  Item.CompanyName);
                Param.Add("building",  Item.Building);
                Param.Add("floor",  Item.Floor);
                Param.Add("door",  Item.Door);
                Param.Add("createddate",  Item.CreatedDate);
                Param.Add("assosiacid",  Item.AssosiacId);
				
                // pFacilityId is passed by reference, so after the call it holds whatever
                // ExecuteInsertQuery wrote for IdColumn.
                DatabaseConnection.ExecuteInsertQuery(TABLENAME, Param, IdColumn, ref pFacilityId);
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
        public static Errors Update(BLL.tblFacility Item)
        {
			
            Errors err = new Errors();
            
            try
            {
                Hashtable Param = new Hashtable();
                Hashtable Filter = new Hashtable();
                Param.Add("line",  Item.Line);
                Param.Add("lpid",  Item.LPID);
                Param.Add("facility",  Item.Facility);
                Param.Add("facilityname",  Item.FacilityName);
                Param.Add("companyname",  Item.CompanyName);
                Param.Add("building",  Item.Building);
                Param.Add("floor",  Item.Floor);
                Param.Add("door",  Item.Door);
                Param.Add("createddate",  Item.CreatedDate);
                Param.Add("assosiacid",  Item.AssosiacId);
                // All ten columns are rewritten for the row whose facilityid matches, so fields
                // left unset on the item overwrite the stored values.
                Filter.Add("facilityid",  Item.FacilityId);				
				
				
                DatabaseConnection.ExecuteUpdateQuery(TABLENAME, Param, Filter);				
                // The result of ExecuteUpdateQuery is not read, so Success does not reflect how
                // many rows changed.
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
