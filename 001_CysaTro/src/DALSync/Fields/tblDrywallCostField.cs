namespace CysaTro.DALSync.Fields
{
    /// <summary>
    /// Summary description for tblDrywallCost: 
    /// </summary>
    public class tblDrywallCostField
    {
        /// <summary>
        /// Column names used as lookup keys; they must match the table exactly.
        /// </summary>
        public const string DRYWALLCOSTID = "drywallcostid";
        public const string DESCRIPTION = "description";
        public const string COST = "cost";
        public const string ASSOSIACID = "assosiacid";

    }//end of class

}//end of namespace
