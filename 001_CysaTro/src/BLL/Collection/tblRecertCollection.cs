/*
 * A list of tblRecert objects with no members beyond those of List.
 */
using System.Xml.Serialization;
using System.Collections.Generic;
using CysaTro.DALSync;
namespace CysaTro.BLL.Collection
{
    public class tblRecertCollection : List<tblRecert>
    {
        public tblRecertCollection()
        {
        }
    }
}
