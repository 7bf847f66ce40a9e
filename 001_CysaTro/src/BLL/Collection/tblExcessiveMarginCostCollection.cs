/*
 * List of tblExcessiveMarginCost items, the type that the controller's binders fill and its
 * getters return.
 */
using System.Collections;
using System.Collections.Generic;
using System.Web;
using CysaTro.BLL;

namespace CysaTro.BLL.Collection
{
    public class tblExcessiveMarginCostCollection : List<tblExcessiveMarginCost>, ICollection
    {
        public tblExcessiveMarginCostCollection()
        { }
    }
}
