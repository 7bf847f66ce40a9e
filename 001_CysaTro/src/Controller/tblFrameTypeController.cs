/*
 * Moves tblFrameType rows between the database and objects. Keyed reads send an ID filter in a
 * Hashtable to tblFrameTypeProvider.GetRecord. The DataTable overload of BindObject then maps each
 * DataRow through the DataRow overload into a tblFrameTypeCollection. Lookups by AssosiacId build
 * SQL text and call DatabaseConnection.ExecuteQuery directly. Single-record methods return the
 * first row or null. Writes return the provider's Errors object.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Collections;
using CysaTro.BLL.Collection;
using CysaTro.BLL;
using CysaTro.DALSync;
using CysaTro.DALSync.Fields;
using CysaTro.Common;
using CysaTro.Database;



namespace CysaTro.Controller
{
    public static class tblFrameTypeController
    {
        /// <summary>
        /// id is cast unchecked and must be non-NULL. Description and AssosiacId are copied only
        /// when not DBNull, so NULLs leave the property defaults.
        /// </summary>
        public static tblFrameType BindObject(DataRow _Row)
        {
            tblFrameType NewItem = new tblFrameType();
            NewItem.id = (int)_Row[tblFrameTypeField.ID];
            if (!_Row.IsNull(tblFrameTypeField.DESCRIPTION))
			 NewItem.Description = (string)_Row[tblFrameTypeField.DESCRIPTION];
			if (!_Row.IsNull(tblFrameTypeField.ASSOSIACID))
			 NewItem.AssosiacId = (Guid)_Row[tblFrameTypeField.ASSOSIACID];
		return NewItem;
        }

        public static tblFrameTypeCollection BindObject(DataTable dTable)
        {
            tblFrameTypeCollection NewCollection = new tblFrameTypeCollection();
            // A null table yields an empty collection, so the lookups below only check Count.
            if (dTable == null) return NewCollection;
            foreach (DataRow _dr in dTable.Rows)
            {
                NewCollection.Add(tblFrameTypeController.BindObject(_dr));
            }
            return NewCollection;
        }
        /// <summary>
        /// Maps the reader's current row, which requires a prior successful Read. GetOrdinal throws
        /// if a named column is absent from the result.
        /// </summary>
        public static tblFrameType BindObject(SqlDataReader _dr)
        {
            tblFrameType NewItem = new tblFrameType();
            NewItem.id = (int)_dr[tblFrameTypeField.ID];
            if (!_dr.IsDBNull(_dr.GetOrdinal(tblFrameTypeField.DESCRIPTION)))
			 NewItem.Description = (string)_dr[tblFrameTypeField.DESCRIPTION];
			if (!_dr.IsDBNull(_dr.GetOrdinal(tblFrameTypeField.ASSOSIACID)))
			 NewItem.AssosiacId = (Guid)_dr[tblFrameTypeField.ASSOSIACID];
		return NewItem;
        }
        public static tblFrameTypeCollection BindCollection(SqlDataReader _dr)
        {
		tblFrameTypeCollection NewCollection = new tblFrameTypeCollection();
            // Consumes every row and then closes the reader, which cannot be reused by the caller.
            while (_dr.Read())
            {
		    NewCollection.Add(tblFrameTypeController.BindObject(_dr));
            }
		_dr.Close();
		return NewCollection;
	}
        /// <summary>
        /// Filters on the ID column. When several rows come back, only the first is returned.
        /// </summary>
        public static tblFrameType GetByPk(long pid)
        {
            Hashtable HashParam = new Hashtable();
            HashParam.Add(tblFrameTypeField.ID, pid);
            DataTable dt = tblFrameTypeProvider.GetRecord(HashParam);
            tblFrameTypeCollection myCollection = BindObject(dt);
            if (myCollection.Count > 0)
            {
                return myCollection[0];
            }
            else
            {
                return null;
            }
        }

        /// <summary>
        /// A null argument is turned into an empty string, and each single quote is doubled. For
        /// example, x'y becomes 'x''y', so the value stays one SQL literal.
        /// </summary>
        public static tblFrameType GetByAssosiacId(string pAssosiacId)
        {           

            string strsql = "";


            strsql = "SELECT * FROM   tblFrameType" + 
                " WHERE AssosiacId='" + (pAssosiacId ?? "").Replace("'", "''") + "'";
           

            DataTable dt = DatabaseConnection.ExecuteQuery(strsql);

            tblFrameTypeCollection myCollection = BindObject(dt);
            if (myCollection.Count > 0)
            {
                return myCollection[0];
            }
            else
            {
                return null;
            }
        }

        /// <summary>
        /// Gives callers the unbound DataTable from the provider.
        /// </summary>
        public static DataTable GetDataTableByPk(long pid)
        {
            Hashtable HashParam = new Hashtable();
            HashParam.Add(tblFrameTypeField.ID, pid);
            DataTable dt = tblFrameTypeProvider.GetRecord(HashParam);
            return dt;
        }

        /// <summary>
        /// Reads only obj.id; the object's other fields are ignored.
        /// </summary>
        public static tblFrameType GetByUKid(tblFrameType obj)
        {
            Hashtable HashParam = new Hashtable();
            HashParam.Add(tblFrameTypeField.ID, obj.id);
            DataTable dt = tblFrameTypeProvider.GetRecord(HashParam);
            tblFrameTypeCollection myCollection = BindObject(dt);
            if (myCollection.Count > 0)
            {
                return myCollection[0];
            }
            else
            {
                return null;
            }
        }

        public static DataTable GetDataTableByUKid(tblFrameType obj)
        {
            Hashtable HashParam = new Hashtable();
            HashParam.Add(tblFrameTypeField.ID, obj.id);
            DataTable dt = tblFrameTypeProvider.GetRecord(HashParam);
            return dt;
        }
        /// <summary>
        /// Works like GetByPk, but takes an int.
        /// </summary>
        public static tblFrameType GetByUKid(int pid)
        {
            Hashtable HashParam = new Hashtable();
            HashParam.Add(tblFrameTypeField.ID, pid);
            DataTable dt = tblFrameTypeProvider.GetRecord(HashParam);
            tblFrameTypeCollection myCollection = BindObject(dt);
            if (myCollection.Count > 0)
            {
                return myCollection[0];
            }
            else
            {
                return null;
            }
        }

        public static DataTable GetDataTableByUKid(int pid)
        {
            Hashtable HashParam = new Hashtable();
            HashParam.Add(tblFrameTypeField.ID, pid);
            DataTable dt = tblFrameTypeProvider.GetRecord(HashParam);
            return dt;
        }

        /// <summary>
        /// The id column name comes from tblFrameTypeField.ID, not a literal. The provider fills
        /// pid by ref, and that value, starting at 0, is copied to obj.id, so check the returned
        /// Errors before using it.
        /// </summary>
        public static Errors Insert(tblFrameType obj)
        {
            int pid = 0;
            Errors er= tblFrameTypeProvider.Insert(obj, tblFrameTypeField.ID, ref pid);
            obj.id = pid;
            return er;
        }
        /// <summary>
        /// Uses the provider overload with no id column, so the generated id is not handed back.
        /// </summary>
        public static Errors Insert(string pDescription, Guid pAssosiacId)
        {
				tblFrameType obj = new tblFrameType();
				obj.Description= pDescription;
				obj.AssosiacId= pAssosiacId;
            return tblFrameTypeProvider.Insert(obj);
        }
        public static Errors Update(tblFrameType obj)
        {          
            return tblFrameTypeProvider.Update(obj);
        }
        /// <summary>
        /// Builds the object from the arguments alone, so every field sent to the provider comes
        /// from them.
        /// </summary>
        public static Errors Update(int pid, string pDescription, Guid pAssosiacId)
        {
            tblFrameType obj = new tblFrameType();
				obj.id = pid;
				obj.Description= pDescription;
				obj.AssosiacId= pAssosiacId;
            return tblFrameTypeProvider.Update(obj);
        }
        public static Errors Delete(tblFrameType obj)
        {
            return tblFrameTypeProvider.Delete(obj);
        }

        /// <summary>
        /// Sends an empty filter and binds every row the provider returns.
        /// </summary>
        public static tblFrameTypeCollection GetAll()
        {
            DataTable dt = tblFrameTypeProvider.GetRecord(new Hashtable());
            return tblFrameTypeController.BindObject(dt);
        }

        
    }
}
