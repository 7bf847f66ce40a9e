/*
 * Declares two typed list collections, one of tblDoorHandling and one of tblDoorDamageCost, which
 * add no members of their own; the tblDoorHandling controller's binders fill the first one from
 * query rows.
 */
using System.Data.SqlClient;
using CysaTro;
using CysaTro.Common;
using CysaTro.BLL;
using CysaTro.BLL.Collection;
using CysaTro.Database;
using System.Collections.Generic;


namespace CysaTro.BLL.Collection
{
    //---------------------------------------------------------------------------
    /// <summary>
    /// Description	:	THIS CLASS DEFINES THE tblDoorHandlingCollection OBJECT COLLECTION 
    /// </summary>
    //---------------------------------------------------------------------------     
    public class tblDoorHandlingCollection : List<tblDoorHandling>
    {

    }

    /// <summary>
    /// Like the class above, this adds nothing to List&lt;T&gt;, so all adding, indexing and
    /// counting behavior comes from the base list.
    /// </summary>
    public class tblDoorDamageCostCollection : List<tblDoorDamageCost>
    {

    }
    
}
