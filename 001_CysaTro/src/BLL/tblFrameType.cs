/*
 * Holds one frame-type row as plain data: an integer id, a description and an AssosiacId GUID,
 * each behind a get/set property with no checks.
 */
using System;
using CysaTro;
using CysaTro.Common;
using CysaTro.BLL.Collection;

namespace CysaTro.BLL
{
    /// <summary>  
    /// Description	:	THIS CLASS DEFINES THE tblFrameType properties and get/set Methods 
    /// </summary>
    public class tblFrameType
    {
        #region private attributes
		
		int _id;
		string _Description;
		System.Guid _AssosiacId;
		#endregion
		
        #region public attributes

		public int id
		{
			get { return _id; }
			set { _id = value; }
		}
		
		public string Description
		{
			get { return _Description; }
			set { _Description = value; }
		}
		
		public System.Guid AssosiacId
		{
			get { return _AssosiacId; }
			set { _AssosiacId = value; }
		}
		#endregion
    
        #region Constructors
        /// <summary>
        /// The empty constructor leaves id at 0 and Description null until they are assigned.
        /// </summary>
        public tblFrameType()
        {
        }

        #endregion
    }
}
