/*
 * Keeps one record of hw-prefixed values in static fields, each exposed by a static property that
 * only reads or writes its field. Because nothing lives on an instance, every caller and every
 * thread in the process reads and overwrites the same record, and a value stays until some caller
 * sets it again or the process ends. No property validates or converts, so callers decide the
 * order of writes and reads. Fields that are never set hold the language defaults: 0 for the two
 * int fields, false for flags, null for strings and 0m for the one decimal.
 */
using System.Data.SqlClient;
using CysaTro.DALSync;
using CysaTro.Common;
using CysaTro.BLL.Collection;
using CysaTro.Database;


namespace CysaTro.BLL
{
    /// <summary>
    /// Declared as an ordinary class, so it can be instantiated, but an instance carries no data;
    /// all access goes through the type name.
    /// </summary>
    public class tblHardwareStatic
    {
        /// <summary>
        /// Like every field here this is static, so the whole process shares one HardwareId, and it
        /// is 0 until set.
        /// </summary>
        private static int _HardwareId;
        /// <summary>
        /// Kept apart from HardwareId; nothing in this class checks that the two ids belong
        /// together, so callers must set both for the same record.
        /// </summary>
        private static int _FacilityId;
        /// <summary>
        /// Hinge group: a flag followed by six strings for finishes, compl, cost, labor, quantity
        /// and adj, which start as null while the flag starts false.
        /// </summary>
        private static bool _hwHinge;
        private static string _hwHingeFinishes;
        private static string _hwHingeCompl;
        /// <summary>
        /// Cost, labor and quantity are held as text, so any arithmetic needs parsing by the
        /// caller, and null or non-numeric text is stored unchecked.
        /// </summary>
        private static string _hwHingeCost;
        private static string _hwHingeLabor;
        private static string _hwHingeQty;
        private static string _hwHingeAdj;
        /// <summary>
        /// The closer group has the hinge layout without a quantity: one flag and five strings.
        /// </summary>
        private static bool _hwCloser;
        private static string _hwCloserFinishes;
        private static string _hwCloserCompl;
        private static string _hwCloserCost;
        private static string _hwCloserLabor;
        private static string _hwCloserAdj;
        /// <summary>
        /// The locks group, like protection below, repeats the closer layout of one flag and five
        /// strings.
        /// </summary>
        private static bool _hwLocks;
        private static string _hwLocksFinishes;
        private static string _hwLocksCompl;
        private static string _hwLocksCost;
        private static string _hwLocksLabor;
        private static string _hwLocksAdj;
        private static bool _hwProtection;
        private static string _hwProtectionFinishes;
        private static string _hwProtectionCompl;
        private static string _hwProtectionCost;
        private static string _hwProtectionLabor;
        private static string _hwProtectionAdj;
        /// <summary>
        /// Unlike the other group heads, stops is a string rather than a bool, so it starts as
        /// null, not false, and cannot be tested as a flag.
        /// </summary>
        private static string _hwStops;
        private static string _hwStopsFinishes;
        private static string _hwStopsCompl;
        private static string _hwStopsCost;
        private static string _hwStopsLabor;
        private static string _hwStopsAdj;
        /// <summary>
        /// The DrBottom group carries seven strings after its flag, adding W and Location to the
        /// usual five.
        /// </summary>
        private static bool _hwDrBottom;
        private static string _hwDrBottomFinishes;
        private static string _hwDrBottomCompl;
        private static string _hwDrBottomCost;
        private static string _hwDrBottomLabor;
        private static string _hwDrBottomW;
        private static string _hwDrBottomAdj;
        private static string _hwDrBottomLocation;
        /// <summary>
        /// PairHW follows the closer layout: one flag and five strings.
        /// </summary>
        private static bool _hwPairHW;
        private static string _hwPairHWFinishes;
        private static string _hwPairHWCompl;
        private static string _hwPairHWCost;
        private static string _hwPairHWLabor;
        private static string _hwPairHWAdj;
       
        /// <summary>
        /// The exit device group is the only one with a numeric quantity; its string fields
        /// otherwise mirror the closer layout.
        /// </summary>
        private static bool _hwExitDevice;
        private static string _hwExitDeviceFinishes;
        private static string _hwExitDeviceCompl;
        private static string _hwExitDeviceCost;
        private static string _hwExitDeviceLabor;
        /// <summary>
        /// A decimal starting at 0m, whereas the hinge quantity is a string starting at null, so
        /// the two need different handling when read.
        /// </summary>
        private static decimal _hwExitDeviceQty;
        private static string _hwExitDeviceAdj;
        /// <summary>
        /// Separate from the general _hwULLabel below; setting one leaves the other unchanged.
        /// </summary>
        private static bool _hwExitDeviceULLabel;

        /// <summary>
        /// A lone flag with no cost or labor fields, stored apart from the seal group.
        /// </summary>
        private static bool _hwSmokeSeal;

        /// <summary>
        /// Three independent S88 flags; nothing stops several from being true together, for example
        /// damaged and missing at once.
        /// </summary>
        private static bool _hwS88Damaged;
        private static bool _hwS88Replace;
        private static bool _hwS88Missing;
        
        /// <summary>
        /// Four independent Inst flags, which likewise do not exclude one another.
        /// </summary>
        private static bool _hwInstRequired;
        private static bool _hwInstDamaged;
        private static bool _hwInstReplace;
        private static bool _hwInstMissing;
        
        /// <summary>
        /// The seal group repeats the closer layout of one flag and five strings.
        /// </summary>
        private static bool _hwSeal;
        private static string _hwSealFinishes;
        private static string _hwSealCompl;
        private static string _hwSealCost;
        private static string _hwSealLabor;
        private static string _hwSealAdj;
        
        /// <summary>
        /// Stored as a string, while the five entries after it are bools that start false.
        /// </summary>
        private static string _hwThruBolt;
        private static bool _hwSelfClosing;
        private static bool _hwSelfLatching;
        private static bool _hwULLabel;
        private static bool _hwMissingScrews;
        private static bool _hwFirePen;
        /// <summary>
        /// Free text that stays null until a caller sets it.
        /// </summary>
        private static string _hwNotes;

        /// <summary>
        /// Record-level adj and adj cost strings, kept apart from each group's own Adj field and
        /// never computed from them here.
        /// </summary>
        private static string _hwAdj;
        private static string _hwAdjCost;
        /// <summary>
        /// Every property below only passes through to its field, so a read right after a write
        /// returns the written value unless another thread writes in between.
        /// </summary>
        public static int HardwareId
        {
            get { return _HardwareId; }
            set { _HardwareId = value; }
        }
        /// <summary>
        /// Setting this does not touch HardwareId or any hw value, so switching facility keeps the
        /// values left over from the previous record until each one is set again.
        /// </summary>
        public static int FacilityId
        {
            get { return _FacilityId; }
            set { _FacilityId = value; }
        }
        /// <summary>
        /// Turning the flag off leaves the hinge strings as they were; the flag and its details are
        /// not linked, so callers must clear the details separately if needed.
        /// </summary>
        public static bool hwHinge
        {
            get { return _hwHinge; }
            set { _hwHinge = value; }
        }
        public static string hwHingeFinishes
        {
            get { return _hwHingeFinishes; }
            set { _hwHingeFinishes = value; }
        }
        public static string hwHingeCompl
        {
            get { return _hwHingeCompl; }
            set { _hwHingeCompl = value; }
        }
        /// <summary>
        /// Returns the stored text as is; for example, adding "12.50" and "3" as strings gives
        /// "12.503", so parse before summing.
        /// </summary>
        public static string hwHingeCost
        {
            get { return _hwHingeCost; }
            set { _hwHingeCost = value; }
        }
        public static string hwHingeLabor
        {
            get { return _hwHingeLabor; }
            set { _hwHingeLabor = value; }
        }
        /// <summary>
        /// Any string is accepted, including empty or null; the setter does no parsing or range
        /// check.
        /// </summary>
        public static string hwHingeQty
        {
            get { return _hwHingeQty; }
            set { _hwHingeQty = value; }
        }
        public static string hwHingeAdj
        {
            get { return _hwHingeAdj; }
            set { _hwHingeAdj = value; }
        }
        public static bool hwCloser
        {
            get { return _hwCloser; }
            set { _hwCloser = value; }
        }
        public static string hwCloserFinishes
        {
            get { return _hwCloserFinishes; }
            set { _hwCloserFinishes = value; }
        }
        public static string hwCloserCompl
        {
            get { return _hwCloserCompl; }
            set { _hwCloserCompl = value; }
        }
        /// <summary>
        /// Like the hinge cost, this is text and must be parsed before it is used in arithmetic.
        /// </summary>
        public static string hwCloserCost
        {
            get { return _hwCloserCost; }
            set { _hwCloserCost = value; }
        }
        public static string hwCloserLabor
        {
            get { return _hwCloserLabor; }
            set { _hwCloserLabor = value; }
        }
        public static string hwCloserAdj
        {
            get { return _hwCloserAdj; }
            set { _hwCloserAdj = value; }
        }
        /// <summary>
        /// Changing this flag does not clear or reset any hwLocks detail field.
        /// </summary>
        public static bool hwLocks
        {
            get { return _hwLocks; }
            set { _hwLocks = value; }
        }
        public static string hwLocksFinishes
        {
            get { return _hwLocksFinishes; }
            set { _hwLocksFinishes = value; }
        }
        public static string hwLocksCompl
        {
            get { return _hwLocksCompl; }
            set { _hwLocksCompl = value; }
        }
        public static string hwLocksCost
        {
            get { return _hwLocksCost; }
            set { _hwLocksCost = value; }
        }
        public static string hwLocksLabor
        {
            get { return _hwLocksLabor; }
            set { _hwLocksLabor = value; }
        }
        public static string hwLocksAdj
        {
            get { return _hwLocksAdj; }
            set { _hwLocksAdj = value; }
        }
        public static bool hwProtection
        {
            get { return _hwProtection; }
            set { _hwProtection = value; }
        }
        public static string hwProtectionFinishes
        {
            get { return _hwProtectionFinishes; }
            set { _hwProtectionFinishes = value; }
        }
        public static string hwProtectionCompl
        {
            get { return _hwProtectionCompl; }
            set { _hwProtectionCompl = value; }
        }
        public static string hwProtectionCost
        {
            get { return _hwProtectionCost; }
            set { _hwProtectionCost = value; }
        }
        public static string hwProtectionLabor
        {
            get { return _hwProtectionLabor; }
            set { _hwProtectionLabor = value; }
        }
        public static string hwProtectionAdj
        {
            get { return _hwProtectionAdj; }
            set { _hwProtectionAdj = value; }
        }
        /// <summary>
        /// Accepts any string; empty and null are not normalised to each other, so a check for one
        /// will miss the other.
        /// </summary>
        public static string hwStops
        {
            get { return _hwStops; }
            set { _hwStops = value; }
        }
        public static string hwStopsFinishes
        {
            get { return _hwStopsFinishes; }
            set { _hwStopsFinishes = value; }
        }
        public static string hwStopsCompl
        {
            get { return _hwStopsCompl; }
            set { _hwStopsCompl = value; }
        }
        public static string hwStopsCost
        {
            get { return _hwStopsCost; }
            set { _hwStopsCost = value; }
        }
        public static string hwStopsLabor
        {
            get { return _hwStopsLabor; }
            set { _hwStopsLabor = value; }
        }
        public static string hwStopsAdj
        {
            get { return _hwStopsAdj; }
            set { _hwStopsAdj = value; }
        }
        public static bool hwDrBottom
        {
            get { return _hwDrBottom; }
            set { _hwDrBottom = value; }
        }
        public static string hwDrBottomFinishes
        {
            get { return _hwDrBottomFinishes; }
            set { _hwDrBottomFinishes = value; }
        }
        public static string hwDrBottomCompl
        {
            get { return _hwDrBottomCompl; }
            set { _hwDrBottomCompl = value; }
        }
        public static string hwDrBottomCost
        {
            get { return _hwDrBottomCost; }
            set { _hwDrBottomCost = value; }
        }
        public static string hwDrBottomLabor
        {
            get { return _hwDrBottomLabor; }
            set { _hwDrBottomLabor = value; }
        }
        /// <summary>
        /// W is plain text like the rest of the group; no format is enforced on it.
        /// </summary>
        public static string hwDrBottomW
        {
            get { return _hwDrBottomW; }
            set { _hwDrBottomW = value; }
        }
        public static string hwDrBottomAdj
        {
            get { return _hwDrBottomAdj; }
            set { _hwDrBottomAdj = value; }
        }
        /// <summary>
        /// Location is a free string with no fixed set of allowed values in this class.
        /// </summary>
        public static string hwDrBottomLocation
        {
            get { return _hwDrBottomLocation; }
            set { _hwDrBottomLocation = value; }
        }
       
        public static bool hwPairHW
        {
            get { return _hwPairHW; }
            set { _hwPairHW = value; }
        }
        public static string hwPairHWFinishes
        {
            get { return _hwPairHWFinishes; }
            set { _hwPairHWFinishes = value; }
        }
        public static string hwPairHWCompl
        {
            get { return _hwPairHWCompl; }
            set { _hwPairHWCompl = value; }
        }
        public static string hwPairHWCost
        {
            get { return _hwPairHWCost; }
            set { _hwPairHWCost = value; }
        }
        public static string hwPairHWLabor
        {
            get { return _hwPairHWLabor; }
            set { _hwPairHWLabor = value; }
        }
        public static string hwPairHWAdj
        {
            get { return _hwPairHWAdj; }
            set { _hwPairHWAdj = value; }
        }
      

        /// <summary>
        /// Independent of hwExitDeviceULLabel; each has its own backing field.
        /// </summary>
        public static bool hwExitDevice
        {
            get { return _hwExitDevice; }
            set { _hwExitDevice = value; }
        }
        public static string hwExitDeviceFinishes
        {
            get { return _hwExitDeviceFinishes; }
            set { _hwExitDeviceFinishes = value; }
        }
        public static string hwExitDeviceCompl
        {
            get { return _hwExitDeviceCompl; }
            set { _hwExitDeviceCompl = value; }
        }
        public static string hwExitDeviceCost
        {
            get { return _hwExitDeviceCost; }
            set { _hwExitDeviceCost = value; }
        }
        public static string hwExitDeviceLabor
        {
            get { return _hwExitDeviceLabor; }
            set { _hwExitDeviceLabor = value; }
        }
        /// <summary>
        /// Being decimal, it accepts fractions such as 1.5 and negative values; the setter does no
        /// range check.
        /// </summary>
        public static decimal hwExitDeviceQty
        {
            get { return _hwExitDeviceQty; }
            set { _hwExitDeviceQty = value; }
        }
        public static string hwExitDeviceAdj
        {
            get { return _hwExitDeviceAdj; }
            set { _hwExitDeviceAdj = value; }
        }
        /// <summary>
        /// Stored separately from hwULLabel, so the two can disagree.
        /// </summary>
        public static bool hwExitDeviceULLabel
        {
            get { return _hwExitDeviceULLabel; }
            set { _hwExitDeviceULLabel = value; }
        }

        /// <summary>
        /// Has no link to hwSeal; setting one leaves the other as it was.
        /// </summary>
        public static bool hwSmokeSeal
        {
            get { return _hwSmokeSeal; }
            set { _hwSmokeSeal = value; }
        }


        /// <summary>
        /// The three S88 properties are set and read one by one; none of them changes another.
        /// </summary>
        public static bool hwS88Damaged
        {
            get { return _hwS88Damaged; }
            set { _hwS88Damaged = value; }
        }
        public static bool hwS88Replace
        {
            get { return _hwS88Replace; }
            set { _hwS88Replace = value; }
        }
        public static bool hwS88Missing
        {
            get { return _hwS88Missing; }
            set { _hwS88Missing = value; }
        }

        /// <summary>
        /// Like the S88 set, the four Inst flags are independent, so for example Required false
        /// together with Damaged true can be stored.
        /// </summary>
        public static bool hwInstRequired
        {
            get { return _hwInstRequired; }
            set { _hwInstRequired = value; }
        }
        public static bool hwInstDamaged
        {
            get { return _hwInstDamaged; }
            set { _hwInstDamaged = value; }
        }
        public static bool hwInstReplace
        {
            get { return _hwInstReplace; }
            set { _hwInstReplace = value; }
        }
        public static bool hwInstMissing
        {
            get { return _hwInstMissing; }
            set { _hwInstMissing = value; }
        }

        public static bool hwSeal
        {
            get { return _hwSeal; }
            set { _hwSeal = value; }
        }
        public static string hwSealFinishes
        {
            get { return _hwSealFinishes; }
            set { _hwSealFinishes = value; }
        }
        public static string hwSealCompl
        {
            get { return _hwSealCompl; }
            set { _hwSealCompl = value; }
        }
        public static string hwSealCost
        {
            get { return _hwSealCost; }
            set { _hwSealCost = value; }
        }
        public static string hwSealLabor
        {
            get { return _hwSealLabor; }
            set { _hwSealLabor = value; }
        }
        public static string hwSealAdj
        {
            get { return _hwSealAdj; }
            set { _hwSealAdj = value; }
        }
        
        /// <summary>
        /// A string, not a flag like its neighbours, so it reads as null until set.
        /// </summary>
        public static string hwThruBolt
        {
            get { return _hwThruBolt; }
            set { _hwThruBolt = value; }
        }
        public static bool hwSelfClosing
        {
            get { return _hwSelfClosing; }
            set { _hwSelfClosing = value; }
        }
        public static bool hwSelfLatching
        {
            get { return _hwSelfLatching; }
            set { _hwSelfLatching = value; }
        }
        /// <summary>
        /// Not the same as hwExitDeviceULLabel; each property has its own field.
        /// </summary>
        public static bool hwULLabel
        {
            get { return _hwULLabel; }
            set { _hwULLabel = value; }
        }
        public static bool hwMissingScrews
        {
            get { return _hwMissingScrews; }
            set { _hwMissingScrews = value; }
        }
        public static bool hwFirePen
        {
            get { return _hwFirePen; }
            set { _hwFirePen = value; }
        }
        /// <summary>
        /// Returns whatever text any caller in the process stored last.
        /// </summary>
        public static string hwNotes
        {
            get { return _hwNotes; }
            set { _hwNotes = value; }
        }

        /// <summary>
        /// Not derived from the group Adj properties; it returns only what a caller set.
        /// </summary>
        public static string hwAdj
        {
            get { return _hwAdj; }
            set { _hwAdj = value; }
        }
        /// <summary>
        /// Text like the other cost values; no total of the group costs is computed into it.
        /// </summary>
        public static string hwAdjCost
        {
            get { return _hwAdjCost; }
            set { _hwAdjCost = value; }
        }
    }
}
