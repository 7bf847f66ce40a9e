/*
 * Builds and runs parameterized INSERT, UPDATE, DELETE and SELECT statements against a SQL Server
 * Compact database from Hashtables of column-to-value pairs. Each static helper makes a fresh
 * DatabaseConnection and uses its single command. The insert, update and delete helpers open the
 * connection, fill in the text and parameters, execute, and close the connection in a finally
 * block. Column names come from the Hashtable keys, and values are bound as parameters named
 * @item0, @item1 and so on, numbered in enumeration order. Overloads that take a dataType
 * Hashtable look up each key in it and, when the key is there, force that parameter's DbType.
 */
using System;
using System.Collections;
using System.Linq;
using System.Data.SqlServerCe;
using System.Data;
using Common;

namespace CysaTro.Database
{
    /// <summary>
    /// Wraps one SqlCeConnection and one text command created for it. The static helpers build a
    /// new instance on every call, so no connection or command is shared between calls.
    /// </summary>
    public class DatabaseConnection
    {
        /// <summary>
        /// The command's Connection property is the only reference kept to the connection made in
        /// the constructor, so the helpers reach the connection through command.Connection.
        /// </summary>
        SqlCeCommand com = null;
        public DatabaseConnection()
        {
            String connectionString = StringsTable.GetConnectionString();
            // The connection is created but not opened here. Callers must open it, or let a data
            // adapter open it, before executing anything.
            SqlCeConnection myConnection = new SqlCeConnection(connectionString);
            com = myConnection.CreateCommand();
            // Text means CommandText is sent as raw SQL, which is how every helper below builds
            // its statements.
            com.CommandType = CommandType.Text;
        }

        public SqlCeCommand GetCommand()
        {
            return com;
        }

        #region "Insert"
        public static int ExecuteInsertQuery(string tableName, Hashtable param, string IdColumn, ref int Id)
        {
            SqlCeCommand command = null;
            try
            {
                DatabaseConnection db = new DatabaseConnection();
                String columns = "";
                String queryParams = "";
                int i = 0;
                command = db.GetCommand();
                command.Connection.Open();
                // The statement is built in three pieces: this prefix, then the column list and
                // placeholder list gathered in the loop, both appended after the loop ends.
                command.CommandText = "INSERT INTO " + tableName + "(";
                foreach (DictionaryEntry de in param)
                {
                    // A non-empty column list means this is not the first entry, so both lists get
                    // a comma together. This keeps columns and placeholders aligned position by
                    // position.
                    if (columns != "")
                    {
                        columns += ",";
                        queryParams += ",";
                    }
                    //add System.Data.SqlServerCe.SqlCeParameter paramter
                    SqlCeParameter parameter = command.CreateParameter();
                    // Names use the loop counter, so two entries give INSERT INTO T(A,B)
                    // values(@item0,@item1). Hashtable order is not fixed, but each column and its
                    // placeholder are added in the same pass, so every column still lines up with
                    // its own value.
                    parameter.ParameterName = "@item" + i.ToString();
                    parameter.Value = de.Value;

                    // A byte array gets an explicit Binary DbType. A null value is replaced with
                    // DBNull.Value, which is what an ADO.NET parameter needs in order to send SQL
                    // NULL.
                    if (de.Value is byte[] ) //for image type col
                    {
                        parameter.DbType = DbType.Binary;
                    }
                    else if (parameter.Value == null)
                    {
                        parameter.Value = DBNull.Value;
                    }
                    columns += de.Key.ToString();
                    queryParams += "@item" + i.ToString();
                    command.Parameters.Add(parameter);
                    i++;
                }
                command.CommandText = command.CommandText + columns + ")";
                command.CommandText = command.CommandText + " values(" + queryParams + ")";
                int r = command.ExecuteNonQuery();
                // Clearing the parameters lets the identity query run with no leftover @item
                // parameters still bound to the command.
                command.Parameters.Clear();
                command.CommandText = "SELECT @@IDENTITY";
                object newId = command.ExecuteScalar();
                // Id is left unchanged when the result is null or DBNull, for example when the
                // table has no identity column. Otherwise Convert.ToInt32 turns the returned
                // numeric value into an int.
                if (newId != null && newId != DBNull.Value) Id = Convert.ToInt32(newId);
                return r;

            }
            catch (Exception ex)
            {

                throw ex;
            }

            finally
            {
                // This runs whether the statement succeeded or threw, so the connection opened
                // above is closed on both paths.
                if (command.Connection.State != ConnectionState.Closed)
                {
                    command.Connection.Close();
                };
            }

        }
        /// <summary>
        /// Same insert as the overload above, without the identity lookup. Returns the number of
        /// rows the INSERT reports.
        /// </summary>
        public static int ExecuteInsertQuery(string tableName, Hashtable param)
        {
            SqlCeCommand command = null;
            try
            {
                DatabaseConnection db = new DatabaseConnection();
                String columns = "";
                String queryParams = "";
                int i = 0;
                command = db.GetCommand();
                command.Connection.Open();
                command.CommandText = "INSERT INTO " + tableName + "(";
                foreach (DictionaryEntry de in param)
                {
                    if (columns != "")
                    {
                        columns += ",";
                        queryParams += ",";
                    }
                    //add System.Data.SqlServerCe.SqlCeParameter paramter
                    SqlCeParameter parameter = command.CreateParameter();
                    parameter.ParameterName = "@item" + i.ToString();
                    parameter.Value = de.Value;

                    if (de.Value is byte[]) //for image type col
                    {
                        parameter.DbType = DbType.Binary;
                    }
                    else if (parameter.Value == null)
                    {
                        parameter.Value = DBNull.Value;
                    }
                    columns += de.Key.ToString();
                    queryParams += "@item" + i.ToString();
                    command.Parameters.Add(parameter);
                    i++;
                }
                command.CommandText = command.CommandText + columns + ")";
                command.CommandText = command.CommandText + " values(" + queryParams + ")";
                int r = command.ExecuteNonQuery();
                return r;

            }
            catch (Exception ex)
            {

                throw ex;
            }

            finally
            {
                if (command.Connection.State != ConnectionState.Closed)
                {
                    command.Connection.Close();
                };
            }

        }



        /// <summary>
        /// Insert where the caller supplies a DbType per column in dataType, keyed the same way as
        /// param. Values are bound exactly as given, with no byte[] or null handling, so the
        /// caller's value and type decide how each parameter is sent.
        /// </summary>
        public static int ExecuteInsertQuery(string tableName, Hashtable param, Hashtable dataType)
        {
            SqlCeCommand command = null;
            try
            {
                DatabaseConnection db = new DatabaseConnection();
                String columns = "";
                String queryParams = "";
                int i = 0;
                command = db.GetCommand();
                command.Connection.Open();
                command.CommandText = "INSERT INTO " + tableName + "(";
                foreach (DictionaryEntry de in param)
                {
                    if (columns != "")
                    {
                        columns += ",";
                        queryParams += ",";
                    }
                    //Add System.Data.SqlServerCe.SqlCeParameter paramter
                    SqlCeParameter parameter = command.CreateParameter();
                    parameter.ParameterName = "@item" + i.ToString();
                    parameter.Value = de.Value;
                    // Keys that are not in dataType leave the DbType to be inferred from the
                    // value.
                    if (dataType.Contains(de.Key))
                    {
                        // Each dataType value is unboxed to DbType here, so entries must be stored
                        // as values that unbox to DbType, such as DbType.DateTime.
                        parameter.DbType = (System.Data.DbType) dataType[de.Key];
                    }

                   
                    columns += de.Key.ToString();
                    queryParams += "@item" + i.ToString();
                    command.Parameters.Add(parameter);
                    i++;
                }
               

                command.CommandText = command.CommandText + columns + ")";
                command.CommandText = command.CommandText + " values(" + queryParams + ")";
               
                int r = command.ExecuteNonQuery();
                return r;

            }
            catch (Exception ex)
            {

                throw ex;
            }

            finally
            {
                if (command.Connection.State != ConnectionState.Closed)
                {
                    command.Connection.Close();
                };
            }

        }



        #endregion "Insert"


        #region "Update"
        /// <summary>
        /// Updates rows of tableName. param supplies the SET pairs, and conditionPatam supplies
        /// equality tests joined with AND. Returns the affected row count from ExecuteNonQuery.
        /// </summary>
        public static int ExecuteUpdateQuery(string tableName, Hashtable param, Hashtable conditionPatam)
        {
            SqlCeCommand command = null;
            try
            {
                DatabaseConnection db = new DatabaseConnection();
                String columns = "";
                String queryParams = "";
                // One counter numbers both loops, so the WHERE parameters continue after the SET
                // ones. With SET {Name, Age} and condition {Id}, the text becomes UPDATE T SET
                // Name=@item0,Age=@item1 WHERE Id=@item2, though Name and Age may swap places
                // because of Hashtable order.
                int i = 0;
                command = db.GetCommand();
                command.Connection.Open();
                command.CommandText = "UPDATE " + tableName + " SET ";
                foreach (DictionaryEntry de in param)
                {
                    if (columns != "")
                    {
                        columns += ",";
                    }
                    
                    //add System.Data.SqlServerCe.SqlCeParameter paramter
                    SqlCeParameter parameter = command.CreateParameter();
                    parameter.ParameterName = "@item" + i.ToString();
                   
                    // A null value maps to DBNull.Value, so the column is set to SQL NULL.
                    if (de.Value == null)
                    {
                        parameter.Value = DBNull.Value;
                    }
                    else
                    {
                        parameter.Value = de.Value;
                    }
                    
                    columns += de.Key.ToString() + "=@item" + i.ToString();
                    command.Parameters.Add(parameter);
                    i++;
                }
                foreach (DictionaryEntry de in conditionPatam)
                {
                    if (queryParams != "")
                    {
                        queryParams += " AND ";
                    }

                    //add System.Data.SqlServerCe.SqlCeParameter paramter
                    SqlCeParameter parameter = command.CreateParameter();
                    parameter.ParameterName = "@item" + i.ToString();

                    // A null condition value is bound as DBNull.Value, which produces Key=NULL in
                    // the WHERE clause. Under standard SQL comparison that test matches no rows.
                    if (de.Value == null)
                    {
                        parameter.Value = DBNull.Value;
                    }
                    else
                    {
                        parameter.Value = de.Value;
                    }

                    queryParams +=  de.Key.ToString() + "=@item" + i.ToString();
                    command.Parameters.Add(parameter);
                    i++;
                }

                if (columns != "")  command.CommandText +=columns;
                // With an empty condition table no WHERE is appended, so the UPDATE applies to
                // every row of the table.
                if (queryParams != "") command.CommandText += " WHERE " + queryParams;
                int id = command.ExecuteNonQuery();
                return id;

            }
            catch (Exception ex)
            {

                throw ex;
            }

            finally
            {
                if (command.Connection.State != ConnectionState.Closed)
                {
                    command.Connection.Close();
                };
            }

        }


        /// <summary>
        /// Update variant that applies caller-chosen DbTypes. One dataType table is consulted for
        /// both loops, so a key found in it sets the DbType of both SET and WHERE parameters.
        /// Values are bound as given, with no null-to-DBNull conversion.
        /// </summary>
        public static int ExecuteUpdateQuery(string tableName, Hashtable param, Hashtable conditionPatam, Hashtable dataType)
        {
            SqlCeCommand command = null;
            try
            {
                DatabaseConnection db = new DatabaseConnection();
                String columns = "";
                String queryParams = "";
                int i = 0;
                command = db.GetCommand();
                command.Connection.Open();
                command.CommandText = "UPDATE " + tableName + " SET ";
                foreach (DictionaryEntry de in param)
                {
                    if (columns != "")
                    {
                        columns += ",";
                    }

                    //add System.Data.SqlServerCe.SqlCeParameter paramter
                    SqlCeParameter parameter = command.CreateParameter();
                    parameter.ParameterName = "@item" + i.ToString();

                    // Both branches add the same clause and advance the counter. They differ only
                    // in whether a DbType is set first.
                    if (dataType.Contains(de.Key))
                    {
                        parameter.DbType = (System.Data.DbType)dataType[de.Key];
                        parameter.Value = de.Value;
                        columns += de.Key.ToString() + "=@item" + i.ToString();
                        command.Parameters.Add(parameter);
                        i++;
                    }
                    else
                    {
                        parameter.Value = de.Value;
                        columns += de.Key.ToString() + "=@item" + i.ToString();
                        command.Parameters.Add(parameter);
                        i++;

                    }

                }

                // Numbering continues from the SET loop's counter, which keeps every parameter
                // name in the command distinct.
                foreach (DictionaryEntry de in conditionPatam)
                {
                    if (queryParams != "")
                    {
                        queryParams += " AND ";
                    }

                    // add System.Data.SqlServerCe.SqlCeParameter paramter
                    SqlCeParameter parameter = command.CreateParameter();
                    parameter.ParameterName = "@item" + i.ToString();

                    if (dataType.Contains(de.Key))
                    {
                        parameter.DbType = (System.Data.DbType)dataType[de.Key];
                    }
                    parameter.Value = de.Value;

                 
                    queryParams += de.Key.ToString() + "=@item" + i.ToString();
                    command.Parameters.Add(parameter);
                    i++;
                }

                if (columns != "") command.CommandText += columns;
                // No conditions means no WHERE clause, so every row is updated.
                if (queryParams != "") command.CommandText += " WHERE " + queryParams;
                int id = command.ExecuteNonQuery();
                return id;

            }
            catch (Exception ex)
            {

                throw ex;
            }

            finally
            {
                if (command.Connection.State != ConnectionState.Closed)
                {
                    command.Connection.Close();
                };
            }


        }
        #endregion "Update"


        #region "Delete"

        /// <summary>
        /// Deletes the rows of tableName that match every key=value pair in conditionParam, joined
        /// with AND. An empty table leaves the DELETE without a WHERE clause, which removes all
        /// rows. Returns the affected row count.
        /// </summary>
        public static int ExecuteDeleteQuery(string tableName, Hashtable conditionParam)
        {
            SqlCeCommand command = null;
            try
            {
                DatabaseConnection db = new DatabaseConnection();
                String columns = "";
                int i = 0;
                command = db.GetCommand();
                command.Connection.Open();
                command.CommandText = "DELETE FROM " + tableName;
                foreach (DictionaryEntry de in conditionParam)
                {
                    if (columns != "")
                    {
                        columns += " AND ";
                    }

                    //add System.Data.SqlServerCe.SqlCeParameter paramter
                    SqlCeParameter parameter = command.CreateParameter();
                    parameter.ParameterName = "@item" + i.ToString();
                    parameter.Value = de.Value;
                    // A null value becomes DBNull.Value before it is bound.
                    if (parameter.Value == null)
                    {
                        parameter.Value = DBNull.Value;
                    }
                    // With {Id:5, Type:2} the text becomes DELETE FROM T WHERE Id=@item0 AND
                    // Type=@item1, with key order following the Hashtable.
                    columns += de.Key.ToString() + "=@item" + i.ToString();
                    command.Parameters.Add(parameter);
                    i++;
                }
                if (columns != "") command.CommandText += " WHERE " + columns;
                int id = command.ExecuteNonQuery();
                return id;

            }
            catch (Exception ex)
            {

                throw ex;
            }

            finally
            {
                if (command.Connection.State != ConnectionState.Closed)
                {
                    command.Connection.Close();
                };
            }

        }

        /// <summary>
        /// Delete variant that applies DbTypes from dataType to the keys it contains. Other
        /// parameters infer their type, and all values are bound unchanged, nulls included.
        /// </summary>
        public static int ExecuteDeleteQuery(string tableName, Hashtable conditionParam, Hashtable dataType)
        {
            SqlCeCommand command = null;
            try
            {
                DatabaseConnection db = new DatabaseConnection();
                String columns = "";
                String queryParams = "";
                int i = 0;
                command = db.GetCommand();
                command.Connection.Open();
                command.CommandText = "DELETE FROM " + tableName;
                foreach (DictionaryEntry de in conditionParam)
                {
                    if (columns != "")
                    {
                        columns += " AND ";
                        queryParams += ",";
                    }
                    //add System.Data.SqlServerCe.SqlCeParameter paramter
                    SqlCeParameter parameter = command.CreateParameter();
                    parameter.ParameterName = "@item" + i.ToString();
                    parameter.Value = de.Value;
                    if (dataType.Contains(de.Key))
                    {
                        parameter.DbType = (System.Data.DbType)dataType[de.Key];
                    }
                  
                    columns += de.Key.ToString() + "=@item" + i.ToString();
                    queryParams += "@item" + i.ToString();
                    command.Parameters.Add(parameter);
                    i++;
                }
                if (columns != "") command.CommandText += " WHERE " + columns;
                int id = command.ExecuteNonQuery();
                return id;

            }
            catch (Exception ex)
            {

                throw ex;
            }

            finally
            {
                if (command.Connection.State != ConnectionState.Closed)
                {
                    command.Connection.Close();
                };
            }


        }



        /// <summary>
        /// Runs the SQL text exactly as given, with no parameters, and returns the affected row
        /// count. The connection is opened just before the single call and closed right after it.
        /// </summary>
        public static int ExecuteNonQuery(String SQL)
        {
            DatabaseConnection db = new DatabaseConnection();
            SqlCeCommand command = db.GetCommand();
            command.Connection.Open();
            command.CommandText = SQL;
            int id = command.ExecuteNonQuery();
            command.Connection.Close();
            return id;
        }

        #endregion "Delete"

        #region "Fetch"
        /// <summary>
        /// Runs a query through a SqlCeDataAdapter. Fill opens the connection itself when it is
        /// closed and closes it again afterwards, so no explicit Open is needed. Returns the first
        /// result table.
        /// </summary>
        public static DataTable ExecuteQuery(String SQL)
        {
            DatabaseConnection db = new DatabaseConnection();
            SqlCeCommand command = db.GetCommand();
            DataSet ds = new DataSet();
            SqlCeDataAdapter da = new SqlCeDataAdapter();
            command.CommandText = SQL;
            da.SelectCommand = command;
            da.Fill(ds);
            // A statement that returns no result set leaves the DataSet with no tables, so null is
            // returned instead of a table.
            if (ds.Tables.Count > 0)
            {
                return ds.Tables[0];
            }
            else
            {
                return null;
            }


        }

        public static System.Data.DataTable ExecuteQuery(String tableName, Hashtable ParameterValues)
        {
            DatabaseConnection db = new DatabaseConnection();
            string conditions = "";
            int i = 0;

            SqlCeCommand command = db.GetCommand();
            DataSet ds = new DataSet();
            SqlCeDataAdapter da = new SqlCeDataAdapter();
            command.CommandText = "select * from " + tableName;
            foreach (DictionaryEntry de in ParameterValues)
            {
                if (conditions != "")
                {

                    conditions = conditions + " and ";

                }
                //add System.Data.SqlServerCe.SqlCeParameter paramter
                SqlCeParameter parameter = command.CreateParameter();
                parameter.ParameterName = "@item" + i.ToString();
                parameter.Value = de.Value ;

                // {Code:'A', Active:true} gives select * from T WHERE Code=@item0 and
                // Active=@item1, with the order set by the Hashtable.
                conditions = conditions + de.Key.ToString() + "=@item" + i.ToString();
                command.Parameters.Add(parameter);
                i++;
            }

            if (conditions != "")
                command.CommandText = command.CommandText + " WHERE " + conditions;
            // Setting the command as SelectCommand lets Fill run it with the parameters bound
            // above.
            da.SelectCommand = command;
            da.Fill(ds);
            if (ds.Tables.Count > 0)
            {
                return ds.Tables[0];
            }
            else
            {
                return null;
            }
        }

        /// <summary>
        /// Same filtered select as above, with DbTypes forced for the keys present in dataType.
        /// Returns the first filled table, or null when none was produced.
        /// </summary>
        public static System.Data.DataTable ExecuteQuery(String tableName, Hashtable ParameterValues, Hashtable dataType)
        {
            DatabaseConnection db = new DatabaseConnection();
            string conditions = "";
            int i = 0;

            SqlCeCommand command = db.GetCommand();
            DataSet ds = new DataSet();
            SqlCeDataAdapter da = new SqlCeDataAdapter();
            command.CommandText = "select * from " + tableName;
            foreach (DictionaryEntry de in ParameterValues)
            {
                if (conditions != "")
                {

                    conditions = conditions + " and ";

                }
                //add System.Data.SqlServerCe.SqlCeParameter paramter
                SqlCeParameter parameter = command.CreateParameter();
                parameter.ParameterName = "@item" + i.ToString();
                // When the key is not in dataType, the parameter's type is inferred from the value
                // assigned below.
                if (dataType.Contains(de.Key))
                {
                    parameter.DbType = (System.Data.DbType)dataType[de.Key];
                }
                parameter.Value = de.Value;


                conditions = conditions + de.Key.ToString() + "=@item" + i.ToString();
                command.Parameters.Add(parameter);
                i++;
            }

            if (conditions != "")
                command.CommandText = command.CommandText + " WHERE " + conditions;
            da.SelectCommand = command;
            da.Fill(ds);
            if (ds.Tables.Count > 0)
            {
                return ds.Tables[0];
            }
            else
            {
                return null;
            }
        }





        #endregion "Fetch"

    }
}
