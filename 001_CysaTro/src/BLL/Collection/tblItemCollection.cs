/*
 * A list of tblItem objects with no members beyond those of List.
 */
using System.Xml.Serialization;
using System.Collections.Generic;
using CysaTro.DALSync;
namespace CysaTro.BLL.Collection
{
    public class tblItemCollection : List<tblItem>
    {
        public tblItemCollection()
        {
        }
    }
}
