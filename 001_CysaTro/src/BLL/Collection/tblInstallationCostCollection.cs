using System;
using System.Collections.Generic;
using CysaTro.BLL;

namespace CysaTro.BLL.Collection
{
    /// <summary>
    ///		Represents A Collection Of <see cref="tblInstallationCost"/> Object.
    /// </summary>
    public class tblInstallationCostCollection : List<tblInstallationCost>, System.Collections.ICollection
    {
        /// <summary>
        /// Parameterless constructor that creates an empty list.
        /// </summary>
        public tblInstallationCostCollection()
        {
        }
    }

}
