/*
 * Maps rows of the item table to tblItem objects and back, between callers and tblItemProvider,
 * using the tblItemField constants for every column read and filter. Key lookups build a Hashtable
 * filter for the provider's GetRecord, while the item-type and AssosiacId queries send SQL text to
 * DatabaseConnection.ExecuteQuery. Every DataTable result goes through BindObject into a
 * tblItemCollection, and the reader overloads work on SQL Server Compact readers. Writes forward
 * to the provider and return its Errors object, with Insert(obj) copying the generated id back
 * onto the item.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Data.SqlServerCe;
using System.Collections;
using CysaTro.BLL;
using CysaTro.BLL.Collection;
using CysaTro.Database;
using CysaTro.Common;
using CysaTro.DALSync;
using CysaTro.DALSync.Fields;

namespace CysaTro.Controller
{
    /// <summary>
    /// Summary description for tblItemController
    /// </summary>
    public static class tblItemController
    {
        #region Binding Methods From DataTable/DataReader:

        /// <summary>
        /// All seven columns are cast with no DBNull check, so any null in the row throws
        /// InvalidCastException; every column must be populated. Material and labor costs come back
        /// as strings, not numbers.
        /// </summary>
        public static tblItem BindObject(DataRow _Row)
        {
            tblItem obj = new tblItem();
            //---------------------------
            obj.ItemId = (int)_Row[tblItemField.ITEMID];
            obj.itemDescription = (string)_Row[tblItemField.ITEMDESCRIPTION];
            obj.itemProductNumber = (string)_Row[tblItemField.ITEMPRODUCTNUMBER];
            obj.itemMaterialCost = (string)_Row[tblItemField.ITEMMATERIALCOST];
            obj.itemLaborCost = (string)_Row[tblItemField.ITEMLABORCOST];
            obj.itemType = (int)_Row[tblItemField.ITEMTYPE];
            obj.assosiacId = (Guid)_Row[tblItemField.ASSOSIACID];
            //---------------------------
            return obj;
        }//end of BindObject

        /// <summary>
        /// A null table gives an empty collection, which lets the lookups below rely on Count
        /// alone.
        /// </summary>
        public static tblItemCollection BindObject(DataTable dTable)
        {
            tblItemCollection objs = new tblItemCollection();
            //------------------------------------------------
            if (dTable == null) return objs;
            foreach (DataRow _Row in dTable.Rows)
            {
                objs.Add(BindObject(_Row));
            }// end of the foreach loop
            //------------------------------------------------
            return objs;
        }//end of method

        /// <summary>
        /// Reads the reader's current row with the same casts and the same no-null requirement as
        /// the DataRow overload; the caller must already have called Read.
        /// </summary>
        public static tblItem BindObject(SqlCeDataReader _dr)
        {
            tblItem obj = new tblItem();
            //---------------------------
            obj.ItemId = (int)_dr[tblItemField.ITEMID];
            obj.itemDescription = (string)_dr[tblItemField.ITEMDESCRIPTION];
            obj.itemProductNumber = (string)_dr[tblItemField.ITEMPRODUCTNUMBER];
            obj.itemMaterialCost = (string)_dr[tblItemField.ITEMMATERIALCOST];
            obj.itemLaborCost = (string)_dr[tblItemField.ITEMLABORCOST];
            obj.itemType = (int)_dr[tblItemField.ITEMTYPE];
            obj.assosiacId = (Guid)_dr[tblItemField.ASSOSIACID];
            //---------------------------
            return obj;
        }//end of BindObject

        /// <summary>
        /// Reads every remaining row and then closes the reader; an empty result still closes it
        /// and returns an empty collection.
        /// </summary>
        public static tblItemCollection BindCollection(SqlCeDataReader _dr)
        {
            tblItemCollection objs = new tblItemCollection();
            //------------------------------------------------
            while (_dr.Read())
            {
                objs.Add(BindObject(_dr));
            }// end of reader
            _dr.Close();
            //------------------------------------------------
            return objs;
        }//end of method


        #endregion

        #region Get Data Methods By Pk:

        /// <summary>
        /// Filters on the itemid column and returns the first bound row, or null if the table is
        /// empty or null.
        /// </summary>
        public static tblItem GetByPk(long pItemId)
        {
            Hashtable param = new Hashtable();
            param.Add(tblItemField.ITEMID, pItemId);
            DataTable dTable = tblItemProvider.GetRecord(param);
            tblItemCollection objs = tblItemController.BindObject(dTable);
            if (objs.Count > 0)
            {
                return objs[0];
            }//end of if Part
            else
            {
                return null;
            }
        }

        /// <summary>
        /// Unbound form of GetByPk: same filter, but the raw DataTable is returned.
        /// </summary>
        public static DataTable GetDataTableByPk(long pItemId)
        {
            Hashtable param = new Hashtable();
            param.Add(tblItemField.ITEMID, pItemId);
            DataTable dTable = tblItemProvider.GetRecord(param);
            return dTable;
        }//end of method


        #endregion

        #region Get Data Methods by Unique Keys:

        /// <summary>
        /// Only obj.ItemId is read; the method returns a new tblItem built from the stored row, or
        /// null, and leaves obj untouched.
        /// </summary>
        public static tblItem GetByUKItemId(tblItem obj)
        {
            Hashtable param = new Hashtable();
            param.Add(tblItemField.ITEMID, obj.ItemId);
            DataTable dTable = tblItemProvider.GetRecord(param);
            tblItemCollection objs = tblItemController.BindObject(dTable);
            if (objs.Count > 0)
            {
                return objs[0];
            }//end of if Part
            else
            {
                return null;
            }
        }

        public static DataTable GetDataTableByUKItemId(tblItem obj)
        {
            Hashtable param = new Hashtable();
            param.Add(tblItemField.ITEMID, obj.ItemId);
            DataTable dTable = tblItemProvider.GetRecord(param);
            return dTable;
        }
        /// <summary>
        /// The int overload of the same itemid lookup; it differs from GetByPk only in the boxed
        /// key type.
        /// </summary>
        public static tblItem GetByUKItemId(int pItemId)
        {
            Hashtable param = new Hashtable();
            param.Add(tblItemField.ITEMID, pItemId);
            DataTable dTable = tblItemProvider.GetRecord(param);
            tblItemCollection objs = tblItemController.BindObject(dTable);
            if (objs.Count > 0)
            {
                return objs[0];
            }//end of if Part
            else
            {
                return null;
            }
        }

        public static DataTable GetDataTableByUKItemId(int pItemId)
        {
            Hashtable param = new Hashtable();
            param.Add(tblItemField.ITEMID, pItemId);
            DataTable dTable = tblItemProvider.GetRecord(param);
            return dTable;
        }

        #endregion

        #region Insert Methods:

        /// <summary>
        /// pItemId starts at 0 and is set through ref by the provider. obj.ItemId receives it even
        /// when err reports failure, so callers should test err before using the id.
        /// </summary>
        public static Errors Insert(tblItem obj)
        {
            int pItemId = 0;
            Errors err = tblItemProvider.Insert(obj, "ItemId", ref pItemId);
            obj.ItemId = pItemId;
            return err;
        }

        /// <summary>
        /// Builds a new tblItem from the arguments and inserts it; only the Errors result comes
        /// back here, with no generated id.
        /// </summary>
        public static Errors Insert(string pitemDescription, string pitemProductNumber, string pitemMaterialCost, string pitemLaborCost, int pitemType, Guid passosiacId)
        {
            tblItem obj = new tblItem();
            obj.itemDescription = pitemDescription;
            obj.itemProductNumber = pitemProductNumber;
            obj.itemMaterialCost = pitemMaterialCost;
            obj.itemLaborCost = pitemLaborCost;
            obj.itemType = pitemType;
            obj.assosiacId = passosiacId;
            return tblItemProvider.Insert(obj);
        }

        #endregion

        #region Update Methods:

        public static Errors Update(tblItem obj)
        {
            return tblItemProvider.Update(obj);
        }

        /// <summary>
        /// Assembles a complete tblItem from the arguments, pItemId included, and forwards it to
        /// the provider's Update, so the object sent holds only these values and none loaded from
        /// the table.
        /// </summary>
        public static Errors Update(int pItemId, string pitemDescription, string pitemProductNumber, string pitemMaterialCost, string pitemLaborCost, int pitemType, Guid passosiacId)
        {
            tblItem obj = new tblItem();
            obj.ItemId = pItemId;
            obj.itemDescription = pitemDescription;
            obj.itemProductNumber = pitemProductNumber;
            obj.itemMaterialCost = pitemMaterialCost;
            obj.itemLaborCost = pitemLaborCost;
            obj.itemType = pitemType;
            obj.assosiacId = passosiacId;
            return tblItemProvider.Update(obj);
        }

        #endregion

        #region Delete Methods:

        public static Errors Delete(tblItem obj)
        {
            return tblItemProvider.Delete(obj);
        }

        #endregion

        #region Get Data Methods From dbo View:

        /// <summary>
        /// Passes an empty Hashtable, so this method supplies no column filter, and binds the
        /// returned table.
        /// </summary>
        public static tblItemCollection GetAll()
        {
            DataTable dTable = tblItemProvider.GetRecord(new Hashtable());

            return tblItemController.BindObject(dTable);
        }

        #endregion

        #region ByOtherColumns:
        /// <summary>
        /// pItemType is an int, so its decimal text is appended directly; 3 produces WHERE
        /// itemType=3. The result goes through BindObject, so rows with null columns throw.
        /// </summary>
        public static tblItemCollection GetAllByItemType(int pItemType)
        {
            string Sql = "";
            //----------------------------------
            Sql = " SELECT * FROM [tblItem]";
            Sql += "    WHERE itemType=" + pItemType;
            //----------------------------------
            DataTable dTable = DatabaseConnection.ExecuteQuery(Sql);
            return tblItemController.BindObject(dTable);
        }
        /// <summary>
        /// Queries by AssosiacId as text. Null becomes an empty string and single quotes are
        /// doubled, so x'y is sent as 'x''y'. Only the first matching item is returned, or null.
        /// </summary>
        public static tblItem GetByAssosiacId(string pAssosiacId)
        {
            #region Query:
            string Sql = "";
            Sql = " SELECT * FROM [tblItem]";
            Sql = Sql + "    WHERE AssosiacId='" + (pAssosiacId ?? "").Replace("'", "''") + "'";
            #endregion
            DataTable dTable = DatabaseConnection.ExecuteQuery(Sql);
            tblItemCollection collections = tblItemController.BindObject(dTable);
            if (collections.Count > 0)
            {
                return collections[0];
            }
            return null;

        }
        #endregion
    }//end of class

}//end of namespace
