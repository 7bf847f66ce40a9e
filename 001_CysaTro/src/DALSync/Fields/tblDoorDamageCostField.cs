/*
 * Holds the lowercase column names of the tblDoorDamageCost table as string constants, read
 * through the type name. The empty constructor gives an instance that carries no data.
 */
using System.Data.SqlClient;
using CysaTro.Common;
using CysaTro.BLL;
using CysaTro.DALSync.Fields;
using CysaTro.DALSync;

namespace CysaTro.DALSync.Fields
{
	/// <summary>
	/// Field class for table  [tblDoorDamageCost]
	/// </summary>
	public class tblDoorDamageCostField
	{
		public const string ID = "id";
		public const string DESCRIPTION = "description";
		public const string MATERIALCOST = "materialcost";
		public const string LABORCOST = "laborcost";
		public const string ASSOSIACID = "assosiacid";


		public tblDoorDamageCostField()
		{
		}
	}
}
