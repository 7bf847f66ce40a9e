namespace CysaTro.DALSync.Fields
{
    /// <summary>
    /// Summary description for tblFrameExtension: 
    /// </summary>
    public class tblFrameExtensionField
    {
        /// <summary>
        /// Lower-case column names used as row and filter keys.
        /// </summary>
        public const string ID = "id";
        public const string DESCRIPTION = "description";
        public const string MATERIALCOST = "materialcost";
        public const string LABORCOST = "laborcost";
        /// <summary>
        /// Spelled as the column is; do not correct it.
        /// </summary>
        public const string ASSOSIACID = "assosiacid";

    }//end of class

}//end of namespace
