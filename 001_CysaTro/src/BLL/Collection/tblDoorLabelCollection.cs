using System;
using System.Collections.Generic;
using CysaTro.BLL;

namespace CysaTro.BLL.Collection
{
    /// <summary>
    ///		Represents A Collection Of <see cref="tblDoorLabel"/> Object.
    /// </summary>
    public class tblDoorLabelCollection : List<tblDoorLabel>, System.Collections.ICollection
    {
        /// <summary>
        /// Parameterless constructor that creates an empty door label list.
        /// </summary>
        public tblDoorLabelCollection()
        {
        }
    }

}
