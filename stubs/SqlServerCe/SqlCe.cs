// Stands in for SQL Server Compact's ADO.NET classes (System.Data.SqlServerCe): only the members CysaTro calls,
// each handing on to SQLite through Mono.Data.Sqlite.
using Mono.Data.Sqlite;

namespace System.Data.SqlServerCe
{
    public class SqlCeConnection
    {
        internal SqliteConnection c;
        // "Data Source=<file>": Guids go in as text, so they also match the controllers' AssosiacId='<guid>' literals.
        public SqlCeConnection(string connectionString) { c = new SqliteConnection(connectionString + ";BinaryGUID=False"); }
        public ConnectionState State { get { return c.State; } }
        public void Open() { c.Open(); }
        public void Close() { c.Close(); }
        public SqlCeCommand CreateCommand() { return new SqlCeCommand(this); }
    }

    public class SqlCeCommand
    {
        internal SqliteCommand c;
        internal SqlCeCommand(SqlCeConnection connection) { Connection = connection; c = connection.c.CreateCommand(); Parameters = new SqlCeParameterCollection(c); }
        public SqlCeConnection Connection { get; private set; }
        public SqlCeParameterCollection Parameters { get; private set; }
        // SQL Server Compact's @@IDENTITY (the key of the connection's last insert) is SQLite's last_insert_rowid().
        public string CommandText { get { return c.CommandText; } set { c.CommandText = value.Replace("@@IDENTITY", "last_insert_rowid()"); } }
        public CommandType CommandType { get { return c.CommandType; } set { c.CommandType = value; } }
        public SqlCeParameter CreateParameter() { return new SqlCeParameter(); }
        public int ExecuteNonQuery() { return c.ExecuteNonQuery(); }
        public object ExecuteScalar() { return c.ExecuteScalar(); }
    }

    public class SqlCeParameterCollection
    {
        SqliteCommand c;
        internal SqlCeParameterCollection(SqliteCommand command) { c = command; }
        public SqlCeParameter Add(SqlCeParameter value) { c.Parameters.Add(value.p); return value; }
        public void Clear() { c.Parameters.Clear(); }
    }

    public class SqlCeParameter
    {
        internal SqliteParameter p = new SqliteParameter();
        public string ParameterName { get { return p.ParameterName; } set { p.ParameterName = value; } }
        public object Value { get { return p.Value; } set { p.Value = value; } }
        public DbType DbType { get { return p.DbType; } set { p.DbType = value; } }
    }

    public class SqlCeDataAdapter
    {
        public SqlCeCommand SelectCommand { get; set; }
        public int Fill(DataSet dataSet) { return new SqliteDataAdapter(SelectCommand.c).Fill(dataSet); }
    }

    // CysaTro only takes it as a parameter (the controllers' BindObject/BindCollection); it reads a SQLite reader.
    public class SqlCeDataReader
    {
        SqliteDataReader r;
        internal SqlCeDataReader(SqliteDataReader reader) { r = reader; }
        public object this[string name] { get { return r[name]; } }
        public bool Read() { return r.Read(); }
        public void Close() { r.Close(); }
        public int GetOrdinal(string name) { return r.GetOrdinal(name); }
        public bool IsDBNull(int i) { return r.IsDBNull(i); }
    }
}
