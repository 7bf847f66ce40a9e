/*
 * Plain data holder for one cost record: an integer ID, a Description, separate MaterialCost and
 * LaborCost decimals and an AssosiacId Guid. Each value sits behind a get/set property over a
 * private field, with no validation and no derived values.
 */
using System;
using CysaTro.DALSync.Fields;

namespace CysaTro.BLL
{
    /// <summary>
    /// Summary description for tblDoorDamageCost
    /// </summary>
    public class tblDoorDamageCost
    {
        #region Fields:
        private int _ID;
        private string _Description;
        /// <summary>
        /// Material and labor are kept apart and no total is computed here; both read 0 until
        /// assigned.
        /// </summary>
        private decimal _MaterialCost;
        private decimal _LaborCost;
        private Guid _AssosiacId;
        #endregion

        public int ID
        {
            set { _ID = value; }
            get { return _ID; }
        }

        public string Description
        {
            set { _Description = value; }
            get { return _Description; }
        }

        public decimal MaterialCost
        {
            set { _MaterialCost = value; }
            get { return _MaterialCost; }
        }

        public decimal LaborCost
        {
            set { _LaborCost = value; }
            get { return _LaborCost; }
        }
        public Guid AssosiacId
        {
            set { _AssosiacId = value; }
            get { return _AssosiacId; }
        }
    }//end of class
}//end of namespace
