/*
 * Holds tblExcessiveCost items, with all behaviour inherited from List; the constructor starts it
 * empty.
 */
using System.Collections;
using System.Collections.Generic;
using System.Web;
using CysaTro.BLL;

namespace CysaTro.BLL.Collection
{
    public class tblExcessiveCostCollection : List<tblExcessiveCost>, ICollection
    {
        public tblExcessiveCostCollection()
        { }
    }
}
