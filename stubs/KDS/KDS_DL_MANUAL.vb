' Stand-in for the maker's KDS_DL_MANUAL component (KDS_DL_MANUAL.dll): opens a manual file
' with the system viewer.
Imports KDS_DL_RESULTINFO

Namespace KDS_DL_MANUAL

    Public Class ManualDao

        ''' <summary>マニュアルを開く(ページ番号はシステムのビューアに渡せないため使わない)</summary>
        Public Function ManualOpen(ByVal fileName As String, ByVal pageNo As Integer) As DataSourceResultInfoEntity
            Return OpenWithViewer(fileName)
        End Function

    End Class

End Namespace
