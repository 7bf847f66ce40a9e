/*
 * List of tblDamageCost items; List<T> already implements ICollection, so the extra interface adds
 * no members.
 */
using System.Collections;
using System.Collections.Generic;
using System.Web;
using CysaTro.BLL;

namespace CysaTro.BLL.Collection
{
    public class tblDamageCostCollection : List<tblDamageCost>, ICollection
    {
        public tblDamageCostCollection()
        { }
    }
}
