/*
 * Carries one door handling row made of an int id, a Description string and a Guid AssosiacId.
 * Each property reads and writes its own field with no checks. A new instance has id 0 and a null
 * Description until a caller assigns them.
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
	public class tblDoorHandling
	{	
		#region Member Variables
		private int _id;
		private string _Description;
		private Guid _AssosiacId;
		#endregion


		#region Properties 
		public int id 
	{
		get { return this._id; }
		set { this._id = value; }
		}
		public string Description 
	{
		get { return this._Description; }
		set { this._Description = value; }
		}
		public Guid AssosiacId 
	{
		get { return this._AssosiacId; }
		set { this._AssosiacId = value; }
		}
		#endregion 
	} 
}
