/*
 * Converts door rows from SQL Server Compact results into tblDoor objects and wraps
 * tblDoorProvider for lookups, inserts, updates and deletes. Every lookup builds a Hashtable of
 * column name to value and passes it to tblDoorProvider.GetRecord. The DataTable that comes back
 * is bound row by row into a tblDoorCollection, and single-object lookups return its first element
 * or null. A separate reader path binds rows from an open SqlCeDataReader. Writes take or build a
 * tblDoor and return the provider's Errors. The class keeps no state of its own.
 */
using System.Data;
using CysaTro.BLL;
using CysaTro.DALSync;
using System.Collections;
using CysaTro.Common;
using System.Data.SqlServerCe;
using CysaTro.BLL.Collection;

namespace CysaTro.Controller
{
    public static class tblDoorController
    {
        /// <summary>
        /// Builds a tblDoor from one DataRow. The row's table must contain every column named here,
        /// because IsNull and the indexer fail on an unknown name. The casts are unboxing casts, so
        /// stored types must be exactly int, string or bool; a bigint facilityid would throw.
        /// Example: drw NULL and drh "80" leaves drW at its default and sets drH to "80".
        /// </summary>
        public static tblDoor BindObject(DataRow _Row)
        {
            tblDoor _tblDoor = new tblDoor();

            // doorid is read without a NULL check, so a NULL key throws InvalidCastException and
            // the door is never built.
            _tblDoor.DoorId = (int)_Row["doorid"];

            // Each optional column is skipped when NULL, leaving the property at whatever a new
            // tblDoor holds.
            if (!_Row.IsNull("facilityid"))
                _tblDoor.FacilityId = (int)_Row["facilityid"];

            if (!_Row.IsNull("drw"))
                _tblDoor.drW = (string)_Row["drw"];

            if (!_Row.IsNull("drh"))
                _tblDoor.drH = (string)_Row["drh"];

            if (!_Row.IsNull("drmaterial"))
                _tblDoor.drMaterial = (string)_Row["drmaterial"];

            if (!_Row.IsNull("drhandling"))
                _tblDoor.drHandling = (string)_Row["drhandling"];

            if (!_Row.IsNull("drlabel"))
                _tblDoor.drLabel = (string)_Row["drlabel"];

            if (!_Row.IsNull("drrecert"))
                _tblDoor.drRecert = (string)_Row["drrecert"];

            if (!_Row.IsNull("drsmokelabel"))
                _tblDoor.drSmokeLabel = (bool)_Row["drsmokelabel"];

            if (!_Row.IsNull("drpressurelabel"))
                _tblDoor.drPressureLabel = (bool)_Row["drpressurelabel"];

            if (!_Row.IsNull("drvisionlight"))
                _tblDoor.drVisionLight = (bool)_Row["drvisionlight"];

            if (!_Row.IsNull("drvisioncompl"))
                _tblDoor.drVisionCompl = (string)_Row["drvisioncompl"];

            if (!_Row.IsNull("drvisionmaterial"))
                _tblDoor.drVisionMaterial = (string)_Row["drvisionmaterial"];

            if (!_Row.IsNull("drvisionlabor"))
                _tblDoor.drVisionLabor = (string)_Row["drvisionlabor"];

            if (!_Row.IsNull("drvisionglasscut"))
                _tblDoor.drVisionGlassCut = (bool)_Row["drvisionglasscut"];

            if (!_Row.IsNull("drvisionwireglass"))
                _tblDoor.drVisionWireGlass = (bool)_Row["drvisionwireglass"];

            if (!_Row.IsNull("drexmargin"))
                _tblDoor.drExMargin = (bool)_Row["drexmargin"];

            if (!_Row.IsNull("drexmarginsize"))
                _tblDoor.drExMarginSize = (string)_Row["drexmarginsize"];

            if (!_Row.IsNull("drexmargindescr"))
                _tblDoor.drExMarginDescr = (string)_Row["drexmargindescr"];

            if (!_Row.IsNull("drexmarginmaterial"))
                _tblDoor.drExMarginMaterial = (string)_Row["drexmarginmaterial"];

            if (!_Row.IsNull("drexmarginlabor"))
                _tblDoor.drExMarginLabor = (string)_Row["drexmarginlabor"];

            if (!_Row.IsNull("drexundercut"))
                _tblDoor.drExUnderCut = (bool)_Row["drexundercut"];

            if (!_Row.IsNull("drexundercutsizeunder"))
                _tblDoor.drExUnderCutSizeUnder = (string)_Row["drexundercutsizeunder"];

            if (!_Row.IsNull("drexundercutbottom"))
                _tblDoor.drExUnderCutBottom = (bool)_Row["drexundercutbottom"];

            if (!_Row.IsNull("drexundercutsizebottom"))
                _tblDoor.drExUnderCutSizeBottom = (string)_Row["drexundercutsizebottom"];

            if (!_Row.IsNull("drexundercutother"))
                _tblDoor.drExUnderCutOther = (string)_Row["drexundercutother"];

            if (!_Row.IsNull("drexundercutdescr"))
                _tblDoor.drExUnderCutDescr = (string)_Row["drexundercutdescr"];

            if (!_Row.IsNull("drexundercutmaterial"))
                _tblDoor.drExUnderCutMaterial = (string)_Row["drexundercutmaterial"];

            if (!_Row.IsNull("drexundercutlabor"))
                _tblDoor.drExUnderCutLabor = (string)_Row["drexundercutlabor"];

            if (!_Row.IsNull("drdamagedescr"))
                _tblDoor.drDamageDescr = (string)_Row["drdamagedescr"];

            if (!_Row.IsNull("drdamagematerial"))
                _tblDoor.drDamageMaterial = (string)_Row["drdamagematerial"];

            if (!_Row.IsNull("drdamagelabor"))
                _tblDoor.drDamageLabor = (string)_Row["drdamagelabor"];

            if (!_Row.IsNull("drnotes"))
                _tblDoor.drNotes = (string)_Row["drnotes"];

            // The drdamageitem column is stored in the property spelled drDamateItem; the two
            // names differ and must stay paired.
            if (!_Row.IsNull("drdamageitem"))
                _tblDoor.drDamateItem = (string)_Row["drdamageitem"];
            return _tblDoor;
        }

        /// <summary>
        /// Binds every row of a table in order into a new collection. A null table or null Rows
        /// gives an empty collection, never null. If any row throws, nothing is returned.
        /// </summary>
        public static tblDoorCollection BindObject(DataTable dTable)
        {
            tblDoorCollection _collection = new tblDoorCollection();

            if (dTable == null || dTable.Rows == null) return _collection;

            foreach (DataRow _Row in dTable.Rows)
            {
                // Uses the DataRow overload above, so each row follows the same NULL and type
                // rules.
                tblDoor _tblDoor = BindObject(_Row);
                _collection.Add(_tblDoor);
            }
            return _collection;
        }

        /// <summary>
        /// Reader version of the row mapping. Only doorid is required; any other NULL column is
        /// skipped and its property keeps the default of a new tblDoor. The reader must
        /// already be positioned on a row by Read().
        /// </summary>
        public static tblDoor BindObject(SqlCeDataReader _dr)
        {
            tblDoor _tblDoor = new tblDoor();
            // As in the DataRow version, a NULL doorid throws. Each later field looks the column
            // up twice, once through GetOrdinal and once through the indexer, so a missing column
            // name throws before any value is read.
            _tblDoor.DoorId = (int)_dr["doorid"];

            // IsDBNull needs an ordinal, hence GetOrdinal. A skipped NULL leaves the tblDoor
            // default in place.
            if (!_dr.IsDBNull(_dr.GetOrdinal("facilityid")))
                _tblDoor.FacilityId = (int)_dr["facilityid"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drw")))
                _tblDoor.drW = (string)_dr["drw"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drh")))
                _tblDoor.drH = (string)_dr["drh"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drmaterial")))
                _tblDoor.drMaterial = (string)_dr["drmaterial"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drhandling")))
                _tblDoor.drHandling = (string)_dr["drhandling"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drlabel")))
                _tblDoor.drLabel = (string)_dr["drlabel"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drrecert")))
                _tblDoor.drRecert = (string)_dr["drrecert"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drsmokelabel")))
                _tblDoor.drSmokeLabel = (bool)_dr["drsmokelabel"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drpressurelabel")))
                _tblDoor.drPressureLabel = (bool)_dr["drpressurelabel"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drvisionlight")))
                _tblDoor.drVisionLight = (bool)_dr["drvisionlight"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drvisioncompl")))
                _tblDoor.drVisionCompl = (string)_dr["drvisioncompl"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drvisionmaterial")))
                _tblDoor.drVisionMaterial = (string)_dr["drvisionmaterial"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drvisionlabor")))
                _tblDoor.drVisionLabor = (string)_dr["drvisionlabor"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drvisionglasscut")))
                _tblDoor.drVisionGlassCut = (bool)_dr["drvisionglasscut"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drvisionwireglass")))
                _tblDoor.drVisionWireGlass = (bool)_dr["drvisionwireglass"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drexmargin")))
                _tblDoor.drExMargin = (bool)_dr["drexmargin"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drexmarginsize")))
                _tblDoor.drExMarginSize = (string)_dr["drexmarginsize"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drexmargindescr")))
                _tblDoor.drExMarginDescr = (string)_dr["drexmargindescr"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drexmarginmaterial")))
                _tblDoor.drExMarginMaterial = (string)_dr["drexmarginmaterial"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drexmarginlabor")))
                _tblDoor.drExMarginLabor = (string)_dr["drexmarginlabor"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drexundercut")))
                _tblDoor.drExUnderCut = (bool)_dr["drexundercut"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drexundercutsizeunder")))
                _tblDoor.drExUnderCutSizeUnder = (string)_dr["drexundercutsizeunder"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drexundercutbottom")))
                _tblDoor.drExUnderCutBottom = (bool)_dr["drexundercutbottom"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drexundercutsizebottom")))
                _tblDoor.drExUnderCutSizeBottom = (string)_dr["drexundercutsizebottom"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drexundercutother")))
                _tblDoor.drExUnderCutOther = (string)_dr["drexundercutother"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drexundercutdescr")))
                _tblDoor.drExUnderCutDescr = (string)_dr["drexundercutdescr"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drexundercutmaterial")))
                _tblDoor.drExUnderCutMaterial = (string)_dr["drexundercutmaterial"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drexundercutlabor")))
                _tblDoor.drExUnderCutLabor = (string)_dr["drexundercutlabor"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drdamagedescr")))
                _tblDoor.drDamageDescr = (string)_dr["drdamagedescr"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drdamagematerial")))
                _tblDoor.drDamageMaterial = (string)_dr["drdamagematerial"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drdamagelabor")))
                _tblDoor.drDamageLabor = (string)_dr["drdamagelabor"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drnotes")))
                _tblDoor.drNotes = (string)_dr["drnotes"];

            if (!_dr.IsDBNull(_dr.GetOrdinal("drdamageitem")))
                _tblDoor.drDamateItem = (string)_dr["drdamageitem"];
            return _tblDoor;
        }

        /// <summary>
        /// Reads from the reader's current position until Read returns false, so rows already
        /// consumed are not included. The reader is closed afterwards and cannot be used again.
        /// </summary>
        public static tblDoorCollection BindCollection(SqlCeDataReader _dr)
        {
            tblDoorCollection _collection = new tblDoorCollection();
            while (_dr.Read())
            {
                // Each call sees the row just advanced to by Read, which is the precondition of
                // the reader overload.
                tblDoor _tblDoor = BindObject(_dr);
                _collection.Add(_tblDoor);
            }
            // Close runs only after the loop ends normally. If BindObject throws, the exception
            // leaves with the reader still open and closing it is up to the caller.
            _dr.Close();
            return _collection;
        }

        /// <summary>
        /// Looks a door up by doorid and returns the first bound row, or null when the table has
        /// none. The id is boxed as a long here, unlike the int in GetByUKDoorId(int), and
        /// GetRecord receives that type.
        /// </summary>
        public static tblDoor GetByPk(long pDoorId)
        {
            Hashtable _htPk = new Hashtable();
            _htPk.Add("doorid", pDoorId);
            DataTable _dTable = tblDoorProvider.GetRecord(_htPk);
            tblDoorCollection _col = BindObject(_dTable);
            // A count of zero gives null; with several rows, only the first is returned and the
            // rest are discarded.
            if (_col.Count > 0)
            {
                return _col[0];
            }
            return null;
        }

        /// <summary>
        /// Runs the same doorid lookup as GetByPk but hands back the provider's DataTable unbound,
        /// so callers see the columns exactly as returned.
        /// </summary>
        public static DataTable GetDataTableByPk(long pDoorId)
        {
            Hashtable _htPk = new Hashtable();
            _htPk.Add("doorid", pDoorId);
            DataTable _dTable = tblDoorProvider.GetRecord(_htPk);
            return _dTable;
        }

        /// <summary>
        /// Finds the door for a facility by filtering on facilityid. If several doors share that
        /// facility, only the first row in the provider's order is returned.
        /// </summary>
        public static tblDoor GetDoorObjectByFacilityId(long pFacilityId)
        {
            Hashtable _htPk = new Hashtable();
            _htPk.Add("facilityid", pFacilityId);
            DataTable _dTable = tblDoorProvider.GetRecord(_htPk);
            tblDoorCollection _col = BindObject(_dTable);
            if (_col.Count > 0)
            {
                return _col[0];
            }
            return null;
        }

        /// <summary>
        /// Only obj.DoorId is used, so obj must not be null. The result is a freshly bound object,
        /// not obj itself, and changes to obj are not reflected in it.
        /// </summary>
        public static tblDoor GetByUKDoorId(tblDoor obj)
        {
            Hashtable _htPk = new Hashtable();
            _htPk.Add("doorid", obj.DoorId);
            DataTable _dTable = tblDoorProvider.GetRecord(_htPk);
            tblDoorCollection _col = BindObject(_dTable);
            if (_col.Count > 0)
            {
                return _col[0];
            }
            return null;
        }

        /// <summary>
        /// DataTable form of the lookup above; again only obj.DoorId is read.
        /// </summary>
        public static DataTable GetDataTableByUKDoorId(tblDoor obj)
        {
            Hashtable _htPk = new Hashtable();
            _htPk.Add("doorid", obj.DoorId);
            DataTable _dTable = tblDoorProvider.GetRecord(_htPk);
            return _dTable;
        }

        /// <summary>
        /// Same lookup keyed by an int id boxed as int; returns the first bound row or null.
        /// </summary>
        public static tblDoor GetByUKDoorId(int pDoorId)
        {
            Hashtable _htPk = new Hashtable();
            _htPk.Add("doorid", pDoorId);
            DataTable _dTable = tblDoorProvider.GetRecord(_htPk);
            tblDoorCollection _col = BindObject(_dTable);
            if (_col.Count > 0)
            {
                return _col[0];
            }
            return null;
        }

        /// <summary>
        /// DataTable form of GetByUKDoorId(int), returned without binding.
        /// </summary>
        public static DataTable GetDataTableByUKDoorId(int pDoorId)
        {
            Hashtable _htPk = new Hashtable();
            _htPk.Add("doorid", pDoorId);
            DataTable _dTable = tblDoorProvider.GetRecord(_htPk);
            return _dTable;
        }

        /// <summary>
        /// Inserts obj through the provider overload that takes a key column name and a ref
        /// identity. The identity is written back into obj.DoorId whether or not _error reports a
        /// problem. If the provider leaves it untouched, DoorId becomes 0.
        /// </summary>
        public static Errors Insert(tblDoor obj)
        {
            int _identity=0;
             Errors _error = tblDoorProvider.Insert(obj,"DoorId",ref _identity);
            // This write-back is how a caller learns the generated id. The parameter-list Insert
            // below has no such step.
            obj.DoorId=_identity;
            return _error;
        }

        /// <summary>
        /// Copies every argument onto a new tblDoor and calls the one-argument provider Insert.
        /// DoorId is never set, and no generated id comes back, so the caller only receives Errors.
        /// Code that needs the new id must use Insert(tblDoor).
        /// </summary>
        public static Errors Insert(
            int pFacilityId,
            string pdrW,
            string pdrH,
            string pdrMaterial,
            string pdrHandling,
            string pdrLabel,
            string pdrRecert,
            bool pdrSmokeLabel,
            bool pdrPressureLabel,
            bool pdrVisionLight,
            string pdrVisionCompl,
            string pdrVisionMaterial,
            string pdrVisionLabor,
            bool pdrVisionGlassCut,
            bool pdrVisionWireGlass,
            bool pdrExMargin,
            string pdrExMarginSize,
            string pdrExMarginDescr,
            string pdrExMarginMaterial,
            string pdrExMarginLabor,
            bool pdrExUnderCut,
            string pdrExUnderCutSizeUnder,
            bool pdrExUnderCutBottom,
            string pdrExUnderCutSizeBottom,
            string pdrExUnderCutOther,
            string pdrExUnderCutDescr,
            string pdrExUnderCutMaterial,
            string pdrExUnderCutLabor,
            string pdrDamageDescr,
            string pdrDamageMaterial,
            string pdrDamageLabor,
            string pdrNotes,
            string pdrDamageItem
            )
        {
            tblDoor _tblDoor = new tblDoor();
			
            _tblDoor.FacilityId = pFacilityId;
            _tblDoor.drW = pdrW;
            _tblDoor.drH = pdrH;
            _tblDoor.drMaterial = pdrMaterial;
            _tblDoor.drHandling = pdrHandling;
            _tblDoor.drLabel = pdrLabel;
            _tblDoor.drRecert = pdrRecert;
            _tblDoor.drSmokeLabel = pdrSmokeLabel;
            _tblDoor.drPressureLabel = pdrPressureLabel;
            _tblDoor.drVisionLight = pdrVisionLight;
            _tblDoor.drVisionCompl = pdrVisionCompl;
            _tblDoor.drVisionMaterial = pdrVisionMaterial;
            _tblDoor.drVisionLabor = pdrVisionLabor;
            _tblDoor.drVisionGlassCut = pdrVisionGlassCut;
            _tblDoor.drVisionWireGlass = pdrVisionWireGlass;
            _tblDoor.drExMargin = pdrExMargin;
            _tblDoor.drExMarginSize = pdrExMarginSize;
            _tblDoor.drExMarginDescr = pdrExMarginDescr;
            _tblDoor.drExMarginMaterial = pdrExMarginMaterial;
            _tblDoor.drExMarginLabor = pdrExMarginLabor;
            _tblDoor.drExUnderCut = pdrExUnderCut;
            _tblDoor.drExUnderCutSizeUnder = pdrExUnderCutSizeUnder;
            _tblDoor.drExUnderCutBottom = pdrExUnderCutBottom;
            _tblDoor.drExUnderCutSizeBottom = pdrExUnderCutSizeBottom;
            _tblDoor.drExUnderCutOther = pdrExUnderCutOther;
            _tblDoor.drExUnderCutDescr = pdrExUnderCutDescr;
            _tblDoor.drExUnderCutMaterial = pdrExUnderCutMaterial;
            _tblDoor.drExUnderCutLabor = pdrExUnderCutLabor;
            _tblDoor.drDamageDescr = pdrDamageDescr;
            _tblDoor.drDamageMaterial = pdrDamageMaterial;
            _tblDoor.drDamageLabor = pdrDamageLabor;
            _tblDoor.drNotes = pdrNotes;
            // pdrDamageItem goes into drDamateItem, the tblDoor spelling of that property.
            _tblDoor.drDamateItem = pdrDamageItem;
            Errors _error = tblDoorProvider.Insert(_tblDoor);
            return _error;
        }

        /// <summary>
        /// Passes obj straight to the provider; which fields it writes and how DoorId selects the
        /// row are decided there.
        /// </summary>
        public static Errors Update(tblDoor obj)
        {
            Errors _error = tblDoorProvider.Update(obj);
            return _error;
        }

        /// <summary>
        /// Builds a complete tblDoor from the arguments, with DoorId from pDoorId, and passes it to
        /// the provider's Update. Every property comes from an argument, so there is no partial
        /// update: a null string argument is sent as null rather than keeping a stored value.
        /// </summary>
        public static Errors Update(
            int pDoorId,
            int pFacilityId,
            string pdrW,
            string pdrH,
            string pdrMaterial,
            string pdrHandling,
            string pdrLabel,
            string pdrRecert,
            bool pdrSmokeLabel,
            bool pdrPressureLabel,
            bool pdrVisionLight,
            string pdrVisionCompl,
            string pdrVisionMaterial,
            string pdrVisionLabor,
            bool pdrVisionGlassCut,
            bool pdrVisionWireGlass,
            bool pdrExMargin,
            string pdrExMarginSize,
            string pdrExMarginDescr,
            string pdrExMarginMaterial,
            string pdrExMarginLabor,
            bool pdrExUnderCut,
            string pdrExUnderCutSizeUnder,
            bool pdrExUnderCutBottom,
            string pdrExUnderCutSizeBottom,
            string pdrExUnderCutOther,
            string pdrExUnderCutDescr,
            string pdrExUnderCutMaterial,
            string pdrExUnderCutLabor,
            string pdrDamageDescr,
            string pdrDamageMaterial,
            string pdrDamageLabor,
            string pdrNotes,
            string pdrDamageItem
            )
        {
            tblDoor _tblDoor = new tblDoor();
			
            _tblDoor.DoorId = pDoorId;
            _tblDoor.FacilityId = pFacilityId;
            _tblDoor.drW = pdrW;
            _tblDoor.drH = pdrH;
            _tblDoor.drMaterial = pdrMaterial;
            _tblDoor.drHandling = pdrHandling;
            _tblDoor.drLabel = pdrLabel;
            _tblDoor.drRecert = pdrRecert;
            _tblDoor.drSmokeLabel = pdrSmokeLabel;
            _tblDoor.drPressureLabel = pdrPressureLabel;
            _tblDoor.drVisionLight = pdrVisionLight;
            _tblDoor.drVisionCompl = pdrVisionCompl;
            _tblDoor.drVisionMaterial = pdrVisionMaterial;
            _tblDoor.drVisionLabor = pdrVisionLabor;
            _tblDoor.drVisionGlassCut = pdrVisionGlassCut;
            _tblDoor.drVisionWireGlass = pdrVisionWireGlass;
            _tblDoor.drExMargin = pdrExMargin;
            _tblDoor.drExMarginSize = pdrExMarginSize;
            _tblDoor.drExMarginDescr = pdrExMarginDescr;
            _tblDoor.drExMarginMaterial = pdrExMarginMaterial;
            _tblDoor.drExMarginLabor = pdrExMarginLabor;
            _tblDoor.drExUnderCut = pdrExUnderCut;
            _tblDoor.drExUnderCutSizeUnder = pdrExUnderCutSizeUnder;
            _tblDoor.drExUnderCutBottom = pdrExUnderCutBottom;
            _tblDoor.drExUnderCutSizeBottom = pdrExUnderCutSizeBottom;
            _tblDoor.drExUnderCutOther = pdrExUnderCutOther;
            _tblDoor.drExUnderCutDescr = pdrExUnderCutDescr;
            _tblDoor.drExUnderCutMaterial = pdrExUnderCutMaterial;
            _tblDoor.drExUnderCutLabor = pdrExUnderCutLabor;
            _tblDoor.drDamageDescr = pdrDamageDescr;
            _tblDoor.drDamageMaterial = pdrDamageMaterial;
            _tblDoor.drDamageLabor = pdrDamageLabor;
            _tblDoor.drNotes = pdrNotes;
            _tblDoor.drDamateItem = pdrDamageItem;
            Errors _error = tblDoorProvider.Update(_tblDoor);
            return _error;
        }

        /// <summary>
        /// Hands the whole object to the provider; which of its fields pick the row to delete is
        /// decided there.
        /// </summary>
        public static Errors Delete(tblDoor obj)
        {
            Errors _error = tblDoorProvider.Delete(obj);
            return _error;
        }

        /// <summary>
        /// An empty Hashtable passes no column/value pairs to GetRecord. Every row the provider
        /// returns is bound, and the result is an empty collection rather than null when the table
        /// comes back null.
        /// </summary>
        public static tblDoorCollection GetAll()
        {
            DataTable _dTable = tblDoorProvider.GetRecord(new Hashtable());
            return BindObject(_dTable);
        }

    }
}
