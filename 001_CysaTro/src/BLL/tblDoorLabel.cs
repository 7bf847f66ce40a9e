/*
 * Holds one door label entry: an int id, a description and a Guid link. Each value is a plain
 * get/set property over its own private field, with no validation.
 */
using System;

namespace CysaTro.BLL
{
    public class tblDoorLabel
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

        private Guid _AssosiacId;

        public Guid AssosiacId
        {
            get { return _AssosiacId; }
            set { _AssosiacId = value; }
        }
    }
}
