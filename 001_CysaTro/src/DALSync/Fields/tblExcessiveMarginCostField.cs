/*
 * Lowercase column-name constants for excessive-margin-cost rows: an id, description, material and
 * labor costs, and AssosiacId.
 */
namespace CysaTro.DALSync.Fields
{
	public class tblExcessiveMarginCostField
	{

        public const string ID = "id";
		public const string DESCRIPTION = "description";
		public const string MATERIALCOST = "materialcost";
		public const string LABORCOST = "laborcost";
		public const string ASSOSIACID = "assosiacid";
		}
}
