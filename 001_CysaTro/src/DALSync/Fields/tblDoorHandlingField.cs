/*
 * Holds the lowercase column names of tblDoorHandling. tblDoorHandlingProvider uses DESCRIPTION
 * and ASSOSIACID as its insert and update keys, and ID as its update filter.
 */
using System.Data.SqlClient;
using CysaTro.Common;
using CysaTro.BLL;
using CysaTro.DALSync.Fields;
using CysaTro.DALSync;

namespace CysaTro.DALSync.Fields
{
	/// <summary>
	/// Field class for table  [tblDoorHandling]
	/// </summary>
	public class tblDoorHandlingField
	{
		public const string ID = "id";
		public const string DESCRIPTION = "description";
		public const string ASSOSIACID = "assosiacid";


		public tblDoorHandlingField()
		{
		}
	}
}
