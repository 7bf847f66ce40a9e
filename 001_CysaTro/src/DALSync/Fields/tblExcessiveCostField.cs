/*
 * Column-name constants whose values are exactly the Hashtable keys tblExcessiveCostProvider uses,
 * including its key column "excessivecostid".
 */
namespace CysaTro.DALSync.Fields
{
    public class tblExcessiveCostField
    {
        public const string EXCESSIVECOSTID = "excessivecostid";
        public const string DESCRIPTION = "description";
        public const string MATERIALCOST = "materialcost";
        public const string LABORCOST = "laborcost";
        public const string ASSOSIACID = "assosiacid";
    }
}
