/*
 * Turns frame label rows into tblFrameLabel objects and passes objects to tblFrameLabelProvider
 * for inserts, updates and deletes. Most reads put column filters in a Hashtable for the
 * provider's GetRecord. GetByAssosiacId runs its own SELECT instead. Either way, the DataTable
 * goes through BindObject into a tblFrameLabelCollection. Single-record lookups return the first
 * element, or null when nothing matches.
 */
using System;
using System.Collections;
using System.Data;
using System.Data.SqlClient;
using CysaTro.Common;
using CysaTro.DALSync;
using CysaTro.Database;

namespace CysaTro.Controller
{
   public static class tblFrameLabelController  
    {
      #region Custom Functions
		
		public static BLL.tblFrameLabel BindObject(DataRow _Row)
		{
			BLL.tblFrameLabel _Item	=	new BLL.tblFrameLabel ();
		
			// id is cast with no null check, so a missing or NULL id column throws; description
			// and assosiacid are assigned only when not NULL and otherwise keep their defaults.
			_Item.id= (int)_Row["id"];
			if(!_Row.IsNull("description")) 
			{
				_Item.Description= (string)_Row["description"];
			}
			if(!_Row.IsNull("assosiacid")) 
			{
				_Item.AssosiacId= (Guid)_Row["assosiacid"];
			}
			return _Item;
		}
		
		public static BLL.Collection.tblFrameLabelCollection BindObject(DataTable dTable)
		{
			BLL.Collection.tblFrameLabelCollection Collection =	new BLL.Collection.tblFrameLabelCollection();
			// A null table gives an empty collection, so the Get methods return null rather than
			// failing on it.
			if (dTable == null) return Collection;
			foreach (DataRow Row in dTable.Rows)
			{
				Collection.Add(BindObject(Row));
			}
			return Collection;
		}
		/// <summary>
		/// Reads only the reader's current row; the caller must already have called Read.
		/// </summary>
		public static BLL.tblFrameLabel BindObject(SqlDataReader _dr)
		{
			BLL.tblFrameLabel _Item	=	new BLL.tblFrameLabel ();
			_Item.id= (int)_dr["id"];
			if(!_dr.IsDBNull(_dr.GetOrdinal("description"))) 
			{
				_Item.Description= (string)_dr["description"];
			}
			if(!_dr.IsDBNull(_dr.GetOrdinal("assosiacid"))) 
			{
				_Item.AssosiacId= (Guid)_dr["assosiacid"];
			}
			return _Item;
		}
		
		/// <summary>
		/// Reads every remaining row and then closes the reader, so the reader cannot be used again
		/// after this call.
		/// </summary>
		public static BLL.Collection.tblFrameLabelCollection BindCollection(SqlDataReader _dr)
		{
			BLL.Collection.tblFrameLabelCollection Collection	=	new BLL.Collection.tblFrameLabelCollection();	
			while (_dr.Read()) 
			{
				Collection.Add(BindObject(_dr));
			}
			_dr.Close();
			return Collection;
		}
         #endregion
		
        
		public static BLL.tblFrameLabel GetByPk(long pid)
		{
			Hashtable hs=	new Hashtable();
			hs.Add("id",pid);
			
			DataTable dt	=	tblFrameLabelProvider.GetRecord(hs);
			BLL.Collection.tblFrameLabelCollection col =	BindObject(dt);
		
    		if(col.Count>0)
			{
    			return col[0];
			}
			else{
    			return null;
    		}
		}


        public static BLL.tblFrameLabel GetByAssosiacId(String pAssosiacId)
        {
            string sqlQuery = "";
            Guid assosiacGuid;
            // Input that is not a Guid returns null without any query. The SQL text gets the
            // parsed Guid's own formatted string, not pAssosiacId as given, so input written
            // inside braces, for example, goes into the query without them.
            if (!Guid.TryParse(pAssosiacId, out assosiacGuid))
            {
                return null;
            }
            sqlQuery = "SELECT * FROM   tblFrameLabel WHERE AssosiacId='" + assosiacGuid.ToString() + "'";

            DataTable dt = DatabaseConnection.ExecuteQuery(sqlQuery);
            BLL.Collection.tblFrameLabelCollection col = BindObject(dt);

            if (col.Count > 0)
            {
                return col[0];
            }
            else
            {
                return null;
            }
        }




        public static DataTable GetDataTableByPk(long pid)
		{
			Hashtable hs=	new Hashtable();
			hs.Add("id",pid);
			
			DataTable dt	=	tblFrameLabelProvider.GetRecord(hs);
			return dt;
		}
		
		/// <summary>
		/// Takes only obj.id from the object, so obj must be non-null; otherwise this is the same
		/// lookup as GetByPk.
		/// </summary>
		public static BLL.tblFrameLabel GetByUKid(BLL.tblFrameLabel obj)
		{
			Hashtable hs=	new Hashtable();
			hs.Add("id",obj.id);
			DataTable dt	=	tblFrameLabelProvider.GetRecord(hs);
			BLL.Collection.tblFrameLabelCollection col =	BindObject(dt);
		
    		if(col.Count>0)
			{
    			return col[0];
			}
			else{
    			return null;
    		}
		}
		
		public static DataTable GetDataTableByUKid(BLL.tblFrameLabel obj)
		{
			Hashtable hs=	new Hashtable();
			hs.Add("id",obj.id);
			DataTable dt	=	tblFrameLabelProvider.GetRecord(hs);
			return dt;
		}
		
		public static BLL.tblFrameLabel GetByUKid(int pid)
		{
			Hashtable hs=	new Hashtable();
			hs.Add("id",pid);
			
			DataTable dt	=	tblFrameLabelProvider.GetRecord(hs);
			BLL.Collection.tblFrameLabelCollection col =	BindObject(dt);
		
    		if(col.Count>0)
			{
    			return col[0];
			}
			else{
    			return null;
    		}
		}
		
		public static DataTable GetDataTableByUKid(int pid)
		{
			Hashtable hs=	new Hashtable();
			hs.Add("id",pid);
			
			DataTable dt	=	tblFrameLabelProvider.GetRecord(hs);
			return dt;
		}
		
        /// <summary>
        /// The provider is asked to fill ID from the id column, and ID is then written to obj.id
        /// whatever err reports; ID starts at 0, so it stays 0 unless the provider sets it.
        /// </summary>
        public static Errors Insert(BLL.tblFrameLabel obj )
        {
            int ID =0;
            Errors err =tblFrameLabelProvider.Insert(obj,"id",ref ID);
            obj.id= ID;
			return err;
        }
		
		/// <summary>
		/// Uses the provider overload without an id column, so the new key is not returned to the
		/// caller.
		/// </summary>
		public static Errors Insert(			String pDescription, 			Guid pAssosiacId 			)
		{
			BLL.tblFrameLabel obj	=	new BLL.tblFrameLabel ();
			obj.Description=pDescription;
			obj.AssosiacId=pAssosiacId;
			return tblFrameLabelProvider.Insert(obj);
		}
		
		  
        public static Errors Update(BLL.tblFrameLabel obj)
        {
			return tblFrameLabelProvider.Update (obj);
        }
		
	    /// <summary>
	    /// Builds a fresh object, so every column is written from these arguments, including a null
	    /// Description.
	    /// </summary>
	    public static Errors Update(			int pid, 
			String pDescription, 			Guid pAssosiacId 			)
		{
			BLL.tblFrameLabel obj	=	new BLL.tblFrameLabel ();
			obj.id=pid;
			obj.Description=pDescription;
			obj.AssosiacId=pAssosiacId;
			return tblFrameLabelProvider.Update(obj);
		}
	    
        public static Errors Delete(BLL.tblFrameLabel obj )
        {
			return tblFrameLabelProvider.Delete(obj);
        }

        /// <summary>
        /// Passes an empty filter table to GetRecord, so no column filter is added.
        /// </summary>
        public static BLL.Collection.tblFrameLabelCollection GetAll()
        {
            DataTable dt = tblFrameLabelProvider.GetRecord(new Hashtable());
            return BindObject(dt);          
        }
    }
}
