/*
 * Carries an id, a description, a type code and AssosiacId through properties that only read and
 * write private fields. finishesType is a bare int with no range check, so any integer is
 * accepted.
 */
using System;

namespace CysaTro.BLL
{
    public class tblFinishes
    {
        private int _FinishesId;
        private string _finishesDescr;
        private int _finishesType;
        private Guid _AssosiacId;

        public int FinishesId
        {
            get { return _FinishesId; }
            set { _FinishesId = value; }
        }

        public string finishesDescr
        {
            get { return _finishesDescr; }
            set { _finishesDescr = value; }
        }

        public int finishesType
        {
            get { return _finishesType; }
            set { _finishesType = value; }
        }

        public Guid AssosiacId
        {
            get { return _AssosiacId; }
            set { _AssosiacId = value; }
        }
    }
}
