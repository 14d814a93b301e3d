Imports System.IO
Imports System.Text

''' <summary>
''' サポート用のログ採取。作業フォルダに環境情報とログを集め、画面がそれを圧縮する。
''' </summary>
Public Class LogArchive

    ''' <summary>圧縮ファイルの名前(拡張子なし)</summary>
    Public Shared Function GetLogArchiveName() As String
        ' The name carries today's date as yyyyMMdd, so the archive name and the work folder
        ' change at midnight. A collection that runs across midnight looks in a different folder.
        Return "Kaigo_L_Log_" & DateTime.Today.ToString("yyyyMMdd")
    End Function

    ''' <summary>ログ採取用の作業フォルダ(区切り文字で終わる)</summary>
    Public Shared Function GetWorkDirectory() As String
        ' The folder lies in the user's temp path. The trailing separator lets a caller append a
        ' file name by plain concatenation.
        Return Path.Combine(Path.GetTempPath(), GetLogArchiveName()) & Path.DirectorySeparatorChar
    End Function

    Public Shared Function IsExistWorkDirectory() As Boolean
        Return Directory.Exists(GetWorkDirectory())
    End Function

    Public Shared Sub CreateWorkOfficeDirectory()
        Directory.CreateDirectory(GetWorkDirectory())
    End Sub

    Public Shared Sub DeleteWorkDirectory()
        ' Deletes the folder with everything collected in it. Directory.Delete throws if the
        ' folder does not exist, so IsExistWorkDirectory belongs before it.
        Directory.Delete(GetWorkDirectory(), True)
    End Sub

    ''' <summary>フォルダのファイル(サブフォルダを除く)をコピーする。コピー元がなければ何もしない</summary>
    Public Shared Sub CopyFiles(ByVal sourceDirectory As String, ByVal destDirectory As String, ByVal overwrite As Boolean)
        If Not Directory.Exists(sourceDirectory) Then
            Return
        End If
        ' Only top-level files are copied. With overwrite False, a same-named file already in the
        ' destination makes File.Copy throw.
        For Each sourceFile As String In Directory.GetFiles(sourceDirectory)
            File.Copy(sourceFile, Path.Combine(destDirectory, Path.GetFileName(sourceFile)), overwrite)
        Next
    End Sub

    ''' <summary>環境情報のテキストファイルを書く(Shift_JIS)</summary>
    Public Shared Sub CreateEnvironmentInfoFile(ByVal filePath As String, ByVal text As StringBuilder)
        ' Characters Shift_JIS cannot represent are replaced by the encoding's default fallback;
        ' no error is raised.
        File.WriteAllText(filePath, text.ToString(), Encoding.GetEncoding("Shift_JIS"))
    End Sub

End Class
