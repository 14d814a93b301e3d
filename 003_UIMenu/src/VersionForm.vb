' An about box. On load it fills its labels from the running assembly's file version resource and
' from a version value read through a support data object, then resets the owner's cursor. The
' return button closes it.
Imports System.Windows.Forms
Imports System.Diagnostics
Public Class VersionForm

    '----------------------------------------------------------------------
    '　機能：定数定義
    '----------------------------------------------------------------------
    Private Const ConstVersion As String = "バージョン "
    '----------------------------------------------------------------------
    '　機能：デフォルトコンストラクタ（フォームのサイズ、起動位置、バックカラー設定処理）
    '　引数：なし
    '----------------------------------------------------------------------
    Public Sub New()

#Region "初期処理"

        InitializeComponent()
#End Region

    End Sub

    '----------------------------------------------------------------------
    '　機能：フォームロード処理
    '　引数：なし
    '       マスター関連  ：なし
    '----------------------------------------------------------------------
    Private Sub VersionForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' VersionFileを読込むため、文字列置換
        '   タイトル
        lbl_Title.Text = FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).ProductName

        ' A new data object reads the support record on every load. The entity created on the next
        ' line is replaced by the returned one.
        Dim dao As New KDS_DL_SUPPORT.SupportDao
        Dim supportInfo As New KDS_DL_SUPPORT.SupportInfoEntity
        Dim versionText As String

        ' DBからVersionを取得（文字列置換）
        supportInfo = dao.SupportInfoGet
        ' The label text is the constant prefix, including its trailing space, followed directly
        ' by the stored version value.
        versionText = ConstVersion & supportInfo.Kaigo_L_Version
        lbl_Version.Text = versionText
        '   コピーライト 
        lbl_Copyright.Text = FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).LegalCopyright
        '   総務名
        lbl_Company.Text = FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).CompanyName
        '   注意書き
        lbl_Disclaimer.Text = FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location).Comments
        ' Owner must be set when the form loads, because it is used here without a check. The
        ' owner's cursor is put back to the default here.
        Me.Owner.Cursor = Cursors.Default

    End Sub

    '----------------------------------------------------------------------
    '　機能：戻るボタン処理
    '　引数：なし
    '----------------------------------------------------------------------
    Private Sub btn_Return_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Return.Click


        Me.Close()

    End Sub

End Class
