' Stand-in for the maker's KDS_BL_UPDATEFILEDOWNLOAD component: copies a newer update installer
' from the folder that replaces the maker's server (KDS_Constant.ini DownloadFolder, subfolder
' Update) to <Kaigo folder>\Download, where MenuForm.ProUpdate starts it.
Namespace KDS_BL_UPDATEFILEDOWNLOAD

    Public Class UpdateFileDownloadManager

        ''' <summary>更新ファイルを Download フォルダへダウンロードする</summary>
        ''' <param name="kind">製品区分(この代替では使わない)</param>
        ''' <param name="mode">起動時の確認かメニューからか(この代替ではどちらも新しいファイルだけ)</param>
        ''' <returns>-1: 失敗(サーバーに届かない)、1: 更新ファイルを用意した、0: 更新なし</returns>
        Public Function UpdateFileDownload(ByVal kind As Integer, ByVal mode As Integer) As Integer
            Dim count As Integer = Download("Update", Path.Combine(Util.Info.ApplicationInfo.GetInstance().GetKaigoPath(), "Download"), False)
            If count > 0 Then Return 1
            Return count
        End Function

    End Class

End Namespace
