using System;
using System.Data;
using System.Data.SqlClient;
using System.Collections;
using CysaTro.Common;
using CysaTro.BLL;
using CysaTro.DALSync;
using CysaTro.DALSync.Fields;
using CysaTro.BLL.Collection;
using CysaTro.Database;

namespace CysaTro.Controller
{
	/// <summary>
	/// Controller class for tblExcessiveCost
	/// </summary>
	public  static class tblExcessiveCostController
	{        

        
		
		#region BindObject
			
		
		/// <summary>
		/// Binds a data Row to object
		/// </summary>
		/// <param name="_Row">DataRow</param>
		/// <returns>CysaTro.BLL.tblExcessiveCost</returns>
		public static CysaTro.BLL.tblExcessiveCost BindObject(DataRow _Row)
		{
			// excessivecostid is cast without a null check. The row must hold a non-null Int32
			// there, or an InvalidCastException is thrown.
			CysaTro.BLL.tblExcessiveCost tblExcessiveCostObject = new CysaTro.BLL.tblExcessiveCost();
			tblExcessiveCostObject.ExcessiveCostID = (int)_Row["excessivecostid"];
			// IsNull is true for DBNull, so isNotNull holds true when the column is empty. Each
			// assignment runs only for a present value, and a null column leaves the property at
			// its default.
			bool isNotNull = _Row.IsNull("description");
			if(isNotNull == false)
			{
				tblExcessiveCostObject.Description = (string)_Row["description"];
			}
			isNotNull = _Row.IsNull("materialcost");
			if(isNotNull == false)
			{
				// Unboxing needs the stored value to be exactly decimal; a double or an int in
				// this column would throw here.
				tblExcessiveCostObject.MaterialCost = (decimal)_Row["materialcost"];
			}
			isNotNull = _Row.IsNull("laborcost");
			if(isNotNull == false)
			{
				tblExcessiveCostObject.LaborCost = (decimal)_Row["laborcost"];
			}
			isNotNull = _Row.IsNull("assosiacid");
			if(isNotNull == false)
			{
				// The column must hold a Guid, because a string value fails this cast.
				tblExcessiveCostObject.AssosiacId = (Guid)_Row["assosiacid"];
			}
			return tblExcessiveCostObject;
		}
		
		/// <summary>
		/// Binds a data table to collection
		/// </summary>
		/// <param name="dTable">DataTable</param>
		/// <returns>CysaTro.BLL.Collection.tblExcessiveCostCollection</returns>
		public static tblExcessiveCostCollection BindObject(DataTable dTable)
		{
			tblExcessiveCostCollection tblExcessiveCostCollectionData = new tblExcessiveCostCollection();
			// A null table yields an empty collection instead of an exception.
			if(dTable == null)
				return tblExcessiveCostCollectionData;
			foreach(DataRow row in dTable.Rows)
			{
				tblExcessiveCostCollectionData.Add(BindObject(row));
			}
			return tblExcessiveCostCollectionData;
		}
		
		/// <summary>
		/// Binds SqlDataReader to object
		/// </summary>
		/// <param name="_dr">SqlDataReader</param>
		/// <returns>CysaTro.BLL.tblExcessiveCost</returns>
		public static CysaTro.BLL.tblExcessiveCost BindObject(SqlDataReader _dr)
		{
			CysaTro.BLL.tblExcessiveCost tblExcessiveCostObject = new CysaTro.BLL.tblExcessiveCost();
			tblExcessiveCostObject.ExcessiveCostID = (int)_dr["excessivecostid"];
			// Same rules as the DataRow overload. GetOrdinal throws IndexOutOfRangeException when
			// a column is absent from the result.
			bool isNotNull = _dr.IsDBNull(_dr.GetOrdinal("description"));
			if(isNotNull == false)
			{
				tblExcessiveCostObject.Description = (string)_dr["description"];
			}
			isNotNull = _dr.IsDBNull(_dr.GetOrdinal("materialcost"));
			if(isNotNull == false)
			{
				tblExcessiveCostObject.MaterialCost = (decimal)_dr["materialcost"];
			}
			isNotNull = _dr.IsDBNull(_dr.GetOrdinal("laborcost"));
			if(isNotNull == false)
			{
				tblExcessiveCostObject.LaborCost = (decimal)_dr["laborcost"];
			}
			isNotNull = _dr.IsDBNull(_dr.GetOrdinal("assosiacid"));
			if(isNotNull == false)
			{
				tblExcessiveCostObject.AssosiacId = (Guid)_dr["assosiacid"];
			}
			return tblExcessiveCostObject;
		}
		
		/// <summary>
		/// Binds SqlDataReader to collection
		/// </summary>
		/// <param name="_dr">SqlDataReader</param>
		/// <returns>CysaTro.BLL.Collection.tblExcessiveCostCollection</returns>
		public static tblExcessiveCostCollection BindCollection(SqlDataReader _dr)
		{
			tblExcessiveCostCollection tblExcessiveCostCollectionData = new tblExcessiveCostCollection();
			// Reads to the end and then closes the reader, so the caller cannot reuse it
			// afterwards.
			while (_dr.Read())
			{
				tblExcessiveCostCollectionData.Add(BindObject(_dr));
			}
			_dr.Close();
			return tblExcessiveCostCollectionData;
		}
		
		#endregion
		#region GetByPk
		/// <summary>
		/// To Get tblExcessiveCost from tblExcessiveCost by PK
		/// </summary>
		/// <param name="pExcessiveCostID">ExcessiveCostID</param>
		/// <returns>CysaTro.BLL.tblExcessiveCost</returns>		
		public static CysaTro.BLL.tblExcessiveCost GetByPk( 			
			long pExcessiveCostID			)
		{
			// The id is stored as a long here, while the other lookups pass an int. All of them
			// filter the same column.
			Hashtable param = new Hashtable ();
			param.Add("excessivecostid", pExcessiveCostID);
			DataTable table = tblExcessiveCostProvider.GetRecord(param);
			tblExcessiveCostCollection tblExcessiveCostTblckCollectionData= BindObject(table);
			// Only the first row is returned, and null means no row came back.
			if(tblExcessiveCostTblckCollectionData.Count >0 )
			{
			return tblExcessiveCostTblckCollectionData[0];
			}
			else
			{
			return null;
			}

		}
           #endregion

        /// <summary>
        /// Returns null before any query runs when the text is not a Guid, and also when nothing
        /// matches. When several rows match, only the first is returned.
        /// </summary>
        public static tblExcessiveCost GetByAssosiacId(string pAssosiacId)
        {
            string dSql = "";
            Guid assosiacGuid;
            if (!Guid.TryParse(pAssosiacId, out assosiacGuid))
            {
                return null;
            }
            // The parsed Guid, not pAssosiacId, goes into the SQL, so the literal is always the
            // 36-character hyphenated form. For example, braces in the input are dropped.
            dSql = "SELECT * " +
                 " FROM   tblExcessiveCost WHERE AssosiacId='" + assosiacGuid.ToString() + "'";

            // This ExecuteQuery overload is called outside any try, so its exceptions reach the
            // caller.
            DataTable dtTable = DatabaseConnection.ExecuteQuery(dSql);
            tblExcessiveCostCollection tblExcessiveCostTblckCollectionData = BindObject(dtTable);
            if (tblExcessiveCostTblckCollectionData.Count > 0)
            {
                return tblExcessiveCostTblckCollectionData[0];
            }
            else
            {

                return null;

            }

        }

		#region GetDataTableByPk
		/// <summary>
		/// To Get tblExcessiveCost from tblExcessiveCost by PK
		/// </summary>
		/// <param name="pExcessiveCostID">ExcessiveCostID</param>
		/// <returns>DataTable</returns>
		public static DataTable GetDataTableByPk( 
			long pExcessiveCostID			)
		{
			Hashtable param = new Hashtable ();
			param.Add("excessivecostid", pExcessiveCostID);
			DataTable table = tblExcessiveCostProvider.GetRecord(param);
			return table;
		}
		#endregion

		#region GetByUKExcessiveCostID
		/// <summary>
		/// To Get tblExcessiveCost  by UKExcessiveCostID
		/// </summary>
		/// <param name="obj">Item of type tblExcessiveCost</param>
		/// <returns>CysaTro.BLL.tblExcessiveCost</returns>		
		public static CysaTro.BLL.tblExcessiveCost GetByUKExcessiveCostID( 	
			CysaTro.BLL.tblExcessiveCost obj		)
		{
			// obj must not be null, and only its ExcessiveCostID is read.
			Hashtable param = new Hashtable ();
			param.Add("excessivecostid", obj.ExcessiveCostID);
			DataTable table = tblExcessiveCostProvider.GetRecord(param);
			tblExcessiveCostCollection tblExcessiveCostTblckCollectionData= BindObject(table);
			if(tblExcessiveCostTblckCollectionData.Count >0 )
			{
			return tblExcessiveCostTblckCollectionData[0];
			}
			else
			{
			return null;
			}
		}
		#endregion
		#region GetDataTableByUKExcessiveCostID
		/// <summary>
		/// To Get tblExcessiveCost  by UKExcessiveCostID
		/// </summary>
		/// <param name="obj">Item of type tblExcessiveCost</param>
		/// <returns>DataTable</returns>
		public static DataTable GetDataTableByUKExcessiveCostID( 
			CysaTro.BLL.tblExcessiveCost obj		)
		{
			Hashtable param = new Hashtable ();
			param.Add("excessivecostid", obj.ExcessiveCostID);
			DataTable table = tblExcessiveCostProvider.GetRecord(param);
			return table;
		}
		#endregion

		#region GetByUKExcessiveCostID
		/// <summary>
		/// To Get tblExcessiveCost  by UKExcessiveCostID
		/// </summary>
		/// <param name="pExcessiveCostID">ExcessiveCostID</param>
		/// <returns>CysaTro.BLL.tblExcessiveCost</returns>		
		public static CysaTro.BLL.tblExcessiveCost GetByUKExcessiveCostID( 	
			int pExcessiveCostID		)
		{
			Hashtable param = new Hashtable ();
			param.Add("excessivecostid", pExcessiveCostID);
			DataTable table = tblExcessiveCostProvider.GetRecord(param);
			tblExcessiveCostCollection tblExcessiveCostTblckCollectionData= BindObject(table);
			if(tblExcessiveCostTblckCollectionData.Count >0 )
			{
			return tblExcessiveCostTblckCollectionData[0];
			}
			else
			{
			return null;
			}
		}
		#endregion
		#region GetDataTableByUKExcessiveCostID
		/// <summary>
		/// To Get tblExcessiveCost  by UKExcessiveCostID
		/// </summary>
		/// <param name="pExcessiveCostID">ExcessiveCostID</param>
		/// <returns>DataTable</returns>
		public static DataTable GetDataTableByUKExcessiveCostID( 
			int pExcessiveCostID		)
		{
			Hashtable param = new Hashtable ();
			param.Add("excessivecostid", pExcessiveCostID);
			DataTable table = tblExcessiveCostProvider.GetRecord(param);
			return table;
		}
       #endregion

        #region Insert
		/// <summary>
		/// Insert a row in the tblExcessiveCost table.
		/// </summary>
		/// <param name="obj">Item of type CysaTro.BLL.tblExcessiveCost</param>
		/// <returns>CysaTro.Common.Errors</returns>
		public static CysaTro.Common.Errors Insert(	
			CysaTro.BLL.tblExcessiveCost obj			)
		{
			// Starts at 0, and the provider fills it through the ref parameter.
			int pExcessiveCostID =0;
			//Insert a row and get its identity through the ref param
			CysaTro.Common.Errors error = tblExcessiveCostProvider.Insert (obj, "ExcessiveCostID", ref pExcessiveCostID);
			// Assigned even when error.Success is false, so check the error before trusting
			// obj.ExcessiveCostID.
			obj.ExcessiveCostID = pExcessiveCostID;
			return error;
		}
		/// <summary>
		/// Inserts a row in the tblExcessiveCost table.
		/// </summary>
		/// <param name="pDescription">description  value of type string</param>
		/// <param name="pMaterialCost">materialCost  value of type decimal</param>
		/// <param name="pLaborCost">laborCost  value of type decimal</param>
		/// <param name="pAssosiacId">AssosiacId  of type Guid</param>
		/// <returns>CysaTro.Common.Errors</returns>
		public static CysaTro.Common.Errors Insert(	
			string pDescription						
			,			decimal pMaterialCost						
			,			decimal pLaborCost						
			,			Guid pAssosiacId				
			)
		{
		// Uses the provider insert without an id column, so the new ExcessiveCostID is not read
		// back and obj is not returned. Use the object overload when the id is needed.
		CysaTro.BLL.tblExcessiveCost obj=new CysaTro.BLL.tblExcessiveCost();
				    obj.Description = pDescription;
				   obj.MaterialCost = pMaterialCost;
				   obj.LaborCost = pLaborCost;
				   obj.AssosiacId = pAssosiacId;
				   		
			return tblExcessiveCostProvider.Insert(obj);
		}
		#endregion
		
		#region Update
		/// <summary>
		/// Update a row in the tblExcessiveCost.
		/// </summary>
		/// <param name="obj">Item of type tblExcessiveCost</param>
		/// <returns>CysaTro.Common.Errors</returns>
		public static CysaTro.Common.Errors Update(	
			tblExcessiveCost obj			)
		{
			return tblExcessiveCostProvider.Update(obj);
		}
	
		/// <summary>
		/// Updates a row in the tblExcessiveCost table.
		/// </summary>
		/// <param name="pExcessiveCostID">excessiveCostID  value of type int</param>
		/// <param name="pDescription">description  value of type string</param>
		/// <param name="pMaterialCost">materialCost  value of type decimal</param>
		/// <param name="pLaborCost">laborCost  value of type decimal</param>
		/// <param name="pAssosiacId">AssosiacId  of type Guid</param>
		/// <returns>CysaTro.Common.Errors</returns>
		public static CysaTro.Common.Errors Update(	
							int pExcessiveCostID						
            ,			string pDescription						
			,			decimal pMaterialCost						
			,			decimal pLaborCost						
			,			Guid pAssosiacId				
			)
		{
		CysaTro.BLL.tblExcessiveCost obj=new CysaTro.BLL.tblExcessiveCost();
				obj.ExcessiveCostID = pExcessiveCostID;
			            obj.Description = pDescription;
				   obj.MaterialCost = pMaterialCost;
				   obj.LaborCost = pLaborCost;
				   obj.AssosiacId = pAssosiacId;
				   		
			return tblExcessiveCostProvider.Update(obj);
		}
		#endregion
		
		#region Delete
		/// <summary>
		/// DeletetblExcessiveCost from the table tblExcessiveCost
		/// </summary>
		/// <param name="obj"> of type tblExcessiveCost</param>
		/// <returns> CysaTro.Common.Errors </returns>	
		public static CysaTro.Common.Errors Delete( 
			tblExcessiveCost obj)
		{
			return tblExcessiveCostProvider.Delete(obj );
		}
		#endregion

        #region GetAll
		/// <summary>
		/// Get all records from the table tblExcessiveCost.
		/// </summary>
		/// <returns>CysaTro.BLL.Collection.tblExcessiveCostCollection</returns>		
        public static CysaTro.BLL.Collection.tblExcessiveCostCollection GetAll()
        {
            DataTable _dt;
            // BindObject turns a null table into an empty collection.
            _dt = tblExcessiveCostProvider.GetRecord(new Hashtable());
            return BindObject(_dt);
        }
		#endregion

	}
}
