/*
 * Holds the lowercase column names of tblFrame as string constants, for building column-keyed
 * Hashtables like the ones tblDoorProvider fills by hand. The string value, not the constant's
 * name, is what a query would carry. Some names are shorter than their strings, as FRMEXHOLES is
 * with "frmextholes", so match columns by value. The empty constructor creates a stateless
 * instance.
 */
using System.Data.SqlClient;
using CysaTro.Common;
using CysaTro.BLL;
using CysaTro.DALSync.Fields;
using CysaTro.DALSync;

namespace CysaTro.DALSync.Fields
{
	/// <summary>
	/// Field class for table  [tblFrame]
	/// </summary>
	public class tblFrameField
	{
		public const string FRAMEID = "frameid";
		/// <summary>
		/// Same string as tblFacilityField.FACILITYID and the "facilityid" key tblDoorProvider
		/// writes for each door, so frame, door and facility rows all use one column name for it.
		/// </summary>
		public const string FACILITYID = "facilityid";
		public const string FRMTYPE = "frmtype";
		public const string FRMMATERIALS = "frmmaterials";
		public const string FRMLABEL = "frmlabel";
		public const string FRMRECERT = "frmrecert";
		public const string FRMTRANSOM = "frmtransom";
		public const string FRMTRANSOMW = "frmtransomw";
		public const string FRMTRANSOMH = "frmtransomh";
		public const string FRMTRANSOMWIREGLASS = "frmtransomwireglass";
		public const string FRMTRANSOMLABEL = "frmtransomlabel";
		public const string FRMSIDELIGHT = "frmsidelight";
		public const string FRMSIDELIGHTW = "frmsidelightw";
		public const string FRMSIDELIGHTH = "frmsidelighth";
		public const string FRMSIDELIGHTWIREGLASS = "frmsidelightwireglass";
		public const string FRMSIDELIGHTLABEL = "frmsidelightlabel";
		public const string FRMDAMAGE = "frmdamage";
		public const string FRMDAMAGEDESCR = "frmdamagedescr";
		public const string FRMDAMAGEMATERIAL = "frmdamagematerial";
		public const string FRMDAMAGELABOR = "frmdamagelabor";
		public const string FRMEXHOLES = "frmextholes";
		public const string FRMEXHOLESMaterial = "frmexholesmaterial";
		public const string FRMEXHOLESDESCR = "frmextholesdescr";
		public const string FRMEXHOLESLABOR = "frmextholeslabor";
		public const string FRMDW = "frmdw";
		public const string FRMDWCOST = "frmdwcost";
		public const string FRMDWDESCR = "frmdwdescr";
		public const string FRMDWEXTW = "frmdwextw";
		public const string FRMDWEXTH = "frmdwexth";
		public const string FRMDWEXTR = "frmdwextr";
		public const string FRMDWEXTDESCR = "frmdwextdescr";
		public const string FRMDWEXTMATERIAL = "frmdwextmaterial";
		public const string FRMDWEXTLABOR = "frmdwextlabor";
		public const string FRMDWCUSW = "frmdwcusw";
		public const string FRMDWCUSH = "frmdwcush";
		public const string FRMDWCUSR = "frmdwcusr";
		public const string FRMDWCUSINSTALL = "frmdwcusinstall";
		public const string FRMNOTES = "frmnotes";
		public const string FRMADA = "frmada";


		public tblFrameField()
		{
		}
	}
}
