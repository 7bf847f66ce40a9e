/*
 * Lower-case column-name constants for protection records; facilityid and assosiacid are spelled
 * as in the other field classes and providers.
 */
using System;
namespace CysaTro.DALSync.Fields
{
	public class tblProtectionField
	{
		public const String PROTECTIONID			=	"protectionid";
		public const String FACILITYID			=	"facilityid";
		public const String PROITEM			=	"proitem";
		public const String PROFINISHES			=	"profinishes";
		public const String PROCOMPL			=	"procompl";
		public const String PROMATERIAL			=	"promaterial";
		public const String PROLABOR			=	"prolabor";
		public const String ASSOSIACID			=	"assosiacid";
	}
}
