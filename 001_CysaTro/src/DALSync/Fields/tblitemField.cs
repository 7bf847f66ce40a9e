namespace CysaTro.DALSync.Fields
{
    /// <summary>
    /// Summary description for tblItem: 
    /// </summary>
    public class tblItemField
    {
        /// <summary>
        /// All names are lower case and are used as both filter keys and DataRow column names.
        /// </summary>
        public const string ITEMID = "itemid";
        public const string ITEMDESCRIPTION = "itemdescription";
        public const string ITEMPRODUCTNUMBER = "itemproductnumber";
        public const string ITEMMATERIALCOST = "itemmaterialcost";
        public const string ITEMLABORCOST = "itemlaborcost";
        public const string ITEMTYPE = "itemtype";
        /// <summary>
        /// The spelling must match the column exactly, or lookups fail.
        /// </summary>
        public const string ASSOSIACID = "assosiacid";

    }//end of class

}//end of namespace
