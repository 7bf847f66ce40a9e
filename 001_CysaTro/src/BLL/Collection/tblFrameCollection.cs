/*
 * A List of tblFrame items that adds nothing to List<T>.
 */
using System.Collections.Generic;

namespace CysaTro.BLL.Collection 
{
    public class tblFrameCollection : List<tblFrame> 
    {
    }
}
