' Stand-in for the maker's KDS_BL_MANUALDOWNLOAD component: copies the manuals from the folder
' that replaces the maker's server (KDS_Constant.ini DownloadFolder, subfolder Manual).
Namespace KDS_BL_MANUALDOWNLOAD

    Public Class ManualDownloadManager

        ''' <summary>マニュアルをマニュアルフォルダへダウンロードする</summary>
        ''' <param name="kind">製品区分(この代替では使わない)</param>
        ''' <param name="mode">9: メニューからの強制ダウンロード(全ファイル)、ほか: 新しいファイルだけ</param>
        ''' <returns>-1: 失敗(サーバーに届かない)、-2: マニュアルを更新した、0: 更新なし</returns>
        Public Function ManualDownload(ByVal kind As Integer, ByVal mode As Integer) As Integer
            Dim count As Integer = Download("Manual", Util.Info.ApplicationInfo.GetInstance().GetManualFilePath(), mode = 9)
            If count > 0 Then Return -2
            Return count
        End Function

    End Class

End Namespace
