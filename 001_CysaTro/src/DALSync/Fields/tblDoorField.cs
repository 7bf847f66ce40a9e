/*
 * Defines the lower-case column names for door records as string constants, one for each tblDoor
 * property and in the same order. Because they are const, their values are copied into any
 * compiled code that uses them, so changing a value means rebuilding that code.
 */
using System;
namespace CysaTro.DALSync.Fields
{
	public class tblDoorField
	{
		/// <summary>
		/// Names are all lower case while tblDoor's properties are mixed case; for example, DoorId
		/// pairs with doorid.
		/// </summary>
		public const String DOORID			=	"doorid";
		public const String FACILITYID			=	"facilityid";
		public const String DRW			=	"drw";
		public const String DRH			=	"drh";
		public const String DRMATERIAL			=	"drmaterial";
		public const String DRHANDLING			=	"drhandling";
		public const String DRLABEL			=	"drlabel";
		public const String DRRECERT			=	"drrecert";
		public const String DRSMOKELABEL			=	"drsmokelabel";
		public const String DRPRESSURELABEL			=	"drpressurelabel";
		public const String DRVISIONLIGHT			=	"drvisionlight";
		public const String DRVISIONCOMPL			=	"drvisioncompl";
		public const String DRVISIONMATERIAL			=	"drvisionmaterial";
		public const String DRVISIONLABOR			=	"drvisionlabor";
		public const String DRVISIONGLASSCUT			=	"drvisionglasscut";
		public const String DRVISIONWIREGLASS			=	"drvisionwireglass";
		public const String DREXMARGIN			=	"drexmargin";
		public const String DREXMARGINSIZE			=	"drexmarginsize";
		public const String DREXMARGINDESCR			=	"drexmargindescr";
		public const String DREXMARGINMATERIAL			=	"drexmarginmaterial";
		public const String DREXMARGINLABOR			=	"drexmarginlabor";
		public const String DREXUNDERCUT			=	"drexundercut";
		public const String DREXUNDERCUTSIZEUNDER			=	"drexundercutsizeunder";
		public const String DREXUNDERCUTBOTTOM			=	"drexundercutbottom";
		public const String DREXUNDERCUTSIZEBOTTOM			=	"drexundercutsizebottom";
		public const String DREXUNDERCUTOTHER			=	"drexundercutother";
		public const String DREXUNDERCUTDESCR			=	"drexundercutdescr";
		public const String DREXUNDERCUTMATERIAL			=	"drexundercutmaterial";
		public const String DREXUNDERCUTLABOR			=	"drexundercutlabor";
		public const String DRDAMAGEDESCR			=	"drdamagedescr";
		public const String DRDAMAGEMATERIAL			=	"drdamagematerial";
		public const String DRDAMAGELABOR			=	"drdamagelabor";
		public const String DRNOTES			=	"drnotes";
		/// <summary>
		/// Pairs with the tblDoor property spelled drDamateItem, the one place where the names
		/// differ by more than case.
		/// </summary>
		public const String DRDAMAGEITEM		=	"drdamageitem";
	}
	
}
