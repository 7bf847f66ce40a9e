/*
 * Lowercase column-name constants, spelled the way the providers spell their Hashtable keys.
 */
namespace CysaTro.DALSync.Fields
{
    public class tblFrameMaterialField
    {
        public const string ID = "id";
        public const string DESCRIPTION = "description";
        public const string ASSOSIACID = "assosiacid";
    }
}
