using System;
using System.Data;
using System.Data.SqlClient;
using System.Collections;
using CysaTro.Common;
using CysaTro.BLL;
using CysaTro.DALSync.Fields;
using CysaTro.Database;

namespace CysaTro.DALSync
{
	/// <summary>
	/// Table Provider class for table  [tblDoorHandling]
	/// </summary>
	public class tblDoorHandlingProvider
    {
        #region Constructor
        public tblDoorHandlingProvider
        ()
		{
                          
		}
		#endregion
		#region Variable Declaration
		/// <summary>
		/// The brackets are part of the name passed to every query in this class.
		/// </summary>
		const string TABLENAME = "[tblDoorHandling]";
		#endregion
		 #region > Properties
		/// <summary>
		/// Gets a property  Fields of type tblDoorHandlingField containing collection of all fields in  table
		///  tblDoorHandlingField 
		///  with their respective properties. This include Name, Type, Precision,Scale of the fields.
		/// </summary>
		/// <value>Fields</value>
		public tblDoorHandlingField Fields
		{
			get { return new tblDoorHandlingField(); }
		}
		#endregion
		
		#region   Public Methods

		/// <summary>
		/// Delete the record in the database by the Delete SQL method. 
		/// </summary>
		/// <param name="Item">Item of type tblDoorHandling  </param>		
		/// <returns>CysaTro.Common.Errors</returns>        
        public static CysaTro.Common.Errors Delete
        (
            tblDoorHandling  Item				
			)
		{
            // Filters only on Item.id; the literal "id" equals tblDoorHandlingField.ID. Any
            // exception, including one from a null Item, returns Success false with AffectedRows
            // -1.
            CysaTro.Common.Errors error = new CysaTro.Common.Errors ();
			int outResult = 0;
			try
			{								
				//Prepare Parameters for Deleting
				Hashtable param = new Hashtable ();
                param.Add("id", Item.id);
                
                //Delete record from database				
				outResult = DatabaseConnection.ExecuteDeleteQuery (TABLENAME, param);
				
                //Specify the success failure.
                error.Success = true;
                // Zero rows deleted still counts as Success, so check this count.
                error.AffectedRows = outResult;
               
                
             }
              catch(Exception ex)
                {
                    error.Message = ex.Message;
                    error.Exception = ex.InnerException;
                    error.AffectedRows = -1;
                    error.Success = false;					

                }
                return error;
        }

		/// <summary>
		/// Deletes  records from the database by the Dynamic WHERE clause parameter param
		/// </summary>
		/// <param name="Param">Param of type Hashtable a collection of key, values to build WHERE clause</param>
		/// <returns>CysaTro.Common.Errors</returns>        
        public static CysaTro.Common.Errors Delete
        (
            Hashtable Param
            )
		{
			// Param keys are used unchanged as column names in the WHERE clause.
			CysaTro.Common.Errors error = new CysaTro.Common.Errors ();
			int outResult = 0;
			try
			{								

				//Delete records from database
				outResult = DatabaseConnection.ExecuteDeleteQuery (TABLENAME, Param);

				//Specify the success failure.
                error.Success = true; 
                error.AffectedRows=outResult;
				
			}
			catch(Exception ex)
			{
				error.Message = ex.Message;
				error.Exception = ex.InnerException;
				 error.AffectedRows=-1;
                 error.Success = false;					
				
			}
			return error;
		}
		
		/// <summary>
		/// To Get Records from tblDoorHandling by the Dynamic WHERE clause parameter param
		/// </summary>
		/// <param name="Param">Param is a collection of key, values to build WHERE Clause</param>
		/// <returns>System.Data.DataTable</returns>		
		public static System.Data.DataTable GetRecord ( 
			Hashtable Param )
		{
			
			System.Data.DataTable table = new System.Data.DataTable ();
			//Select data from database
			try
			{
				 table = DatabaseConnection.ExecuteQuery (TABLENAME, Param);
			}
			catch(Exception)
			{
				throw;
			}
			return table;

        }
        
        /// <summary>
		/// To Insert a record into the table tblDoorHandling
		/// </summary>
		/// <param name="Item">Item of type tblDoorHandling </param>
		/// <returns>CysaTro.Common.Errors</returns>		
        public static CysaTro.Common.Errors Insert
        (
            tblDoorHandling  Item				
			)
		{

            // Only Description and AssosiacId are written; id is not sent. A duplicate key or a
            // null Item ends as a failed Errors because the Hashtable is built inside the try.
            CysaTro.Common.Errors error = new CysaTro.Common.Errors ();
            try
                {
                    //Prepare Hashtable for insert
                    Hashtable param = new Hashtable ();
                   // Keys come from tblDoorHandlingField, whose values must equal the table's
                   // column names.
                   param.Add(tblDoorHandlingField.DESCRIPTION, Item.Description);
				   param.Add(tblDoorHandlingField.ASSOSIACID, Item.AssosiacId);
				   
				    //insert to database
		            DatabaseConnection.ExecuteInsertQuery (TABLENAME, param);

                    //Return the result.
                    error.Success = true;
                }
                catch(Exception ex)
                {
                    // No AffectedRows value is set on either outcome; only the Delete methods fill
                    // it.
                    error.Message = ex.Message;
                    error.Exception = ex.InnerException;
                    error.Success = false;
                   

                }
                return error;
        }

               
        /// <summary>
		/// To Insert records into the table tblDoorHandling  by IdColumn
		/// </summary>
        /// <param name="IdColumn">id columns e.g: PK[0] </param>
		/// <returns>CysaTro.Common.Errors</returns>		
        public static CysaTro.Common.Errors Insert
        (
            tblDoorHandling  Item
           ,string IdColumn
           , ref int pid)
		{

            // pid receives the value read back for IdColumn. The catch does not reset it, so use
            // it only when Success is true.
            CysaTro.Common.Errors error = new CysaTro.Common.Errors ();
            try
                {
                    //Prepare Hashtable for insert
                    Hashtable param = new Hashtable ();
                    param.Add(tblDoorHandlingField.DESCRIPTION, Item.Description);
				   param.Add(tblDoorHandlingField.ASSOSIACID, Item.AssosiacId);
				       			   
				    //insert to database, get last row id
		            DatabaseConnection.ExecuteInsertQuery (TABLENAME, param, IdColumn, ref pid);


                    //Return the result.
                    error.Success = true;
                }
                catch(Exception ex)
                {
                    error.Message = ex.Message;
                    error.Exception = ex.InnerException;
                    error.Success = false;
                    

                }
                return error;
        }
		
		
       
		/// <summary>
		/// Update records  in the database. 
		/// </summary>
		/// <param name="Item">Item of type tblDoorHandling </param>		
		/// <returns>A CysaTro.Common.Errors</returns>		
        public static CysaTro.Common.Errors Update
        (
            tblDoorHandling  Item				
			)
		{
            // Both columns are overwritten from Item, so an unset Description or AssosiacId
            // replaces the stored value.
            CysaTro.Common.Errors error = new CysaTro.Common.Errors ();
			try
			{								
				//Prepare Parameter
				Hashtable param = new Hashtable ();
				Hashtable filterParam = new Hashtable ();
				    param.Add(tblDoorHandlingField.DESCRIPTION, Item.Description);
				   param.Add(tblDoorHandlingField.ASSOSIACID, Item.AssosiacId);
				   
				   // id only filters the row and is never in the SET list. The update result is
				   // not read, so no matching row still reports Success.
				   filterParam.Add(tblDoorHandlingField.ID, Item.id);
				   
				   //Update Record in database
				   DatabaseConnection.ExecuteUpdateQuery (TABLENAME, param, filterParam);
				
                //update  success
                error.Success = true;
				
			}
			catch(Exception ex)
			{
				error.Message = ex.Message;
				error.Exception = ex.InnerException;
				error.Success = false;						
				
			}
			return error;
		}
		#endregion
   


 


    }
}
