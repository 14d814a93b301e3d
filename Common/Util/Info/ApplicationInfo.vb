Imports System.IO
Imports System.Text

Namespace Util.Info
    ''' <summary>
    ''' アプリケーション情報(起動フォルダの kaigo_l.ini に保持する設定)
    ''' </summary>
    Public Class ApplicationInfo

        Private Declare Auto Function GetPrivateProfileString Lib "KERNEL32.DLL" ( _
            ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, _
            ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

        Private Declare Auto Function WritePrivateProfileString Lib "KERNEL32.DLL" ( _
            ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, _
            ByVal lpFileName As String) As Integer

        Private Const SECTION_SETTING As String = "Setting"
        Private Const SECTION_PATH As String = "Path"

        Private Shared singleton As New ApplicationInfo()

        Public Shared Function GetInstance() As ApplicationInfo
            Return singleton
        End Function

        Private Sub New()
        End Sub

        ''' <summary>起動フォルダ</summary>
        Public Function GetApplicationDirectory() As String
            Return AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar)
        End Function

        Private Function GetIniFilePath() As String
            Return Path.Combine(GetApplicationDirectory(), "kaigo_l.ini")
        End Function

        Private Function ReadValue(ByVal section As String, ByVal key As String, Optional ByVal defaultValue As String = "") As String
            Dim value As New StringBuilder(1024)
            GetPrivateProfileString(section, key, defaultValue, value, value.Capacity, GetIniFilePath())
            Return value.ToString()
        End Function

        Private Sub WriteValue(ByVal section As String, ByVal key As String, ByVal value As String)
            WritePrivateProfileString(section, key, value, GetIniFilePath())
        End Sub

        ''' <summary>設定のパス(空なら既定の相対パス)を Kaigo フォルダ基準で返す</summary>
        Private Function ReadPath(ByVal key As String, ByVal defaultPath As String) As String
            Dim value As String = ReadValue(SECTION_PATH, key, defaultPath).Replace("\"c, Path.DirectorySeparatorChar)
            Return Path.Combine(GetKaigoPath(), value)
        End Function

        Private Function ReadDirectory(ByVal key As String, ByVal defaultPath As String) As String
            Return ReadPath(key, defaultPath).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
        End Function

        ''' <summary>介護フォルダ(起動フォルダから \Application を除いたもの)</summary>
        Public Function GetKaigoPath() As String
            Return Path.GetDirectoryName(GetApplicationDirectory())
        End Function

        Public Function GetDatabaseFilePath() As String
            Return ReadPath("Database", "Data\Kaigo_L.db")
        End Function

        Public Function GetLogDirectory() As String
            Return ReadDirectory("Log", "Log")
        End Function

        Public Function GetHtmlDirectory() As String
            Return ReadDirectory("Html", "Html")
        End Function

        Public Function GetUpdateDirectory() As String
            Return ReadDirectory("Update", "Update")
        End Function

        Public Function GetManualFilePath() As String
            Return ReadDirectory("Manual", "Manual")
        End Function

        Public Function GetLastLoginNo() As String
            Return ReadValue(SECTION_SETTING, "LastLoginNo")
        End Function

        Public Sub SetLastLoginNo(ByVal officeNo As String)
            WriteValue(SECTION_SETTING, "LastLoginNo", officeNo)
        End Sub

    End Class
End Namespace
