' Stand-in for the maker's KDS_BL_NOTIFICATION component (GARTEDOR_BL_NOTIFICATION in MenuForm.2):
' the network check against the folder that replaces the maker's server, and the maker's page.
Namespace KDS_BL_NOTIFICATION

    Public Class NotificationManager

        ''' <summary>サーバー(KDS_Constant.ini DownloadFolder)に届くか確認する(flag はこの代替では使わない)</summary>
        Public Function Notification(ByVal flag As Boolean) As Boolean
            Dim server As String = ReadConstantPath("DownloadFolder")
            Return server <> "" AndAlso Directory.Exists(server)
        End Function

        ''' <summary>ソフトウェアのホームページ(KDS_Constant.ini SoftwareHPURL)を開く</summary>
        Public Sub NotificationOpen()
            OpenWithViewer(ReadConstant("SoftwareHPURL"))
        End Sub

    End Class

End Namespace
