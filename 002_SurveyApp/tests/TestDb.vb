Imports System.Diagnostics

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Gives each test fresh forms and a fresh desktop database at the path the settings name (relative to the test folder).</summary>
Public Module TestDb
    Public Sub Fresh()
        Ui.Reset()
        Directory.SetCurrentDirectory(Path.GetDirectoryName(GetType(TestDb).Assembly.Location))
        Dim pristine = Path.GetFullPath("pristine.mdb")
        If Not File.Exists(pristine) OrElse File.GetLastWriteTime(pristine) < File.GetLastWriteTime("SurveyData.sql") Then
            File.Delete(pristine)
            Dim p = Process.Start(New ProcessStartInfo("sqlite3", """" & pristine & """ "".read SurveyData.sql""") With {.UseShellExecute = False})
            p.WaitForExit()
        End If
        Directory.CreateDirectory("SurveyData")
        File.Copy(pristine, "SurveyData/SurveyData.mdb", True)
    End Sub
End Module
