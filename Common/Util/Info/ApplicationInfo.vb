Imports System.IO
Imports System.Text

Namespace Util.Info
    ''' <summary>
    ''' アプリケーション情報(起動フォルダの kaigo_l.ini に保持する設定)
    ''' </summary>
    Public Class ApplicationInfo

        ''' <summary>
        ''' Auto binds the Unicode entry point, so Japanese values read correctly into the
        ''' StringBuilder.
        ''' </summary>
        Private Declare Auto Function GetPrivateProfileString Lib "KERNEL32.DLL" ( _
            ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, _
            ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

        Private Declare Auto Function WritePrivateProfileString Lib "KERNEL32.DLL" ( _
            ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, _
            ByVal lpFileName As String) As Integer

        Private Const SECTION_SETTING As String = "Setting"
        Private Const SECTION_PATH As String = "Path"

        ''' <summary>
        ''' Created when the type is first used; the private constructor prevents any other
        ''' instance. No setting is cached, so every getter rereads the ini file.
        ''' </summary>
        Private Shared singleton As New ApplicationInfo()

        Public Shared Function GetInstance() As ApplicationInfo
            Return singleton
        End Function

        Private Sub New()
        End Sub

        ''' <summary>起動フォルダ</summary>
        Public Function GetApplicationDirectory() As String
            ' BaseDirectory normally ends in a separator. Trimming it lets GetKaigoPath get the
            ' parent folder: "<base>\Application\" becomes "<base>\Application", whose directory
            ' name is "<base>".
            Return AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar)
        End Function

        Private Function GetIniFilePath() As String
            ' This is kaigo_l.ini in the startup folder, separate from the kaigo_l_v.ini that
            ' SupportLimitNoticeForm writes.
            Return Path.Combine(GetApplicationDirectory(), "kaigo_l.ini")
        End Function

        Private Function ReadValue(ByVal section As String, ByVal key As String, Optional ByVal defaultValue As String = "") As String
            Dim value As New StringBuilder(1024)
            ' A missing file or key yields defaultValue. Values longer than 1023 characters are
            ' cut to fit the buffer, and the returned length is ignored.
            GetPrivateProfileString(section, key, defaultValue, value, value.Capacity, GetIniFilePath())
            Return value.ToString()
        End Function

        Private Sub WriteValue(ByVal section As String, ByVal key As String, ByVal value As String)
            ' The API creates the section and key as needed. Its return value is ignored, so a
            ' failed write is not reported.
            WritePrivateProfileString(section, key, value, GetIniFilePath())
        End Sub

        ''' <summary>設定のパス(空なら既定の相対パス)を Kaigo フォルダ基準で返す</summary>
        Private Function ReadPath(ByVal key As String, ByVal defaultPath As String) As String
            ' Path.Combine returns an absolute stored path unchanged. A relative one, including
            ' the "..\" defaults, is joined to the Kaigo folder without being normalized.
            Dim value As String = ReadValue(SECTION_PATH, key, defaultPath).Replace("\"c, Path.DirectorySeparatorChar)
            Return Path.Combine(GetKaigoPath(), value)
        End Function

        Private Function ReadDirectory(ByVal key As String, ByVal defaultPath As String) As String
            ' Guarantees exactly one trailing separator: a stored "Log" or "Log\" both become
            ' "<kaigo>\Log\".
            Return ReadPath(key, defaultPath).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
        End Function

        ''' <summary>介護フォルダ(起動フォルダから \Application を除いたもの)</summary>
        Public Function GetKaigoPath() As String
            Return Path.GetDirectoryName(GetApplicationDirectory())
        End Function

        Public Function GetDatabaseFilePath() As String
            ' The default resolves to Data\Kaigo_L.db under the Kaigo folder; ConnectionFactory
            ' creates the folder and the schema if the file is missing.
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
            ' Despite the name, this returns a folder path ending in a separator, built by
            ' ReadDirectory.
            Return ReadDirectory("Manual", "Manual")
        End Function

        Public Function GetLastLoginNo() As String
            ' Returns an empty string when nothing has been stored, and SelectJigyosyoForm then
            ' preselects the first office.
            Return ReadValue(SECTION_SETTING, "LastLoginNo")
        End Function

        Public Sub SetLastLoginNo(ByVal officeNo As String)
            WriteValue(SECTION_SETTING, "LastLoginNo", officeNo)
        End Sub

        ''' <summary>インストールしたプログラムのバージョン([Version] IniVersion)</summary>
        Public Function GetZalvariaIniVersion() As String
            ' Both version values live in the [Version] section, but only ZalvariaVersion has a
            ' setter here.
            Return ReadValue("Version", "IniVersion")
        End Function

        ''' <summary>アプリケーションが記録したバージョン</summary>
        Public Function GetZalvariaVersion() As String
            Return ReadValue("Version", "ZalvariaVersion")
        End Function

        Public Sub SetZalvariaVersion(ByVal version As String)
            WriteValue("Version", "ZalvariaVersion", version)
        End Sub

        ''' <summary>最後にデータの適正化を行った日(yyyyMMdd。未実行なら空文字)</summary>
        Public Function GetLastOptimizationDate() As String
            ' Returns the raw stored string, without checking its format.
            Return ReadValue(SECTION_SETTING, "LastOptimizationDate")
        End Function

        Public Sub SetLastOptimizationDate(ByVal optimizationDate As String)
            WriteValue(SECTION_SETTING, "LastOptimizationDate", optimizationDate)
        End Sub

        ''' <summary>自動通知("true"/"false"。未設定なら空文字)</summary>
        Public Function Getdownload() As String
            ' Returns the raw string; turning it into a Boolean is left to the caller.
            Return ReadValue(SECTION_SETTING, "Download")
        End Function

        Public Sub SetDownload(ByVal download As String)
            WriteValue(SECTION_SETTING, "Download", download)
        End Sub

        ''' <summary>伝送通信ソフトの実行ファイル</summary>
        Public Function GetDensoAppFilePath() As String
            ' The default points to a sibling folder of the Kaigo folder, because ReadPath joins
            ' "..\" to the Kaigo folder.
            Return ReadPath("DensoApp", "..\Kaigo_D\Application\Kaigo_D.exe")
        End Function

        Public Function IsInstalledDenso() As Boolean
            ' Only the file's existence counts; the executable itself is not checked.
            Return File.Exists(GetDensoAppFilePath())
        End Function

        ''' <summary>制度更新ファイル(Download フォルダに置かれる実行ファイルの名前)</summary>
        Public Function GetSkaigo80File() As String
            ' This is a bare file name, not a path; Skaigo80.exe is used when the key is missing.
            Return ReadValue(SECTION_SETTING, "Skaigo80File", "Skaigo80.exe")
        End Function

        ''' <summary>旧バージョン(Ver.3.1)のデータファイル</summary>
        Public Function GetZalvariaVer31MdbFilePath() As String
            Return ReadPath("ZalvariaVer31Mdb", "..\Kaigo_Ver31\Data\Kaigo_L.db")
        End Function

        Public Function IsInstalledZalvariaVer31() As Boolean
            Return File.Exists(GetZalvariaVer31MdbFilePath())
        End Function

        ''' <summary>旧バージョンのデータを引き継ぎ済みか</summary>
        Public Function IsConverted() As Boolean
            ' Only the exact text "1" counts as converted. SetConverted writes "1" or "0", so its
            ' values read back correctly.
            Return ReadValue(SECTION_SETTING, "Converted") = "1"
        End Function

        Public Sub SetConverted(ByVal converted As Boolean)
            WriteValue(SECTION_SETTING, "Converted", If(converted, "1", "0"))
        End Sub

        ''' <summary>自動バックアップの保存先</summary>
        Public Function GetBackupDirectory() As String
            Return ReadDirectory("Backup", "Backup")
        End Function

        ''' <summary>ページを開くブラウザ([Setting] Browser = "実行ファイル,名前"。空なら既定のブラウザ)</summary>
        Public Function GetBrowser() As String
            ' Returned unchecked; BrowserUtil.GetBrowser validates the "executable,name" form.
            Return ReadValue(SECTION_SETTING, "Browser")
        End Function

    End Class
End Namespace
