using System.Data.SqlClient;
using CysaTro.BLL;
using CysaTro.BLL.Collection;
using CysaTro.Common;
using CysaTro.Database;

namespace CysaTro.DALSync.Fields
{
    /// <summary>
    /// Column-name constants for tblFrameLabel. It uses the same three names as tblFrameTypeField,
    /// and changing one requires rebuilding every caller.
    /// </summary>
    public class tblFrameLabelField
    {
        /// <summary>
        /// Represents The Columns Name In The Table tblFrameLabel.ID
        /// </summary>
        public const string ID = "id";
        /// <summary>
        /// Represents The Columns Name In The Table tblFrameLabel.DESCRIPTION
        /// </summary>
        public const string DESCRIPTION = "description";
        /// <summary>
        /// Represents The Columns Name In The Table tblFrameLabel.ASSOSIACID
        /// </summary>
        public const string ASSOSIACID = "assosiacid";
    }
}
