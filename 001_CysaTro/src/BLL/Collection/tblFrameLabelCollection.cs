/*
 * A list of tblFrameLabel objects, filled by the BindObject and BindCollection overloads in
 * tblFrameLabelController.
 */
using System.Xml.Serialization;
using System.Collections.Generic;
using CysaTro.DALSync;
namespace CysaTro.BLL.Collection
{
    public class tblFrameLabelCollection : List<tblFrameLabel>
    {
        public tblFrameLabelCollection()
        {
        }
    }
}
