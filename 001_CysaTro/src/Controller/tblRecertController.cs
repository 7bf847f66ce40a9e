/*
 * Static controller mapping tblRecert records between the database and tblRecert objects, with id,
 * description and assosiacid as the only columns read. Reads go through
 * tblRecertProvider.GetRecord with a Hashtable of criteria, except GetByAssosiacId, which builds
 * its own SELECT and runs it through DatabaseConnection.ExecuteQuery. Every returned DataTable is
 * bound through the DataTable overload of BindObject, and single-record getters return the first
 * item or null. Inserts, updates and deletes delegate to the provider and return its Errors status
 * unchanged.
 */
using System;
using CysaTro.DALSync;
using CysaTro.BLL;
using CysaTro.BLL.Collection;
using System.Data;
using System.Collections;
using System.Data.SqlClient;
using CysaTro.Common;
using CysaTro.Database;
namespace CysaTro.Controller
{

/// <summary>
 /// Summary description for tblRecertController
 /// </summary>
 public static class tblRecertController
    {
        #region Read from Objects
        /// <summary>
        /// id is cast unconditionally and must hold an int; description and assosiacid are skipped
        /// when DBNull, leaving the object's defaults in place.
        /// </summary>
        public static tblRecert BindObject(DataRow _Row)
        {
            tblRecert obj = new tblRecert();
             obj.id=(int)_Row["id"];
           bool IsNull;
                IsNull = _Row.IsNull("description");
                if (!IsNull)
                {
                    obj.Description= (string)_Row["description"];
                }
                IsNull = _Row.IsNull("assosiacid");
                if (!IsNull)
                {
                    obj.AssosiacId= (Guid)_Row["assosiacid"];
                }
            return obj;
        }
        /// <summary>
        /// Null input gives back an empty collection; otherwise one object per row, in table order.
        /// </summary>
        public static tblRecertCollection BindObject(DataTable dTable)
        {
            tblRecertCollection Coll = new tblRecertCollection();
            if (dTable == null) return Coll;
            	foreach (DataRow Row in dTable.Rows)
                {
                   Coll.Add(BindObject(Row));
               
                }
            return Coll;
        }
        /// <summary>
        /// Binds the row the reader currently sits on, so Read must have returned true first.
        /// </summary>
        public static tblRecert BindObject(SqlDataReader _dr)
        {
             tblRecert obj = new tblRecert();
             obj.id=(int )_dr["id"];
                if (!_dr.IsDBNull(_dr.GetOrdinal("description")))
                {
                    obj.Description= (string)_dr["description"];
                }
                if (!_dr.IsDBNull(_dr.GetOrdinal("assosiacid")))
                {
                    obj.AssosiacId= (Guid )_dr["assosiacid"];
                }
            return obj;
           
        }
        /// <summary>
        /// Drains the reader with Read until it returns false and then closes it, so the reader is
        /// finished once this returns.
        /// </summary>
        public static tblRecertCollection BindCollection(SqlDataReader _dr)
        {
            tblRecertCollection Coll = new tblRecertCollection();
            while (_dr.Read())
            {
               Coll.Add(BindObject(_dr));
            }
            _dr.Close();
            return Coll;
        }
        #endregion
        #region "GetByPk"
         /// <summary>
         /// Looks up by the id column and returns the first bound record, or null when the table
         /// has no rows.
         /// </summary>
         public static tblRecert GetByPk(long pid)
        {
            Hashtable param = new Hashtable();
            param.Add("id",pid);
            DataTable dTable = tblRecertProvider.GetRecord(param); 
            tblRecertCollection Coll = BindObject(dTable);
            if (Coll.Count > 0)
                return Coll[0];
            else return null;
        }
        /// <summary>
        /// Invalid Guid text returns null with no database call; a valid one is written back into
        /// the WHERE clause in its standard hyphenated form, and if several rows share the Guid
        /// only the first is returned.
        /// </summary>
        public static tblRecert GetByAssosiacId(String pAssosiacId)
        {
            Guid assosiacId;
            if (!Guid.TryParse(pAssosiacId, out assosiacId))
                return null;
            String query="" ;
            query="SELECT * FROM   tblRecert ";
            query+="WHERE AssosiacId='";
            query+=assosiacId.ToString();
            query+="'";
            DataTable dTable = DatabaseConnection.ExecuteQuery(query);
            tblRecertCollection Coll = BindObject(dTable);
            if (Coll.Count > 0)
                return Coll[0];
            else return null;
        }
        public static DataTable GetDataTableByPk(long pid)
        {
            Hashtable param = new Hashtable();
            param.Add("id",pid);
            DataTable dTable = tblRecertProvider.GetRecord(param); 
            return dTable;
        }
        #endregion
        #region "GetByUKid"
        /// <summary>
        /// Only obj.id feeds the criteria, so a partly filled object works as long as id is set.
        /// </summary>
        public static tblRecert GetByUKid(tblRecert obj )
        {
            Hashtable param = new Hashtable();
            param.Add("id",obj.id);
            DataTable dTable = tblRecertProvider.GetRecord(param); 
            tblRecertCollection Coll = BindObject(dTable);
            if (Coll.Count > 0)
                return Coll[0];
            else return null;
        }
        public static DataTable GetDataTableByUKid(tblRecert obj )
        {
            Hashtable param = new Hashtable();
            param.Add("id",obj.id);
            DataTable dTable = tblRecertProvider.GetRecord(param); 
            return dTable;
        }
        /// <summary>
        /// int overload of the same lookup, behaving like GetByPk with a narrower key type.
        /// </summary>
        public static tblRecert GetByUKid(int pid )
        {
            Hashtable param = new Hashtable();
            param.Add("id",pid);
            DataTable dTable = tblRecertProvider.GetRecord(param); 
            tblRecertCollection Coll = BindObject(dTable);
            if (Coll.Count > 0)
                return Coll[0];
            else return null;
        }
        public static DataTable GetDataTableByUKid(int pid )
        {
            Hashtable param = new Hashtable();
            param.Add("id",pid);
            DataTable dTable = tblRecertProvider.GetRecord(param); 
            return dTable;
        }
        #endregion 
        #region "Insert"
       /// <summary>
       /// The provider is asked to report a key for column "id" into pid, which is then copied onto
       /// obj.id whether or not the insert succeeded.
       /// </summary>
       public static Errors Insert(tblRecert obj)
        {
            int pid=0;
            Errors err= tblRecertProvider.Insert(obj ,"id", ref pid);
            obj.id=pid;
            return err ;
        }
        /// <summary>
        /// Goes through the provider overload without a key output, so the new row's id is not
        /// available to the caller.
        /// </summary>
        public static Errors Insert(String pDescription,Guid pAssosiacId)
        {
            tblRecert obj = new tblRecert();
            obj.Description=pDescription;
            obj.AssosiacId=pAssosiacId;
            return tblRecertProvider.Insert(obj );
        }
        #endregion 
        #region "Update"
        public static Errors Update(tblRecert obj)
        {
            return tblRecertProvider.Update(obj);
        }
        /// <summary>
        /// pid picks the row to update; description and assosiacid are overwritten with the
        /// arguments.
        /// </summary>
        public static Errors Update(int pid,String pDescription,Guid pAssosiacId)
        {
            tblRecert obj = new tblRecert();
            obj.id=pid;
            obj.Description=pDescription;
            obj.AssosiacId=pAssosiacId;
            return tblRecertProvider.Update(obj);
        }
        #endregion 
        #region "Delete"
        public  static  Errors Delete(tblRecert obj)
        {
            return tblRecertProvider.Delete(obj);
        } 
        #endregion
        #region "GetAll"
        public static tblRecertCollection GetAll()
        {
            DataTable dTable = tblRecertProvider.GetRecord(new Hashtable());
            return BindObject(dTable);
        }
        #endregion 
    }
}
