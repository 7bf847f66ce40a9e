/*
 * Carries the recorded attributes of one frame as settable properties, with no logic between the
 * fields. FacilityId holds the owning facility's id alongside the frame's own FrameId. Yes/no
 * items are bools that start false. Sizes, costs, descriptions and notes are strings, so nothing
 * here parses, checks or totals them. The fields fall into groups: the frame basics, then transom,
 * side light, damage, frmExHoles and frmDW, each a flag followed by its detail strings.
 */
namespace CysaTro.BLL
{
    /// <summary>
    /// An instance is a plain holder: setting a flag does not clear or require the strings in its
    /// group, so callers must keep the two consistent.
    /// </summary>
    public class tblFrame
    {
        /// <summary>
        /// Both ids start at 0, so a new instance reads 0 until a stored id is assigned.
        /// </summary>
        private decimal _FrameId = 0;

        public decimal FrameId
        {
            get { return _FrameId; }
            set { _FrameId = value; }
        }
        /// <summary>
        /// Holds a facility id as a decimal, the same type as the FacilityId on tblFacilityStatic.
        /// </summary>
        private decimal _FacilityId = 0;

        public decimal FacilityId
        {
            get { return _FacilityId; }
            set { _FacilityId = value; }
        }
        /// <summary>
        /// Free-text attributes with no initializer, so they read as null until set.
        /// </summary>
        private string _frmType;

        public string frmType
        {
            get { return _frmType; }
            set { _frmType = value; }
        }
        private string _frmMaterials;

        public string frmMaterials
        {
            get { return _frmMaterials; }
            set { _frmMaterials = value; }
        }
        private string _frmLabel;

        public string frmLabel
        {
            get { return _frmLabel; }
            set { _frmLabel = value; }
        }
        private string _frmRecert;

        public string frmRecert
        {
            get { return _frmRecert; }
            set { _frmRecert = value; }
        }
        /// <summary>
        /// Turning this flag off leaves frmTransomW, frmTransomH and the two transom bool flags as
        /// they were. Code that reads them should check this flag first.
        /// </summary>
        private bool _frmTransom = false;

        public bool frmTransom
        {
            get { return _frmTransom; }
            set { _frmTransom = value; }
        }
        /// <summary>
        /// Width and height are kept as text, so a value such as "36" is not checked to be a number
        /// here.
        /// </summary>
        private string _frmTransomW;

        public string frmTransomW
        {
            get { return _frmTransomW; }
            set { _frmTransomW = value; }
        }
        private string _frmTransomH;

        public string frmTransomH
        {
            get { return _frmTransomH; }
            set { _frmTransomH = value; }
        }
        private bool _frmTransomWireGlass = false;

        public bool frmTransomWireGlass
        {
            get { return _frmTransomWireGlass; }
            set { _frmTransomWireGlass = value; }
        }
        private bool _frmTransomLabel = false;

        public bool frmTransomLabel
        {
            get { return _frmTransomLabel; }
            set { _frmTransomLabel = value; }
        }
        /// <summary>
        /// Side light fields follow the same pattern as the transom group: one flag, a width and
        /// height as text, then wire glass and label flags.
        /// </summary>
        private bool _frmSideLight = false;

        public bool frmSideLight
        {
            get { return _frmSideLight; }
            set { _frmSideLight = value; }
        }
        private string _frmSideLightW;

        public string frmSideLightW
        {
            get { return _frmSideLightW; }
            set { _frmSideLightW = value; }
        }
        private string _frmSideLightH;

        public string frmSideLightH
        {
            get { return _frmSideLightH; }
            set { _frmSideLightH = value; }
        }
        private bool _frmSideLightWireGlass = false;

        public bool frmSideLightWireGlass
        {
            get { return _frmSideLightWireGlass; }
            set { _frmSideLightWireGlass = value; }
        }
        private bool _frmSideLightLabel = false;

        public bool frmSideLightLabel
        {
            get { return _frmSideLightLabel; }
            set { _frmSideLightLabel = value; }
        }
        /// <summary>
        /// When frmDamage is true, the three strings after it hold the description and the material
        /// and labor amounts as text. Any sum of those amounts has to parse them first.
        /// </summary>
        private bool _frmDamage = false;

        public bool frmDamage
        {
            get { return _frmDamage; }
            set { _frmDamage = value; }
        }
        private string _frmDamageDescr;

        public string frmDamageDescr
        {
            get { return _frmDamageDescr; }
            set { _frmDamageDescr = value; }
        }
        private string _frmDamageMaterial;

        public string frmDamageMaterial
        {
            get { return _frmDamageMaterial; }
            set { _frmDamageMaterial = value; }
        }
        private string _frmDamageLabor;

        public string frmDamageLabor
        {
            get { return _frmDamageLabor; }
            set { _frmDamageLabor = value; }
        }
        /// <summary>
        /// Same layout as the damage group: a flag plus description, material and labor strings.
        /// </summary>
        private bool _frmExHoles = false;

        public bool frmExHoles
        {
            get { return _frmExHoles; }
            set { _frmExHoles = value; }
        }
        private string _frmExHolesDescr;

        public string frmExHolesDescr
        {
            get { return _frmExHolesDescr; }
            set { _frmExHolesDescr = value; }
        }
        private string _frmExHolesMaterial;

        public string frmExHolesMaterial
        {
            get { return _frmExHolesMaterial; }
            set { _frmExHolesMaterial = value; }
        }
        private string _frmExHolesLabor;

        public string frmExHolesLabor
        {
            get { return _frmExHolesLabor; }
            set { _frmExHolesLabor = value; }
        }
        /// <summary>
        /// Flag for the frmDW group; frmDWCost and frmDWDescr belong to the flag itself, and the
        /// Ext and Cus subgroups follow.
        /// </summary>
        private bool _frmDW = false;

        public bool frmDW
        {
            get { return _frmDW; }
            set { _frmDW = value; }
        }
        private string _frmDWCost;

        public string frmDWCost
        {
            get { return _frmDWCost; }
            set { _frmDWCost = value; }
        }
        private string _frmDWDescr;

        public string frmDWDescr
        {
            get { return _frmDWDescr; }
            set { _frmDWDescr = value; }
        }
        /// <summary>
        /// The Ext subgroup holds W, H and R values as text plus description, material and labor
        /// strings.
        /// </summary>
        private string _frmDWExtW;

        public string frmDWExtW
        {
            get { return _frmDWExtW; }
            set { _frmDWExtW = value; }
        }
        private string _frmDWExtH;

        public string frmDWExtH
        {
            get { return _frmDWExtH; }
            set { _frmDWExtH = value; }
        }
        private string _frmDWExtR;

        public string frmDWExtR
        {
            get { return _frmDWExtR; }
            set { _frmDWExtR = value; }
        }
        private string _frmDWExtDescr;

        public string frmDWExtDescr
        {
            get { return _frmDWExtDescr; }
            set { _frmDWExtDescr = value; }
        }
        private string _frmDWExtMaterial;

        public string frmDWExtMaterial
        {
            get { return _frmDWExtMaterial; }
            set { _frmDWExtMaterial = value; }
        }
        private string _frmDWExtLabor;

        public string frmDWExtLabor
        {
            get { return _frmDWExtLabor; }
            set { _frmDWExtLabor = value; }
        }
        /// <summary>
        /// The Cus subgroup holds W, H, R and an install string, and has no material or labor
        /// fields.
        /// </summary>
        private string _frmDWCusW;

        public string frmDWCusW
        {
            get { return _frmDWCusW; }
            set { _frmDWCusW = value; }
        }
        private string _frmDWCusH;

        public string frmDWCusH
        {
            get { return _frmDWCusH; }
            set { _frmDWCusH = value; }
        }
        private string _frmDWCusR;

        public string frmDWCusR
        {
            get { return _frmDWCusR; }
            set { _frmDWCusR = value; }
        }
        private string _frmDWCusInstall;

        public string frmDWCusInstall
        {
            get { return _frmDWCusInstall; }
            set { _frmDWCusInstall = value; }
        }
        /// <summary>
        /// Free-text notes for the whole frame, separate from the per-group description strings.
        /// </summary>
        private string _frmNotes;

        public string frmNotes
        {
            get { return _frmNotes; }
            set { _frmNotes = value; }
        }
        /// <summary>
        /// A single yes/no flag, false by default, with no detail fields.
        /// </summary>
        private bool _frmADA = false;

        public bool frmADA
        {
            get { return _frmADA; }
            set { _frmADA = value; }
        }
    }
}
