using System.Collections;
using System.Collections.Generic;
using System.Data.SqlClient;

namespace CysaTro.BLL.Collection
{
    /// <summary>
    /// List&lt;tblFrameType&gt; already implements ICollection, so listing it adds no members.
    /// </summary>
    public class tblFrameTypeCollection : List<tblFrameType>, ICollection
    {
		
        /// <summary>
        /// Initializes a new instance of tblFrameTypeCollection.
        /// </summary>
        public tblFrameTypeCollection()
        {
        }
      } // End of tblFrameTypeCollection
}
