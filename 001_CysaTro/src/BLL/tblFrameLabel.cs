/*
 * Holds one frame label record as an int id, a Description string and a Guid AssosiacId, with no
 * logic in its accessors.
 */
using System;

namespace CysaTro.BLL
{
	public class tblFrameLabel 
	{
		private	int _id;
		private	String _Description;
		private	Guid _AssosiacId;
	
		public int id
		{
			get {return _id;}
			set {_id = value;}
		}
	
		public String Description
		{
			get {return _Description;}
			set {_Description = value;}
		}
	
		public Guid AssosiacId
		{
			get {return _AssosiacId;}
			set {_AssosiacId = value;}
		}
	}
}
