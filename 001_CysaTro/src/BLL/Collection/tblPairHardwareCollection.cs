using System;
using System.Collections.Generic;
using CysaTro.BLL;

namespace CysaTro.BLL.Collection
{
    /// <summary>
    ///		Represents A Collection Of <see cref="tblPairHardware"/> Object.
    /// </summary>
    public class tblPairHardwareCollection : List<tblPairHardware>,System.Collections.ICollection
    {
        /// <summary>
        /// Parameterless constructor that creates an empty pair hardware list.
        /// </summary>
        public tblPairHardwareCollection()
        {
        }
    }

}
