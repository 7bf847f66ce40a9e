#region USING DIRECTIVES

using System;
using System.Linq;
using System.Data;
using System.Data.SqlClient;
using System.Data.SqlTypes;
using System.Collections;
using CysaTro.BLL.Collection;
using CysaTro.DALSync;

#endregion



namespace CysaTro.Controller
{
    /// <summary>
	/// Controller class for tblPairHardware
	/// </summary>
	public static class tblPairHardwareController
	{
	
		#region "Custom Methods"
		
		/// <summary>
		/// Creates a new <see cref="tblPairHardware"/> object from DataRow.
		/// </summary>
		/// <param name="_Row">DataRow from which a <see cref="tblPairHardware"/> object is to be created.</param>
		/// <returns>A new <see cref="tblPairHardware"/> object.</returns>
        public static CysaTro.BLL.tblPairHardware BindObject(DataRow _Row)
		{   
			CysaTro.BLL.tblPairHardware obj = new CysaTro.BLL.tblPairHardware();
			
			obj.PairHardwareId = (decimal)((int)_Row["pairhardwareid"]);
			if (!_Row.IsNull("facilityid"))
			    obj.FacilityId = (decimal)((int)_Row["facilityid"]);
			if (!_Row.IsNull("phhwpairitem"))
			    obj.phHWPairItem = (string)_Row["phhwpairitem"];
			if (!_Row.IsNull("phhwpairfinishes"))
			    obj.phHWPairFinishes = (string)_Row["phhwpairfinishes"];
			if (!_Row.IsNull("phhwpaircompl"))
			    obj.phHWPairCompl = (string)_Row["phhwpaircompl"];
			if (!_Row.IsNull("phmaterial"))
			    obj.phMaterial = (string)_Row["phmaterial"];
			if (!_Row.IsNull("phlabor"))
			    obj.phLabor = (string)_Row["phlabor"];
			if (!_Row.IsNull("phfirepin"))
			    obj.phFirePin = (bool)_Row["phfirepin"];
			if (!_Row.IsNull("assosiacid"))
			    obj.AssosiacId = (Guid)_Row["assosiacid"];
			return obj;
		}
		
		/// <summary>
		/// Creates a new <see cref="tblPairHardware"/> collection from DataRow.
		/// </summary>
		/// <param name="dTable">DataTable from which a <see cref="tblPairHardware"/> collection is to be created.</param>
		/// <returns>A new <see cref="tblPairHardware"/> collection.</returns>
        public static CysaTro.BLL.Collection.tblPairHardwareCollection BindObject(DataTable dTable)
		{   
			CysaTro.BLL.Collection.tblPairHardwareCollection objColl = new CysaTro.BLL.Collection.tblPairHardwareCollection();
			if (dTable == null)
                return objColl;
			foreach(DataRow _Row in dTable.Rows)
			{
				objColl.Add(BindObject(_Row));
			}
			return objColl;
		}
		
		/// <summary>
		/// Creates a new <see cref="tblPairHardware"/> object from SqlDataReader.
		/// </summary>
		/// <param name="_dr">SqlDataReader from which an <see cref="tblPairHardware"/> object is to be created.</param>
		/// <returns>A new <see cref="tblPairHardware"/> object.</returns>
        public static CysaTro.BLL.tblPairHardware BindObject(SqlDataReader _dr)
		{   
			CysaTro.BLL.tblPairHardware obj = new CysaTro.BLL.tblPairHardware();
           
			
			obj.PairHardwareId = (decimal)_dr["pairhardwareid"];
			if (!_dr.IsDBNull(_dr.GetOrdinal("facilityid")))
			    obj.FacilityId = (decimal)_dr["facilityid"];
			if (!_dr.IsDBNull(_dr.GetOrdinal("phhwpairitem")))
			    obj.phHWPairItem = (string)_dr["phhwpairitem"];
			if (!_dr.IsDBNull(_dr.GetOrdinal("phhwpairfinishes")))
			    obj.phHWPairFinishes = (string)_dr["phhwpairfinishes"];
			if (!_dr.IsDBNull(_dr.GetOrdinal("phhwpaircompl")))
			    obj.phHWPairCompl = (string)_dr["phhwpaircompl"];
			if (!_dr.IsDBNull(_dr.GetOrdinal("phmaterial")))
			    obj.phMaterial = (string)_dr["phmaterial"];
			if (!_dr.IsDBNull(_dr.GetOrdinal("phlabor")))
			    obj.phLabor = (string)_dr["phlabor"];
			if (!_dr.IsDBNull(_dr.GetOrdinal("phfirepin")))
			    obj.phFirePin = (bool)_dr["phfirepin"];
			if (!_dr.IsDBNull(_dr.GetOrdinal("assosiacid")))
			    obj.AssosiacId = (Guid)_dr["assosiacid"];
			return obj;
            
            
		}
		
		/// <summary>
		/// Creates a new <see cref="tblPairHardware"/> collection from SqlDataReader.
		/// </summary>
		/// <param name="_dr">SqlDataReader from which an <see cref="tblPairHardware"/> collection is to be created.</param>
		/// <returns>A new <see cref="tblPairHardware"/> collection.</returns>
        public static CysaTro.BLL.Collection.tblPairHardwareCollection BindCollection(SqlDataReader _dr)
		{   
			CysaTro.BLL.Collection.tblPairHardwareCollection objColl = new CysaTro.BLL.Collection.tblPairHardwareCollection();
			while(_dr.Read())
			{
				objColl.Add(BindObject(_dr));
			}
            _dr.Close();
			return objColl;
		}
		#endregion
		
		#region "GetByPk Methods"
		/// <summary>
		/// Returns a <see cref="tblPairHardware"/> object for the specified <see cref="PairHardwareId"/>.
		/// </summary>
		/// <param name="pPairHardwareId">The unique key for this object</param>
		/// <returns>A new <see cref="tblPairHardware"/> object.</returns>
		public static CysaTro.BLL.tblPairHardware GetByPk(long pPairHardwareId)																										
		{
            Hashtable htParam = new Hashtable();
			//Set the parameters
			htParam.Add("pairhardwareid",pPairHardwareId);
			DataTable dTable = tblPairHardwareProvider.GetRecord(htParam);
			CysaTro.BLL.Collection.tblPairHardwareCollection objColl =	BindObject(dTable);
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
		/// Returns a <see cref="tblPairHardware"/> object for the specified <see cref="AssosiacId"/>.
		/// </summary>
		/// <param name="pAssosiacId">The unique key for this object</param>
		/// <returns>A new <see cref="tblPairHardware"/> object.</returns>
		public static CysaTro.BLL.tblPairHardware GetByAssosiacId(string pAssosiacId)																										
		{
            Hashtable htParam = new Hashtable();
			//Set the parameters
			htParam.Add("assosiacid",pAssosiacId);
			DataTable dTable = tblPairHardwareProvider.GetRecord(htParam);
			CysaTro.BLL.Collection.tblPairHardwareCollection objColl =	BindObject(dTable);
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
		/// Returns a <see cref="tblPairHardware"/> collection for the specified <see cref="FacilityId"/>.
		/// </summary>
		/// <param name="pFacilityId">The facility key to filter by</param>
		/// <returns>A new <see cref="tblPairHardware"/> collection.</returns>
		public static CysaTro.BLL.Collection.tblPairHardwareCollection GetByFacilityId(string pFacilityId)																										
		{
            Hashtable htParam = new Hashtable();
			//Set the parameters
			htParam.Add("facilityid",pFacilityId);
			DataTable dTable = tblPairHardwareProvider.GetRecord(htParam);
			return BindObject(dTable);
		}
		#endregion
		
		#region "GetDataTable Methods"
		/// <summary>
		/// Returns a DataTable for the specified <see cref="PairHardwareId"/>.
		/// </summary>
		/// <param name="pPairHardwareId">The unique key for this object</param>
		/// <returns>A <see cref="DataTable" /> with columns from the corresponding table</returns>
		public static DataTable GetDataTableByPk(long pPairHardwareId)																										
		{
            Hashtable htParam = new Hashtable();
			//Set the parameters
			htParam.Add("pairhardwareid",pPairHardwareId);
			DataTable dTable = tblPairHardwareProvider.GetRecord(htParam);
			return dTable;
		}
		#endregion
		
		#region "Unique Contraint Methods"
		#region "UKPairHardwareId Methods"
		/// <summary>
		/// Gets an object from the datasource based on the Unique Key property 'PairHardwareId'.
		/// </summary>
		/// <param name="obj">Object whose 'PairHardwareId' value is used for filter.</param>
		/// <returns>A <see cref="tblPairHardware"/> for the Unique Key.</returns>
        public static CysaTro.BLL.tblPairHardware GetByUKPairHardwareId(CysaTro.BLL.tblPairHardware obj)
		{
            Hashtable htParam = new Hashtable();
			htParam.Add("pairhardwareid",obj.PairHardwareId);
			DataTable dTable = tblPairHardwareProvider.GetRecord(htParam);
			CysaTro.BLL.Collection.tblPairHardwareCollection objColl = BindObject(dTable);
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
		/// Gets a DataTable based on the Unique Key property PairHardwareId.
		/// </summary>
		/// <param name="obj">Object whose PairHardwareId value is used for filter.</param>
		/// <returns>A <see cref="DataTable"/> for the Unique Key.</returns>
        public static DataTable GetDataTableByUKPairHardwareId(CysaTro.BLL.tblPairHardware obj)
		{
            Hashtable htParam = new Hashtable();
			htParam.Add("pairhardwareid",obj.PairHardwareId);
			DataTable dTable = tblPairHardwareProvider.GetRecord(htParam);
			return dTable;
		}
		/// <summary>
		/// Gets an object from the datasource based on the Unique Key property 'PairHardwareId'.
		/// </summary>
		/// <param name="pPairHardwareId">'PairHardwareId' value for filter.</param>
		/// <returns>A <see cref="tblPairHardware"/> for the Unique Key.</returns>
		public static CysaTro.BLL.tblPairHardware GetByUKPairHardwareId(decimal pPairHardwareId)																										
		{
            Hashtable htParam = new Hashtable();
			htParam.Add("pairhardwareid",pPairHardwareId);
			DataTable dTable = tblPairHardwareProvider.GetRecord(htParam);
			CysaTro.BLL.Collection.tblPairHardwareCollection objColl = BindObject(dTable);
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
		/// Gets a DataTable based on the Unique Key property PairHardwareId.
		/// </summary>
		/// <param name="pPairHardwareId">PairHardwareId value for filter.</param>
		/// <returns>A <see cref="DataTable"/> for the Unique Key.</returns>
		public static DataTable GetDataTableByUKPairHardwareId(decimal pPairHardwareId)																										
		{
            Hashtable htParam = new Hashtable();
			htParam.Add("pairhardwareid",pPairHardwareId);
			DataTable dTable = tblPairHardwareProvider.GetRecord(htParam);
			return dTable;
		}
		#endregion
		
		#endregion

        #region "CRUD Methods"
		#region "Insert methods"
		/// <summary>
		/// Inserts a record into the datasource.
		/// <summary>
        /// <param name="obj">Object of <see cref="CysaTro.BLL.tblPairHardware"/></param>
        public static CysaTro.Common.Errors Insert(CysaTro.BLL.tblPairHardware obj)
 		{
            int intPairHardwareId = 0;
            CysaTro.Common.Errors errors = tblPairHardwareProvider.Insert(obj, "PairHardwareId", ref intPairHardwareId); 
            obj.PairHardwareId = (decimal)intPairHardwareId;
            return errors;
		}
		/// <summary>
		/// Inserts a record into the datasource.
		/// <summary>
		public static CysaTro.Common.Errors Insert(decimal pFacilityId,string pphHWPairItem,string pphHWPairFinishes,string pphHWPairCompl,string pphMaterial,string pphLabor,bool pphFirePin,System.Guid pAssosiacId)
 		{
           CysaTro.BLL.tblPairHardware obj = new CysaTro.BLL.tblPairHardware();
			obj.FacilityId=pFacilityId;
			obj.phHWPairItem=pphHWPairItem;
			obj.phHWPairFinishes=pphHWPairFinishes;
			obj.phHWPairCompl=pphHWPairCompl;
			obj.phMaterial=pphMaterial;
			obj.phLabor=pphLabor;
			obj.phFirePin=pphFirePin;
			obj.AssosiacId=pAssosiacId;
			return tblPairHardwareProvider.Insert(obj);
		}
		#endregion
		
		#region "Update Methods"
		/// <summary>
		/// Updates a record in the datasource.
		/// <summary>
        /// <param name="obj">Object of <see cref="CysaTro.BLL.tblPairHardware"/></param>
        /// <returns>Type Errors</returns>
        public static CysaTro.Common.Errors Update(CysaTro.BLL.tblPairHardware obj)
        {
            return tblPairHardwareProvider.Update(obj);
        }
		/// <summary>
		/// Updates a record in the datasource.
		/// <summary>
		/// <returns>Type Errors</returns>
		public static CysaTro.Common.Errors Update(decimal pPairHardwareId,decimal pFacilityId,string pphHWPairItem,string pphHWPairFinishes,string pphHWPairCompl,string pphMaterial,string pphLabor,bool pphFirePin,System.Guid pAssosiacId)
		{
			CysaTro.BLL.tblPairHardware obj = new CysaTro.BLL.tblPairHardware();
			obj.PairHardwareId=pPairHardwareId;
			obj.FacilityId=pFacilityId;
			obj.phHWPairItem=pphHWPairItem;
			obj.phHWPairFinishes=pphHWPairFinishes;
			obj.phHWPairCompl=pphHWPairCompl;
			obj.phMaterial=pphMaterial;
			obj.phLabor=pphLabor;
			obj.phFirePin=pphFirePin;
			obj.AssosiacId=pAssosiacId;
			return tblPairHardwareProvider.Update(obj);
		}
		#endregion
		
		#region "Delete Methods"
		/// <summary>
		/// Deletes the passed object from the datasource.
		/// <summary>
        /// <param name="obj">Object of <see cref="CysaTro.BLL.tblPairHardware"/></param>
		/// <returns>Type Errors</returns>
		public static CysaTro.Common.Errors Delete(CysaTro.BLL.tblPairHardware obj)
		{
            return tblPairHardwareProvider.Delete(obj);
        }
		#endregion
		#endregion

		#region "Get Custom Methods"
		/// <summary>
		/// Convenience Method Returns a collection of <see cref="tblPairHardware"/> objects.
		/// </summary>
		/// <example> 
		/// This sample shows how to call the <see cref="GetAll()"/> method.
		/// <code>
		///			CysaTro.BLL.Collection.tblPairHardwareCollection objCol=tblPairHardwareController.GetAll();
		///			if(objCol.Count>0){
		///				Response.Write("Total item count:"+objCol.Count);
		///			}
		///	    </code>
		/// </example>
		/// <returns>A collection of <see cref="tblPairHardware"/> objects.</returns>
		public static CysaTro.BLL.Collection.tblPairHardwareCollection GetAll()																										
		{
		    DataTable dTable= tblPairHardwareProvider.GetRecord(new Hashtable());
			return BindObject(dTable);
		}
		#endregion
	}
}
