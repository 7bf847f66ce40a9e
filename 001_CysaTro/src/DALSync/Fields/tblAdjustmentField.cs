/*
 * Column-name constants for the adjustment table, all lowercase, for use as Hashtable keys.
 */
namespace CysaTro.DALSync.Fields
{
    public class tblAdjustmentField
    {
        public const string ID = "id";
        public const string DESCRIPTION = "description";
        public const string COST = "cost";
        public const string ASSOSIACID = "assosiacid";
    }
}
