/*
 * Holds one process-wide set of facility values: numeric ids, descriptive and location strings, a
 * creation time and a Guid. The class is static, so every caller reads and writes the same copy.
 * Nothing resets the values, so each one stays until some caller overwrites it.
 */
using System;

namespace CysaTro.BLL
{
    /// <summary>
    /// There is no instance to create; assigning any property changes what every later reader sees.
    /// </summary>
    public static class tblFacilityStatic
    {
        /// <summary>
        /// Numeric fields start at 0, so a read before any assignment returns 0 rather than
        /// failing.
        /// </summary>
        private static decimal _FacilityId = 0;

        public static decimal FacilityId
        {
            get { return _FacilityId; }
            set { _FacilityId = value; }
        }

        private static decimal _Line = 0;

        public static decimal Line
        {
            get { return _Line; }
            set { _Line = value; }
        }
        /// <summary>
        /// String fields have no initializer and read as null until set.
        /// </summary>
        private static string _LPID;

        public static string LPID
        {
            get { return _LPID; }
            set { _LPID = value; }
        }
        private static string _Facility;

        public static string Facility
        {
            get { return _Facility; }
            set { _Facility = value; }
        }
        private static string _FacilityName;

        public static string FacilityName
        {
            get { return _FacilityName; }
            set { _FacilityName = value; }
        }
        private static string _CompanyName;

        public static string CompanyName
        {
            get { return _CompanyName; }
            set { _CompanyName = value; }
        }
        private static string _Building;

        public static string Building
        {
            get { return _Building; }
            set { _Building = value; }
        }
        private static string _Floor;

        public static string Floor
        {
            get { return _Floor; }
            set { _Floor = value; }
        }
        private static string _Door;

        public static string Door
        {
            get { return _Door; }
            set { _Door = value; }
        }

        /// <summary>
        /// Reads as default(DateTime), DateTime.MinValue, until a caller assigns it.
        /// </summary>
        private static DateTime _CreatedDate;

        public static DateTime CreatedDate
        {
            get { return _CreatedDate; }
            set { _CreatedDate = value; }
        }

        /// <summary>
        /// Starts at the Guid default value and is shared like every other field here.
        /// </summary>
        private static Guid _AssosiacId;

        public static Guid AssosiacId
        {
            get { return _AssosiacId; }
            set { _AssosiacId = value; }
        }
    }
}
