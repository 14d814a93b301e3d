Imports System.IO
Imports Util.Info

''' <summary>
''' Points the program's settings (kaigo_l.ini in the test's start folder) at a new database.
''' </summary>
Public Class TestDatabase

    Public Shared ReadOnly Property IniFile As String
        Get
            Return Path.Combine(ApplicationInfo.GetInstance().GetApplicationDirectory(), "kaigo_l.ini")
        End Get
    End Property

    ''' <summary>Makes a new, empty database in a folder of its own and returns the folder.</summary>
    Public Shared Function CreateNew() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "kaigo_test_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        File.WriteAllText(IniFile, "[Path]" & vbLf & "Database=" & Path.Combine(folder, "Kaigo_L.db") & vbLf & "Log=" & Path.Combine(folder, "Log") & vbLf)
        Return folder
    End Function

End Class
