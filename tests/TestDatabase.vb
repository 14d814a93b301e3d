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

    ''' <summary>Waits up to 20 seconds for cups-pdf to write a PDF into the printing user's home (from /etc/passwd, as cups-pdf takes it).</summary>
    Public Shared Function PrintedSince(started As DateTime) As Boolean
        Dim entry As String = Array.Find(File.ReadAllLines("/etc/passwd"), Function(l) l.StartsWith(Environment.UserName & ":"))
        Dim folder As String = Path.Combine(entry.Split(":"c)(5), "PDF")
        For i As Integer = 1 To 40
            If Directory.Exists(folder) AndAlso Array.Exists(Directory.GetFiles(folder, "*.pdf"), Function(f) File.GetLastWriteTime(f) >= started) Then Return True
            Threading.Thread.Sleep(500)
        Next
        Return False
    End Function

End Class
