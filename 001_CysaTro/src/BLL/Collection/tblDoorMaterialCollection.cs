/*
 * A List of tblDoorMaterial items that adds nothing to List<T>.
 */
using System.Collections.Generic;

namespace CysaTro.BLL.Collection 
{
    public class tblDoorMaterialCollection : List<tblDoorMaterial> 
    {
    }
}
