/*
 * Keeps one door's worth of values in static properties, so the whole program shares a single copy
 * instead of one per object. Every size, material and labor value is a plain string, and every
 * option is a bool. Nothing here validates, links or resets values. Each one keeps what was last
 * assigned until the next assignment replaces it.
 */
namespace CysaTro.BLL
{
    public class tblDoorStatic
    {

        /// <summary>
        /// Instances carry no state. Every member is static, so constructing one neither clears nor
        /// copies anything, and all callers read and write the same fields.
        /// </summary>
        public tblDoorStatic()
        {
        }

        /// <summary>
        /// One value for the whole program: assigning it replaces what every other reader sees, and
        /// it reads 0 until first set.
        /// </summary>
        private static int _DoorId;

        public static int DoorId
        {
            get { return _DoorId; }
            set { _DoorId = value; }
        }

        private static int _FacilityId;

        public static int FacilityId
        {
            get { return _FacilityId; }
            set { _FacilityId = value; }
        }

        /// <summary>
        /// Width is text, like drH and the size fields below, matching the string columns drw and
        /// drh that tblDoorController reads. Any calculation must parse it first.
        /// </summary>
        private static string _drW;

        public static string drW
        {
            get { return _drW; }
            set { _drW = value; }
        }

        private static string _drH;

        public static string drH
        {
            get { return _drH; }
            set { _drH = value; }
        }

        private static string _drMaterial;

        public static string drMaterial
        {
            get { return _drMaterial; }
            set { _drMaterial = value; }
        }

        private static string _drHandling;

        public static string drHandling
        {
            get { return _drHandling; }
            set { _drHandling = value; }
        }

        private static string _drLabel;

        public static string drLabel
        {
            get { return _drLabel; }
            set { _drLabel = value; }
        }

        private static string _drRecert;

        public static string drRecert
        {
            get { return _drRecert; }
            set { _drRecert = value; }
        }

        /// <summary>
        /// The flags start false and have no unset state, so a false read can mean either an
        /// explicit false or a value never assigned. By contrast, the controller treats NULL
        /// columns as skipped.
        /// </summary>
        private static bool _drSmokeLabel;

        public static bool drSmokeLabel
        {
            get { return _drSmokeLabel; }
            set { _drSmokeLabel = value; }
        }

        private static bool _drPressureLabel;

        public static bool drPressureLabel
        {
            get { return _drPressureLabel; }
            set { _drPressureLabel = value; }
        }

        /// <summary>
        /// The vision flag and the vision text fields after it are independent. Setting
        /// drVisionLight to false does not clear drVisionCompl, drVisionMaterial or drVisionLabor.
        /// </summary>
        private static bool _drVisionLight;

        public static bool drVisionLight
        {
            get { return _drVisionLight; }
            set { _drVisionLight = value; }
        }

        private static string _drVisionCompl;

        public static string drVisionCompl
        {
            get { return _drVisionCompl; }
            set { _drVisionCompl = value; }
        }

        private static string _drVisionMaterial;

        public static string drVisionMaterial
        {
            get { return _drVisionMaterial; }
            set { _drVisionMaterial = value; }
        }

        /// <summary>
        /// Material and labor values here are strings, not decimals as in tblDamageCost, so summing
        /// them requires parsing each one.
        /// </summary>
        private static string _drVisionLabor;

        public static string drVisionLabor
        {
            get { return _drVisionLabor; }
            set { _drVisionLabor = value; }
        }

        private static bool _drVisionGlassCut;

        public static bool drVisionGlassCut
        {
            get { return _drVisionGlassCut; }
            set { _drVisionGlassCut = value; }
        }

        private static bool _drVisionWireGlass;

        public static bool drVisionWireGlass
        {
            get { return _drVisionWireGlass; }
            set { _drVisionWireGlass = value; }
        }

        /// <summary>
        /// Margin values are independent: turning drExMargin off leaves its size, description,
        /// material and labor strings unchanged.
        /// </summary>
        private static bool _drExMargin;

        public static bool drExMargin
        {
            get { return _drExMargin; }
            set { _drExMargin = value; }
        }

        private static string _drExMarginSize;

        public static string drExMarginSize
        {
            get { return _drExMarginSize; }
            set { _drExMarginSize = value; }
        }

        private static string _drExMarginDescr;

        public static string drExMarginDescr
        {
            get { return _drExMarginDescr; }
            set { _drExMarginDescr = value; }
        }

        private static string _drExMarginMaterial;

        public static string drExMarginMaterial
        {
            get { return _drExMarginMaterial; }
            set { _drExMarginMaterial = value; }
        }

        private static string _drExMarginLabor;

        public static string drExMarginLabor
        {
            get { return _drExMarginLabor; }
            set { _drExMarginLabor = value; }
        }

        /// <summary>
        /// The undercut section has two flags, drExUnderCut and drExUnderCutBottom, each followed
        /// by its own size string. Neither flag clears or guards the strings that follow.
        /// </summary>
        private static bool _drExUnderCut;

        public static bool drExUnderCut
        {
            get { return _drExUnderCut; }
            set { _drExUnderCut = value; }
        }

        private static string _drExUnderCutSizeUnder;

        public static string drExUnderCutSizeUnder
        {
            get { return _drExUnderCutSizeUnder; }
            set { _drExUnderCutSizeUnder = value; }
        }

        private static bool _drExUnderCutBottom;

        public static bool drExUnderCutBottom
        {
            get { return _drExUnderCutBottom; }
            set { _drExUnderCutBottom = value; }
        }

        private static string _drExUnderCutSizeBottom;

        public static string drExUnderCutSizeBottom
        {
            get { return _drExUnderCutSizeBottom; }
            set { _drExUnderCutSizeBottom = value; }
        }

        private static string _drExUnderCutOther;

        public static string drExUnderCutOther
        {
            get { return _drExUnderCutOther; }
            set { _drExUnderCutOther = value; }
        }

        private static string _drExUnderCutDescr;

        public static string drExUnderCutDescr
        {
            get { return _drExUnderCutDescr; }
            set { _drExUnderCutDescr = value; }
        }

        private static string _drExUnderCutMaterial;

        public static string drExUnderCutMaterial
        {
            get { return _drExUnderCutMaterial; }
            set { _drExUnderCutMaterial = value; }
        }

        private static string _drExUnderCutLabor;

        public static string drExUnderCutLabor
        {
            get { return _drExUnderCutLabor; }
            set { _drExUnderCutLabor = value; }
        }

        /// <summary>
        /// These three damage strings correspond to the drdamagedescr, drdamagematerial and
        /// drdamagelabor columns that tblDoorController maps onto tblDoor.
        /// </summary>
        private static string _drDamageDescr;

        public static string drDamageDescr
        {
            get { return _drDamageDescr; }
            set { _drDamageDescr = value; }
        }

        private static string _drDamageMaterial;

        public static string drDamageMaterial
        {
            get { return _drDamageMaterial; }
            set { _drDamageMaterial = value; }
        }

        private static string _drDamageLabor;

        public static string drDamageLabor
        {
            get { return _drDamageLabor; }
            set { _drDamageLabor = value; }
        }

        private static string _drNotes;

        public static string drNotes
        {
            get { return _drNotes; }
            set { _drNotes = value; }
        }

        /// <summary>
        /// Spelled drDamageItem here, while the tblDoor property filled from the drdamageitem
        /// column is drDamateItem. Code copying between the two classes must pair them explicitly.
        /// </summary>
        private static string _drDamageItem;

        public static string drDamageItem
        {
            get { return _drDamageItem; }
            set { _drDamageItem = value; }
        }







    }
}
