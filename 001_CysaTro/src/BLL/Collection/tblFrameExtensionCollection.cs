/*
 * A List of tblFrameExtension under its own type name; it adds nothing to List beyond an empty
 * constructor.
 */
using System.Collections;
using System.Collections.Generic;

namespace CysaTro.BLL.Collection
{
    public class tblFrameExtensionCollection : List<tblFrameExtension>, ICollection, IEnumerable
    {
        public tblFrameExtensionCollection()
        {

        }
    }
}
