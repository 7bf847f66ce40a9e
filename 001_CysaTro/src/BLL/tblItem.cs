/*
 * Holds one item record in memory. Each property reads and writes its backing field directly, with
 * no checks or conversion.
 */
using System;
namespace CysaTro.BLL
{
#region tblItem
	/// <summary>
	/// Class tblItem.
	/// </summary>
	public class tblItem
	{
		/// <summary>
		/// The blank constructor assigns nothing, so every field keeps its type's default until the
		/// matching property is set.
		/// </summary>
		int _ItemId;
		string _itemDescription;
		string _itemProductNumber;
		/// <summary>
		/// Material and labor costs are kept as strings, so no numeric format is enforced here and
		/// callers must parse them before doing arithmetic.
		/// </summary>
		string _itemMaterialCost;
		string _itemLaborCost;
		int _itemType;
		Guid _assosiacId;

		/// <summary>
		/// Blank Constructor.
		/// </summary>
		public tblItem()
		{
		}

		#region Public Properties

		public int ItemId
		{
			get{ return _ItemId; }
			set{ _ItemId = value;}
		}
		

		public string itemDescription
		{
			get{ return _itemDescription; }
			set{ _itemDescription = value;}
		}
		

		public string itemProductNumber
		{
			get{ return _itemProductNumber; }
			set{ _itemProductNumber = value;}
		}
		

		public string itemMaterialCost
		{
			get{ return _itemMaterialCost; }
			set{ _itemMaterialCost = value;}
		}
		

		public string itemLaborCost
		{
			get{ return _itemLaborCost; }
			set{ _itemLaborCost = value;}
		}
		

		public int itemType
		{
			get{ return _itemType; }
			set{ _itemType = value;}
		}
		

		public Guid assosiacId
		{
			get{ return _assosiacId; }
			set{ _assosiacId = value;}
		}
		#endregion

		#region Casting Methods
		#endregion

		#region Public Methods

		#endregion

	}
	#endregion
}
