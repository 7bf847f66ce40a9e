/*
 * String constants hold the lowercase column names id, description and assosiacid, so callers can
 * share one spelling.
 */
using CysaTro.Database;
using System.Data.SqlClient;

namespace CysaTro.DALSync.Fields 
{
    public class tblDoorLabelField 
    {

		#region Public Constants
		public const string ID = "id";
		public const string DESCRIPTION = "description";
		public const string ASSOSIACID = "assosiacid";
		#endregion
    }
}
