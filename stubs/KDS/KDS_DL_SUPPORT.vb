' Stand-in for the maker's KDS_DL_SUPPORT component (GARTEDOR_DL_SUPPORT in MenuForm.2): the serial
' number kept in a file (KDS_Constant.ini SerialNoFile), and the support information from
' KDS_Constant.ini and from this system.
Imports KDS_DL_RESULTINFO

Namespace KDS_DL_SUPPORT

    Public Class SerialNoEntity
        Public Property SerialNo As String
    End Class

    Public Class SupportInfoEntity
        Public Property SerialNo As String
        Public Property Tel As String
        Public Property Fax As String
        Public Property Email As String
        Public Property OS As String
        Public Property ServicePack As String
        Public Property InternetExplorerVersion As String
        Public Property Kaigo_D_Version As String
        Public Property Kaigo_L_Version As String
        Public Property SoftwareHPAdress As String
        Public Property MasterHPAdress As String
    End Class

    Public Class SupportDao

        Private Function GetSerialNoFilePath() As String
            Return ReadConstantPath("SerialNoFile", "SerialNo.txt")
        End Function

        ''' <summary>シリアルナンバーを読む(未登録なら SerialNo は Nothing)</summary>
        Public Function SerialNoGet() As SerialNoEntity
            Dim entity As New SerialNoEntity()
            If File.Exists(GetSerialNoFilePath()) Then
                entity.SerialNo = File.ReadAllText(GetSerialNoFilePath()).Trim()
            End If
            Return entity
        End Function

        ''' <summary>シリアルナンバーを保存する</summary>
        Public Function SerialNoSet(ByVal serialNo As String) As DataSourceResultInfoEntity
            Dim result As New DataSourceResultInfoEntity()
            Try
                File.WriteAllText(GetSerialNoFilePath(), serialNo)
                result.Result = True
            Catch ex As Exception
                result.ErrorCode = "EKD003"
                result.ErrorMessage = ex.Message
            End Try
            Return result
        End Function

        ''' <summary>サポート情報(連絡先と URL は設定から、OS と各バージョンはこのシステムから)</summary>
        Public Function SupportInfoGet() As SupportInfoEntity
            Dim info As New SupportInfoEntity()
            info.SerialNo = SerialNoGet().SerialNo
            info.Tel = ReadConstant("Tel")
            info.Fax = ReadConstant("Fax")
            info.Email = ReadConstant("Email")
            info.SoftwareHPAdress = ReadConstant("SoftwareHPURL")
            info.MasterHPAdress = ReadConstant("KaigoMasterURL")
            info.OS = Environment.OSVersion.VersionString
            info.ServicePack = Environment.OSVersion.ServicePack
            info.InternetExplorerVersion = CStr(Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Internet Explorer", "svcVersion", "")) & ""
            Dim entry As Reflection.Assembly = Reflection.Assembly.GetEntryAssembly()
            info.Kaigo_L_Version = If(entry Is Nothing, "", entry.GetName().Version.ToString())
            info.Kaigo_D_Version = GetKaigoDVersion()
            Return info
        End Function

        ''' <summary>伝送通信ソフト(&lt;root&gt;\Kaigo_D\Application の実行ファイル)のバージョン。なければ空文字</summary>
        Private Function GetKaigoDVersion() As String
            Dim folder As String = Path.Combine(Path.GetDirectoryName(Util.Info.ApplicationInfo.GetInstance().GetKaigoPath()), "Kaigo_D", "Application")
            If Directory.Exists(folder) Then
                For Each exe As String In Directory.GetFiles(folder, "*.exe")
                    Dim version As String = FileVersionInfo.GetVersionInfo(exe).FileVersion
                    If Not String.IsNullOrEmpty(version) Then Return version
                Next
            End If
            Return ""
        End Function

    End Class

End Namespace
