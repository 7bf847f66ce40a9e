/*
 * Plain List of tblProtection items; the empty constructor adds nothing beyond List's default.
 */
using System.Collections;
using System.Collections.Generic;
using System.Web;
using CysaTro.BLL;

namespace CysaTro.BLL.Collection
{
    public class tblProtectionCollection : List<tblProtection>, ICollection
    {
        public tblProtectionCollection()
        { }
    }
}
