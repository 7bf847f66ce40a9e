/*
 * Holds the lowercase column names of tblFacility, one string constant per column. FACILITYID
 * carries the same string, "facilityid", as tblFrameField.FACILITYID and the key tblDoorProvider
 * writes, so renaming that column means changing all three.
 */
using System.Data.SqlClient;
using CysaTro.Common;
using CysaTro.BLL;
using CysaTro.DALSync.Fields;
using CysaTro.DALSync;

namespace CysaTro.DALSync.Fields
{
	/// <summary>
	/// Field class for table  [tblFacility]
	/// </summary>
	public class tblFacilityField
	{
		public const string FACILITYID = "facilityid";
		public const string LINE = "line";
		public const string LPID = "lpid";
		public const string FACILITY = "facility";
		public const string FACILITYNAME = "facilityname";
		public const string COMPANYNAME = "companyname";
		public const string BUILDING = "building";
		public const string FLOOR = "floor";
		public const string DOOR = "door";
		public const string CREATEDDATE = "createddate";
		public const string ASSOSIACID = "assosiacid";


		public tblFacilityField()
		{
		}
	}
}
