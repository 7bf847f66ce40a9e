/*
 * Lower-case column-name constants for finishes records, including the assosiacid column that
 * other field classes also name.
 */
using System;
namespace CysaTro.DALSync.Fields
{
	public class tblFinishesField
	{
		public const String FINISHESID			=	"finishesid";
		public const String FINISHESDESCR			=	"finishesdescr";
		public const String FINISHESTYPE			=	"finishestype";
		public const String ASSOSIACID			=	"assosiacid";
	}
}
