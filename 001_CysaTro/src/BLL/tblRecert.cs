/*
 * Holds one recert record as a plain data object with an integer id, a description and a Guid
 * link. Each is a get/set property over its own field, with no validation.
 */
using System;

namespace CysaTro.BLL
{
    /// <summary>
    /// Recert
    /// </summary>
    public class tblRecert
    {
        #region "Variables"
        private int _id;
        private string _Description;
        private Guid _AssosiacId;
        #endregion

        #region "Properties"
        public int id { get { return _id; } set { _id = value; } }
        public string Description { get { return _Description; } set { _Description = value; } }
        public Guid AssosiacId { get { return _AssosiacId; } set { _AssosiacId = value; } }
        #endregion
    }
}
