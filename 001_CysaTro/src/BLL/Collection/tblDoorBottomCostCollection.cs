/*
 * A plain List of tblDoorBottomCost items with only an empty constructor and no extra behaviour.
 */
using System.Data.Sql;
using System.Collections.Generic;
using System.Data.SqlServerCe;

namespace CysaTro.BLL.Collection
{
    public class tblDoorBottomCostCollection : List<tblDoorBottomCost>
    {
        public tblDoorBottomCostCollection()
        {
        }
    }
}
