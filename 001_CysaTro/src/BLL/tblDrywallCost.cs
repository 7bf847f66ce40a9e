/*
 * Holds one drywall cost row made of an int DrywallCostID, a Description, a Decimal Cost and a
 * Guid AssosiacId. Each property passes straight through to its field, so a zero or negative Cost
 * is stored exactly as given.
 */
using System;
using System.Data.SqlClient;
using CysaTro.BLL;
using CysaTro.Database;
using CysaTro.DALSync;
using CysaTro.BLL.Collection;
using CysaTro.Common;

namespace CysaTro.BLL
{
	public class tblDrywallCost
	{	
		#region Member Variables
		private int _DrywallCostID;
		private string _Description;
		private Decimal _Cost;
		private Guid _AssosiacId;
		#endregion


		#region Properties 
		public int DrywallCostID 
	{
		get { return this._DrywallCostID; }
		set { this._DrywallCostID = value; }
		}
		public string Description 
	{
		get { return this._Description; }
		set { this._Description = value; }
		}
		/// <summary>
		/// Cost is a Decimal, so amounts such as 12.35 are kept exactly, with no binary rounding,
		/// and can be summed without parsing.
		/// </summary>
		public Decimal Cost 
	{
		get { return this._Cost; }
		set { this._Cost = value; }
		}
		public Guid AssosiacId 
	{
		get { return this._AssosiacId; }
		set { this._AssosiacId = value; }
		}
		#endregion 
	} 
}
