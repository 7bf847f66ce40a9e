Imports System.Data.OleDb
''' <summary>
''' Runs the DA classes' SQL on the desktop database through OleDb, with the same Jet connection string the forms
''' use. Errors reach the callers, which log them.
''' </summary>
Module dalConnectionHandler
    Function Connection() As OleDbConnection
        Return New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dalConnection.ConnectionString)
    End Function
    Function ExecuteFetch(ByVal sql As String) As DataTable
        Dim dt As New DataTable
        Call New OleDbDataAdapter(sql, Connection()).Fill(dt)
        Return dt
    End Function
    Function ExecuteFetchDS(ByVal sql As String) As DataSet
        Dim ds As New DataSet
        Call New OleDbDataAdapter(sql, Connection()).Fill(ds)
        Return ds
    End Function
    Function ExecuteNonQuery(ByVal sql As String) As Integer
        Dim con = Connection()
        con.Open()
        Try
            Return New OleDbCommand(sql, con).ExecuteNonQuery()
        Finally
            con.Close()
        End Try
    End Function
End Module
