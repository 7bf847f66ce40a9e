using System;
using System.Collections.Generic;
using CysaTro.BLL;

namespace CysaTro.BLL.Collection
{
    /// <summary>
    ///		Represents A Collection Of <see cref="tblFacility"/> Object.
    /// </summary>
    public class tblFacilityCollection : List<tblFacility>, System.Collections.ICollection
    {
        /// <summary>
        /// Parameterless constructor that creates an empty facility list.
        /// </summary>
        public tblFacilityCollection()
        {
        }
    }

}
