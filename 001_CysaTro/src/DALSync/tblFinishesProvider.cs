using System;
using System.Collections;
using System.Data;
using System.Data.SqlClient;
using CysaTro.Common;
using CysaTro.Database;
using CysaTro.BLL;
using CysaTro.DALSync.Fields;

namespace CysaTro.DALSync
{
	/// <summary>
	/// This provider handles the finish options that can be chosen for hardware records; it follows
	/// the same patterns as the hardware provider.
	/// </summary>
	public class tblFinishesProvider
	{
		#region Private Fields Declaration
		   /// <summary>
		   /// All queries in this class use this bracketed table name.
		   /// </summary>
		   private const string TABLENAME = "[tblFinishes]";
        #endregion

        #region Constructors
        /// <summary>
        /// To initialize all the variables
        /// </summary>
        public tblFinishesProvider() { }

        #endregion
        /// <summary>
        /// A new field-name object is created on every read.
        /// </summary>
        public tblFinishesField Fields
        {
            get { return new tblFinishesField(); }
        }

        #region Public Methods
        /// <summary>
        /// This function is used to provide for deleting the related information on the basis of FinishesId from the database.
        /// </summary>
        /// <param name="Item">This is the object of the class tblFinishes </param>
        /// <returns> This returns the object of the Errors class </returns>
        public static Errors Delete(tblFinishes Item)
        {
            // All exceptions are caught below and reported only through this error object.
            Errors err = new Errors();
            int result = 0;
            try
            {
                Hashtable colWhereList = new Hashtable();
                // The where list holds only this id, so the delete removes the single matching
                // finish option.
                colWhereList.Add("finishesid", Item.FinishesId);
                result = DatabaseConnection.ExecuteDeleteQuery(TABLENAME, colWhereList);
                err.Success = true;
                err.AffectedRows = result;
            }
            catch (Exception ex)
            {
                err.Message = ex.Message;
                err.Exception = ex.InnerException;
                // An affected row count of -1 means the delete failed, while 0 means it ran but
                // matched nothing.
                err.AffectedRows = -1;
                err.Success = false;
            }
            return err;
        }


        /// <summary>
        /// This function is used to provide for deleting the related information.
        /// </summary>
        /// <param name="Param">This is the list of column values that select the records to delete</param>
        /// <returns> This returns the object of the Errors class </returns>
        public static Errors Delete(Hashtable Param)
        {
            Errors err = new Errors();
            int result = 0;
            try
            {
                // Every entry in Param must match for a row to be deleted.
                result = DatabaseConnection.ExecuteDeleteQuery(TABLENAME, Param);
                err.Success = true;
                err.AffectedRows = result;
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
        /// This function is used to provide the records matching the given column values.
        /// </summary>
        /// <param name="Param">This is the list of column values that select the records</param>
        /// <returns> This returns the matching records </returns>
        public static DataTable GetRecord(Hashtable Param)
        {
            DataTable dt = new DataTable();
            try
            {
                dt = DatabaseConnection.ExecuteQuery(TABLENAME, Param);
            }
            catch (Exception) { throw; }
            return dt;
        }

        /// <summary>
        /// This function is used to provide for inserting the tblFinishes Information to the database.
        /// </summary>
        /// <param name="Item">This is the object of the class tblFinishes</param>
        /// <returns>This returns the object of the Errors class </returns>
        public static Errors Insert(tblFinishes Item)
        {
            Errors err = new Errors();
            try
            {
                Hashtable colInsertList = new Hashtable();
                colInsertList.Add("finishesdescr", Item.finishesDescr);
                colInsertList.Add("finishestype", Item.finishesType);
                // The key is spelled exactly as written here and must match the column name in the
                // database.
                colInsertList.Add("assosiacid", Item.AssosiacId);
                // FinishesId is left out of the insert, so the database must generate it.
                DatabaseConnection.ExecuteInsertQuery(TABLENAME, colInsertList);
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
        /// This function is used to provide for inserting the tblFinishes Information to the database.
        /// </summary>
        /// <param name="Item">This is the object of the class tblFinishes</param>
        /// <param name="IdColumn">This name of the column from which the Unique Identity value is to be retrived</param>
        /// <param name="pFinishesId">This is the output parameter which returns the newly created Unique Identity value</param>
        /// <returns>This returns the object of the Errors class </returns>
        public static Errors Insert(tblFinishes Item, string IdColumn, ref int pFinishesId)
        {
            Errors err = new Errors();
            try
            {
                Hashtable colInsertList = new Hashtable();
                colInsertList.Add("finishesdescr", Item.finishesDescr);
                colInsertList.Add("finishestype", Item.finishesType);
                colInsertList.Add("assosiacid", Item.AssosiacId);
                // The helper writes the new identity into pFinishesId; it is valid only when
                // Success is true.
                DatabaseConnection.ExecuteInsertQuery(TABLENAME, colInsertList, IdColumn, ref pFinishesId);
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
        /// This function is used to provide for updating the tblFinishes Information in the database.
        /// </summary>
        /// <param name="Item">This is the object of the class tblFinishes</param>
        /// <returns>This returns the object of the Errors class </returns>
        public static Errors Update(tblFinishes Item)
        {
            Errors err = new Errors();
            try
            {
                Hashtable colUpdateList = new Hashtable();
                Hashtable colWhereList = new Hashtable();
                colUpdateList.Add("finishesdescr", Item.finishesDescr);
                colUpdateList.Add("finishestype", Item.finishesType);
                // These three columns are the only ones this method overwrites on the stored row.
                colUpdateList.Add("assosiacid", Item.AssosiacId);
                colWhereList.Add("finishesid", Item.FinishesId);
                // The row count is ignored, so an update that matches no row still reports
                // success.
                DatabaseConnection.ExecuteUpdateQuery(TABLENAME, colUpdateList, colWhereList);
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
