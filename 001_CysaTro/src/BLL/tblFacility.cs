/*
 * Holds one facility record as a mutable set of properties, each reading and writing its own
 * private field with no checks, so values can be set in any order.
 */
using System;

namespace CysaTro.BLL
{
   /// <summary>
   /// Only the implicit parameterless constructor exists, so a new instance starts with zero
   /// decimals, null strings, DateTime.MinValue and Guid.Empty.
   /// </summary>
   public class tblFacility
    {
        #region Instance Members
        private decimal _FacilityId;
        /// <summary>
        /// The type is decimal rather than an integer type, so fractional values are accepted as
        /// they are.
        /// </summary>
        public decimal FacilityId
        {
            get { return _FacilityId; }
            set { _FacilityId = value; }
        }
        private decimal _Line;
        public decimal Line
        {
            get { return _Line; }
            set { _Line = value; }
        }
        /// <summary>
        /// Strings keep whatever is assigned, null or empty included; nothing trims them or checks
        /// length.
        /// </summary>
        private string _LPID;
        public string LPID
        {
            get { return _LPID; }
            set { _LPID = value; }
        }
        private string _Facility;
        public string Facility
        {
            get { return _Facility; }
            set { _Facility = value; }
        }
        private string _FacilityName;
        public string FacilityName
        {
            get { return _FacilityName; }
            set { _FacilityName = value; }
        }
        private string _CompanyName;
        public string CompanyName
        {
            get { return _CompanyName; }
            set { _CompanyName = value; }
        }
        private string _Building;
        public string Building
        {
            get { return _Building; }
            set { _Building = value; }
        }
        private string _Floor;
        public string Floor
        {
            get { return _Floor; }
            set { _Floor = value; }
        }
        private string _Door;
        public string Door
        {
            get { return _Door; }
            set { _Door = value; }
        }
        /// <summary>
        /// No Kind or time zone is enforced here.
        /// </summary>
        private DateTime _CreatedDate;
        public DateTime CreatedDate
        {
            get { return _CreatedDate; }
            set { _CreatedDate = value; }
        }
        /// <summary>
        /// Stays Guid.Empty until assigned.
        /// </summary>
        private Guid _AssosiacId;
        public Guid AssosiacId
        {
            get { return _AssosiacId; }
            set { _AssosiacId = value; }
        }



        #endregion
    }
}
