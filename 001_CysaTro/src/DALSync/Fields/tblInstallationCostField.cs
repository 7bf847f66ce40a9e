/*
 * Lowercase column-name constants for a record that has a single cost column rather than separate
 * material and labor costs.
 */
namespace CysaTro.DALSync.Fields
{
    public class tblInstallationCostField
    {
        public const string ID = "id";
        public const string DESCRIPTION = "description";
        public const string COST = "cost";
        public const string ASSOSIACID = "assosiacid";
    }
}
