/*
 * A List of tblDrywallCost items that adds nothing to List<T>.
 */
using System.Collections.Generic;

namespace CysaTro.BLL.Collection 
{
    public class tblDrywallCostCollection : List<tblDrywallCost> 
    {
    }
}
