Imports KDS_DL_SUPPORT

''' <summary>
''' おためし版事業所マスタインポート注意フォーム
''' </summary>
''' <remarks></remarks>
Public Class TrialMasterDataLimitCautionForm

    Private supportInfo As SupportInfoEntity     'サポート情報取得Entity
    Private URL As String = String.Empty               'リクエストURL

    ''' <summary>
    ''' 初期表示処理
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Sub New()

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()
        PictureBox1.Image = System.Drawing.SystemIcons.Information.ToBitmap()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    ''' <summary>
    ''' フォーム読込時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TrialMasterDataLimitCautionForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'サポート情報 LinkUrl label 色設定
        lbl_LinkUrl.LinkColor = Drawing.Color.FromArgb(0, 0, 255)

        Try

            Dim menuController As New Controller.Menu.MenuController()
            Dim tsdYmd(0) As String
            ' The end month is converted to a Japanese date and passed as the only argument of
            ' message IKI018.
            tsdYmd(0) = Util.DateUtil.ToJapaneseDate(menuController.GetTsdYmd()) '終了月
            Dim words As String = Util.Resource.UIMessageResource.GetInstance.GetUIMessageOnly("IKI018", tsdYmd)

            txt_TriLmtMsg.Text = words

        Catch ex As Exception
            ' Any failure while building the message shows the error and closes the form.
            Call UI.MessageBoxViewer.ShowErrorDialog(ex)
            ' 前の画面に戻るために閉じる
            Me.Close()
        End Try

    End Sub

    ''' <summary>
    ''' 閉じるボタンが押された場合
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub btn_Close_Click(sender As Object, e As EventArgs) Handles btn_Close.Click

        Close()

    End Sub

    ''' <summary>
    ''' サポート情報 LinkUrl リンク表示
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lbl_LinkUrl_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lbl_LinkUrl.LinkClicked

        Dim supportDao As New SupportDao
        supportInfo = New SupportInfoEntity

        'サポート情報の情報をIERに表示させる
        supportInfo = supportDao.SupportInfoGet()
        ' The address opened comes from the support information, not from the label text, so
        ' editing the label text does not change where the link leads.
        URL = supportInfo.MasterHPAdress
        System.Diagnostics.Process.Start("IExplore", URL)

    End Sub
 
End Class
