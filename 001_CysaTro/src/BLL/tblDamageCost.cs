/*
 * Holds one damage-cost record: an int key, a description, separate decimal material and labor
 * amounts, and a Guid link. Every property is a bare get/set over its field.
 */
using System;

namespace CysaTro.BLL
{
    public class tblDamageCost
    {
        private int _DamageCostId;

        public int DamageCostId
        {
            get { return _DamageCostId; }
            set { _DamageCostId = value; }
        }

        private string _Description;

        public string Description
        {
            get { return _Description; }
            set { _Description = value; }
        }

        /// <summary>
        /// Decimal keeps fractional money amounts exact, for example 12.35 stays 12.35 rather than
        /// being rounded as binary floating point could be.
        /// </summary>
        private decimal _MaterialCost;

        public decimal MaterialCost
        {
            get { return _MaterialCost; }
            set { _MaterialCost = value; }
        }

        /// <summary>
        /// Labor is stored apart from material, so a caller wanting one total must add MaterialCost
        /// and LaborCost itself.
        /// </summary>
        private decimal _LaborCost;

        public decimal LaborCost
        {
            get { return _LaborCost; }
            set { _LaborCost = value; }
        }

        private Guid _AssosiacId;

        public Guid AssosiacId
        {
            get { return _AssosiacId; }
            set { _AssosiacId = value; }
        }


    }
}
