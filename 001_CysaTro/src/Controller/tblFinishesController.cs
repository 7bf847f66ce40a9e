/*
 * Moves tblFinishes rows between the database and objects. Keyed lookups send a Hashtable filter
 * to tblFinishesProvider.GetRecord and bind the DataTable row by row into a tblFinishesCollection.
 * Queries by finishesType or AssosiacId instead build SQL text and run it through
 * DatabaseConnection.ExecuteQuery. The reader overloads take a SQL Server Compact SqlCeDataReader,
 * not a SqlDataReader. Writes pass an object to the provider and return its Errors.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Data.SqlServerCe;
using System.Collections;
using CysaTro.BLL.Collection;
using CysaTro.BLL;
using CysaTro.DALSync;
using CysaTro.DALSync.Fields;
using CysaTro.Common;
using CysaTro.Database;



namespace CysaTro.Controller
{
    public static class tblFinishesController
    {
        /// <summary>
        /// Every column is cast directly with no DBNull check. A NULL in FinishesId, finishesDescr,
        /// finishesType or AssosiacId therefore throws InvalidCastException instead of leaving a
        /// default.
        /// </summary>
        public static tblFinishes BindObject(DataRow _Row)
        {
            tblFinishes NewItem = new tblFinishes();
            NewItem.FinishesId = (int)_Row[tblFinishesField.FINISHESID];
            NewItem.finishesDescr = (string)_Row[tblFinishesField.FINISHESDESCR];
            NewItem.finishesType = (int)_Row[tblFinishesField.FINISHESTYPE];
            NewItem.AssosiacId = (Guid)_Row[tblFinishesField.ASSOSIACID];
            return NewItem;
        }
        public static tblFinishesCollection BindObject(DataTable dTable)
        {
            tblFinishesCollection NewCollection = new tblFinishesCollection();
            // A null table gives an empty collection, so callers can test Count alone.
            if (dTable == null) return NewCollection;
            foreach (DataRow _dr in dTable.Rows)
            {
                NewCollection.Add(tblFinishesController.BindObject(_dr));
            }
            return NewCollection;
        }
        /// <summary>
        /// Reads the reader's current row, so Read must already have returned true. The same
        /// no-DBNull rule as the DataRow overload applies.
        /// </summary>
        public static tblFinishes BindObject(SqlCeDataReader _dr)
        {
            tblFinishes NewItem = new tblFinishes();
            NewItem.FinishesId = (int)_dr[tblFinishesField.FINISHESID];
            NewItem.finishesDescr = (string)_dr[tblFinishesField.FINISHESDESCR];
            NewItem.finishesType = (int)_dr[tblFinishesField.FINISHESTYPE];
            NewItem.AssosiacId = (Guid)_dr[tblFinishesField.ASSOSIACID];
            return NewItem;
        }
        public static tblFinishesCollection BindCollection(SqlCeDataReader _dr)
        {
            tblFinishesCollection NewCollection = new tblFinishesCollection();
            // Drains the reader and closes it, so the caller cannot use it again. No rows give an
            // empty collection.
            while (_dr.Read())
            {
                NewCollection.Add(tblFinishesController.BindObject(_dr));
            }
            _dr.Close();
            return NewCollection;
        }
        /// <summary>
        /// Returns the first row matching FinishesId, or null when the provider returns none.
        /// </summary>
        public static tblFinishes GetByPk(long pFinishesId)
        {
            Hashtable HashParam = new Hashtable();
            HashParam.Add(tblFinishesField.FINISHESID, pFinishesId);
            DataTable dt = tblFinishesProvider.GetRecord(HashParam);
            tblFinishesCollection myCollection = BindObject(dt);
            if (myCollection.Count > 0)
            {
                return myCollection[0];
            }
            else
            {
                return null;
            }
        }

        public static DataTable GetDataTableByPk(long pFinishesId)
        {
            Hashtable HashParam = new Hashtable();
            HashParam.Add(tblFinishesField.FINISHESID, pFinishesId);
            DataTable dt = tblFinishesProvider.GetRecord(HashParam);
            return dt;
        }

        /// <summary>
        /// Only obj.FinishesId is used as the filter.
        /// </summary>
        public static tblFinishes GetByUKFinishesId(tblFinishes obj)
        {
            Hashtable HashParam = new Hashtable();
            HashParam.Add(tblFinishesField.FINISHESID, obj.FinishesId);
            DataTable dt = tblFinishesProvider.GetRecord(HashParam);
            tblFinishesCollection myCollection = BindObject(dt);
            if (myCollection.Count > 0)
            {
                return myCollection[0];
            }
            else
            {
                return null;
            }
        }

        public static DataTable GetDataTableByUKFinishesId(tblFinishes obj)
        {
            Hashtable HashParam = new Hashtable();
            HashParam.Add(tblFinishesField.FINISHESID, obj.FinishesId);
            DataTable dt = tblFinishesProvider.GetRecord(HashParam);
            return dt;
        }
        /// <summary>
        /// Works like GetByPk, but with an int key.
        /// </summary>
        public static tblFinishes GetByUKFinishesId(int pFinishesId)
        {
            Hashtable HashParam = new Hashtable();
            HashParam.Add(tblFinishesField.FINISHESID, pFinishesId);
            DataTable dt = tblFinishesProvider.GetRecord(HashParam);
            tblFinishesCollection myCollection = BindObject(dt);
            if (myCollection.Count > 0)
            {
                return myCollection[0];
            }
            else
            {
                return null;
            }
        }

        public static DataTable GetDataTableByUKFinishesId(int pFinishesId)
        {
            Hashtable HashParam = new Hashtable();
            HashParam.Add(tblFinishesField.FINISHESID, pFinishesId);
            DataTable dt = tblFinishesProvider.GetRecord(HashParam);
            return dt;
        }

        /// <summary>
        /// The id column is named by a literal, and the provider fills pFinishesId through ref.
        /// That value, starting at 0, is copied onto obj, so check the returned Errors before
        /// trusting it.
        /// </summary>
        public static Errors Insert(tblFinishes obj)
        {
            int pFinishesId = 0;
            Errors er= tblFinishesProvider.Insert(obj, "FinishesId", ref pFinishesId);
            obj.FinishesId = pFinishesId;
            return er;
        }
        /// <summary>
        /// Uses the provider overload without an id column, so the caller never learns the new
        /// FinishesId.
        /// </summary>
        public static Errors Insert(string pfinishesDescr, int pfinishesType, Guid passosiacId)
        {
            tblFinishes obj = new tblFinishes();
            obj.finishesDescr = pfinishesDescr;
            obj.finishesType = pfinishesType;
            obj.AssosiacId = passosiacId;
            return tblFinishesProvider.Insert(obj);
        }
        public static Errors Update(tblFinishes obj)
        {
            return tblFinishesProvider.Update(obj);
        }
        /// <summary>
        /// All columns of the object come from the arguments, with no prior read of the stored row.
        /// </summary>
        public static Errors Update(int pFinishesId, string pfinishesDescr, int pfinishesType, Guid passosiacId)
        {
            tblFinishes obj = new tblFinishes();
            obj.FinishesId = pFinishesId;
            obj.finishesDescr = pfinishesDescr;
            obj.finishesType = pfinishesType;
            obj.AssosiacId = passosiacId;
            return tblFinishesProvider.Update(obj);
        }
        public static Errors Delete(tblFinishes obj)
        {
            return tblFinishesProvider.Delete(obj);
        }

        /// <summary>
        /// Uses an empty filter Hashtable and binds all the rows GetRecord returns.
        /// </summary>
        public static tblFinishesCollection GetAll()
        {
            DataTable dt = tblFinishesProvider.GetRecord(new Hashtable());
            return tblFinishesController.BindObject(dt);
        }

        /// <summary>
        /// pItemType is an int, so it is concatenated as a bare number. For example, 3 gives WHERE
        /// finishesType=3, and every matching row is returned as a collection.
        /// </summary>
        public static tblFinishesCollection GetAllByItemType(int pItemType)
        {
            string strsql = "";


            strsql = " SELECT * FROM [tblFinishes]";
            strsql += "    WHERE finishesType=" + pItemType + "";
            
            DataTable dt = DatabaseConnection.ExecuteQuery(strsql);
            return BindObject(dt);
        }


        /// <summary>
        /// Despite the GetAll prefix, this returns a single object: the first match, or null. A
        /// null argument becomes an empty string, and single quotes are doubled so the value stays
        /// inside the literal.
        /// </summary>
        public static tblFinishes GetAllByAssosiacId(string pAssosiacId)
        {

            string strsql = "";


            strsql = " SELECT * FROM [tblFinishes]";
            strsql += "    WHERE AssosiacId='" + (pAssosiacId ?? "").Replace("'", "''") + "'";

            DataTable dt = DatabaseConnection.ExecuteQuery(strsql);

            tblFinishesCollection myCollection=BindObject(dt);
            if (myCollection.Count > 0)
            {
                return myCollection[0];
            }
            else
            {
                return null;
            }
        }

    }
}
