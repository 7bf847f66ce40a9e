/*
 * Holds one record of door hardware findings as a flat set of settable values, with no behaviour
 * beyond get and set. Each hardware kind (hinge, closer, locks, protection, stops, door bottom,
 * pair, exit device, seal) gets a group: a marker saying it applies, then Finishes, Compl, Cost,
 * Labor and Adj strings, plus a few extras. Stand-alone flags, notes and a record-level Adj and
 * AdjCost follow. Every property reads and writes its backing field directly, so nothing checks
 * formats or ranges, or that a group's values agree with its marker. A new instance starts with
 * false flags, null strings and zero numbers, and callers fill it one value at a time.
 */
using System.Data.SqlClient;
using CysaTro.BLL;
using CysaTro.Database;
using CysaTro.DALSync;
using CysaTro.BLL.Collection;
using CysaTro.Common;

namespace CysaTro.BLL
{
	public class tblHardware
	{	
		#region Member Variables
		/// <summary>
		/// HardwareId and FacilityId are plain ints that start at 0, and nothing in this class
		/// keeps either one unique or links them to other records.
		/// </summary>
		private int _HardwareId;
		private int _FacilityId;
		/// <summary>
		/// The hinge bool marks whether the hinge entries apply. The strings after it are stored
		/// whatever the flag says, so a false flag can sit beside old text.
		/// </summary>
		private bool _hwHinge;
		private string _hwHingeFinishes;
		private string _hwHingeCompl;
		/// <summary>
		/// Cost and labor amounts are strings in every group, unlike the Decimal Cost on
		/// tblDrywallCost. A caller must parse them before adding them up, and an empty or null
		/// value will fail a strict parse such as decimal.Parse.
		/// </summary>
		private string _hwHingeCost;
		private string _hwHingeLabor;
		/// <summary>
		/// The hinge quantity is a string, while the exit device quantity below is a decimal, so
		/// totals that use both need a separate conversion for this one.
		/// </summary>
		private string _hwHingeQty;
		private string _hwHingeAdj;
		/// <summary>
		/// The closer, locks and protection groups repeat the hinge layout but have no quantity
		/// field.
		/// </summary>
		private bool _hwCloser;
		private string _hwCloserFinishes;
		private string _hwCloserCompl;
		private string _hwCloserCost;
		private string _hwCloserLabor;
		private string _hwCloserAdj;
		private bool _hwLocks;
		private string _hwLocksFinishes;
		private string _hwLocksCompl;
		private string _hwLocksCost;
		private string _hwLocksLabor;
		private string _hwLocksAdj;
		private bool _hwProtection;
		private string _hwProtectionFinishes;
		private string _hwProtectionCompl;
		private string _hwProtectionCost;
		private string _hwProtectionLabor;
		private string _hwProtectionAdj;
		/// <summary>
		/// Stops are the only group whose marker is a string rather than a bool. Whether stops
		/// apply therefore depends on how a caller reads null, empty or other text.
		/// </summary>
		private string _hwStops;
		private string _hwStopsFinishes;
		private string _hwStopsCompl;
		private string _hwStopsCost;
		private string _hwStopsLabor;
		private string _hwStopsAdj;
		private bool _hwDrBottom;
		private string _hwDrBottomFinishes;
		private string _hwDrBottomCompl;
		private string _hwDrBottomCost;
		private string _hwDrBottomLabor;
		/// <summary>
		/// The door bottom group adds W and Location strings to the usual five. Both are free text
		/// that is never checked here.
		/// </summary>
		private string _hwDrBottomW;
		private string _hwDrBottomAdj;
		private string _hwDrBottomLocation;
		/// <summary>
		/// The pair group uses the same five string fields under a bool flag.
		/// </summary>
		private bool _hwPairHW;
		private string _hwPairHWFinishes;
		private string _hwPairHWCompl;
		private string _hwPairHWCost;
		private string _hwPairHWLabor;
		private string _hwPairHWAdj;
		private bool _hwExitDevice;
		private string _hwExitDeviceFinishes;
		private string _hwExitDeviceCompl;
		private string _hwExitDeviceCost;
		private string _hwExitDeviceLabor;
		/// <summary>
		/// This is the only decimal in the class. It defaults to 0, so an unset quantity can't be
		/// told apart from an explicit zero.
		/// </summary>
		private decimal _hwExitDeviceQty;
		private string _hwExitDeviceAdj;
		/// <summary>
		/// This ULLabel flag belongs to the exit device and is separate from the record-level
		/// hwULLabel further down. The two can differ.
		/// </summary>
		private bool _hwExitDeviceULLabel;
		/// <summary>
		/// These are stand-alone flags with no cost or finish fields beside them. The S88 and Inst
		/// flags are separate bools, so Damaged, Replace and Missing can all be true at the same
		/// time.
		/// </summary>
		private bool _hwSmokeSeal;
		private bool _hwS88Damaged;
		private bool _hwS88Replace;
		private bool _hwS88Missing;
		private bool _hwInstRequired;
		private bool _hwInstDamaged;
		private bool _hwInstReplace;
		private bool _hwInstMissing;
		/// <summary>
		/// The seal group follows the same flag-plus-five-strings layout as closer and locks.
		/// </summary>
		private bool _hwSeal;
		private string _hwSealFinishes;
		private string _hwSealCompl;
		private string _hwSealCost;
		private string _hwSealLabor;
		private string _hwSealAdj;
		/// <summary>
		/// ThruBolt is a string even though the values around it are bool flags, so a caller can't
		/// test it as true or false directly.
		/// </summary>
		private string _hwThruBolt;
		/// <summary>
		/// These are record-level yes/no findings. Each one defaults to false, so false also stands
		/// for "never set".
		/// </summary>
		private bool _hwSelfClosing;
		private bool _hwSelfLatching;
		private bool _hwULLabel;
		private bool _hwMissingScrews;
		private bool _hwFirePen;
		/// <summary>
		/// Notes is free text. Adj and AdjCost apply to the whole record, and AdjCost is again a
		/// string that must be parsed before any arithmetic.
		/// </summary>
		private string _hwNotes;
		private string _hwAdj;
		private string _hwAdjCost;
		#endregion


		#region Properties 
		/// <summary>
		/// The properties mirror the fields one to one. Each getter returns its field and each
		/// setter stores the value unchanged, with no events or validation.
		/// </summary>
		public int HardwareId 
	{
		get { return this._HardwareId; }
		set { this._HardwareId = value; }
		}
		public int FacilityId 
	{
		get { return this._FacilityId; }
		set { this._FacilityId = value; }
		}
		public bool hwHinge 
	{
		get { return this._hwHinge; }
		set { this._hwHinge = value; }
		}
		public string hwHingeFinishes 
	{
		get { return this._hwHingeFinishes; }
		set { this._hwHingeFinishes = value; }
		}
		public string hwHingeCompl 
	{
		get { return this._hwHingeCompl; }
		set { this._hwHingeCompl = value; }
		}
		public string hwHingeCost 
	{
		get { return this._hwHingeCost; }
		set { this._hwHingeCost = value; }
		}
		public string hwHingeLabor 
	{
		get { return this._hwHingeLabor; }
		set { this._hwHingeLabor = value; }
		}
		public string hwHingeQty 
	{
		get { return this._hwHingeQty; }
		set { this._hwHingeQty = value; }
		}
		public string hwHingeAdj 
	{
		get { return this._hwHingeAdj; }
		set { this._hwHingeAdj = value; }
		}
		public bool hwCloser 
	{
		get { return this._hwCloser; }
		set { this._hwCloser = value; }
		}
		public string hwCloserFinishes 
	{
		get { return this._hwCloserFinishes; }
		set { this._hwCloserFinishes = value; }
		}
		public string hwCloserCompl 
	{
		get { return this._hwCloserCompl; }
		set { this._hwCloserCompl = value; }
		}
		public string hwCloserCost 
	{
		get { return this._hwCloserCost; }
		set { this._hwCloserCost = value; }
		}
		public string hwCloserLabor 
	{
		get { return this._hwCloserLabor; }
		set { this._hwCloserLabor = value; }
		}
		public string hwCloserAdj 
	{
		get { return this._hwCloserAdj; }
		set { this._hwCloserAdj = value; }
		}
		public bool hwLocks 
	{
		get { return this._hwLocks; }
		set { this._hwLocks = value; }
		}
		public string hwLocksFinishes 
	{
		get { return this._hwLocksFinishes; }
		set { this._hwLocksFinishes = value; }
		}
		public string hwLocksCompl 
	{
		get { return this._hwLocksCompl; }
		set { this._hwLocksCompl = value; }
		}
		public string hwLocksCost 
	{
		get { return this._hwLocksCost; }
		set { this._hwLocksCost = value; }
		}
		public string hwLocksLabor 
	{
		get { return this._hwLocksLabor; }
		set { this._hwLocksLabor = value; }
		}
		public string hwLocksAdj 
	{
		get { return this._hwLocksAdj; }
		set { this._hwLocksAdj = value; }
		}
		public bool hwProtection 
	{
		get { return this._hwProtection; }
		set { this._hwProtection = value; }
		}
		public string hwProtectionFinishes 
	{
		get { return this._hwProtectionFinishes; }
		set { this._hwProtectionFinishes = value; }
		}
		public string hwProtectionCompl 
	{
		get { return this._hwProtectionCompl; }
		set { this._hwProtectionCompl = value; }
		}
		public string hwProtectionCost 
	{
		get { return this._hwProtectionCost; }
		set { this._hwProtectionCost = value; }
		}
		public string hwProtectionLabor 
	{
		get { return this._hwProtectionLabor; }
		set { this._hwProtectionLabor = value; }
		}
		public string hwProtectionAdj 
	{
		get { return this._hwProtectionAdj; }
		set { this._hwProtectionAdj = value; }
		}
		public string hwStops 
	{
		get { return this._hwStops; }
		set { this._hwStops = value; }
		}
		public string hwStopsFinishes 
	{
		get { return this._hwStopsFinishes; }
		set { this._hwStopsFinishes = value; }
		}
		public string hwStopsCompl 
	{
		get { return this._hwStopsCompl; }
		set { this._hwStopsCompl = value; }
		}
		public string hwStopsCost 
	{
		get { return this._hwStopsCost; }
		set { this._hwStopsCost = value; }
		}
		public string hwStopsLabor 
	{
		get { return this._hwStopsLabor; }
		set { this._hwStopsLabor = value; }
		}
		public string hwStopsAdj 
	{
		get { return this._hwStopsAdj; }
		set { this._hwStopsAdj = value; }
		}
		public bool hwDrBottom 
	{
		get { return this._hwDrBottom; }
		set { this._hwDrBottom = value; }
		}
		public string hwDrBottomFinishes 
	{
		get { return this._hwDrBottomFinishes; }
		set { this._hwDrBottomFinishes = value; }
		}
		public string hwDrBottomCompl 
	{
		get { return this._hwDrBottomCompl; }
		set { this._hwDrBottomCompl = value; }
		}
		public string hwDrBottomCost 
	{
		get { return this._hwDrBottomCost; }
		set { this._hwDrBottomCost = value; }
		}
		public string hwDrBottomLabor 
	{
		get { return this._hwDrBottomLabor; }
		set { this._hwDrBottomLabor = value; }
		}
		public string hwDrBottomW 
	{
		get { return this._hwDrBottomW; }
		set { this._hwDrBottomW = value; }
		}
		public string hwDrBottomAdj 
	{
		get { return this._hwDrBottomAdj; }
		set { this._hwDrBottomAdj = value; }
		}
		public string hwDrBottomLocation 
	{
		get { return this._hwDrBottomLocation; }
		set { this._hwDrBottomLocation = value; }
		}
		public bool hwPairHW 
	{
		get { return this._hwPairHW; }
		set { this._hwPairHW = value; }
		}
		public string hwPairHWFinishes 
	{
		get { return this._hwPairHWFinishes; }
		set { this._hwPairHWFinishes = value; }
		}
		public string hwPairHWCompl 
	{
		get { return this._hwPairHWCompl; }
		set { this._hwPairHWCompl = value; }
		}
		public string hwPairHWCost 
	{
		get { return this._hwPairHWCost; }
		set { this._hwPairHWCost = value; }
		}
		public string hwPairHWLabor 
	{
		get { return this._hwPairHWLabor; }
		set { this._hwPairHWLabor = value; }
		}
		public string hwPairHWAdj 
	{
		get { return this._hwPairHWAdj; }
		set { this._hwPairHWAdj = value; }
		}
		public bool hwExitDevice 
	{
		get { return this._hwExitDevice; }
		set { this._hwExitDevice = value; }
		}
		public string hwExitDeviceFinishes 
	{
		get { return this._hwExitDeviceFinishes; }
		set { this._hwExitDeviceFinishes = value; }
		}
		public string hwExitDeviceCompl 
	{
		get { return this._hwExitDeviceCompl; }
		set { this._hwExitDeviceCompl = value; }
		}
		public string hwExitDeviceCost 
	{
		get { return this._hwExitDeviceCost; }
		set { this._hwExitDeviceCost = value; }
		}
		public string hwExitDeviceLabor 
	{
		get { return this._hwExitDeviceLabor; }
		set { this._hwExitDeviceLabor = value; }
		}
		/// <summary>
		/// The setter accepts negative or fractional quantities, such as -1 or 2.5, because nothing
		/// here limits the range.
		/// </summary>
		public decimal hwExitDeviceQty 
	{
		get { return this._hwExitDeviceQty; }
		set { this._hwExitDeviceQty = value; }
		}
		public string hwExitDeviceAdj 
	{
		get { return this._hwExitDeviceAdj; }
		set { this._hwExitDeviceAdj = value; }
		}
		public bool hwExitDeviceULLabel 
	{
		get { return this._hwExitDeviceULLabel; }
		set { this._hwExitDeviceULLabel = value; }
		}
		public bool hwSmokeSeal 
	{
		get { return this._hwSmokeSeal; }
		set { this._hwSmokeSeal = value; }
		}
		public bool hwS88Damaged 
	{
		get { return this._hwS88Damaged; }
		set { this._hwS88Damaged = value; }
		}
		public bool hwS88Replace 
	{
		get { return this._hwS88Replace; }
		set { this._hwS88Replace = value; }
		}
		public bool hwS88Missing 
	{
		get { return this._hwS88Missing; }
		set { this._hwS88Missing = value; }
		}
		public bool hwInstRequired 
	{
		get { return this._hwInstRequired; }
		set { this._hwInstRequired = value; }
		}
		public bool hwInstDamaged 
	{
		get { return this._hwInstDamaged; }
		set { this._hwInstDamaged = value; }
		}
		public bool hwInstReplace 
	{
		get { return this._hwInstReplace; }
		set { this._hwInstReplace = value; }
		}
		public bool hwInstMissing 
	{
		get { return this._hwInstMissing; }
		set { this._hwInstMissing = value; }
		}
		public bool hwSeal 
	{
		get { return this._hwSeal; }
		set { this._hwSeal = value; }
		}
		public string hwSealFinishes 
	{
		get { return this._hwSealFinishes; }
		set { this._hwSealFinishes = value; }
		}
		public string hwSealCompl 
	{
		get { return this._hwSealCompl; }
		set { this._hwSealCompl = value; }
		}
		public string hwSealCost 
	{
		get { return this._hwSealCost; }
		set { this._hwSealCost = value; }
		}
		public string hwSealLabor 
	{
		get { return this._hwSealLabor; }
		set { this._hwSealLabor = value; }
		}
		public string hwSealAdj 
	{
		get { return this._hwSealAdj; }
		set { this._hwSealAdj = value; }
		}
		public string hwThruBolt 
	{
		get { return this._hwThruBolt; }
		set { this._hwThruBolt = value; }
		}
		public bool hwSelfClosing 
	{
		get { return this._hwSelfClosing; }
		set { this._hwSelfClosing = value; }
		}
		public bool hwSelfLatching 
	{
		get { return this._hwSelfLatching; }
		set { this._hwSelfLatching = value; }
		}
		public bool hwULLabel 
	{
		get { return this._hwULLabel; }
		set { this._hwULLabel = value; }
		}
		public bool hwMissingScrews 
	{
		get { return this._hwMissingScrews; }
		set { this._hwMissingScrews = value; }
		}
		public bool hwFirePen 
	{
		get { return this._hwFirePen; }
		set { this._hwFirePen = value; }
		}
		public string hwNotes 
	{
		get { return this._hwNotes; }
		set { this._hwNotes = value; }
		}
		public string hwAdj 
	{
		get { return this._hwAdj; }
		set { this._hwAdj = value; }
		}
		public string hwAdjCost 
	{
		get { return this._hwAdjCost; }
		set { this._hwAdjCost = value; }
		}
		#endregion 
	} 
}
