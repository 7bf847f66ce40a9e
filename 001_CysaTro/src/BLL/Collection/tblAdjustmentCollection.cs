using System.Collections.Generic;

namespace CysaTro.BLL.Collection
{
    /// <summary>
    /// Summary description for tblAdjustment
    /// </summary>
    public class tblAdjustmentCollection : List<tblAdjustment>
    {
        /// <summary>
        /// Plain list of tblAdjustment that adds no behaviour of its own.
        /// </summary>
        public tblAdjustmentCollection()
        { 
        }
    }
}
