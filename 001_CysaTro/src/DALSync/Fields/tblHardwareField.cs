/*
 * Lowercase column-name strings for the hardware table, held as constants so callers can use them
 * as parameter keys. Most hardware items follow one pattern: a base column plus FINISHES, COMPL,
 * COST, LABOR and ADJ variants, with extra columns only where an item needs them. Being const,
 * each value is compiled into the code that references it, so changing one requires rebuilding the
 * callers.
 */
namespace CysaTro.DALSync.Fields
{
    public class tblHardwareField
    {
        /// <summary>
        /// Identifier columns; the constants after them are grouped by hardware item.
        /// </summary>
        public const string HARDWAREID = "hardwareid";
        public const string FACILITYID = "facilityid";
        /// <summary>
        /// Hinges carry a QTY column in addition to the six-column pattern.
        /// </summary>
        public const string HWHINGE = "hwhinge";
        public const string HWHINGEFINISHES = "hwhingefinishes";
        public const string HWHINGECOMPL = "hwhingecompl";
        public const string HWHINGECOST = "hwhingecost";
        public const string HWHINGELABOR = "hwhingelabor";
        public const string HWHINGEQTY = "hwhingeqty";
        public const string HWHINGEADJ = "hwhingeadj";

        /// <summary>
        /// Closer, locks, protection and stops each use the six-column pattern with no quantity
        /// column.
        /// </summary>
        public const string HWCLOSER = "hwcloser";
        public const string HWCLOSERFINISHES = "hwcloserfinishes";
        public const string HWCLOSERCOMPL = "hwclosercompl";
        public const string HWCLOSERCOST = "hwclosercost";
        public const string HWCLOSERLABOR = "hwcloserlabor";
        public const string HWCLOSERADJ = "hwcloseradj";
        public const string HWLOCKS = "hwlocks";
        public const string HWLOCKSFINISHES = "hwlocksfinishes";
        public const string HWLOCKSCOMPL = "hwlockscompl";
        public const string HWLOCKSCOST = "hwlockscost";
        public const string HWLOCKSLABOR = "hwlockslabor";
        public const string HWLOCKSADJ = "hwlocksadj";
        public const string HWPROTECTION = "hwprotection";
        public const string HWPROTECTIONFINISHES = "hwprotectionfinishes";
        public const string HWPROTECTIONCOMPL = "hwprotectioncompl";
        public const string HWPROTECTIONCOST = "hwprotectioncost";
        public const string HWPROTECTIONLABOR = "hwprotectionlabor";
        public const string HWPROTECTIONADJ = "hwprotectionadj";
        public const string HWSTOPS = "hwstops";
        public const string HWSTOPSFINISHES = "hwstopsfinishes";
        public const string HWSTOPSCOMPL = "hwstopscompl";
        public const string HWSTOPSCOST = "hwstopscost";
        public const string HWSTOPSLABOR = "hwstopslabor";
        public const string HWSTOPSADJ = "hwstopsadj";
        /// <summary>
        /// Door bottom adds W and LOCATION columns to the pattern.
        /// </summary>
        public const string HWDRBOTTOM = "hwdrbottom";
        public const string HWDRBOTTOMFINISHES = "hwdrbottomfinishes";
        public const string HWDRBOTTOMCOMPL = "hwdrbottomcompl";
        public const string HWDRBOTTOMCOST = "hwdrbottomcost";
        public const string HWDRBOTTOMLABOR = "hwdrbottomlabor";
        public const string HWDRBOTTOMW = "hwdrbottomw";
        public const string HWDRBOTTOMADJ = "hwdrbottomadj";
        public const string HWDRBOTTOMLOCATION = "hwdrbottomlocation";
        /// <summary>
        /// Pair hardware follows the plain six-column pattern.
        /// </summary>
        public const string HWPAIRHW = "hwpairhw";
        public const string HWPAIRHWFINISHES = "hwpairhwfinishes";
        public const string HWPAIRHWCOMPL = "hwpairhwcompl";
        public const string HWPAIRHWCOST = "hwpairhwcost";
        public const string HWPAIRHWLABOR = "hwpairhwlabor";
        public const string HWPAIRHWADJ = "hwpairhwadj";
        /// <summary>
        /// Exit devices add QTY and ULLABEL columns.
        /// </summary>
        public const string HWEXITDEVICE = "hwexitdevice";
        public const string HWEXITDEVICEFINISHES = "hwexitdevicefinishes";
        public const string HWEXITDEVICECOMPL = "hwexitdevicecompl";
        public const string HWEXITDEVICECOST = "hwexitdevicecost";
        public const string HWEXITDEVICELABOR = "hwexitdevicelabor";
        public const string HWEXITDEVICEQTY = "hwexitdeviceqty";
        public const string HWEXITDEVICEADJ = "hwexitdeviceadj";
        public const string HWEXITDEVICEULLABEL = "hwexitdeviceullabel";
        /// <summary>
        /// hwsmokeseal stands alone, with no finishes, cost or labor companions.
        /// </summary>
        public const string HWSMOKESEAL = "hwsmokeseal";
        /// <summary>
        /// The S88 and INST groups are single columns with damaged, replace and missing variants;
        /// INST also has a required column.
        /// </summary>
        public const string HWS88DAMAGED = "hws88damaged";
        public const string HWS88REPLACE = "hws88replace";
        public const string HWS88MISSING = "hws88missing";
        public const string HWINSTREQUIRED = "hwinstrequired";
        public const string HWINSTDAMAGED = "hwinstdamaged";
        public const string HWINSTREPLACE = "hwinstreplace";
        public const string HWINSTMISSING = "hwinstmissing";
        /// <summary>
        /// Seal returns to the six-column pattern.
        /// </summary>
        public const string HWSEAL = "hwseal";
        public const string HWSEALFINISHES = "hwsealfinishes";
        public const string HWSEALCOMPL = "hwsealcompl";
        public const string HWSEALCOST = "hwsealcost";
        public const string HWSEALLABOR = "hwseallabor";
        public const string HWSEALADJ = "hwsealadj";
        /// <summary>
        /// From here each constant names a single column with no finishes, cost or labor
        /// companions.
        /// </summary>
        public const string HWTHRUBOLT = "hwthrubolt";
        public const string HWSELFCLOSING = "hwselfclosing";
        public const string HWSELFLATCHING = "hwselflatching";
        public const string HWULLABEL = "hwullabel";
        public const string HWMISSINGSCREWS = "hwmissingscrews";
        public const string HWFIREPEN = "hwfirepen";
        public const string HWNOTES = "hwnotes";
        /// <summary>
        /// Unlike every other value here, these two keep mixed case, so code that matches keys by
        /// exact string must use this spelling.
        /// </summary>
        public const string HWADJ = "hwAdj";
        public const string HWADJCOST = "hwAdjCost";
    }
}
