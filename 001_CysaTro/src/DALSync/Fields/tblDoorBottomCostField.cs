namespace CysaTro.DALSync.Fields
{
	#region tblDoorBottomCostField

	/// <summary>
	/// Represents all the database fields in the table "tblDoorBottomCost".
	/// </summary>
	public class tblDoorBottomCostField
	{
		public const string ID = "id";

		public const string DESCRIPTION = "description";

		/// <summary>
		/// Material and labor costs are separate columns, so a total must add both.
		/// </summary>
		public const string MATERIALCOST = "materialcost";

		public const string LABORCOST = "laborcost";

		public const string ASSOSIACID = "assosiacid";
		
	}
	#endregion
}
