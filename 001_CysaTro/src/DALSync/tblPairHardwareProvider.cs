using System;
using System.Collections;
using System.Data;
using System.Data.SqlServerCe;
using CysaTro.Database;
using CysaTro.Common;
using CysaTro.BLL;


namespace CysaTro.DALSync
{
    /// <summary>
    /// Summary description for tblPairHardwareProvider
    /// </summary>
    public class tblPairHardwareProvider
    {
        /// <summary>
        /// Brackets let the name pass through as one identifier even if it collides with a reserved
        /// word.
        /// </summary>
        private const string TABLENAME = "[tblPairHardware]";

        /// <summary>
        /// Returns a fresh field-name holder on every read, so callers never share state through
        /// it.
        /// </summary>
        public Fields.tblPairHardwareField Fields
        {
            get { return new Fields.tblPairHardwareField(); }
        }

        /// <summary>
        /// Delete a record from PairHardwareId:
        /// </summary>
        public static Errors Delete(tblPairHardware Item)
        {
            // create a variable to hold the Errors:
            Errors _Err = new Errors();
            // variable to store the number of rows deleted:
            int rows = 0;
            // Errors are caught and returned rather than thrown, so callers must check Success.
            try
            {
                // create the parameter:
                Hashtable param = new Hashtable();
                // Only the key column goes into the filter, so at most the rows matching this id
                // are removed.
                param.Add("pairhardwareid", Item.PairHardwareId);
                // delete the the row:
                rows = DatabaseConnection.ExecuteDeleteQuery(TABLENAME, param);
                // check if the execution was successfull:
                _Err.Success = true;
                // Zero here means the call succeeded but no row matched the id.
                _Err.AffectedRows = rows;
            }
            catch (Exception ex)
            {
                _Err.Message = ex.Message;
                // Only the inner exception is kept; when the failure has none, this stays null and
                // Message is the only detail.
                _Err.Exception = ex.InnerException;
                // -1 marks a failed call, as distinct from zero rows matched.
                _Err.AffectedRows = -1;
                _Err.Success = false;
            }
            //return the err:
            return _Err;

        }//end of deleteMethod

        /// <summary>
        /// Delete a record from PairHardwareId:
        /// </summary>
        public static Errors Delete(Hashtable Param)
        {
            // create a variable to hold the Errors:
            Errors _Err = new Errors();
            // variable to store the number of rows deleted:
            int rows = 0;
            // The caller's hashtable is used as the filter unchanged; an empty one passes no
            // column filters at all.
            try
            {
                // delete the the row:
                rows = DatabaseConnection.ExecuteDeleteQuery(TABLENAME, Param);
                // check if the execution was successfull:
                _Err.Success = true;
                // Same meaning as the single-record delete: zero is success with no match, -1 is
                // failure.
                _Err.AffectedRows = rows;
            }
            catch (Exception ex)
            {
                _Err.Message = ex.Message;
                _Err.Exception = ex.InnerException;
                _Err.AffectedRows = -1;
                _Err.Success = false;
            }
            //return the err:
            return _Err;

        }//end of deleteMethod

        /// <summary>
        /// Get Data from Database :
        /// </summary>
        public static DataTable GetRecord(Hashtable Param)
        {
            // create a variable to hold the Result:
            DataTable dTable = new DataTable();
            // process the query:
            try
            {
                // get the data:
                dTable = DatabaseConnection.ExecuteQuery(TABLENAME, Param);
            }
            catch (Exception)
            {
                throw;
            }
            // return the table:
            return dTable;

        }//end of GetRecord Method

        /// <summary>
        /// Insert a new record into PairHardwareId:
        /// </summary>
        public static Errors Insert(tblPairHardware Item)
        {
            // create a variable to hold the Errors:
            Errors _Err = new Errors();
            // The row id is not sent, so the database assigns it; use the overload taking IdColumn
            // to learn it.
            try
            {
                // create the parameter:
                Hashtable param = new Hashtable();
                // The same eight columns are listed in both inserts and the update; adding a
                // column means touching all three.
                param.Add("facilityid", Item.FacilityId);
                param.Add("phhwpairitem", Item.phHWPairItem);
                param.Add("phhwpairfinishes", Item.phHWPairFinishes);
                param.Add("phhwpaircompl", Item.phHWPairCompl);
                param.Add("phmaterial", Item.phMaterial);
                param.Add("phlabor", Item.phLabor);
                param.Add("phfirepin", Item.phFirePin);
                // The key is spelled "assosiacid" to match the column name; correcting the
                // spelling here alone would break the mapping.
                param.Add("assosiacid", Item.AssosiacId);
                // insert into database:
                DatabaseConnection.ExecuteInsertQuery(TABLENAME, param);
                // check if the execution was successfull:
                _Err.Success = true;

            }//end of try block
            catch (Exception ex)
            {
                _Err.Message = ex.Message;
                _Err.Exception = ex.InnerException;
                _Err.Success = false;
            }//end of the catch block
            // AffectedRows is never set on insert, so callers should rely on Success only.
            return _Err;
        }//end of method

        /// <summary>
        /// Insert a new record into PairHardwareId:
        ///     Returns the Generated Id of the Row:
        /// </summary>
        public static Errors Insert(tblPairHardware Item, string IdColumn, ref int pPairHardwareId)
        {
            // create a variable to hold the Errors:
            Errors _Err = new Errors();
            // pPairHardwareId is filled through the ref argument only when the insert call returns
            // normally.
            try
            {
                // create the parameter:
                Hashtable param = new Hashtable();
                // Keep these keys identical to the plain insert so both paths write the same
                // columns.
                param.Add("facilityid", Item.FacilityId);
                param.Add("phhwpairitem", Item.phHWPairItem);
                param.Add("phhwpairfinishes", Item.phHWPairFinishes);
                param.Add("phhwpaircompl", Item.phHWPairCompl);
                param.Add("phmaterial", Item.phMaterial);
                param.Add("phlabor", Item.phLabor);
                param.Add("phfirepin", Item.phFirePin);
                param.Add("assosiacid", Item.AssosiacId);
                // insert into database:
                DatabaseConnection.ExecuteInsertQuery(TABLENAME, param, IdColumn, ref pPairHardwareId);
                // check if the execution was successfull:
                _Err.Success = true;

            }//end of try block
            catch (Exception ex)
            {
                _Err.Message = ex.Message;
                _Err.Exception = ex.InnerException;
                _Err.Success = false;
            }//end of the catch block
            return _Err;
        }//end of method


        /// <summary>
        /// Update an existing record inside PairHardwareId:
        /// </summary>
        public static Errors Update(tblPairHardware Item)
        {
            // create a variable to hold the Errors:
            Errors _Err = new Errors();
            // Values and filters are kept in separate tables so the id is matched on and never
            // overwritten.
            try
            {
                // create the parameter:
                Hashtable param = new Hashtable();
                // The filter holds only the primary key, so each call changes at most the row with
                // that id.
                Hashtable filters = new Hashtable();
                param.Add("facilityid", Item.FacilityId);
                param.Add("phhwpairitem", Item.phHWPairItem);
                param.Add("phhwpairfinishes", Item.phHWPairFinishes);
                param.Add("phhwpaircompl", Item.phHWPairCompl);
                param.Add("phmaterial", Item.phMaterial);
                param.Add("phlabor", Item.phLabor);
                param.Add("phfirepin", Item.phFirePin);
                param.Add("assosiacid", Item.AssosiacId);
                // A PairHardwareId that was never assigned will match no row, yet Success is still
                // set to true.
                filters.Add("pairhardwareid", Item.PairHardwareId);
                // update into database:
                DatabaseConnection.ExecuteUpdateQuery(TABLENAME, param, filters);
                // check if the execution was successfull:
                _Err.Success = true;

            }//end of try block
            catch (Exception ex)
            {
                // The number of rows changed is not recorded, so a missed row looks the same as a
                // real update.
                _Err.Message = ex.Message;
                _Err.Exception = ex.InnerException;
                _Err.Success = false;
            }//end of the catch block
            return _Err;
        }//end of method

    }//end of DAL Class
}//end of Namespace
