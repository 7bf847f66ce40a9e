/*
 * Holds one frame's inspection data in static fields that the whole process shares, so only one
 * frame can be held at a time. Code that sets a property overwrites the value every other reader
 * sees. The fields fall into groups: identifiers, frame type and rating, transom, sidelight,
 * damage, extra holes, the DW cost sections, then notes and an ADA flag. Most measurements and
 * costs are strings, so readers must parse them. Nothing here resets the fields, so values from
 * one frame stay until each one is overwritten.
 */
using CysaTro;
using CysaTro.Common;
using CysaTro.BLL.Collection;

namespace CysaTro.BLL
{
    /// <summary>  
    /// Description	:	THIS CLASS DEFINES THE shared frame properties and get/set Methods 
    /// </summary>
    public static class tblFrameStatic
    {
        #region private attributes
		
		/// <summary>
		/// FrameId and FacilityId are decimal rather than int, and they stay 0 until set.
		/// </summary>
		static decimal _FrameId;
		static decimal _FacilityId;
		/// <summary>
		/// These four text fields stay null until assigned, because no static field here has an
		/// initializer.
		/// </summary>
		static string _frmType;
		static string _frmMaterials;
		static string _frmLabel;
		static string _frmRecert;
		/// <summary>
		/// The transom flag is separate from its size and glass fields, and nothing links them, so
		/// a width can be stored while the flag is false.
		/// </summary>
		static bool _frmTransom;
		/// <summary>
		/// Transom width and height are held as text, so a value such as "36" must be converted by
		/// whoever does arithmetic with it.
		/// </summary>
		static string _frmTransomW;
		static string _frmTransomH;
		static bool _frmTransomWireGlass;
		static bool _frmTransomLabel;
		/// <summary>
		/// The sidelight group has the same shape as the transom group: a flag, width and height
		/// text, and wire-glass and label flags.
		/// </summary>
		static bool _frmSideLight;
		static string _frmSideLightW;
		static string _frmSideLightH;
		static bool _frmSideLightWireGlass;
		static bool _frmSideLightLabel;
		/// <summary>
		/// The damage group pairs a flag with a description and material and labor amounts that are
		/// stored as text rather than numbers.
		/// </summary>
		static bool _frmDamage;
		static string _frmDamageDescr;
		static string _frmDamageMaterial;
		static string _frmDamageLabor;
		/// <summary>
		/// The extra-holes group uses the same layout as the damage group: a flag, a description,
		/// and material and labor text.
		/// </summary>
		static bool _frmExHoles;
		static string _frmExHolesDescr;
		static string _frmExHolesMaterial;
		static string _frmExHolesLabor;
		/// <summary>
		/// The DW group holds a flag, a cost and a description, then an Ext set (W, H, R,
		/// description, material, labor) and a Cus set (W, H, R, install). All of these values
		/// except the flag are text.
		/// </summary>
		static bool _frmDW;
		static string _frmDWCost;
		static string _frmDWDescr;
		static string _frmDWExtW;
		static string _frmDWExtH;
		static string _frmDWExtR;
		static string _frmDWExtDescr;
		static string _frmDWExtMaterial;
		static string _frmDWExtLabor;
		static string _frmDWCusW;
		static string _frmDWCusH;
		static string _frmDWCusR;
		static string _frmDWCusInstall;
		/// <summary>
		/// Free-form notes for the frame, kept as a single string.
		/// </summary>
		static string _frmNotes;
		static bool _frmADA;
		#endregion
		
        #region public attributes
		/// <summary>
		/// Each setter stores its value directly with no checks. A getter returns the last value
		/// set by any caller in the process.
		/// </summary>
		public static decimal FrameId
		{
			get { return _FrameId; }
			set { _FrameId = value; }
		}
		
		public static decimal FacilityId
		{
			get { return _FacilityId; }
			set { _FacilityId = value; }
		}
		
		public static string frmType
		{
			get { return _frmType; }
			set { _frmType = value; }
		}
		
		public static string frmMaterials
		{
			get { return _frmMaterials; }
			set { _frmMaterials = value; }
		}
		
		public static string frmLabel
		{
			get { return _frmLabel; }
			set { _frmLabel = value; }
		}
		
		public static string frmRecert
		{
			get { return _frmRecert; }
			set { _frmRecert = value; }
		}
		
		public static bool frmTransom
		{
			get { return _frmTransom; }
			set { _frmTransom = value; }
		}
		
		public static string frmTransomW
		{
			get { return _frmTransomW; }
			set { _frmTransomW = value; }
		}
		
		public static string frmTransomH
		{
			get { return _frmTransomH; }
			set { _frmTransomH = value; }
		}
		
		public static bool frmTransomWireGlass
		{
			get { return _frmTransomWireGlass; }
			set { _frmTransomWireGlass = value; }
		}
		
		public static bool frmTransomLabel
		{
			get { return _frmTransomLabel; }
			set { _frmTransomLabel = value; }
		}
		
		public static bool frmSideLight
		{
			get { return _frmSideLight; }
			set { _frmSideLight = value; }
		}
		
		public static string frmSideLightW
		{
			get { return _frmSideLightW; }
			set { _frmSideLightW = value; }
		}
		
		public static string frmSideLightH
		{
			get { return _frmSideLightH; }
			set { _frmSideLightH = value; }
		}
		
		public static bool frmSideLightWireGlass
		{
			get { return _frmSideLightWireGlass; }
			set { _frmSideLightWireGlass = value; }
		}
		
		public static bool frmSideLightLabel
		{
			get { return _frmSideLightLabel; }
			set { _frmSideLightLabel = value; }
		}
		
		public static bool frmDamage
		{
			get { return _frmDamage; }
			set { _frmDamage = value; }
		}
		public static string frmDamageDescr
		{
			get { return _frmDamageDescr; }
			set { _frmDamageDescr = value; }
		}
		
		public static string frmDamageMaterial
		{
			get { return _frmDamageMaterial; }
			set { _frmDamageMaterial = value; }
		}
		
		public static string frmDamageLabor
		{
			get { return _frmDamageLabor; }
			set { _frmDamageLabor = value; }
		}
		
		public static bool frmExHoles
		{
			get { return _frmExHoles; }
			set { _frmExHoles = value; }
		}
		
		public static string frmExHolesDescr
		{
			get { return _frmExHolesDescr; }
			set { _frmExHolesDescr = value; }
		}
		
		public static string frmExHolesMaterial
		{
			get { return _frmExHolesMaterial; }
			set { _frmExHolesMaterial = value; }
		}
		
		public static string frmExHolesLabor
		{
			get { return _frmExHolesLabor; }
			set { _frmExHolesLabor = value; }
		}
		
		/// <summary>
		/// The frmDW flag is kept apart from the frmDW cost and size properties that follow, so the
		/// flag alone does not clear or hide those values.
		/// </summary>
		public static bool frmDW
		{
			get { return _frmDW; }
			set { _frmDW = value; }
		}
		
		public static string frmDWCost
		{
			get { return _frmDWCost; }
			set { _frmDWCost = value; }
		}
		
		public static string frmDWDescr
		{
			get { return _frmDWDescr; }
			set { _frmDWDescr = value; }
		}
		
		public static string frmDWExtW
		{
			get { return _frmDWExtW; }
			set { _frmDWExtW = value; }
		}
		
		public static string frmDWExtH
		{
			get { return _frmDWExtH; }
			set { _frmDWExtH = value; }
		}
		
		public static string frmDWExtR
		{
			get { return _frmDWExtR; }
			set { _frmDWExtR = value; }
		}
		
		public static string frmDWExtDescr
		{
			get { return _frmDWExtDescr; }
			set { _frmDWExtDescr = value; }
		}
		
		public static string frmDWExtMaterial
		{
			get { return _frmDWExtMaterial; }
			set { _frmDWExtMaterial = value; }
		}
		
		public static string frmDWExtLabor
		{
			get { return _frmDWExtLabor; }
			set { _frmDWExtLabor = value; }
		}
		
		public static string frmDWCusW
		{
			get { return _frmDWCusW; }
			set { _frmDWCusW = value; }
		}
		
		public static string frmDWCusH
		{
			get { return _frmDWCusH; }
			set { _frmDWCusH = value; }
		}
		
		public static string frmDWCusR
		{
			get { return _frmDWCusR; }
			set { _frmDWCusR = value; }
		}
		
		public static string frmDWCusInstall
		{
			get { return _frmDWCusInstall; }
			set { _frmDWCusInstall = value; }
		}
		
		public static string frmNotes
		{
			get { return _frmNotes; }
			set { _frmNotes = value; }
		}
		
		/// <summary>
		/// frmADA is a plain bool and defaults to false until it is set.
		/// </summary>
		public static bool frmADA
		{
			get { return _frmADA; }
			set { _frmADA = value; }
		}
		#endregion
    }
}
