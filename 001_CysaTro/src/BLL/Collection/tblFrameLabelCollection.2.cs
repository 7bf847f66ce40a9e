using System;
using System.Collections.Generic;
using CysaTro.BLL;

namespace CysaTro.BLL.Collection
{
    /// <summary>
    ///		Represents A Collection Of <see cref="tblFrameLabel"/> Object.
    /// </summary>
    public class tblFrameLabelCollection : List<tblFrameLabel>, System.Collections.ICollection
    {
        /// <summary>
        /// Parameterless constructor that creates an empty label list.
        /// </summary>
        public tblFrameLabelCollection()
        {
        }
    }

}
