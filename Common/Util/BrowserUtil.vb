Imports System.IO
Imports Util.Info

Namespace Util
    ''' <summary>
    ''' ページを開くブラウザ
    ''' </summary>
    Public Class BrowserUtil

        Public Const DEFAULT_BROWSER As String = "既定ブラウザ"

        ''' <summary>
        ''' 設定のブラウザを返す: 未設定なら「既定ブラウザ」、設定が「実行ファイル,名前」でなければ EK0006、
        ''' 実行ファイルがなければ EK0005、あれば「実行ファイル,名前」
        ''' </summary>
        Public Shared Function GetBrowser() As String
            Dim browser As String = ApplicationInfo.GetInstance().GetBrowser()
            ' A missing key reads as an empty string, so no setting means the default browser.
            If browser.Trim().Length = 0 Then
                Return DEFAULT_BROWSER
            End If
            ' Example: "path,name" splits into two parts and passes this check. A bare "path"
            ' gives one part and "a,b,c" gives three, and both return EK0006.
            Dim parts() As String = browser.Split(","c)
            If parts.Length <> 2 OrElse parts(0).Trim().Length = 0 Then
                Return "EK0006"
            End If
            ' Only the executable part is checked, after backslashes are turned into the platform
            ' separator. The name part is not checked.
            If Not File.Exists(parts(0).Replace("\"c, Path.DirectorySeparatorChar)) Then
                Return "EK0005"
            End If
            ' The caller has to tell this result apart from DEFAULT_BROWSER and the two codes,
            ' since all four come back as strings.
            Return browser
        End Function

    End Class
End Namespace
