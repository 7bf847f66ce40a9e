/*
 * Lower-case column-name constants for pair hardware records. facilityid and assosiacid use the
 * same spelling as the door, protection and facility code that names those columns.
 */
using System;
namespace CysaTro.DALSync.Fields
{
	public class tblPairHardwareField
	{
		public const String PAIRHARDWAREID			=	"pairhardwareid";
		public const String FACILITYID			=	"facilityid";
		public const String PHHWPAIRITEM			=	"phhwpairitem";
		public const String PHHWPAIRFINISHES			=	"phhwpairfinishes";
		public const String PHHWPAIRCOMPL			=	"phhwpaircompl";
		public const String PHMATERIAL			=	"phmaterial";
		public const String PHLABOR			=	"phlabor";
		public const String PHFIREPIN			=	"phfirepin";
		public const String ASSOSIACID			=	"assosiacid";
	}
}
