using System.Data.SqlClient;
using CysaTro.BLL;
using CysaTro.BLL.Collection;
using CysaTro.Common;
using CysaTro.Database;

namespace CysaTro.DALSync.Fields
{
    /// <summary>
    /// Column-name constants for tblFrameType. Being const, their values are compiled into calling
    /// code, so changing one requires rebuilding every caller.
    /// </summary>
    public class tblFrameTypeField
    {
        /// <summary>
        /// Represents The Columns Name In The Table tblFrameType.ID
        /// </summary>
        public const string ID = "id";
        /// <summary>
        /// Represents The Columns Name In The Table tblFrameType.DESCRIPTION
        /// </summary>
        public const string DESCRIPTION = "description";
        /// <summary>
        /// Represents The Columns Name In The Table tblFrameType.ASSOSIACID
        /// </summary>
        public const string ASSOSIACID = "assosiacid";
    }
}
