using System;
using System.Collections.Generic;
using CysaTro.BLL;

namespace CysaTro.BLL.Collection
{
    /// <summary>
    ///		Represents A Collection Of <see cref="tblHardware"/> Object.
    /// </summary>
    public class tblHardwareCollection : List<tblHardware>, System.Collections.ICollection
    {
        /// <summary>
        /// Parameterless constructor that creates an empty hardware list.
        /// </summary>
        public tblHardwareCollection()
        {
        }
    }

}
