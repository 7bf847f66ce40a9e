' Runs caller-built SQL text through dalConnectionHandler and turns every exception into a
' LogManager entry instead of rethrowing it. GetAll and GetAllDataSet return Nothing when the
' fetch throws, so callers must check for Nothing before reading rows. Insert, Update and Delete
' share one pattern, and each returns 0 both for an empty query and for a failed one.
#Region " Imports "

Option Strict On
Imports System.Data
Imports System.Data.SqlClient

#End Region

#Region " Ado "


Public Class dalQuery
    'get all
    Public Function GetAll(ByVal pQuery As String) As DataTable
        Dim dt As DataTable = Nothing
        Dim sql As String = pQuery
        Try
            dt = dalConnectionHandler.ExecuteFetch(sql)
        Catch ex As Exception
            ' Every method logs under the same dalQuery prefix, so the stack trace is what shows
            ' which method failed.
            LogManager.CreateLog("dalQuery" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
        End Try
        Return dt
    End Function
    Public Function GetAllDataSet(ByVal pQuery As String) As DataSet
        Dim ds As DataSet = Nothing
        Dim sql As String = pQuery
        Try
            ds = dalConnectionHandler.ExecuteFetchDS(sql)
        Catch ex As Exception
            LogManager.CreateLog("dalQuery" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
        End Try
        Return ds
    End Function
#Region " Insert "
    Public Function Insert(ByVal pQuery As String) As Integer
        Dim sql As String = ""
        Dim i As Integer = 0
        ' In Visual Basic, comparing Nothing with String.Empty treats Nothing as empty, so a
        ' Nothing query also takes the Else branch and never reaches the database.
        If pQuery <> String.Empty Then
            sql = pQuery
            Try
                ' The count comes straight from dalConnectionHandler.ExecuteNonQuery; if that call
                ' throws, i stays 0.
                i = dalConnectionHandler.ExecuteNonQuery(sql)
            Catch ex As Exception
                LogManager.CreateLog("dalQuery" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
            End Try
        Else
            i = 0
        End If

        Return i
    End Function
#End Region

#Region " Update "
    Public Function Update(ByVal pQuery As String) As Integer
        Dim sql As String = ""
        Dim i As Integer = 0
        If pQuery <> String.Empty Then
            sql = pQuery
            Try
                i = dalConnectionHandler.ExecuteNonQuery(sql)
            Catch ex As Exception
                LogManager.CreateLog("dalQuery" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
            End Try
        Else
            i = 0
        End If
        Return i
    End Function
#End Region

#Region " Delete "
    Public Function Delete(ByVal pQuery As String) As Integer
        Dim sql As String = ""
        Dim i As Integer = 0
        If pQuery <> String.Empty Then
            sql = pQuery
            Try
                i = dalConnectionHandler.ExecuteNonQuery(sql)
            Catch ex As Exception
                LogManager.CreateLog("dalQuery" & vbNewLine & ex.Message & vbNewLine & ex.StackTrace)
            End Try
        Else
            i = 0
        End If
        Return i
    End Function
#End Region

End Class
#End Region
