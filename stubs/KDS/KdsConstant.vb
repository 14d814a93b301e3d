' Shared by the stand-ins for the maker's KDS_* components (not a maker component itself):
' their settings, the system viewer and the folder that replaces the maker's download server.
Imports System.Text
Imports KDS_DL_RESULTINFO

''' <summary>
''' KDS 代替部品の共通処理。設定は &lt;root&gt;\Common\KDS_Constant.ini の [CONST] から読む
''' (MenuForm がマスタ HP の URL を読むのと同じファイル)。
''' キー: Tel, Fax, Email, SoftwareHPURL, KaigoMasterURL, QAURL,
''' SerialNoFile (既定 SerialNo.txt), DownloadFolder (メーカーのサーバーの代わりのフォルダ。Manual\ と Update\ を持つ)。
''' 相対パスは Common フォルダ基準。
''' </summary>
Friend Module KdsConstant

    Private Declare Auto Function GetPrivateProfileString Lib "KERNEL32.DLL" ( _
        ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, _
        ByVal lpReturnedString As StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    ''' <summary>&lt;root&gt;\Common (Kaigo フォルダと並ぶフォルダ)</summary>
    Private Function GetCommonDirectory() As String
        Return Path.Combine(Path.GetDirectoryName(Util.Info.ApplicationInfo.GetInstance().GetKaigoPath()), "Common")
    End Function

    Public Function ReadConstant(ByVal key As String, Optional ByVal defaultValue As String = "") As String
        Dim value As New StringBuilder(1024)
        GetPrivateProfileString("CONST", key, defaultValue, value, value.Capacity, Path.Combine(GetCommonDirectory(), "KDS_Constant.ini"))
        Return value.ToString()
    End Function

    ''' <summary>設定のパス(Common フォルダ基準)。未設定なら空文字</summary>
    Public Function ReadConstantPath(ByVal key As String, Optional ByVal defaultValue As String = "") As String
        Dim value As String = ReadConstant(key, defaultValue).Replace("\"c, Path.DirectorySeparatorChar)
        If value = "" Then Return ""
        Return Path.Combine(GetCommonDirectory(), value)
    End Function

    ''' <summary>ファイルかアドレスをシステムのビューア(xdg-open)で開く。ファイルがなければ Result False</summary>
    Public Function OpenWithViewer(ByVal target As String) As DataSourceResultInfoEntity
        Dim result As New DataSourceResultInfoEntity()
        If Not target.Contains("://") Then
            target = target.Replace("\"c, Path.DirectorySeparatorChar)
            If Not File.Exists(target) Then
                result.ErrorCode = "EKD001"
                result.ErrorMessage = "ファイルが見つかりません。{NewLine}" & target
                Return result
            End If
        End If
        Try
            Process.Start("xdg-open", """" & target & """")
            result.Result = True
        Catch ex As Exception
            result.ErrorCode = "EKD002"
            result.ErrorMessage = "ファイルを開けませんでした。{NewLine}" & ex.Message
        End Try
        Return result
    End Function

    ''' <summary>
    ''' サーバーの代わりのフォルダ(DownloadFolder)の folder 内のファイルを toDirectory へコピーする。
    ''' force でなければ、ないか古いファイルだけ。
    ''' </summary>
    ''' <returns>コピーしたファイル数。フォルダに届かないかコピーに失敗したら -1</returns>
    Public Function Download(ByVal folder As String, ByVal toDirectory As String, ByVal force As Boolean) As Integer
        Dim server As String = ReadConstantPath("DownloadFolder")
        If server = "" OrElse Not Directory.Exists(server) Then Return -1
        Dim source As String = Path.Combine(server, folder)
        If Not Directory.Exists(source) Then Return 0
        Dim count As Integer = 0
        Try
            Directory.CreateDirectory(toDirectory)
            For Each sourceFile As String In Directory.GetFiles(source)
                Dim destFile As String = Path.Combine(toDirectory, Path.GetFileName(sourceFile))
                If force OrElse Not File.Exists(destFile) OrElse File.GetLastWriteTime(sourceFile) > File.GetLastWriteTime(destFile) Then
                    File.Copy(sourceFile, destFile, True)
                    count += 1
                End If
            Next
        Catch ex As Exception
            Return -1
        End Try
        Return count
    End Function

End Module
