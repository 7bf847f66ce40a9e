/*
 * Static data-access methods for the [tblDoor] table. Each method turns a tblDoor or a Hashtable
 * into column-to-value Hashtables and hands them, with TABLENAME, to one DatabaseConnection call.
 * Reads let exceptions propagate, while the writes catch them and report the outcome through a
 * CysaTro.Common.Errors object instead of throwing. Column keys are written as literals rather
 * than taken from tblDoorField. The three parameter lists, in both Insert overloads and Update,
 * must therefore be kept in step by hand.
 */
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
	/// Table Provider class for table  [tblDoor]
	/// </summary>
	public class tblDoorProvider
    {
        #region Constructor
        /// <summary>
        /// Every public method is static. An instance is only needed to reach the Fields property.
        /// </summary>
        public tblDoorProvider
        ()
		{
                          
		}
		#endregion
		#region Variable Declaration
		/// <summary>
		/// Passed unchanged to every DatabaseConnection call. The square brackets follow SQL Server
		/// identifier quoting.
		/// </summary>
		const string TABLENAME = "[tblDoor]";
		#endregion
		 #region > Properties
		/// <summary>
		/// Gets a property  Fields of type tblDoorField containing collection of all fields in  table
		///  tblDoorField 
		///  with their respective properties. This include Name, Type, Precision,Scale of the fields.
		/// </summary>
		/// <value>Fields</value>
		public tblDoorField Fields
		{
			// Builds a fresh object on every get; nothing is cached on the provider.
			get { return new tblDoorField(); }
		}
		#endregion
		
		#region   Public Methods

		/// <summary>
		/// Delete the record in the database by the Delete SQL method. 
		/// </summary>
		/// <param name="Item">Item of type tblDoor  </param>		
		/// <returns>CysaTro.Common.Errors</returns>        
        public static CysaTro.Common.Errors Delete
        (
            tblDoor  Item				
			)
		{
            // Deletes by key only: of Item's properties, just DoorId is read, so the rest may be
            // left unset.
            CysaTro.Common.Errors error = new CysaTro.Common.Errors ();
			int outResult = 0;
			try
			{								
				//Prepare Parameters for Deleting
				Hashtable param = new Hashtable ();
                // Uses the same "doorid" key that Update puts in its filter.
                param.Add("doorid", Item.DoorId);
                
                //Delete record from database				
				outResult = DatabaseConnection.ExecuteDeleteQuery (TABLENAME, param);
				
                //Specify the success failure.
                error.Success = true;
                // Success is set to true whatever count comes back. A DoorId that matches no row
                // still succeeds, with AffectedRows holding the returned count, for example 0, so
                // callers that need proof of removal must check it.
                error.AffectedRows = outResult;
               
                
             }
              catch(Exception ex)
                {
                    // Message comes from the caught exception, while Exception holds only its
                    // InnerException, which is null when there was no inner one. Callers should
                    // read Message first.
                    error.Message = ex.Message;
                    error.Exception = ex.InnerException;
                    // -1 marks a failed call, apart from a successful delete that touched 0 rows.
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
			// The Hashtable goes straight through, so its keys must be tblDoor column names and
			// its pairs define which rows are removed.
			CysaTro.Common.Errors error = new CysaTro.Common.Errors ();
			int outResult = 0;
			try
			{								

				//Delete records from database
				outResult = DatabaseConnection.ExecuteDeleteQuery (TABLENAME, Param);

				//Specify the success failure.
                error.Success = true; 
                // Success is again true regardless of the count, so AffectedRows is the only sign
                // of how many rows matched.
                error.AffectedRows=outResult;
				
			}
			catch(Exception ex)
			{
				// Failure is reported the same way as in the single-item Delete, with AffectedRows
				// -1.
				error.Message = ex.Message;
				error.Exception = ex.InnerException;
				 error.AffectedRows=-1;
                 error.Success = false;					
				
			}
			return error;
		}
		
		/// <summary>
		/// To Get Records from tblDoor by the Dynamic WHERE clause parameter param
		/// </summary>
		/// <param name="Param">Param is a collection of key, values to build WHERE Clause</param>
		/// <returns>System.Data.DataTable</returns>		
		public static System.Data.DataTable GetRecord ( 
			Hashtable Param )
		{
			
			// This empty table is replaced by the query result. It is never returned on failure,
			// because the catch rethrows.
			System.Data.DataTable table = new System.Data.DataTable ();
			//Select data from database
			try
			{
				 // Param's pairs become the filter; the controllers' GetAll passes an empty
				 // Hashtable to their providers' GetRecord to read every row.
				 table = DatabaseConnection.ExecuteQuery (TABLENAME, Param);
			}
			catch(Exception)
			{
				// A bare throw keeps the original stack trace. Unlike the write methods, reads
				// give callers an exception, not an Errors result.
				throw;
			}
			return table;

        }
        
        /// <summary>
		/// To Insert a record into the table tblDoor
		/// </summary>
		/// <param name="Item">Item of type tblDoor </param>
		/// <returns>CysaTro.Common.Errors</returns>		
        public static CysaTro.Common.Errors Insert
        (
            tblDoor  Item				
			)
		{

            // Writes 33 columns, facilityid plus 32 door columns, and never "doorid". The key is
            // left to the database and not reported back; the overload with IdColumn returns it.
            CysaTro.Common.Errors error = new CysaTro.Common.Errors ();
            try
                {
                    //Prepare Hashtable for insert
                    Hashtable param = new Hashtable ();
                   // Hashtable.Add throws on a duplicate key. Because this happens inside the try,
                   // repeating a key here yields an Errors with Success false rather than an
                   // exception.
                   param.Add("facilityid", Item.FacilityId);
				   param.Add("drw", Item.drW);
				   param.Add("drh", Item.drH);
				   param.Add("drmaterial", Item.drMaterial);
				   param.Add("drhandling", Item.drHandling);
				   param.Add("drlabel", Item.drLabel);
				   param.Add("drrecert", Item.drRecert);
				   param.Add("drsmokelabel", Item.drSmokeLabel);
				   param.Add("drpressurelabel", Item.drPressureLabel);
				   param.Add("drvisionlight", Item.drVisionLight);
				   param.Add("drvisioncompl", Item.drVisionCompl);
				   param.Add("drvisionmaterial", Item.drVisionMaterial);
				   param.Add("drvisionlabor", Item.drVisionLabor);
				   param.Add("drvisionglasscut", Item.drVisionGlassCut);
				   param.Add("drvisionwireglass", Item.drVisionWireGlass);
				   param.Add("drexmargin", Item.drExMargin);
				   param.Add("drexmarginsize", Item.drExMarginSize);
				   param.Add("drexmargindescr", Item.drExMarginDescr);
				   param.Add("drexmarginmaterial", Item.drExMarginMaterial);
				   param.Add("drexmarginlabor", Item.drExMarginLabor);
				   param.Add("drexundercut", Item.drExUnderCut);
				   param.Add("drexundercutsizeunder", Item.drExUnderCutSizeUnder);
				   param.Add("drexundercutbottom", Item.drExUnderCutBottom);
				   param.Add("drexundercutsizebottom", Item.drExUnderCutSizeBottom);
				   param.Add("drexundercutother", Item.drExUnderCutOther);
				   param.Add("drexundercutdescr", Item.drExUnderCutDescr);
				   param.Add("drexundercutmaterial", Item.drExUnderCutMaterial);
				   param.Add("drexundercutlabor", Item.drExUnderCutLabor);
				   param.Add("drdamagedescr", Item.drDamageDescr);
				   param.Add("drdamagematerial", Item.drDamageMaterial);
				   param.Add("drdamagelabor", Item.drDamageLabor);
				   param.Add("drnotes", Item.drNotes);
				   // The property read is drDamateItem; the key written is "drdamageitem".
				   param.Add("drdamageitem", Item.drDamateItem);
				   
				    //insert to database
		            DatabaseConnection.ExecuteInsertQuery (TABLENAME, param);

                    //Return the result.
                    error.Success = true;
                }
                catch(Exception ex)
                {
                    // AffectedRows is not assigned on either path of this Insert.
                    error.Message = ex.Message;
                    error.Exception = ex.InnerException;
                    error.Success = false;
                   

                }
                // A failed insert is reported only through the returned object, so callers must
                // check Success.
                return error;
        }

               
        /// <summary>
		/// To Insert records into the table tblDoor  by IdColumn
		/// </summary>
        /// <param name="IdColumn">id columns e.g: PK[0] </param>
		/// <returns>CysaTro.Common.Errors</returns>		
        public static CysaTro.Common.Errors Insert
        (
            tblDoor  Item
           ,string IdColumn
           , ref int pDoorId)
		{

            // pDoorId is filled by ExecuteInsertQuery from IdColumn. The controller pattern passes
            // 0 and copies the result back onto the object, so check Success before trusting the
            // value.
            CysaTro.Common.Errors error = new CysaTro.Common.Errors ();
            try
                {
                    //Prepare Hashtable for insert
                    Hashtable param = new Hashtable ();
                    // This list must match the one in the other Insert and in Update key for key.
                    // A column added to only one of them is silently skipped by the others.
                    param.Add("facilityid", Item.FacilityId);
				   param.Add("drw", Item.drW);
				   param.Add("drh", Item.drH);
				   param.Add("drmaterial", Item.drMaterial);
				   param.Add("drhandling", Item.drHandling);
				   param.Add("drlabel", Item.drLabel);
				   param.Add("drrecert", Item.drRecert);
				   param.Add("drsmokelabel", Item.drSmokeLabel);
				   param.Add("drpressurelabel", Item.drPressureLabel);
				   param.Add("drvisionlight", Item.drVisionLight);
				   param.Add("drvisioncompl", Item.drVisionCompl);
				   param.Add("drvisionmaterial", Item.drVisionMaterial);
				   param.Add("drvisionlabor", Item.drVisionLabor);
				   param.Add("drvisionglasscut", Item.drVisionGlassCut);
				   param.Add("drvisionwireglass", Item.drVisionWireGlass);
				   param.Add("drexmargin", Item.drExMargin);
				   param.Add("drexmarginsize", Item.drExMarginSize);
				   param.Add("drexmargindescr", Item.drExMarginDescr);
				   param.Add("drexmarginmaterial", Item.drExMarginMaterial);
				   param.Add("drexmarginlabor", Item.drExMarginLabor);
				   param.Add("drexundercut", Item.drExUnderCut);
				   param.Add("drexundercutsizeunder", Item.drExUnderCutSizeUnder);
				   param.Add("drexundercutbottom", Item.drExUnderCutBottom);
				   param.Add("drexundercutsizebottom", Item.drExUnderCutSizeBottom);
				   param.Add("drexundercutother", Item.drExUnderCutOther);
				   param.Add("drexundercutdescr", Item.drExUnderCutDescr);
				   param.Add("drexundercutmaterial", Item.drExUnderCutMaterial);
				   param.Add("drexundercutlabor", Item.drExUnderCutLabor);
				   param.Add("drdamagedescr", Item.drDamageDescr);
				   param.Add("drdamagematerial", Item.drDamageMaterial);
				   param.Add("drdamagelabor", Item.drDamageLabor);
				   param.Add("drnotes", Item.drNotes);
				   param.Add("drdamageitem", Item.drDamateItem);
				       			   
				    //insert to database, get last row id
		            DatabaseConnection.ExecuteInsertQuery (TABLENAME, param, IdColumn, ref pDoorId);


                    //Return the result.
                    error.Success = true;
                }
                catch(Exception ex)
                {
                    // If the insert throws, the caller's pDoorId keeps whatever value it held when
                    // ExecuteInsertQuery stopped.
                    error.Message = ex.Message;
                    error.Exception = ex.InnerException;
                    error.Success = false;
                    

                }
                return error;
        }
		
		
       
		/// <summary>
		/// Update records  in the database. 
		/// </summary>
		/// <param name="Item">Item of type tblDoor </param>		
		/// <returns>A CysaTro.Common.Errors</returns>		
        public static CysaTro.Common.Errors Update
        (
            tblDoor  Item				
			)
		{
            // Overwrites every listed column from Item. Updating from a partly filled object
            // replaces the other columns with whatever those properties currently hold.
            CysaTro.Common.Errors error = new CysaTro.Common.Errors ();
			try
			{								
				//Prepare Parameter
				Hashtable param = new Hashtable ();
				// Holds only the key. Only the row whose doorid equals Item.DoorId is targeted.
				Hashtable filterParam = new Hashtable ();
				    // facilityid is among the written columns, so an update can move a door to
				    // another facility.
				    param.Add("facilityid", Item.FacilityId);
				   param.Add("drw", Item.drW);
				   param.Add("drh", Item.drH);
				   param.Add("drmaterial", Item.drMaterial);
				   param.Add("drhandling", Item.drHandling);
				   param.Add("drlabel", Item.drLabel);
				   param.Add("drrecert", Item.drRecert);
				   param.Add("drsmokelabel", Item.drSmokeLabel);
				   param.Add("drpressurelabel", Item.drPressureLabel);
				   param.Add("drvisionlight", Item.drVisionLight);
				   param.Add("drvisioncompl", Item.drVisionCompl);
				   param.Add("drvisionmaterial", Item.drVisionMaterial);
				   param.Add("drvisionlabor", Item.drVisionLabor);
				   param.Add("drvisionglasscut", Item.drVisionGlassCut);
				   param.Add("drvisionwireglass", Item.drVisionWireGlass);
				   param.Add("drexmargin", Item.drExMargin);
				   param.Add("drexmarginsize", Item.drExMarginSize);
				   param.Add("drexmargindescr", Item.drExMarginDescr);
				   param.Add("drexmarginmaterial", Item.drExMarginMaterial);
				   param.Add("drexmarginlabor", Item.drExMarginLabor);
				   param.Add("drexundercut", Item.drExUnderCut);
				   param.Add("drexundercutsizeunder", Item.drExUnderCutSizeUnder);
				   param.Add("drexundercutbottom", Item.drExUnderCutBottom);
				   param.Add("drexundercutsizebottom", Item.drExUnderCutSizeBottom);
				   param.Add("drexundercutother", Item.drExUnderCutOther);
				   param.Add("drexundercutdescr", Item.drExUnderCutDescr);
				   param.Add("drexundercutmaterial", Item.drExUnderCutMaterial);
				   param.Add("drexundercutlabor", Item.drExUnderCutLabor);
				   param.Add("drdamagedescr", Item.drDamageDescr);
				   param.Add("drdamagematerial", Item.drDamageMaterial);
				   param.Add("drdamagelabor", Item.drDamageLabor);
				   param.Add("drnotes", Item.drNotes);
				   param.Add("drdamageitem", Item.drDamateItem);
				   
				   // DoorId goes only into the filter, never into param, so Update cannot change a
				   // row's key.
				   filterParam.Add("doorid", Item.DoorId);
				   
				   //Update Record in database
				   DatabaseConnection.ExecuteUpdateQuery (TABLENAME, param, filterParam);
				
                //update  success
                error.Success = true;
				
			}
			catch(Exception ex)
			{
				error.Message = ex.Message;
				error.Exception = ex.InnerException;
				// As with Insert, no row count is kept. An Item whose DoorId matches no row still
				// returns Success true.
				error.Success = false;						
				
			}
			// The returned Errors is the only outcome signal for updates; exceptions never leave
			// this method.
			return error;
		}
		#endregion
   


 


    }
}
