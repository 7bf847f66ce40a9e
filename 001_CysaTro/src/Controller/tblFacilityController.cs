#region USING DIRECTIVES

using System;
using System.Linq;
using System.Data;
using System.Data.SqlClient;
using System.Data.SqlServerCe;
using System.Data.SqlTypes;
using System.Collections;
using CysaTro.BLL.Collection;
using CysaTro.DALSync;
#endregion
 
namespace CysaTro.Controller
{
    /// <summary>
	/// Controller class for tblFacility
	/// </summary>
	public static class tblFacilityController
	{
		#region "Custom Methods"

        /// <summary>
        /// Doubles single quotes so that a value can be placed inside a SQL string literal.
        /// </summary>
        /// <param name="pValue">The value to escape</param>
        /// <returns>The escaped value</returns>
        private static string SqlEscape(string pValue)
        {
            if (pValue == null)
                return pValue;
            return pValue.Replace("'", "''");
        }
		
		/// <summary>
		/// Creates a new <see cref="tblFacility"/> object from DataRow.
		/// </summary>
		/// <param name="_Row">DataRow from which a <see cref="tblFacility"/> object is to be created.</param>
		/// <returns>A new <see cref="tblFacility"/> object.</returns>
        public static CysaTro.BLL.tblFacility BindObject(DataRow _Row)
		{   
			CysaTro.BLL.tblFacility obj = new CysaTro.BLL.tblFacility();
			
			obj.FacilityId = (decimal)((int)_Row["facilityid"]);
			obj.Line = (decimal)((int)_Row["line"]);
			obj.LPID = (string)_Row["lpid"];
			obj.Facility = (string)_Row["facility"];
			if (_Row["facilityname"] != DBNull.Value)
			    obj.FacilityName = (string)_Row["facilityname"];
			if (_Row["companyname"] != DBNull.Value)
			    obj.CompanyName = (string)_Row["companyname"];
			obj.Building = (string)_Row["building"];
			obj.Floor = (string)_Row["floor"];
			obj.Door = (string)_Row["door"];
            obj.CreatedDate = (DateTime)_Row["createddate"];
			obj.AssosiacId = (Guid)_Row["assosiacid"];
			return obj;
		}
		
		/// <summary>
		/// Creates a new <see cref="tblFacility"/> collection from DataRow.
		/// </summary>
		/// <param name="dTable">DataTable from which a <see cref="tblFacility"/> collection is to be created.</param>
		/// <returns>A new <see cref="tblFacility"/> collection.</returns>
        public static CysaTro.BLL.Collection.tblFacilityCollection BindObject(DataTable dTable)
		{   
			CysaTro.BLL.Collection.tblFacilityCollection objColl = new CysaTro.BLL.Collection.tblFacilityCollection();
			if (dTable == null)
                return objColl;
			foreach(DataRow _Row in dTable.Rows)
			{
				objColl.Add(BindObject(_Row));
			}
			return objColl;
		}

        /// <summary>
        /// Creates a new <see cref="tblFacility"/> object from SqlCeDataReader.
        /// </summary>
        /// <param name="_dr">SqlCeDataReader from which an <see cref="tblFacility"/> object is to be created.</param>
        /// <returns>A new <see cref="tblFacility"/> object.</returns>
        public static CysaTro.BLL.tblFacility BindObject(SqlCeDataReader _dr)
        {
            CysaTro.BLL.tblFacility obj = new CysaTro.BLL.tblFacility();

            obj.FacilityId = (decimal)((int)_dr["facilityid"]);
            obj.Line = (decimal)((int)_dr["line"]);
            obj.LPID = (string)_dr["lpid"];
            obj.Facility = (string)_dr["facility"];
             if (_dr["facilityname"] != DBNull.Value)
                obj.FacilityName = (string)_dr["facilityname"];
             if (_dr["companyname"] != DBNull.Value)
                obj.CompanyName = (string)_dr["companyname"];
            obj.Building = (string)_dr["building"];
            obj.Floor = (string)_dr["floor"];
            obj.Door = (string)_dr["door"];
            obj.CreatedDate = (DateTime)_dr["createddate"];
            obj.AssosiacId = (Guid)_dr["assosiacid"];
            return obj;
        }

        /// <summary>
        /// Creates a new <see cref="tblFacility"/> collection from SqlCeDataReader.
        /// </summary>
        /// <param name="_dr">SqlCeDataReader from which an <see cref="tblFacility"/> collection is to be created.</param>
        /// <returns>A new <see cref="tblFacility"/> collection.</returns>
        public static CysaTro.BLL.Collection.tblFacilityCollection BindCollection(SqlCeDataReader _dr)
        {
            CysaTro.BLL.Collection.tblFacilityCollection objColl = new CysaTro.BLL.Collection.tblFacilityCollection();
            while (_dr.Read())
            {
                objColl.Add(BindObject(_dr));
            }
            _dr.Close();
            return objColl;
        }
		#endregion
		
		#region "GetByPk Methods"
		/// <summary>
		/// Returns a <see cref="tblFacility"/> object for the specified <see cref="FacilityId"/>.
		/// </summary>
		/// <param name="pFacilityId">The unique key for this object</param>
		/// <returns>A new <see cref="tblFacility"/> object.</returns>
		public static CysaTro.BLL.tblFacility GetByPk(long pFacilityId)																										
		{
            Hashtable htParam = new Hashtable();
			//Set the parameters
			htParam.Add("facilityid",pFacilityId);
			DataTable dTable = tblFacilityProvider.GetRecord(htParam);
			CysaTro.BLL.Collection.tblFacilityCollection objColl =	BindObject(dTable);
			if(objColl.Count>0)
			{
				return objColl[0];
			}
			else
			{
				return null;
			}  
		}
		#endregion
		
		#region "GetDataTable Methods"
		/// <summary>
		/// Returns a DataTable for the specified <see cref="FacilityId"/>.
		/// </summary>
		/// <param name="pFacilityId">The unique key for this object</param>
		/// <returns>A <see cref="DataTable" /> with columns from the corresponding table</returns>
		public static DataTable GetDataTableByPk(long pFacilityId)																										
		{
            Hashtable htParam = new Hashtable();
			//Set the parameters
			htParam.Add("facilityid",pFacilityId);
			DataTable dTable = tblFacilityProvider.GetRecord(htParam);
			return dTable;
		}

        /// <summary>
        /// Returns a DataTable with FacilityCode,Building,Door and Floor only for calculator search.
        /// </summary>
        /// <param name="pFacilityCode">The FacilityCode</param>
        /// <returns>A <see cref="DataTable" /> with columns from the corresponding table</returns>
        public static DataTable GetDataTableByFacilityCode(string pFacilityCode, DateTime pFromDate, DateTime pToDate)
        {
            string sSQL; DataTable dTable;
            sSQL = "SELECT Facility,Building,Door,Floor FROM tblFacility WHERE Facility='" + SqlEscape(pFacilityCode) + "' AND " + " CreatedDate Between '" + pFromDate.ToString("yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "' AND '" + pToDate.ToString("yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) + "'";
            dTable = CysaTro.Database.DatabaseConnection.ExecuteQuery(sSQL);
            return dTable;
        }

        public static DataTable GetFacilityOpeningList(string pFacilityCode)
        {
            string sSQL; DataTable dTable;
            sSQL = "SELECT Facility,Building,Floor,Door,Line FROM tblFacility WHERE Facility='" + SqlEscape(pFacilityCode) + "'";
            dTable = CysaTro.Database.DatabaseConnection.ExecuteQuery(sSQL);
            return dTable;
        }

        public static DataTable GetForNavigation(string pFacilityCode)
        {
            string sSQL; DataTable dTable;
            sSQL = "SELECT * FROM tblFacility WHERE Facility='" + SqlEscape(pFacilityCode) + "'";
            dTable = CysaTro.Database.DatabaseConnection.ExecuteQuery(sSQL);
            return dTable;
        }

        public static DataTable CheckAlreadyExistsFacilityGroup(CysaTro.BLL.tblFacility pFacility)
        {
            DataTable dTable; string sSQL;
            sSQL = "SELECT FacilityId FROM tblFacility WHERE " +
                   "Facility='" + SqlEscape(pFacility.Facility) + "' AND " +
                   "Building='" + SqlEscape(pFacility.Building) + "' AND " +
                   "Floor='" + SqlEscape(pFacility.Floor) + "' AND "+
                   "Door='" + SqlEscape(pFacility.Door) + "'";
            dTable = CysaTro.Database.DatabaseConnection.ExecuteQuery(sSQL);
            return dTable;
        }
		#endregion
		
		#region "Unique Contraint Methods"
		#region "UKFacilityId Methods"
		/// <summary>
		/// Gets an object from the datasource based on the Unique Key property 'FacilityId'.
		/// </summary>
		/// <param name="obj">Object whose 'FacilityId' value is used for filter.</param>
		/// <returns>A <see cref="tblFacility"/> for the Unique Key.</returns>
        public static CysaTro.BLL.tblFacility GetByUKFacilityId(CysaTro.BLL.tblFacility obj)
		{
            Hashtable htParam = new Hashtable();
			htParam.Add("facilityid",obj.FacilityId);
			DataTable dTable = tblFacilityProvider.GetRecord(htParam);
			CysaTro.BLL.Collection.tblFacilityCollection objColl = BindObject(dTable);
			if(objColl.Count>0)
			{
				return objColl[0];
			}
			else
			{
				return null;
			}
		}

        /// <summary>
        /// Gets an object from the datasource based on the FacilityCode
        /// </summary>
        public static CysaTro.BLL.tblFacility GetAllByFacilityCode(string pFacilityCode)
        {
            string sSQL;
            sSQL="SELECT * FROM tblFacility WHERE Facility='" + SqlEscape(pFacilityCode) + "'";
            DataTable dTable = CysaTro.Database.DatabaseConnection.ExecuteQuery(sSQL);
            CysaTro.BLL.Collection.tblFacilityCollection objColl = BindObject(dTable);
            if (objColl.Count > 0)
            {
                return objColl[0];
            }
            else
            {
                return null;
            }
        }

        /// <summary>
        /// Gets the Facility Object by AssosiacId
        /// </summary>
        public static CysaTro.BLL.tblFacility GetByAssosiacId(string pAssosiacId)
        {
            string sSQL;
            sSQL = "SELECT * FROM tblFacility WHERE AssosiacId='" + SqlEscape(pAssosiacId) + "'";
            DataTable dTable = CysaTro.Database.DatabaseConnection.ExecuteQuery(sSQL);
            CysaTro.BLL.Collection.tblFacilityCollection objColl = BindObject(dTable);
            if (objColl.Count > 0)
            {
                return objColl[0];
            }
            else
            {
                return null;
            }
        }

        /// <summary>
        /// Gets an object from the datasource based on the Facility,Building,Door and Floor.
        /// </summary>
        public static CysaTro.BLL.tblFacility GetForFacility(string pFacilityCode,string pBldg,string pDoor,string pFloor)
        {
            string sSQL;
            sSQL = "SELECT * FROM tblFacility WHERE " + 
                   "Facility='" + SqlEscape(pFacilityCode) + "' AND " +
                   "Building='" + SqlEscape(pBldg) + "' AND "+
                   "Door='" + SqlEscape(pDoor) + "' AND " +
                   "Floor='" + SqlEscape(pFloor) + "'";
            DataTable dTable = CysaTro.Database.DatabaseConnection.ExecuteQuery(sSQL);
            CysaTro.BLL.Collection.tblFacilityCollection objColl = BindObject(dTable);
            if (objColl.Count > 0)
            {
                return objColl[0];
            }
            else
            {
                return null;
            }
        }

        /// <summary>
        /// Gets an object from the datasource based on the Facility and Building.
        /// </summary>
        public static CysaTro.BLL.tblFacility CheckForLineNumber(string pFacilityCode, string pBldg)
        {
            string sSQL;
            sSQL = "SELECT * FROM tblFacility WHERE " +
                   "Facility='" + SqlEscape(pFacilityCode) + "' AND " +
                   "Building='" + SqlEscape(pBldg) + "'";
            DataTable dTable = CysaTro.Database.DatabaseConnection.ExecuteQuery(sSQL);
            CysaTro.BLL.Collection.tblFacilityCollection objColl = BindObject(dTable);
            if (objColl.Count > 0)
            {
                return objColl[0];
            }
            else
            {
                return null;
            }
        }
        /// <summary>
        /// Gets the maximum line number from the datasource based on the Facility and Building.
        /// </summary>
        public static int GetMaxLineNumber(string pFacilityCode, string pBldg)
        {
            int maxVal=0;
            string sSQL;
            sSQL = "SELECT MAX(Line) FROM tblFacility WHERE " +
                   "Facility='" + SqlEscape(pFacilityCode) + "' AND " +
                   "Building='" + SqlEscape(pBldg) + "'";
            DataTable dTable = CysaTro.Database.DatabaseConnection.ExecuteQuery(sSQL);
            if (dTable != null && dTable.Rows.Count > 0 && dTable.Rows[0][0] != DBNull.Value)
            {
                maxVal = (int)dTable.Rows[0][0];
            }
            return maxVal;
        }

        public static CysaTro.BLL.tblFacility GetFacilityObjectByFacilityCode(string pFacilityCode)
        {
            Hashtable htParam = new Hashtable();
            //Set the parameters
            htParam.Add("facility",pFacilityCode);
            DataTable dTable = tblFacilityProvider.GetRecord(htParam);
            CysaTro.BLL.Collection.tblFacilityCollection objColl = BindObject(dTable);
            if (objColl.Count > 0)
            {
                return objColl[0];
            }
            else
            {
                return null;
            }
        }
        
		/// <summary>
		/// Gets a DataTable based on the Unique Key property FacilityId.
		/// </summary>
		/// <param name="obj">Object whose FacilityId value is used for filter.</param>
		/// <returns>A <see cref="DataTable"/> for the Unique Key.</returns>
        public static DataTable GetDataTableByUKFacilityId(CysaTro.BLL.tblFacility obj)
		{
            Hashtable htParam = new Hashtable();
			htParam.Add("facilityid",obj.FacilityId);
			DataTable dTable = tblFacilityProvider.GetRecord(htParam);
			return dTable;
		}
		/// <summary>
		/// Gets an object from the datasource based on the Unique Key property 'FacilityId'.
		/// </summary>
		/// <param name="pFacilityId">'FacilityId' value for filter.</param>
		/// <returns>A <see cref="tblFacility"/> for the Unique Key.</returns>
		public static CysaTro.BLL.tblFacility GetByUKFacilityId(int pFacilityId)																										
		{
            Hashtable htParam = new Hashtable();
			htParam.Add("facilityid",pFacilityId);
			DataTable dTable = tblFacilityProvider.GetRecord(htParam);
			CysaTro.BLL.Collection.tblFacilityCollection objColl = BindObject(dTable);
			if(objColl.Count>0)
			{
				return objColl[0];
			}
			else
			{
				return null;
			}
		}
		
		/// <summary>
		/// Gets a DataTable based on the Unique Key property FacilityId.
		/// </summary>
		/// <param name="pFacilityId">FacilityId value for filter.</param>
		/// <returns>A <see cref="DataTable"/> for the Unique Key.</returns>
		public static DataTable GetDataTableByUKFacilityId(int pFacilityId)																										
		{
			Hashtable htParam = new Hashtable();
			htParam.Add("facilityid",pFacilityId);
			DataTable dTable = tblFacilityProvider.GetRecord(htParam);
			return dTable;
		}
		#endregion

		#endregion
		#region "CRUD Methods"
		#region "Insert methods"
		/// <summary>
		/// Inserts a record into the datasource.
		/// <summary>
        /// <param name="obj">Object of <see cref="CysaTro.BLL.tblFacility"/></param>
        public static CysaTro.Common.Errors Insert(CysaTro.BLL.tblFacility obj)
 		{
            int intFacilityId = 0;
            CysaTro.Common.Errors errors = tblFacilityProvider.Insert(obj, "FacilityId", ref intFacilityId); 
            obj.FacilityId = (decimal)intFacilityId;
            return errors;
		}
		/// <summary>
		/// Inserts a record into the datasource.
		/// <summary>
		public static CysaTro.Common.Errors Insert(decimal pLine,string pLPID, string pFacility, string pBuilding,string pFloor,string pDoor,System.DateTime pCreatedDate,System.Guid pAssosiacId)
 		{
            CysaTro.BLL.tblFacility obj = new CysaTro.BLL.tblFacility();
			obj.Line=pLine;
			obj.LPID=pLPID;
			obj.Facility=pFacility;
			obj.Building=pBuilding;
			obj.Floor=pFloor;
			obj.Door=pDoor;
			obj.CreatedDate=pCreatedDate;
			obj.AssosiacId=pAssosiacId;
			return tblFacilityProvider.Insert(obj);
		}
		#endregion
		
		#region "Update Methods"
		/// <summary>
		/// Updates a record in the datasource.
		/// <summary>
        /// <param name="obj">Object of <see cref="CysaTro.BLL.tblFacility"/></param>
        /// <returns>Type Errors</returns>
        public static CysaTro.Common.Errors Update(CysaTro.BLL.tblFacility obj)
        {
            return tblFacilityProvider.Update(obj);
        }
		/// <summary>
		/// Updates a record in the datasource.
		/// <summary>
		/// <returns>Type Errors</returns>
		public static CysaTro.Common.Errors Update(decimal pFacilityId,decimal pLine,string pLPID, string pFacility, string pBuilding,string pFloor,string pDoor, System.DateTime pCreatedDate,System.Guid pAssosiacId)
		{
			CysaTro.BLL.tblFacility obj = new CysaTro.BLL.tblFacility();
			obj.FacilityId=pFacilityId;
			obj.Line=pLine;
			obj.LPID=pLPID;
			obj.Facility=pFacility;
			obj.Building=pBuilding;
			obj.Floor=pFloor;
			obj.Door=pDoor;
			obj.CreatedDate=pCreatedDate;
			obj.AssosiacId=pAssosiacId;
			return tblFacilityProvider.Update(obj);
		}
		#endregion
		
		#region "Delete Methods"
		/// <summary>
		/// Deletes the passed object from the datasource.
		/// <summary>
        /// <param name="obj">Object of <see cref="CysaTro.BLL.tblFacility"/></param>
		/// <returns>Type Errors</returns>
		public static CysaTro.Common.Errors Delete(CysaTro.BLL.tblFacility obj)
		{
            return tblFacilityProvider.Delete(obj);
        }
		#endregion
		#endregion

		#region "Get Custom Methods"
		/// <summary>
		/// Convenience Method Returns a collection of <see cref="tblFacility"/> objects.
		/// </summary>
		/// <example> 
		/// This sample shows how to call the <see cref="GetAll()"/> method.
		/// <code>
		///			CysaTro.BLL.Collection.tblFacilityCollection objCol=tblFacilityController.GetAll();
		///			if(objCol.Count>0){
		///				Response.Write("Total item count:"+objCol.Count);
		///			}
		///	    </code>
		/// </example>
		/// <returns>A collection of <see cref="tblFacility"/> objects.</returns>
		public static CysaTro.BLL.Collection.tblFacilityCollection GetAll()																										
		{
		    DataTable dTable= tblFacilityProvider.GetRecord(new Hashtable());
			return BindObject(dTable);
		}
        /// <summary>
        /// Returns a collection of <see cref="tblFacility"/> objects for the specified FacilityCode.
        /// </summary>
        /// <param name="pFacilityCode">The FacilityCode</param>
        /// <returns>A collection of <see cref="tblFacility"/> objects.</returns>
        public static CysaTro.BLL.Collection.tblFacilityCollection GetCollectionByFacility(string pFacilityCode)
        {
            string sSQL; DataTable dTable;
            sSQL = "SELECT * FROM tblFacility WHERE Facility='" + SqlEscape(pFacilityCode) + "'";
            dTable = CysaTro.Database.DatabaseConnection.ExecuteQuery(sSQL);
            return BindObject(dTable);
        }
		#endregion
	}
}
