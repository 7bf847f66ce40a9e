/*
 * Holds one door's data as plain get and set properties over private fields, with no checks and no
 * derived values. By name, the members fall into groups: size, material and handling text, label
 * and recert text, smoke and pressure label flags, vision light details, the ExMargin and
 * ExUnderCut sets, and damage details with notes. Each boolean flag is stored apart from the
 * strings beside it, so nothing keeps a flag and its details in step. A new instance has both ids
 * at 0, every flag false and every string null.
 */
using System;

namespace CysaTro.BLL
{
	public class tblDoor 
	{
		/// <summary>
		/// Door key; a new object keeps 0 here until a caller sets it.
		/// </summary>
		private	Int32 _DoorId;
		/// <summary>
		/// Links the door to a facility through the same facilityid column that tblFacilityProvider
		/// uses as its key.
		/// </summary>
		private	Int32 _FacilityId;
		/// <summary>
		/// drW and drH are strings, so no numeric range or unit is enforced here and any text is
		/// kept as given.
		/// </summary>
		private	String _drW;
		private	String _drH;
		private	String _drMaterial;
		private	String _drHandling;
		private	String _drLabel;
		private	String _drRecert;
		/// <summary>
		/// Booleans default to false, so an unset flag reads the same as one set to false.
		/// </summary>
		private	Boolean _drSmokeLabel;
		private	Boolean _drPressureLabel;
		private	Boolean _drVisionLight;
		private	String _drVisionCompl;
		private	String _drVisionMaterial;
		private	String _drVisionLabor;
		private	Boolean _drVisionGlassCut;
		private	Boolean _drVisionWireGlass;
		/// <summary>
		/// drExMargin is separate from the four ExMargin strings below it; clearing the flag leaves
		/// those strings as they were.
		/// </summary>
		private	Boolean _drExMargin;
		private	String _drExMarginSize;
		private	String _drExMarginDescr;
		private	String _drExMarginMaterial;
		private	String _drExMarginLabor;
		/// <summary>
		/// drExUnderCut and drExUnderCutBottom are two independent flags, each next to its own size
		/// string; no setter checks one against another.
		/// </summary>
		private	Boolean _drExUnderCut;
		private	String _drExUnderCutSizeUnder;
		private	Boolean _drExUnderCutBottom;
		private	String _drExUnderCutSizeBottom;
		private	String _drExUnderCutOther;
		private	String _drExUnderCutDescr;
		private	String _drExUnderCutMaterial;
		private	String _drExUnderCutLabor;
		private	String _drDamageDescr;
		private	String _drDamageMaterial;
		private	String _drDamageLabor;
		private	String _drNotes;
		/// <summary>
		/// Exposed through the property spelled drDamateItem rather than drDamageItem, so binding
		/// by property name must use that spelling, while the column constant is drdamageitem.
		/// </summary>
		private	String _drDamageItem;

	public Int32 DoorId
	{
		get {return _DoorId;}
		set {_DoorId = value;}
	}
	
	public Int32 FacilityId
	{
		get {return _FacilityId;}
		set {_FacilityId = value;}
	}
	
	public String drW
	{
		get {return _drW;}
		set {_drW = value;}
	}
	
	public String drH
	{
		get {return _drH;}
		set {_drH = value;}
	}
	
	public String drMaterial
	{
		get {return _drMaterial;}
		set {_drMaterial = value;}
	}
	
	public String drHandling
	{
		get {return _drHandling;}
		set {_drHandling = value;}
	}
	
	public String drLabel
	{
		get {return _drLabel;}
		set {_drLabel = value;}
	}
	
	public String drRecert
	{
		get {return _drRecert;}
		set {_drRecert = value;}
	}
	
	public Boolean drSmokeLabel
	{
		get {return _drSmokeLabel;}
		set {_drSmokeLabel = value;}
	}
	
	public Boolean drPressureLabel
	{
		get {return _drPressureLabel;}
		set {_drPressureLabel = value;}
	}
	
	public Boolean drVisionLight
	{
		get {return _drVisionLight;}
		set {_drVisionLight = value;}
	}
	
	public String drVisionCompl
	{
		get {return _drVisionCompl;}
		set {_drVisionCompl = value;}
	}
	
	public String drVisionMaterial
	{
		get {return _drVisionMaterial;}
		set {_drVisionMaterial = value;}
	}
	
	public String drVisionLabor
	{
		get {return _drVisionLabor;}
		set {_drVisionLabor = value;}
	}
	
	public Boolean drVisionGlassCut
	{
		get {return _drVisionGlassCut;}
		set {_drVisionGlassCut = value;}
	}
	
	public Boolean drVisionWireGlass
	{
		get {return _drVisionWireGlass;}
		set {_drVisionWireGlass = value;}
	}
	
	public Boolean drExMargin
	{
		get {return _drExMargin;}
		set {_drExMargin = value;}
	}
	
	public String drExMarginSize
	{
		get {return _drExMarginSize;}
		set {_drExMarginSize = value;}
	}
	
	public String drExMarginDescr
	{
		get {return _drExMarginDescr;}
		set {_drExMarginDescr = value;}
	}
	
	public String drExMarginMaterial
	{
		get {return _drExMarginMaterial;}
		set {_drExMarginMaterial = value;}
	}
	
	public String drExMarginLabor
	{
		get {return _drExMarginLabor;}
		set {_drExMarginLabor = value;}
	}
	
	public Boolean drExUnderCut
	{
		get {return _drExUnderCut;}
		set {_drExUnderCut = value;}
	}
	
	public String drExUnderCutSizeUnder
	{
		get {return _drExUnderCutSizeUnder;}
		set {_drExUnderCutSizeUnder = value;}
	}
	
	public Boolean drExUnderCutBottom
	{
		get {return _drExUnderCutBottom;}
		set {_drExUnderCutBottom = value;}
	}
	
	public String drExUnderCutSizeBottom
	{
		get {return _drExUnderCutSizeBottom;}
		set {_drExUnderCutSizeBottom = value;}
	}
	
	public String drExUnderCutOther
	{
		get {return _drExUnderCutOther;}
		set {_drExUnderCutOther = value;}
	}
	
	public String drExUnderCutDescr
	{
		get {return _drExUnderCutDescr;}
		set {_drExUnderCutDescr = value;}
	}
	
	public String drExUnderCutMaterial
	{
		get {return _drExUnderCutMaterial;}
		set {_drExUnderCutMaterial = value;}
	}
	
	public String drExUnderCutLabor
	{
		get {return _drExUnderCutLabor;}
		set {_drExUnderCutLabor = value;}
	}
	
	public String drDamageDescr
	{
		get {return _drDamageDescr;}
		set {_drDamageDescr = value;}
	}
	
	public String drDamageMaterial
	{
		get {return _drDamageMaterial;}
		set {_drDamageMaterial = value;}
	}
	
	public String drDamageLabor
	{
		get {return _drDamageLabor;}
		set {_drDamageLabor = value;}
	}
	
	public String drNotes
	{
		get {return _drNotes;}
		set {_drNotes = value;}
	}
	
	public String drDamateItem
	{
		get {return _drDamageItem;}
		set {_drDamageItem = value;}
	}
	
	}
}
