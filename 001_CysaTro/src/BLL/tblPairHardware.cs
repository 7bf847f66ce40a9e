/*
 * Plain data holder for one pair-hardware record: each private field backs one public get/set
 * property with no checks, and the empty constructor assigns nothing, so until a caller sets them
 * the decimals read 0, the strings null and phFirePin false.
 */
using System;
namespace CysaTro.BLL
{
    /// <summary>
    ///  tblPairHardware Class Object.
    /// </summary>
   public class tblPairHardware
   {
		#region Member Variables
		/// <summary>
		/// Both decimal identifiers are only stored here; nothing in this class generates or
		/// validates them.
		/// </summary>
		private decimal _PairHardwareId ;
		private decimal _FacilityId ;
		private string _phHWPairItem  ;
		private string _phHWPairFinishes  ;
		private string _phHWPairCompl  ;
		private string _phMaterial  ;
		private string _phLabor  ;
		private bool _phFirePin   ;
		private System.Guid  _AssosiacId;
		#endregion
		#region Public Properties

		public decimal PairHardwareId
		{
			get {return _PairHardwareId;}
			set {_PairHardwareId=value;}
		}
		public decimal FacilityId
		{
			get {return _FacilityId;}
			set {_FacilityId=value;}
		}
		public string phHWPairItem
		{
			get {return _phHWPairItem;}
			set {_phHWPairItem=value;}
		}
		public string phHWPairFinishes
		{
			get {return _phHWPairFinishes;}
			set {_phHWPairFinishes=value;}
		}
		public string phHWPairCompl
		{
			get {return _phHWPairCompl;}
			set {_phHWPairCompl=value;}
		}
		public string phMaterial
		{
			get {return _phMaterial;}
			set {_phMaterial=value;}
		}
		public string phLabor
		{
			get {return _phLabor;}
			set {_phLabor=value;}
		}
		public bool phFirePin
		{
			get {return _phFirePin;}
			set {_phFirePin=value;}
		}

		public System.Guid  AssosiacId
		{
			get { return _AssosiacId;}
			set {_AssosiacId=value;}
		}
		#endregion
		#region Constructors
		/// <summary>
		/// Leaves every field at its type default.
		/// </summary>
		public tblPairHardware()
		{
				
		}
        #endregion
   }
}
