/*
 * Converts tblDoorLabel data from ADO.NET rows and readers into BLL objects, and offers lookup and
 * write methods over them. Most lookups put one entry keyed "id" into a Hashtable and call
 * tblDoorLabelProvider.GetRecord. GetByAssosiacId instead runs a text query through
 * DatabaseConnection.ExecuteQuery. Every DataTable is bound by the DataTable overload of
 * BindObject, which calls the DataRow overload once per row, and each single-item getter returns
 * the first bound item or null. Writes hand an object to tblDoorLabelProvider and return its
 * Errors value unchanged, and the class keeps no state between calls.
 */
using System;
using System.Data;
using System.Data.OleDb;
using System.Data.SqlClient;
using System.Collections;

using CysaTro.Common;
using CysaTro.BLL;
using CysaTro.BLL.Collection;
using CysaTro.DALSync;
using CysaTro.Database;

namespace CysaTro.Controller
{
	public static class tblDoorLabelController
	{
		
		#region Private Methods

        /// <summary>
        /// Fill an object with a DataRow
        /// </summary>
        /// <param name="_Row">DataRow to use</param>
        /// <returns> Object with all fields filled with DataRow columns</returns> 
		public static BLL.tblDoorLabel BindObject(System.Data.DataRow _Row)
        {
            // A DBNull column is skipped, so Description and AssosiacId keep whatever value a new
            // tblDoorLabel starts with instead of being assigned null.
            BLL.tblDoorLabel _tblDoorLabel=new BLL.tblDoorLabel();
			 // The id column is unboxed with no null check, so a DBNull id, or a stored type other
			 // than int such as a long, throws InvalidCastException.
			 _tblDoorLabel.id =(int)_Row["id"];
            if (_Row.IsNull("description") == false)
            {
                _tblDoorLabel.Description = (string)_Row["description"];
            }

            if (_Row.IsNull("assosiacid") == false)
            {
                _tblDoorLabel.AssosiacId = (Guid)_Row["assosiacid"];
            }

			return _tblDoorLabel;
		}
		
		/// <summary>
		/// Fill an collection with a DataTable
		/// </summary>
		/// <param name="dTable">DataTable to use</param>
		/// <returns> collection</returns> 
		public static tblDoorLabelCollection BindObject(DataTable dTable)
		{
            tblDoorLabelCollection _tblDoorLabelCollection = new tblDoorLabelCollection();

		    // A null table returns an empty collection rather than null, so every getter treats a
		    // missing table the same as zero rows and returns null.
		    if (dTable == null)
		        return _tblDoorLabelCollection;

            foreach (DataRow dr in dTable.Rows)
            {
                _tblDoorLabelCollection.Add(BindObject(dr));
            }
			return _tblDoorLabelCollection;
		}
		
		public static tblDoorLabel BindObject(SqlDataReader _dr)
		{
			// Reads whichever row the reader is already on; this overload never calls Read, so the
			// caller must have advanced it and got true.
			tblDoorLabel _tblDoorLabel = new BLL.tblDoorLabel();
			
 			_tblDoorLabel.id =(int)_dr["id"];
			if (_dr.IsDBNull(_dr.GetOrdinal("description")) == false) 
            {
				_tblDoorLabel.Description = (string)_dr["description"];
			} 
			if (_dr.IsDBNull(_dr.GetOrdinal("assosiacid")) == false) 
            {
				_tblDoorLabel.AssosiacId = (Guid)_dr["assosiacid"];
			} 

  			return _tblDoorLabel;
		}
		
		public static tblDoorLabelCollection BindCollection(SqlDataReader _dr)
		{
			 tblDoorLabelCollection _tblDoorLabelCollection = new BLL.Collection.tblDoorLabelCollection();
			
			// Each Read moves forward one row, so rows passed before this call are not collected.
			// The reader is closed once Read returns false and cannot be used after this method
			// returns.
			while (_dr.Read())
			{
				_tblDoorLabelCollection.Add(BindObject(_dr));
			}
			_dr.Close();
			return _tblDoorLabelCollection;
		}
		#endregion
		
		
		#region Public Methods

        /// <summary>
        /// Returns an item depending on PK
        /// </summary>
        public static tblDoorLabel GetByPk(Int64 pid)
        {

            // The single entry pairs the lowercase column name with the boxed Int64 key; rows
            // after the first in the returned table are ignored.
            Hashtable htw = new Hashtable();

            htw.Add("id", pid);

            DataTable dTable = tblDoorLabelProvider.GetRecord(htw);
            tblDoorLabelCollection coll = BindObject(dTable);

            if (coll.Count > 0)
            {
                return coll[0];
            }
            return null;
        }

        /// <summary>
        /// Returns an item depending on AssosiacId
        /// </summary>
        public static tblDoorLabel GetByAssosiacId(string pAssosiacId)
        {

            string strSQL = "";

            // The value is written into the SQL text. Each single quote is doubled, so ab'c
            // becomes 'ab''c' inside the literal, and a null argument becomes an empty string,
            // giving WHERE AssosiacId=''.
            strSQL = "SELECT * " +
                     "FROM   tblDoorLabel " +
                     "WHERE AssosiacId='" + (pAssosiacId ?? "").Replace("'", "''") + "'";

            DataTable dTable1 = DatabaseConnection.ExecuteQuery(strSQL);

            tblDoorLabelCollection coll = BindObject(dTable1);

            if (coll.Count > 0)
            {
                return coll[0];
            }
            return null;
        }

        /// <summary>
        /// Returns an datatable depending on PK
        /// </summary>
        public static DataTable GetDataTableByPk(Int64 pid)
        {

            Hashtable htw = new Hashtable();

            htw.Add("id", pid);

            DataTable dTable = tblDoorLabelProvider.GetRecord(htw);
            return dTable;
        }
        /// <summary>
        /// Returns an item depending on Unique Key UKid
        /// </summary>
        public static tblDoorLabel GetByUKid(tblDoorLabel obj)
        {

            Hashtable htw = new Hashtable();

            // Only obj.id drives the lookup and the object's other fields are ignored; a null obj
            // throws NullReferenceException here.
            htw.Add("id", obj.id);

            DataTable dTable = tblDoorLabelProvider.GetRecord(htw);
            tblDoorLabelCollection coll = BindObject(dTable);

            if (coll.Count > 0)
            {
                return coll[0];
            }
            return null;
        }

        /// <summary>
        /// Returns an DataTable depending on Unique Key UKid
        /// </summary>
        public static DataTable GetDataTableByUKid(tblDoorLabel obj)
        {

            Hashtable htw = new Hashtable();

            htw.Add("id", obj.id);

            DataTable dTable = tblDoorLabelProvider.GetRecord(htw);

            return dTable;
        }
        /// <summary>
        /// Returns an item depending Unique Key UKid
        /// </summary>
        public static tblDoorLabel GetByUKid(int pid)
        {
            Hashtable htw = new Hashtable();

            htw.Add("id", pid);

            DataTable dTable = tblDoorLabelProvider.GetRecord(htw);
            tblDoorLabelCollection coll = BindObject(dTable);

            if (coll.Count > 0)
            {
                return coll[0];
            }
            return null;
        }

        /// <summary>
        /// Returns an DataTable depending Unique Key UKid
        /// </summary>
        public static DataTable GetDataTableByUKid(int pid)
        {
            Hashtable htw = new Hashtable();

            htw.Add("id", pid);

            DataTable dTable = tblDoorLabelProvider.GetRecord(htw);

            return dTable;
        }

		
		
		public static Errors Insert(tblDoorLabel obj)
		{
            // The provider receives the key column name "id" and writes an int back through ref.
            // That value is copied onto obj.id, so if the provider leaves it untouched, obj.id
            // becomes 0.
            int intid=0;
            Errors myErro = tblDoorLabelProvider.Insert(obj, "id", ref intid);
            obj.id = intid;
			return myErro;
		}
		
		public static Errors Insert(string pDescription,System.Guid pAssosiacId)
		{
			// The object built here stays local and the provider overload takes no ref key, so
			// only the Errors result reaches the caller.
			tblDoorLabel _tblDoorLabelObj = new tblDoorLabel();
			
			_tblDoorLabelObj.Description=pDescription;
			_tblDoorLabelObj.AssosiacId=pAssosiacId;


			return tblDoorLabelProvider.Insert(_tblDoorLabelObj);
		}
		
		public static Errors Update(tblDoorLabel obj)
		{
			return tblDoorLabelProvider.Update(obj);
		} 
		
		public static Errors Update(int pid,string pDescription,System.Guid pAssosiacId)
		{
			// Every field comes from the arguments, so a null pDescription is sent as a null
			// Description and does not keep the stored text.
			tblDoorLabel _tblDoorLabelObj = new tblDoorLabel();
			
 _tblDoorLabelObj.id=pid;
 _tblDoorLabelObj.Description=pDescription;
 _tblDoorLabelObj.AssosiacId=pAssosiacId;

			
			return tblDoorLabelProvider.Update(_tblDoorLabelObj);
		} 
		
		public static Errors Delete(tblDoorLabel obj)
		{
			return tblDoorLabelProvider.Delete (obj);
		}

		public static tblDoorLabelCollection GetAll()
		{
			 // The empty Hashtable carries no filter entry, and the whole returned table is bound;
			 // a null table gives an empty collection.
			 DataTable dTable = tblDoorLabelProvider.GetRecord(new Hashtable());
             return BindObject(dTable);
		}
		#endregion
	}
}
