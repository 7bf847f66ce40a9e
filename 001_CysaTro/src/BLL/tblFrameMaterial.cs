/*
 * Holds one frame-material row in memory as an integer id, a Description string and a Guid
 * AssosiacId, each a plain get/set field with no checks.
 */
using System;

namespace CysaTro.BLL
{
    public class tblFrameMaterial
    {
        private int _id;
        public int id{
		get{return _id;}
		set{_id=value;}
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
