/*
 * A list of tblDoor objects with no members beyond those of List.
 */
using System.Xml.Serialization;
using System.Collections.Generic;
using CysaTro.DALSync;
namespace CysaTro.BLL.Collection
{
    public class tblDoorCollection : List<tblDoor>
    {
        public tblDoorCollection()
        {
        }
    }
}
