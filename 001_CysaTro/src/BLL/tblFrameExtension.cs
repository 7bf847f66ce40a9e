/*
 * Holds one frame extension record as a plain data object: an integer id, a description, material
 * and labor costs, and a Guid link. Each value sits in a private field behind a get/set property
 * that does no checking.
 */
using System;

namespace CysaTro.BLL
{
    /// <summary>
    /// FrameExtension
    /// </summary>
    public class tblFrameExtension
    {
        #region "Variables"
        private int _id;
        private string _Description;
        /// <summary>
        /// Costs are decimal, so money amounts keep exact base-10 values.
        /// </summary>
        private decimal _MaterialCost;
        private decimal _LaborCost;
        private Guid _AssosiacId;
        #endregion

        #region "Properties"
        public int id { get { return _id; } set { _id = value; } }
        public string Description { get { return _Description; } set { _Description = value; } }
        public decimal MaterialCost { get { return _MaterialCost; } set { _MaterialCost = value; } }
        public decimal LaborCost { get { return _LaborCost; } set { _LaborCost = value; } }
        public Guid AssosiacId { get { return _AssosiacId; } set { _AssosiacId = value; } }
        #endregion
    }
}
