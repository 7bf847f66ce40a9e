/*
 * Data holder for one cost record that has a single Cost decimal rather than split material and
 * labor amounts, plus an id, a Description and an AssosiacId Guid. All of them are bare get/set
 * properties over private fields.
 */
using System;
using CysaTro.DALSync.Fields;

namespace CysaTro.BLL
{
    /// <summary>
    /// Summary description for tblInstallationCost
    /// </summary>
    public class tblInstallationCost
    {
        #region Fields:
        private int _id;
        private string _Description;
        private decimal _Cost;
        /// <summary>
        /// Reads as Guid.Empty until assigned.
        /// </summary>
        private Guid _AssosiacId;
        #endregion

        public int id
        {
            set { _id = value; }
            get { return _id; }
        }

        public string Description
        {
            set { _Description = value; }
            get { return _Description; }
        }

        public decimal Cost
        {
            set { _Cost = value; }
            get { return _Cost; }
        }
        public Guid AssosiacId
        {
            set { _AssosiacId = value; }
            get { return _AssosiacId; }
        }
    }//end of class
}//end of namespace
