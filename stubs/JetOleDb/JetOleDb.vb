' Stands in for the Jet 4.0 OleDb provider (System.Data.OleDb): only the members SurveyApp calls. The .mdb is a
' SQLite file reached through Mono.Data.Sqlite, and the Jet SQL the program sends is turned into SQLite SQL.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb
    Public Class OleDbConnection
        Friend ReadOnly Db As SqliteConnection
        ' "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=<file>"; as with Jet, a missing file is an error.
        Public Sub New(ByVal connectionString As String)
            Db = New SqliteConnection("Data Source=" & connectionString.Substring(connectionString.IndexOf("Data Source=") + 12) & ";FailIfMissing=True")
        End Sub
        Public ReadOnly Property State() As ConnectionState
            Get
                Return Db.State
            End Get
        End Property
        Public Sub Open()
            Db.Open()
        End Sub
        Public Sub Close()
            Db.Close()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)
        ' Jet binds ? placeholders by position and ignores the names.
        Public Sub AddWithValue(ByVal name As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable
        Private ReadOnly Sql As String, Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection
        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            Me.Sql = sql
            Me.Connection = connection
        End Sub
        Public Function ExecuteNonQuery() As Integer
            Using c = Sqlite()
                Return c.ExecuteNonQuery()
            End Using
        End Function
        ' Rows are read at once, so no statement keeps the file locked against the other connections.
        Public Function ExecuteReader() As OleDbDataReader
            Dim t As New DataTable
            Fill(t)
            Return New OleDbDataReader(t)
        End Function
        Friend Function Fill(ByVal data As Object) As Integer
            Using c = Sqlite(), a As New SqliteDataAdapter(c)
                Return a.Fill(data)
            End Using
        End Function
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
        Private Function Sqlite() As SqliteCommand
            Dim c As New SqliteCommand(ToSqlite(Sql), Connection.Db)
            For i = 0 To Parameters.Values.Count - 1
                c.Parameters.AddWithValue("@p" & i, Parameters.Values(i))
            Next
            Return c
        End Function

        ' Jet SQL to SQLite SQL, for the constructs the program uses. Literals are set aside first; dates among them
        ' (#date# and quoted date-times, both written in the current culture) become 'yyyy-MM-dd HH:mm:ss'.
        Private Shared Function ToSqlite(ByVal s As String) As String
            Dim lits As New List(Of String), n = 0
            Const O = "(\w+\s*\([^()]*\)|[\w.\[\]]+)"
            s = Regex.Replace(s, "'(?:[^']|'')*'|#[^#']*#", Function(m)
                                                             Dim v = m.Value, d As Date
                                                             If (v(0) = "#"c OrElse Regex.IsMatch(v, "^'\d+[-/.]\d+[-/.]\d+ \d+:\d")) AndAlso
                                                                Date.TryParse(v.Trim("'"c, "#"c), d) Then v = d.ToString("\'yyyy-MM-dd HH:mm:ss\'")
                                                             lits.Add(v)
                                                             Return ChrW(1) & (lits.Count - 1) & ChrW(2)
                                                         End Function)
            s = Regex.Replace(s, "\?", Function(m)
                                           n += 1
                                           Return "@p" & (n - 1)
                                       End Function)
            s = Regex.Replace(s, "\bDELETE\s+\*\s*FROM\b", "DELETE FROM", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "\bTrue\b", "-1", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "\bFalse\b", "0", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "\bCStr\s*\(([^()]*)\)", "CAST($1 AS TEXT)", RegexOptions.IgnoreCase)
            ' & joins text, Null counting as ''; + joins text next to text and keeps Null. Jet compares the result
            ' without regard to case.
            s = Regex.Replace(s, O & "\s*&\s*" & O, "((IFNULL($1,'')||IFNULL($2,'')) COLLATE NOCASE)")
            s = Regex.Replace(s, O & "\s*\+\s*([\w.]*DoorAlpha)\b", "(($1||$2) COLLATE NOCASE)", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "\u0002\s*\+|\+(?=\s*\u0001)", Function(m) m.Value.Replace("+", "||"))
            ' Jet sorts by the table's column where an output column has the same name (Door & DoorAlpha AS Door).
            s = Regex.Replace(s, "\bORDER\s+BY\s[^;]*", Function(m) Regex.Replace(m.Value, "(?i)(BY\s+|,\s*)(?=[\w\[])", "$1+"), RegexOptions.IgnoreCase)
            Return Regex.Replace(s, "\u0001(\d+)\u0002", Function(m) lits(CInt(m.Groups(1).Value)))
        End Function
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable
        Private ReadOnly SelectCommand As OleDbCommand
        Public Sub New()
        End Sub
        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            SelectCommand = New OleDbCommand(sql, connection)
        End Sub
        Public Sub New(ByVal command As OleDbCommand)
            SelectCommand = command
        End Sub
        Public Function Fill(ByVal table As DataTable) As Integer
            Return SelectCommand.Fill(table)
        End Function
        Public Function Fill(ByVal data As DataSet) As Integer
            Return SelectCommand.Fill(data)
        End Function
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Rows As DataRowCollection
        Private Row As Integer = -1
        Friend Sub New(ByVal table As DataTable)
            Rows = table.Rows
        End Sub
        Public Function Read() As Boolean
            Row += 1
            Return Row < Rows.Count
        End Function
        Default Public ReadOnly Property Item(ByVal column As Integer) As Object
            Get
                Return Rows(Row)(column)
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Rows(Row)(name)
            End Get
        End Property
        Public Sub Close()
        End Sub
    End Class
End Namespace
