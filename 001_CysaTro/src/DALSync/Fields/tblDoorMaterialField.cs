namespace CysaTro.DALSync.Fields
{
	#region tblDoorMaterialField

	/// <summary>
	/// Represents all the database fields in the table "tblDoorMaterial".
	/// </summary>
	public class tblDoorMaterialField
	{
		/// <summary>
		/// Column names for the door material table; these exact strings are used as hashtable keys
		/// for queries.
		/// </summary>
		public const string ID = "id";

		public const string DESCRIPTION = "description";

		public const string ASSOSIACID = "assosiacid";
		
	}
	#endregion
}
