/*
 * Lowercase column-name constants for the damage cost table, whose key column is damagecostid
 * rather than the adjustment table's id.
 */
namespace CysaTro.DALSync.Fields
{
    public class tblDamageCostField
    {
        public const string DAMAGECOSTID = "damagecostid";
        public const string DESCRIPTION = "description";
        public const string MATERIALCOST = "materialcost";
        public const string LABORCOST = "laborcost";
        public const string ASSOSIACID = "assosiacid";
    }
}
