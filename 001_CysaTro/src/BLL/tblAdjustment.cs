/*
 * Holds one adjustment record: an int id, a description, a whole-number cost and a Guid link. Each
 * value sits in a private field behind a get/set property, with no checks.
 */
using System;

namespace CysaTro.BLL
{
    public class tblAdjustment
    {
        private int _id;

        public int id
        {
            get { return _id; }
            set { _id = value; }
        }

        private string _Description;

        public string Description
        {
            get { return _Description; }
            set { _Description = value; }
        }

        /// <summary>
        /// Cost is an int, so it holds whole amounts only, unlike the decimal MaterialCost and
        /// LaborCost of tblDamageCost.
        /// </summary>
        private int _Cost;

        public int Cost
        {
            get { return _Cost; }
            set { _Cost = value; }
        }

        private Guid _AssosiacId;

        public Guid AssosiacId
        {
            get { return _AssosiacId; }
            set { _AssosiacId = value; }
        }


    }
}
