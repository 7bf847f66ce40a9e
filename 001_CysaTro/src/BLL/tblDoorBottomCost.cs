/*
 * A plain data holder in which each property reads and writes its private field directly, with no
 * checks. Any value is stored as given, including negative costs or a null Description, and a new
 * instance starts with ID 0. The costs are decimal, so currency sums avoid binary rounding.
 */
using System;

namespace CysaTro.BLL
{
    public class tblDoorBottomCost
    {
        private int _ID;
        private string _Description;
        private decimal _MaterialCost;
        private decimal _LaborCost;
        private Guid _AssosiacId;

        public int ID
        {
            get { return _ID; }
            set { _ID = value; }
        }

        public string Description
        {
            get { return _Description; }
            set { _Description = value; }
        }

        public decimal MaterialCost
        {
            get { return _MaterialCost; }
            set { _MaterialCost = value; }
        }

        public decimal LaborCost
        {
            get { return _LaborCost; }
            set { _LaborCost = value; }
        }

        public Guid AssosiacId
        {
            get { return _AssosiacId; }
            set { _AssosiacId = value; }
        }
    }
}
