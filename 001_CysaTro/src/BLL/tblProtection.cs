/*
 * Data holder for one record tied to a facility: decimal ProtectionId and FacilityId keys, five
 * text fields and an AssosiacId Guid. Each is stored through a get/set property with no
 * validation.
 */
using System;
using CysaTro.DALSync.Fields;

namespace CysaTro.BLL
{
    /// <summary>
    /// Summary description for tblProtection
    /// </summary>
    public class tblProtection
    {
        #region Fields:
        /// <summary>
        /// Both identifiers are typed decimal, not int, so comparing them with int ids needs a
        /// conversion.
        /// </summary>
        private decimal _ProtectionId;
        private decimal _FacilityId;
        private string _proItem;
        private string _proFinishes;
        private string _proCompl;
        /// <summary>
        /// proMaterial and proLabor are strings, not numbers, so any cost arithmetic has to parse
        /// them first; an unset value is null.
        /// </summary>
        private string _proMaterial;
        private string _proLabor;
        private Guid _AssosiacId;
        #endregion

        public decimal ProtectionId
        {
            set { _ProtectionId = value; }
            get { return _ProtectionId; }
        }

        public decimal FacilityId
        {
            set { _FacilityId = value; }
            get { return _FacilityId; }
        }

        public string proItem
        {
            set { _proItem = value; }
            get { return _proItem; }
        }

        public string proFinishes
        {
            set { _proFinishes = value; }
            get { return _proFinishes; }
        }

        public string proCompl
        {
            set { _proCompl = value; }
            get { return _proCompl; }
        }

        public string proMaterial
        {
            set { _proMaterial = value; }
            get { return _proMaterial; }
        }

        public string proLabor
        {
            set { _proLabor = value; }
            get { return _proLabor; }
        }
        /// <summary>
        /// Guid.Empty until set.
        /// </summary>
        public Guid AssosiacId
        {
            set { _AssosiacId = value; }
            get { return _AssosiacId; }
        }
    }//end of class
}//end of namespace
