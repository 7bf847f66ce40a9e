/*
 * Three lowercase column-name constants, in the same style as the providers' Hashtable keys.
 */
namespace CysaTro.DALSync.Fields
{
    public class tblRecertField
    {
        public const string ID = "id";
        public const string DESCRIPTION = "description";
        public const string ASSOSIACID = "assosiacid";
    }
}
