/*
 * Maps tblFrame data between ADO.NET shapes (DataRow, DataTable and SqlCeDataReader) and BLL
 * tblFrame objects, and offers lookup and write methods on top. Lookups put one key/value pair
 * into a Hashtable, pass it to tblFrameProvider.GetRecord, and either return that DataTable raw or
 * bind it through BindObject(DataTable), which calls the DataRow overload per row. Single-item
 * getters return the first bound frame or null. Insert, Update and Delete hand a tblFrame to
 * tblFrameProvider and return its Errors value unchanged. The reader overloads bind the same
 * columns as the DataRow overload, and the class holds no state between calls.
 */
using System;
using System.Data;
using System.Data.OleDb;
using System.Data.SqlServerCe;
using System.Collections;

using CysaTro.Common;
using CysaTro.BLL;
using CysaTro.BLL.Collection;
using CysaTro.DALSync;
using CysaTro.Database;

namespace CysaTro.Controller
{
	public static class tblFrameController
	{
		
		#region Private Methods

        /// <summary>
        /// Fill an object with a DataRow
        /// </summary>
        /// <param name="_Row">DataRow to use</param>
        /// <returns> Object with all fields filled with DataRow columns</returns> 
		public static BLL.tblFrame BindObject(System.Data.DataRow _Row)
        {
            // Both key columns are unboxed as int and then widened to Decimal, so each must hold
            // exactly an int. A stored 42 becomes 42m, while DBNull or a decimal or long value
            // throws InvalidCastException.
            BLL.tblFrame _tblFrame=new BLL.tblFrame();
			 _tblFrame.FrameId =(Decimal)(int)_Row["frameid"];
			 _tblFrame.FacilityId =(Decimal)(int)_Row["facilityid"];
            // Every remaining column is optional. When it is DBNull the property keeps whatever
            // value a new tblFrame starts with, so a null column never overwrites that value.
            if (_Row.IsNull("frmtype") == false)
            {
                _tblFrame.frmType = (string)_Row["frmtype"];
            }

            if (_Row.IsNull("frmmaterials") == false)
            {
                _tblFrame.frmMaterials = (string)_Row["frmmaterials"];
            }

            if (_Row.IsNull("frmlabel") == false)
            {
                _tblFrame.frmLabel = (string)_Row["frmlabel"];
            }

            if (_Row.IsNull("frmrecert") == false)
            {
                _tblFrame.frmRecert = (string)_Row["frmrecert"];
            }

            if (_Row.IsNull("frmtransom") == false)
            {
                // Flag columns are unboxed as bool, so they must come back as boolean values; an
                // integer 0 or 1 in the column would fail the cast.
                _tblFrame.frmTransom = (bool)_Row["frmtransom"];
            }

            if (_Row.IsNull("frmtransomw") == false)
            {
                // Width, height, cost, material and labor values are read as strings here and in
                // the reader overload. Any numbers in them stay text and are neither parsed nor
                // range-checked by this class.
                _tblFrame.frmTransomW = (string)_Row["frmtransomw"];
            }

            if (_Row.IsNull("frmtransomh") == false)
            {
                _tblFrame.frmTransomH = (string)_Row["frmtransomh"];
            }

            if (_Row.IsNull("frmtransomwireglass") == false)
            {
                _tblFrame.frmTransomWireGlass = (bool)_Row["frmtransomwireglass"];
            }

            if (_Row.IsNull("frmtransomlabel") == false)
            {
                _tblFrame.frmTransomLabel = (bool)_Row["frmtransomlabel"];
            }

            if (_Row.IsNull("frmsidelight") == false)
            {
                _tblFrame.frmSideLight = (bool)_Row["frmsidelight"];
            }

            if (_Row.IsNull("frmsidelightw") == false)
            {
                _tblFrame.frmSideLightW = (string)_Row["frmsidelightw"];
            }

            if (_Row.IsNull("frmsidelighth") == false)
            {
                _tblFrame.frmSideLightH = (string)_Row["frmsidelighth"];
            }

            if (_Row.IsNull("frmsidelightwireglass") == false)
            {
                _tblFrame.frmSideLightWireGlass = (bool)_Row["frmsidelightwireglass"];
            }

            if (_Row.IsNull("frmsidelightlabel") == false)
            {
                _tblFrame.frmSideLightLabel = (bool)_Row["frmsidelightlabel"];
            }

            if (_Row.IsNull("frmdamage") == false)
            {
                _tblFrame.frmDamage = (bool)_Row["frmdamage"];
            }

            if (_Row.IsNull("frmdamagedescr") == false)
            {
                _tblFrame.frmDamageDescr = (string)_Row["frmdamagedescr"];
            }

            if (_Row.IsNull("frmdamagematerial") == false)
            {
                _tblFrame.frmDamageMaterial = (string)_Row["frmdamagematerial"];
            }

            if (_Row.IsNull("frmdamagelabor") == false)
            {
                _tblFrame.frmDamageLabor = (string)_Row["frmdamagelabor"];
            }

            if (_Row.IsNull("frmextholes") == false)
            {
                // The column names in this group, frmextholes, frmexholesmaterial,
                // frmextholesdescr and frmextholeslabor, must match the table exactly as spelled.
                // The reader overload below uses the same strings, so renaming a column means
                // changing both.
                _tblFrame.frmExHoles = (bool)_Row["frmextholes"];
            }

            if (_Row.IsNull("frmexholesmaterial") == false)
            {
                _tblFrame.frmExHolesMaterial = (string)_Row["frmexholesmaterial"];
            }

            if (_Row.IsNull("frmextholesdescr") == false)
            {
                _tblFrame.frmExHolesDescr = (string)_Row["frmextholesdescr"];
            }

            if (_Row.IsNull("frmextholeslabor") == false)
            {
                _tblFrame.frmExHolesLabor = (string)_Row["frmextholeslabor"];
            }

            if (_Row.IsNull("frmdw") == false)
            {
                _tblFrame.frmDW = (bool)_Row["frmdw"];
            }

            if (_Row.IsNull("frmdwcost") == false)
            {
                // frmdwcost is cast to string like the dimension columns, so a numeric column type
                // here would throw instead of converting.
                _tblFrame.frmDWCost = (string)_Row["frmdwcost"];
            }

            if (_Row.IsNull("frmdwdescr") == false)
            {
                _tblFrame.frmDWDescr = (string)_Row["frmdwdescr"];
            }

            if (_Row.IsNull("frmdwextw") == false)
            {
                _tblFrame.frmDWExtW = (string)_Row["frmdwextw"];
            }

            if (_Row.IsNull("frmdwexth") == false)
            {
                _tblFrame.frmDWExtH = (string)_Row["frmdwexth"];
            }

            if (_Row.IsNull("frmdwextr") == false)
            {
                _tblFrame.frmDWExtR = (string)_Row["frmdwextr"];
            }

            if (_Row.IsNull("frmdwextdescr") == false)
            {
                _tblFrame.frmDWExtDescr = (string)_Row["frmdwextdescr"];
            }

            if (_Row.IsNull("frmdwextmaterial") == false)
            {
                _tblFrame.frmDWExtMaterial = (string)_Row["frmdwextmaterial"];
            }

            if (_Row.IsNull("frmdwextlabor") == false)
            {
                _tblFrame.frmDWExtLabor = (string)_Row["frmdwextlabor"];
            }

            if (_Row.IsNull("frmdwcusw") == false)
            {
                _tblFrame.frmDWCusW = (string)_Row["frmdwcusw"];
            }

            if (_Row.IsNull("frmdwcush") == false)
            {
                _tblFrame.frmDWCusH = (string)_Row["frmdwcush"];
            }

            if (_Row.IsNull("frmdwcusr") == false)
            {
                _tblFrame.frmDWCusR = (string)_Row["frmdwcusr"];
            }

            if (_Row.IsNull("frmdwcusinstall") == false)
            {
                _tblFrame.frmDWCusInstall = (string)_Row["frmdwcusinstall"];
            }

            if (_Row.IsNull("frmnotes") == false)
            {
                _tblFrame.frmNotes = (string)_Row["frmnotes"];
            }

            if (_Row.IsNull("frmada") == false)
            {
                // frmada is the last column bound. Any column added to tblFrame must also be added
                // to the reader overload and to both long parameter lists of Insert and Update, or
                // it will not round-trip through this class.
                _tblFrame.frmADA = (bool)_Row["frmada"];
            }

			return _tblFrame;
		}
		
		/// <summary>
		/// Fill an collection with a DataTable
		/// </summary>
		/// <param name="dTable">DataTable to use</param>
		/// <returns> collection</returns> 
		public static tblFrameCollection BindObject(DataTable dTable)
		{
            // A null table yields an empty collection instead of null, which lets each getter
            // return null for both a missing table and zero rows.
            tblFrameCollection _tblFrameCollection = new tblFrameCollection();

		    if (dTable == null)
		        return _tblFrameCollection;

            // Items are added in the table's row order, so coll[0] in the getters is whichever row
            // the provider listed first.
            foreach (DataRow dr in dTable.Rows)
            {
                _tblFrameCollection.Add(BindObject(dr));
            }
			return _tblFrameCollection;
		}
		
		/// <summary>
		/// Like the DataRow overload, each optional column is copied only when not DBNull; key
		/// columns are read without a null check. The reader must already
		/// be positioned on a row.
		/// </summary>
		public static tblFrame BindObject(SqlCeDataReader _dr)
		{
			tblFrame _tblFrame = new BLL.tblFrame();
			
 			// Each optional column is looked up by name twice, once for the DBNull.Value test and
 			// once for the cast. The key columns follow the same int-then-Decimal unboxing as the
 			// DataRow overload, so the same type rule applies.
 			_tblFrame.FrameId =(Decimal)(int)_dr["frameid"];
			_tblFrame.FacilityId =(Decimal)(int)_dr["facilityid"];
			if (_dr["frmtype"] != DBNull.Value) _tblFrame.frmType = (string)_dr["frmtype"];
			if (_dr["frmmaterials"] != DBNull.Value) _tblFrame.frmMaterials = (string)_dr["frmmaterials"];
			if (_dr["frmlabel"] != DBNull.Value) _tblFrame.frmLabel = (string)_dr["frmlabel"];
			if (_dr["frmrecert"] != DBNull.Value) _tblFrame.frmRecert = (string)_dr["frmrecert"];
			if (_dr["frmtransom"] != DBNull.Value) _tblFrame.frmTransom = (bool)_dr["frmtransom"];
			if (_dr["frmtransomw"] != DBNull.Value) _tblFrame.frmTransomW = (string)_dr["frmtransomw"];
			if (_dr["frmtransomh"] != DBNull.Value) _tblFrame.frmTransomH = (string)_dr["frmtransomh"];
			if (_dr["frmtransomwireglass"] != DBNull.Value) _tblFrame.frmTransomWireGlass = (bool)_dr["frmtransomwireglass"];
			if (_dr["frmtransomlabel"] != DBNull.Value) _tblFrame.frmTransomLabel = (bool)_dr["frmtransomlabel"];
			if (_dr["frmsidelight"] != DBNull.Value) _tblFrame.frmSideLight = (bool)_dr["frmsidelight"];
			if (_dr["frmsidelightw"] != DBNull.Value) _tblFrame.frmSideLightW = (string)_dr["frmsidelightw"];
			if (_dr["frmsidelighth"] != DBNull.Value) _tblFrame.frmSideLightH = (string)_dr["frmsidelighth"];
			if (_dr["frmsidelightwireglass"] != DBNull.Value) _tblFrame.frmSideLightWireGlass = (bool)_dr["frmsidelightwireglass"];
			if (_dr["frmsidelightlabel"] != DBNull.Value) _tblFrame.frmSideLightLabel = (bool)_dr["frmsidelightlabel"];
			if (_dr["frmdamage"] != DBNull.Value) _tblFrame.frmDamage = (bool)_dr["frmdamage"];
			if (_dr["frmdamagedescr"] != DBNull.Value) _tblFrame.frmDamageDescr = (string)_dr["frmdamagedescr"];
			if (_dr["frmdamagematerial"] != DBNull.Value) _tblFrame.frmDamageMaterial = (string)_dr["frmdamagematerial"];
			if (_dr["frmdamagelabor"] != DBNull.Value) _tblFrame.frmDamageLabor = (string)_dr["frmdamagelabor"];
			if (_dr["frmextholes"] != DBNull.Value) _tblFrame.frmExHoles = (bool)_dr["frmextholes"];
			if (_dr["frmexholesmaterial"] != DBNull.Value) _tblFrame.frmExHolesMaterial = (string)_dr["frmexholesmaterial"];
			if (_dr["frmextholesdescr"] != DBNull.Value) _tblFrame.frmExHolesDescr = (string)_dr["frmextholesdescr"];
			if (_dr["frmextholeslabor"] != DBNull.Value) _tblFrame.frmExHolesLabor = (string)_dr["frmextholeslabor"];
			if (_dr["frmdw"] != DBNull.Value) _tblFrame.frmDW = (bool)_dr["frmdw"];
			if (_dr["frmdwcost"] != DBNull.Value) _tblFrame.frmDWCost = (string)_dr["frmdwcost"];
			if (_dr["frmdwdescr"] != DBNull.Value) _tblFrame.frmDWDescr = (string)_dr["frmdwdescr"];
			if (_dr["frmdwextw"] != DBNull.Value) _tblFrame.frmDWExtW = (string)_dr["frmdwextw"];
			if (_dr["frmdwexth"] != DBNull.Value) _tblFrame.frmDWExtH = (string)_dr["frmdwexth"];
			if (_dr["frmdwextr"] != DBNull.Value) _tblFrame.frmDWExtR = (string)_dr["frmdwextr"];
			if (_dr["frmdwextdescr"] != DBNull.Value) _tblFrame.frmDWExtDescr = (string)_dr["frmdwextdescr"];
			if (_dr["frmdwextmaterial"] != DBNull.Value) _tblFrame.frmDWExtMaterial = (string)_dr["frmdwextmaterial"];
			if (_dr["frmdwextlabor"] != DBNull.Value) _tblFrame.frmDWExtLabor = (string)_dr["frmdwextlabor"];
			if (_dr["frmdwcusw"] != DBNull.Value) _tblFrame.frmDWCusW = (string)_dr["frmdwcusw"];
			if (_dr["frmdwcush"] != DBNull.Value) _tblFrame.frmDWCusH = (string)_dr["frmdwcush"];
			if (_dr["frmdwcusr"] != DBNull.Value) _tblFrame.frmDWCusR = (string)_dr["frmdwcusr"];
			if (_dr["frmdwcusinstall"] != DBNull.Value) _tblFrame.frmDWCusInstall = (string)_dr["frmdwcusinstall"];
			if (_dr["frmnotes"] != DBNull.Value) _tblFrame.frmNotes = (string)_dr["frmnotes"];
			// After the last column the object is returned detached from the reader, so the reader
			// can move on without changing it.
			if (_dr["frmada"] != DBNull.Value) _tblFrame.frmADA = (bool)_dr["frmada"];

  			return _tblFrame;
		}
		
		public static tblFrameCollection BindCollection(SqlCeDataReader _dr)
		{
			 tblFrameCollection _tblFrameCollection = new BLL.Collection.tblFrameCollection();
			
			// Each Read moves forward one row, so rows consumed before the call are not collected.
			// The reader is closed after the last row and cannot be reused by the caller.
			while (_dr.Read())
			{
				_tblFrameCollection.Add(BindObject(_dr));
			}
			_dr.Close();
			return _tblFrameCollection;
		}
		#endregion
		
		
		#region Public Methods

        /// <summary>
        /// Returns an item depending on PK
        /// </summary>
        public static tblFrame GetByPk(Int64 pFrameId)
        {

            // The Int64 key is boxed as a long under "frameid". Rows past the first are ignored,
            // and null comes back when no row is bound.
            Hashtable htw = new Hashtable();

            htw.Add("frameid", pFrameId);

            DataTable dTable = tblFrameProvider.GetRecord(htw);
            tblFrameCollection coll = BindObject(dTable);

            if (coll.Count > 0)
            {
                return coll[0];
            }
            return null;
        }

        /// <summary>
        /// Returns an item depending on FacilityId
        /// </summary>
        public static tblFrame GetByFacilityId(Int64 pFacilityId)
        {

            Hashtable htw = new Hashtable();

            // Several frames can share a facilityid, but only the first bound row is returned. The
            // others are dropped, and null means no match or a null table.
            htw.Add("facilityid", pFacilityId);

            DataTable dTable = tblFrameProvider.GetRecord(htw);
            tblFrameCollection coll = BindObject(dTable);

            if (coll.Count > 0)
            {
                return coll[0];
            }
            return null;
        }

        /// <summary>
        /// Returns an datatable depending on PK
        /// </summary>
        public static DataTable GetDataTableByPk(Int64 pFrameId)
        {

            Hashtable htw = new Hashtable();

            // The provider's table is returned unbound, so callers see raw column values and must
            // handle a null table themselves.
            htw.Add("frameid", pFrameId);

            DataTable dTable = tblFrameProvider.GetRecord(htw);
            return dTable;
        }
        /// <summary>
        /// Returns an item depending on Unique Key UKFrameId
        /// </summary>
        public static tblFrame GetByUKFrameId(tblFrame obj)
        {

            Hashtable htw = new Hashtable();

            // Only obj.FrameId is read, boxed as a Decimal; the rest of obj is ignored, and a null
            // obj throws NullReferenceException.
            htw.Add("frameid", obj.FrameId);

            DataTable dTable = tblFrameProvider.GetRecord(htw);
            tblFrameCollection coll = BindObject(dTable);

            if (coll.Count > 0)
            {
                return coll[0];
            }
            return null;
        }

        /// <summary>
        /// Returns an DataTable depending on Unique Key UKFrameId
        /// </summary>
        public static DataTable GetDataTableByUKFrameId(tblFrame obj)
        {

            Hashtable htw = new Hashtable();

            // Same filter as GetByUKFrameId(tblFrame), but the DataTable is returned without
            // binding.
            htw.Add("frameid", obj.FrameId);

            DataTable dTable = tblFrameProvider.GetRecord(htw);

            return dTable;
        }
        /// <summary>
        /// Returns an item depending Unique Key UKFrameId
        /// </summary>
        public static tblFrame GetByUKFrameId(Decimal pFrameId)
        {
            Hashtable htw = new Hashtable();

            // Targets the same frameid column as GetByPk, but the Hashtable holds a boxed Decimal
            // rather than a long, so downstream code receives a different value type for the same
            // key.
            htw.Add("frameid", pFrameId);

            DataTable dTable = tblFrameProvider.GetRecord(htw);
            tblFrameCollection coll = BindObject(dTable);

            if (coll.Count > 0)
            {
                return coll[0];
            }
            return null;
        }

        /// <summary>
        /// Returns an DataTable depending Unique Key UKFrameId
        /// </summary>
        public static DataTable GetDataTableByUKFrameId(Decimal pFrameId)
        {
            Hashtable htw = new Hashtable();

            // Raw-table counterpart of the Decimal lookup above; a null or empty table is passed
            // back as is.
            htw.Add("frameid", pFrameId);

            DataTable dTable = tblFrameProvider.GetRecord(htw);

            return dTable;
        }

		
		
		public static Errors Insert(tblFrame obj)
		{
            // The provider is told the key column is "FrameId" and writes an int back through ref.
            // That int is widened to Decimal on obj.FrameId, so, for example, 17 becomes 17m, and
            // an untouched ref leaves 0.
            int intFrameId=0;
            Errors myErro = tblFrameProvider.Insert(obj, "FrameId", ref intFrameId);
            obj.FrameId = intFrameId;
			return myErro;
		}
		
		public static Errors Insert(decimal pFacilityId,string pfrmType,string pfrmMaterials,string pfrmLabel,string pfrmRecert,bool pfrmTransom,string pfrmTransomW,string pfrmTransomH,bool pfrmTransomWireGlass,bool pfrmTransomLabel,bool pfrmSideLight,string pfrmSideLightW,string pfrmSideLightH,bool pfrmSideLightWireGlass,bool pfrmSideLightLabel,bool pfrmDamage,string pfrmDamageDescr,string pfrmDamageMaterial,string pfrmDamageLabor,bool pfrmExHoles,string pfrmExHolesDescr,string pfrmExHolesMaterial,string pfrmExHolesLabor,bool pfrmDW,string pfrmDWCost,string pfrmDWDescr,string pfrmDWExtW,string pfrmDWExtH,string pfrmDWExtR,string pfrmDWExtDescr,string pfrmDWExtMaterial,string pfrmDWExtLabor,string pfrmDWCusW,string pfrmDWCusH,string pfrmDWCusR,string pfrmDWCusInstall,string pfrmNotes,bool pfrmADA)
		{
			// FrameId is left unset and the provider overload takes no ref key, so the built
			// object stays local and the caller gets only the Errors result.
			tblFrame _tblFrameObj = new tblFrame();
			
			_tblFrameObj.FacilityId=pFacilityId;
			_tblFrameObj.frmType=pfrmType;
			_tblFrameObj.frmMaterials=pfrmMaterials;
			_tblFrameObj.frmLabel=pfrmLabel;
			_tblFrameObj.frmRecert=pfrmRecert;
			_tblFrameObj.frmTransom=pfrmTransom;
			_tblFrameObj.frmTransomW=pfrmTransomW;
			_tblFrameObj.frmTransomH=pfrmTransomH;
			_tblFrameObj.frmTransomWireGlass=pfrmTransomWireGlass;
			_tblFrameObj.frmTransomLabel=pfrmTransomLabel;
			_tblFrameObj.frmSideLight=pfrmSideLight;
			_tblFrameObj.frmSideLightW=pfrmSideLightW;
			_tblFrameObj.frmSideLightH=pfrmSideLightH;
			_tblFrameObj.frmSideLightWireGlass=pfrmSideLightWireGlass;
			_tblFrameObj.frmSideLightLabel=pfrmSideLightLabel;
			_tblFrameObj.frmDamage=pfrmDamage;
			_tblFrameObj.frmDamageDescr=pfrmDamageDescr;
			_tblFrameObj.frmDamageMaterial=pfrmDamageMaterial;
			_tblFrameObj.frmDamageLabor=pfrmDamageLabor;
			_tblFrameObj.frmExHoles=pfrmExHoles;
			_tblFrameObj.frmExHolesDescr=pfrmExHolesDescr;
			_tblFrameObj.frmExHolesLabor=pfrmExHolesLabor;
			_tblFrameObj.frmExHolesMaterial=pfrmExHolesMaterial;
			_tblFrameObj.frmDW=pfrmDW;
			_tblFrameObj.frmDWCost=pfrmDWCost;
			_tblFrameObj.frmDWDescr=pfrmDWDescr;
			_tblFrameObj.frmDWExtW=pfrmDWExtW;
			_tblFrameObj.frmDWExtH=pfrmDWExtH;
			_tblFrameObj.frmDWExtR=pfrmDWExtR;
			_tblFrameObj.frmDWExtDescr=pfrmDWExtDescr;
			_tblFrameObj.frmDWExtMaterial=pfrmDWExtMaterial;
			_tblFrameObj.frmDWExtLabor=pfrmDWExtLabor;
			_tblFrameObj.frmDWCusW=pfrmDWCusW;
			_tblFrameObj.frmDWCusH=pfrmDWCusH;
			_tblFrameObj.frmDWCusR=pfrmDWCusR;
			_tblFrameObj.frmDWCusInstall=pfrmDWCusInstall;
			_tblFrameObj.frmNotes=pfrmNotes;
			_tblFrameObj.frmADA=pfrmADA;


			return tblFrameProvider.Insert(_tblFrameObj);
		}
		
		public static Errors Update(tblFrame obj)
		{
			// Nothing is filled in here, so FrameId and every other field are exactly what the
			// caller set on obj before the call.
			return tblFrameProvider.Update(obj);
		} 
		
		public static Errors Update(Decimal pFrameId,decimal pFacilityId,string pfrmType,string pfrmMaterials,string pfrmLabel,string pfrmRecert,bool pfrmTransom,string pfrmTransomW,string pfrmTransomH,bool pfrmTransomWireGlass,bool pfrmTransomLabel,bool pfrmSideLight,string pfrmSideLightW,string pfrmSideLightH,bool pfrmSideLightWireGlass,bool pfrmSideLightLabel,bool pfrmDamage,string pfrmDamageDescr,string pfrmDamageMaterial,string pfrmDamageLabor,bool pfrmExHoles,string pfrmExHolesDescr,string pfrmExHolesMaterial,string pfrmExHolesLabor,bool pfrmDW,string pfrmDWCost,string pfrmDWDescr,string pfrmDWExtW,string pfrmDWExtH,string pfrmDWExtR,string pfrmDWExtDescr,string pfrmDWExtMaterial,string pfrmDWExtLabor,string pfrmDWCusW,string pfrmDWCusH,string pfrmDWCusR,string pfrmDWCusInstall,string pfrmNotes,bool pfrmADA)
		{
			// A fresh object is built and every field is set from the arguments. A null string
			// argument is therefore sent as null, and a false flag as false, rather than keeping
			// stored values.
			tblFrame _tblFrameObj = new tblFrame();
			
 _tblFrameObj.FrameId=pFrameId;
			_tblFrameObj.FacilityId=pFacilityId;
 _tblFrameObj.frmType=pfrmType;
 _tblFrameObj.frmMaterials=pfrmMaterials;
 _tblFrameObj.frmLabel=pfrmLabel;
 _tblFrameObj.frmRecert=pfrmRecert;
 _tblFrameObj.frmTransom=pfrmTransom;
 _tblFrameObj.frmTransomW=pfrmTransomW;
 _tblFrameObj.frmTransomH=pfrmTransomH;
 _tblFrameObj.frmTransomWireGlass=pfrmTransomWireGlass;
 _tblFrameObj.frmTransomLabel=pfrmTransomLabel;
 _tblFrameObj.frmSideLight=pfrmSideLight;
 _tblFrameObj.frmSideLightW=pfrmSideLightW;
 _tblFrameObj.frmSideLightH=pfrmSideLightH;
 _tblFrameObj.frmSideLightWireGlass=pfrmSideLightWireGlass;
 _tblFrameObj.frmSideLightLabel=pfrmSideLightLabel;
 _tblFrameObj.frmDamage=pfrmDamage;
 _tblFrameObj.frmDamageDescr=pfrmDamageDescr;
 _tblFrameObj.frmDamageMaterial=pfrmDamageMaterial;
 _tblFrameObj.frmDamageLabor=pfrmDamageLabor;
 _tblFrameObj.frmExHoles=pfrmExHoles;
 _tblFrameObj.frmExHolesDescr=pfrmExHolesDescr;
 _tblFrameObj.frmExHolesLabor=pfrmExHolesLabor;
 _tblFrameObj.frmExHolesMaterial=pfrmExHolesMaterial;
 _tblFrameObj.frmDW=pfrmDW;
 _tblFrameObj.frmDWCost=pfrmDWCost;
 _tblFrameObj.frmDWDescr=pfrmDWDescr;
 _tblFrameObj.frmDWExtW=pfrmDWExtW;
 _tblFrameObj.frmDWExtH=pfrmDWExtH;
 _tblFrameObj.frmDWExtR=pfrmDWExtR;
 _tblFrameObj.frmDWExtDescr=pfrmDWExtDescr;
 _tblFrameObj.frmDWExtMaterial=pfrmDWExtMaterial;
 _tblFrameObj.frmDWExtLabor=pfrmDWExtLabor;
 _tblFrameObj.frmDWCusW=pfrmDWCusW;
 _tblFrameObj.frmDWCusH=pfrmDWCusH;
 _tblFrameObj.frmDWCusR=pfrmDWCusR;
 _tblFrameObj.frmDWCusInstall=pfrmDWCusInstall;
 _tblFrameObj.frmNotes=pfrmNotes;
 _tblFrameObj.frmADA=pfrmADA;

			
			return tblFrameProvider.Update(_tblFrameObj);
		} 
		
		public static Errors Delete(tblFrame obj)
		{
			// The object is passed through unchanged, and the provider's Errors result is the only
			// outcome reported.
			return tblFrameProvider.Delete (obj);
		}

		public static tblFrameCollection GetAll()
		{
			 // The empty Hashtable adds no filter entry. The whole returned table is bound, and a
			 // null table gives an empty collection.
			 DataTable dTable = tblFrameProvider.GetRecord(new Hashtable());
             return BindObject(dTable);
		}
		#endregion
	}
}
