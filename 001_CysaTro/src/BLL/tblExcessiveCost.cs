/*
 * Holds one excessive-cost record as plain data: an integer ID, a description, separate material
 * and labor costs and an AssosiacId GUID. Each value sits in a private field behind a get/set
 * property that stores whatever it is given, with no validation or derived values.
 */
using System;
using System.Data.SqlClient;
using CysaTro;
using CysaTro.Common;
using CysaTro.DALSync;
using CysaTro.BLL;
using CysaTro.BLL.Collection;
using CysaTro.Database;


namespace CysaTro.BLL
{
    //---------------------------------------------------------------------------
    /// <summary>  
    /// Description	:	THIS CLASS DEFINES THE tblExcessiveCost TABLE
    /// </summary>
    //--------------------------------------------------------------------------- 
    public class tblExcessiveCost
    {
                #region private attributes
		
		int _ExcessiveCostID;
		string _Description;
		/// <summary>
		/// Material and labor costs are kept apart as decimals, and no total is computed here, so
		/// any sum is left to the caller.
		/// </summary>
		decimal _MaterialCost;
		decimal _LaborCost;
		/// <summary>
		/// The field name is spelled AssosiacId here, matching the controllers' column name
		/// "assosiacid".
		/// </summary>
		System.Guid _AssosiacId;
		
		#endregion
		
        #region public attributes

		public int ExcessiveCostID
		{
			get { return _ExcessiveCostID; }
			set { _ExcessiveCostID = value; }
		}
		
		public string Description
		{
			get { return _Description; }
			set { _Description = value; }
		}
		
		public decimal MaterialCost
		{
			get { return _MaterialCost; }
			set { _MaterialCost = value; }
		}
		
		public decimal LaborCost
		{
			get { return _LaborCost; }
			set { _LaborCost = value; }
		}
		
		public System.Guid AssosiacId
		{
			get { return _AssosiacId; }
			set { _AssosiacId = value; }
		}
		
		#endregion
    
        #region Constructors

        /// <summary>
        /// The constructor sets nothing, so until assigned the ID is 0, Description is null and
        /// both costs are 0m.
        /// </summary>
        public tblExcessiveCost()
        {
        }
        #endregion
    }
}
