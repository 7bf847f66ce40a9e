' Appends a timestamped entry, framed by dashed lines and a blank line, to a daily text file named
' SurveyDataApp- plus the date as yyyy-MM-dd. The file goes in the fixed log folder when that
' folder exists, and otherwise beside the executable. Errors while opening or writing the file are
' caught and dropped, so a logging failure does not reach the caller.
#Region " Imports "
Option Strict On
Imports System.IO
#End Region

Public Class LogManager

#Region " Create Log "
    Public Shared Sub CreateLog(ByVal pMessage As String)
        Dim writer As StreamWriter
        Dim path As String = ""
        Dim ls_path As String = ""
        Dim sr_file As String = ""
        Dim fi As FileInfo

        ls_path = "c:\\Log\\"
        If ls_path = "" Then
            fi = New FileInfo(System.Windows.Forms.Application.ExecutablePath)
            path = fi.DirectoryName
        Else
            fi = New FileInfo(ls_path)
            If Directory.Exists(ls_path) Then
                path = ls_path
            Else
                fi = New FileInfo(System.Windows.Forms.Application.ExecutablePath)
                path = fi.DirectoryName
            End If
        End If

        If Not Directory.Exists(path) Then Directory.CreateDirectory(path)

        sr_file = "SurveyDataApp-" & Date.Now.ToString("yyyy-MM-dd") & ".txt"
        Try
            ' True opens the file in append mode, so every entry written on one day collects in
            ' the same file.
            writer = New StreamWriter(path & "\" & sr_file, True)
            writer.WriteLine("---------------" & Date.Now & "----------")
            writer.WriteLine(pMessage)
            writer.WriteLine("---------------------------------------------")
            writer.WriteLine("")
            writer.Close()
        Catch
        End Try
    End Sub
#End Region

End Class
