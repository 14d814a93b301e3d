' Runs the main menu window: startup preparation of the database and menu page, enabling of the
' processing buttons, and launching of the screens that replace the menu while they run.
' InitializeApplication runs the startup sequence: it syncs versions, updates or optionally
' optimizes the database, fills the title and office list, asks for a serial number, sets the
' network label and may start a background download. MenuForm_Load first locks every button and
' attaches help tooltips. Long database work runs on a worker thread that the UI thread joins
' while a progress form is shown, and the outcome comes back through the fields convertResult and
' optimizeError. Click handlers disable the buttons, hide the embedded browser and record
' currentFormID; UpdateMenu reverses this by showing the form and browser again and resetting
' currentFormID to None.
Imports Business.ControlMaster.TO
Imports Business.Converter
Imports KDS_BL_NOTIFICATION
Imports KDS_DL_SUPPORT
Imports Util.Resource
Imports Util.Info
Imports Util.DateUtil
Imports System.Threading
Imports Controller.Menu
Imports Business.Ledger.MOffice.TO
Imports System.IO

Partial Public Class MenuForm
    Inherits System.Windows.Forms.Form
    Implements IUIObserver

#Region " 初期表示処理 "

    ''' <summary>
    ''' 初期表示
    ''' </summary>
    Public Sub UpdateMenu() Implements IUIObserver.UpdateMenu
        ' The office list and button state are rebuilt before the browser is shown. The click
        ' handlers below hide the browser (and usually the form) and set currentFormID, and this
        ' sequence undoes both, resetting currentFormID to None and showing the form before the
        ' new-layout buttons are evaluated.
        Me.SetLoginOfficesData()
        Me.SetUsableButton()
        Me.WebBrowser.Show()
        Me.currentFormID = FormID.None
        ChangeHtml()
        Me.SetNewLoginOffice()
        Me.Show()
        Me.SetNewUsableButton()
    End Sub

    ''' <summary>
    ''' メニューバーとコントロールボックス（閉じるボタン）の利用を設定する
    ''' </summary>
    ''' <param name="enable">True:利用可  False:利用不可</param>
    Public Sub UpdateControlBox(enable As Boolean) Implements IUIObserver.UpdateControlBox
        ' The close box and the support menu are switched together, so disabling one through this
        ' callback always disables the other.
        Me.ControlBox = enable
        Me.mnu_Suport.Enabled = enable
    End Sub

    ''' <summary>
    ''' タイトルバーに表示するログイン事業所を更新します。
    ''' </summary>
    Public Sub UpdateLoginOffice() Implements IUIObserver.UpdateLoginOffice
        UpdateTitle()
    End Sub

    ''' <summary>
    '''旧バージョン(M2009)からのＤＢ更新
    ''' </summary>
    Public Sub ConvertMDB() Implements IUIObserver.ConvertMDB
        ' Returns at once when ApplicationInfo already reports the data as converted, so no thread
        ' or progress form is created.
        Dim appInfo As ApplicationInfo = ApplicationInfo.GetInstance()
        If appInfo.IsConverted() Then
            Return
        End If
        ' かんたんケアVer.3.1関連チェック
        If appInfo.IsInstalledZalvariaVer31() AndAlso IsReadOnly(appInfo.GetZalvariaVer31MdbFilePath()) Then
            Return
        End If

        ' The close box is hidden so the form cannot be closed from the title bar while the worker
        ' thread converts the database.
        Me.ControlBox = False
        ' Convert runs on its own thread and reports through the convertResult field, which is
        ' read only after Join below has returned.
        Dim t As New System.Threading.Thread(New ThreadStart(AddressOf Me.Convert))
        t.Priority = ThreadPriority.BelowNormal
        t.Start()
        Dim f As New ConvertForm()
        f.Show()
        ' DoEvents lets the progress form paint once before the UI thread waits in Join until the
        ' conversion thread ends.
        Application.DoEvents()
        t.Join()
        f.Close()
        Me.ControlBox = True

        ' Each listed result maps to one message. After the FAILE message the application is told
        ' to exit, and a value not listed here shows no message at all.
        Select Case convertResult
            Case ConvertResult.FAILE
                MessageBoxViewer.ShowDialog("IKI005")
                Application.Exit()
            Case ConvertResult.REPAIR_SUCCESS
                MessageBoxViewer.ShowDialog("IKI010")
            Case ConvertResult.SUCCESS
                MessageBoxViewer.ShowDialog("IKI011")
            Case ConvertResult.FAILE_INSTALLVER31_ACCESS
                MessageBoxViewer.ShowDialog("EKE003")
        End Select
        Me.SetUsableButton()
    End Sub

    ''' <summary>
    ''' 画面表示
    ''' この時点では、画面全体は表示されない。
    ''' 必要な業務処理を行って、画面を表示する。
    ''' </summary>
    Public Sub InitializeApplication()
        'zalvaria.iniのバージョンの方が新しい場合は、ApplicationInfoのバージョンを更新する。
        Dim appInfo As ApplicationInfo = ApplicationInfo.GetInstance()
        Dim zalvariaIniVer As String = appInfo.GetZalvariaIniVersion()
        Dim benyokaniVer = appInfo.GetZalvariaVersion()

        ' Versions are compared as text with culture rules, not numerically, so both values must
        ' use the same fixed-width format. If benyokaniVer is Nothing, CompareTo returns a
        ' positive value and the zalvaria.ini version is taken. If zalvariaIniVer is Nothing, this line
        ' throws.
        If zalvariaIniVer.CompareTo(benyokaniVer) > 0 Then
            ' After the newer ini version is stored, the value is read back so benyokaniVer holds
            ' what ApplicationInfo now reports.
            appInfo.SetZalvariaVersion(zalvariaIniVer)
            benyokaniVer = appInfo.GetZalvariaVersion()
        End If

        '事業所情報の読込
        Me.pal_MdbLoad.Visible = True
        ' Refresh forces the loading panel to paint now, because the database steps that follow
        ' run synchronously on this UI thread.
        Me.Refresh()

        'メニュークラスの作成
        Dim mench As New MenuController
        ' When MenuController reports a pending database update, the update dialog replaces the
        ' monthly optimization for this start, and the HTML is rewritten only if the dialog made
        ' changes. Otherwise optimization may run and the HTML is always rewritten.
        If mench.CanUpdateMDB() Then
            'DBのバックアップをするかどうか
            Me.ControlBox = False
            Dim updateForm As New MDBUpdateForm
            ' ShowDialog is modal, so hasMDBUpdate is read only after the dialog has closed.
            updateForm.ShowDialog(Me, True)

            ' HTMLの変更がある場合はHTML書き換え
            If updateForm.hasMDBUpdate Then
                ChangeHtml()
            End If
            Me.ControlBox = True
        Else
            OptimizeMDB()
            ChangeHtml()
        End If

        ' タイトルバーにログイン事業所を表示
        UpdateTitle()

        ' Office data is loaded after the title is set and before the buttons are evaluated and
        ' the loading panel is hidden.
        Me.SetLoginOfficesData()

        'ボタンの活性制御
        Me.SetUsableButton()
        Me.pal_MdbLoad.Visible = False

        ''期限が近ければ警告表示
        checkTimeLimit(Nothing)

        'シリアルnoが存在しない場合、入力を促す。
        Dim dao As New SupportDao()
        ' The newly created entity is replaced by the one SerialNoGet returns. A SerialNo that is
        ' Nothing or empty opens the modal entry form; any other value skips it.
        Dim serialEntity = New SerialNoEntity()
        serialEntity = dao.SerialNoGet()

        If serialEntity.SerialNo Is Nothing OrElse String.Empty.Equals(serialEntity.SerialNo) Then
            Dim serialForm As New SerialNoForm()
            serialForm.ShowDialog(False)
            ' Under Mono a dialog takes the active form as owner; left to the finalizer it crashes.
            serialForm.Dispose()
        End If

        ' The network check runs only while the download menu item is checked. Otherwise the label
        ' always shows message IK0001 in black on white at height 28.
        If Me.mnu_DownLoad.Checked Then
            'ネットチェック
            Dim notice As New NotificationManager
            ' Notification is called with False, and its Boolean result is treated as the online
            ' state.
            Dim isOnline As Boolean = notice.Notification(False)
            ' The warning is built only when offline and the label is still hidden. If the label
            ' is already visible, the Else branch runs instead, so an offline result with a
            ' visible label ends with the label hidden.
            If isOnline = False AndAlso Me.lbl_NetStatus.Visible = False Then
                Dim netMessage As UIMessage = UIMessageResource.GetInstance().GetUIMessage2("WK0003")
                Me.lbl_NetStatus.Text = netMessage.GetMessage()
                Me.lbl_NetStatus.ForeColor = Color.Red                                   'WK0003を赤文字
                Me.lbl_NetStatus.BackColor = Color.Yellow                                'WK0003を黄色背景
                Me.lbl_NetStatus.Height = 42                                             'WK0003を2行表示のために高さ42
                Me.lbl_NetStatus.Font = New Font("ＭＳ ゴシック", 9, FontStyle.Bold)     'WK0003を太字で表示
                Me.lbl_NetStatus.Visible = True
            Else
                Me.lbl_NetStatus.Visible = False
            End If
        Else
            Dim netMessage As UIMessage = UIMessageResource.GetInstance().GetUIMessage2("IK0001")
            Me.lbl_NetStatus.Text = netMessage.GetMessage()
            Me.lbl_NetStatus.ForeColor = Color.Black
            Me.lbl_NetStatus.BackColor = Color.White
            Me.lbl_NetStatus.Height = 28
            Me.lbl_NetStatus.Font = New Font("ＭＳ ゴシック", 9)
            Me.lbl_NetStatus.Visible = True
        End If

        'マニュアル手動ダウンロードの処理は、バックグラウンドで動作させる
        If "TRUE".Equals(appInfo.Getdownload().ToUpper()) Then
            '更新モジュールのダウンロード
            Dim t As New System.Threading.Thread(New ThreadStart(AddressOf Me.ManualDownload))
            ' ManualDownload starts only when the download setting equals TRUE in any letter case.
            ' The thread is never joined, so startup continues while it runs.
            t.Priority = ThreadPriority.BelowNormal
            t.Start()
        End If

        ' NewMenuLoad runs last, after the network label and the optional download thread have
        ' been set up.
        NewMenuLoad()

    End Sub

    ''' <summary>
    ''' 緊急モードに移行する。
    ''' </summary>
    Public Sub ExceptionMode() Implements IUIObserver.ExceptionMode
        ' Only the master and ledger buttons, the office selector and the help and tool menus
        ' remain usable. The six processing buttons are disabled and their hint labels hidden.
        Me.pal_MdbLoad.Visible = False
        Me.btn_SeikyuMeisai.Enabled = False
        Me.btn_KyufuKanri.Enabled = False
        Me.btn_Saishinsa.Enabled = False
        Me.btn_SoshinJyunbi.Enabled = False
        Me.btn_Denso.Enabled = False
        Me.btn_ShinsaKekka.Enabled = False
        Me.lbl_SeikyuMeisai.Visible = False
        Me.lbl_KyufuKanri.Visible = False
        Me.lbl_Saishinsa.Visible = False
        Me.lbl_SoshinJyunbi.Visible = False
        Me.lbl_Denso.Visible = False
        Me.lbl_ShinsaKekka.Visible = False

        'ボタンの活性制御
        Me.btn_Master.Enabled = True
        Me.btn_Daicho.Enabled = True
        Me.icmb_LoginOffice.Enabled = True
        Me.mnu_Help.Enabled = True
        Me.mnu_Tool.Enabled = True
        'PGを再描画
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' 起動時情報取得および適正化処理
    ''' </summary>
    Private Sub OptimizeMDB()
        Dim appInfo As ApplicationInfo = ApplicationInfo.GetInstance()
        Dim lastOptDate As String = appInfo.GetLastOptimizationDate()

        ' An empty stored date is treated as a first run: today is recorded and optimization is
        ' skipped, so the prompt can first appear about a month later.
        If lastOptDate.Equals(String.Empty) Then
            'データの適正化実行日が登録されていない場合、今の日付を設定する。
            appInfo.SetLastOptimizationDate(ToDominicalDate(DateTime.Now))
            '適正化は実行しない
            Return
        End If

        Dim lastOpt As DateTime = ToDate(lastOptDate)
        Dim today As DateTime = DateTime.Today
        ' The prompt appears only when the last run is strictly earlier than one month before
        ' today. A run 40 days ago prompts; a run exactly one month ago gives CompareTo 0 and does
        ' not. AddMonths clamps to a month's last day, so on a 31st the cutoff becomes the last
        ' day of a shorter previous month.
        If today.AddMonths(-1).CompareTo(lastOpt) > 0 Then
            'データの適正化実行日から1ヶ月が経過している場合、メニュー起動時にデータの適正化を行うよう案内する。
            If (MessageBoxViewer.ShowDialog("QKC005") = System.Windows.Forms.DialogResult.Yes) Then
                Me.ControlBox = False
                ' Optimize runs on a worker thread while TuningForm is shown. An optimizeError
                ' still Nothing after Join is treated as success; any other value is passed to the
                ' error dialog.
                Dim t As New System.Threading.Thread(New ThreadStart(AddressOf Me.Optimize))
                t.Priority = ThreadPriority.BelowNormal
                t.Start()
                Dim f As New TuningForm()
                f.Show()
                Application.DoEvents()
                t.Join()
                f.Close()
                Me.ControlBox = True
                If (optimizeError Is Nothing) Then
                    MessageBoxViewer.ShowDialog("IKI014")
                Else
                    MessageBoxViewer.ShowErrorDialog(optimizeError)
                End If
            End If
        End If
    End Sub

#End Region

#Region " 帳票起動 "
    ''' <summary>
    ''' Puts the form into a locked start state. Tooltips are attached to hint labels that start
    ''' hidden, and every function button, the office combo and the help and tool menus start
    ''' disabled.
    ''' </summary>
    Private Sub MenuForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim helpDetail As String

        'ToolTip設定
#Region "[1行目]請求明細書"

        ' Hint texts are numbered checklists of office and user registration conditions, joined
        ' with vbCrLf so each step shows on its own line in the tooltip.
        helpDetail = "①画面左上のプルダウン" & vbCrLf &
                     "　請求明細書を作成する事業所が選択されていますか。" & vbCrLf &
                     "②[台帳]→[事業所]→[①で選択した事業所を表示]→[事業所の分類]" & vbCrLf &
                     "　「請求業務、給付管理業務、審査結果印刷などを行う事業所」が選択されていますか。" & vbCrLf &
                     "③[台帳]→[事業所]→[①で選択した事業所を表示]→[サービス情報一覧]" & vbCrLf &
                     "　「43:居宅支援」、「46:予防支援」、「AF:予防ケアマネ」以外が登録されていますか。" & vbCrLf &
                     "④[台帳]→[利用者]→[利用者一覧]" & vbCrLf &
                     "　利用者が１名以上登録されていますか。"
        ' The tooltip is bound to the hint label rather than the button, so the hint appears only
        ' while that label is visible.
        Me.lbl_SeikyuMeisai_Tip.SetToolTip(Me.lbl_SeikyuMeisai, helpDetail)
        Me.lbl_SeikyuMeisai.Visible = False

#End Region

#Region "[1行目]給付"

        helpDetail = "①画面左上のプルダウン" & vbCrLf &
                     "　給付管理票、様式第七（七の二、七の三）を作成する事業所が選択されていますか。" & vbCrLf &
                     "②[台帳]→[事業所]→[①で選択した事業所を表示]→[事業所の分類]" & vbCrLf &
                     "　「請求業務、給付管理業務、審査結果印刷などを行う事業所」が選択されていますか。" & vbCrLf &
                     "③[台帳]→[事業所]→[①で選択した事業所を表示]→[サービス情報一覧]" & vbCrLf &
                     "　「43:居宅支援」、「46:予防支援」、「AF:予防ケアマネ」、" & vbCrLf &
                     "　「73:小規模多機能」、「75:予防多機能型」、「77:複合型看小」が登録されていますか。" & vbCrLf &
                     "④[台帳]→[利用者]→[利用者一覧]" & vbCrLf &
                     "　利用者が１名以上登録されていますか。"
        Me.lbl_KyufuKanri_Tip.SetToolTip(Me.lbl_KyufuKanri, helpDetail)
        Me.lbl_KyufuKanri.Visible = False
#End Region

#Region "[2行目]再審査"

        helpDetail = "①画面左上のプルダウン" & vbCrLf &
                     "　再審査申立書を作成する事業所が選択されていますか。" & vbCrLf &
                     "②[台帳]→[事業所]→[①で選択した事業所を表示]→[事業所の分類]" & vbCrLf &
                     "　「請求業務、給付管理業務、審査結果印刷などを行う事業所」が選択されていますか。" & vbCrLf &
                     "③[台帳]→[利用者]→[利用者一覧]" & vbCrLf &
                     "　利用者が１名以上登録されていますか"

        Me.lbl_Saishinsa_Tip.SetToolTip(Me.lbl_Saishinsa, helpDetail)
        Me.lbl_Saishinsa.Visible = False
#End Region

#Region "[2行目]送付"

        helpDetail = "①画面左上のプルダウン" & vbCrLf &
                     "　送付ファイル作成を行う事業所が選択されていますか。" & vbCrLf &
                     "②[台帳]→[事業所]→[①で選択した事業所を表示]→[事業所の分類]" & vbCrLf &
                     "　「請求業務、給付管理業務、審査結果印刷などを行う事業所」が選択されていますか。" & vbCrLf &
                     "③[台帳]→[利用者]→[利用者一覧]" & vbCrLf &
                     "　利用者が１名以上登録されていますか。"

        lbl_SoshinJyunbi_Tip.SetToolTip(Me.lbl_SoshinJyunbi, helpDetail)
        Me.lbl_SoshinJyunbi.Visible = False
#End Region

#Region "[2行目]電送"

        ' The lbl_Denso and lbl_ShinsaKekka hints are single sentences about selecting an office,
        ' so no checklist is built for them.
        lbl_Denso_Tip.SetToolTip(Me.lbl_Denso, "画面左上のプルダウンで事業所が選択されているかご確認ください。")
        Me.lbl_Denso.Visible = False
#End Region

#Region "[2行目]審査結果"

        lbl_ShinsaKekka_Tip.SetToolTip(Me.lbl_ShinsaKekka, "画面左上のプルダウンで事業所が選択されているかご確認ください。")
        Me.lbl_ShinsaKekka.Visible = False
#End Region

        'NEW月遅れ請求提供年月日別の帳票
        ToolTipDisplay()
        ' ExceptionMode re-enables only some of these controls; the six processing buttons stay
        ' disabled there.
        Me.pal_MdbLoad.Visible = False
        Me.btn_SeikyuMeisai.Enabled = False
        Me.btn_KyufuKanri.Enabled = False
        Me.btn_Saishinsa.Enabled = False
        Me.btn_SoshinJyunbi.Enabled = False
        Me.btn_Denso.Enabled = False
        Me.btn_ShinsaKekka.Enabled = False
        Me.btn_Master.Enabled = False
        Me.btn_Daicho.Enabled = False
        Me.icmb_LoginOffice.Enabled = False
        Me.mnu_Help.Enabled = False
        Me.mnu_Tool.Enabled = False

        ' 滅失対応期限設定
        SetHtml(False)

        CustomControl.JapaneseCalendarInfo.CreateCalendarInfo()
        ' マウスが当たったときに放すまでそのコントロールがマウスに反応するよう
        ' 全てのコントロールにイベントハンドラを追加する
        For Each ctrl As Control In Me.Controls
            ' Only the form's direct child controls are enumerated, so controls nested inside
            ' containers such as panels get no MouseMove handler from this loop.
            AddHandler ctrl.MouseMove, AddressOf Control_MouseMove
        Next

    End Sub
    ''' <summary>
    ''' 月遅れ請求提供年月日別の帳票ToolTipを設定する
    ''' </summary>
    Private Sub ToolTipDisplay()
        ' Each new-layout label has its own ToolTip component. Its text follows the classic
        ' checklists but names the [ログイン事業所] selector and the [台帳登録、更新] menu path.
        lbl_NewSeikyuMeisai_Togetu_Tip.SetToolTip(lbl_NewSeikyuMeisai_Togetu, "①画面左上の[ログイン事業所]" & vbCrLf &
                                                                          "　請求明細書を作成する事業所が選択されていますか。" & vbCrLf &
                                                                          "②[台帳登録、更新]→[事業所]→[①で選択した事業所を表示]→[事業所の分類]" & vbCrLf &
                                                                          "　「請求業務、給付管理業務、審査結果印刷などを行う事業所」が選択されていますか。" & vbCrLf &
                                                                          "③[台帳登録、更新]→[事業所]→[①で選択した事業所を表示]→[サービス情報一覧]" & vbCrLf &
                                                                          "　「43:居宅支援」、「46:予防支援」、「AF:予防ケアマネ」以外が登録されていますか。" & vbCrLf &
                                                                          "④[台帳登録、更新]→[利用者]→[利用者一覧]" & vbCrLf &
                                                                          "　利用者が１名以上登録されていますか。")
        lbl_NewSeikyuMeisai_TogetuHizuke_Tip.SetToolTip(lbl_NewSeikyuMeisai_TogetuHizuke, "①画面左上の[ログイン事業所]" & vbCrLf &
                                                                          "　請求明細書を作成する事業所が選択されていますか。" & vbCrLf &
                                                                          "②[台帳登録、更新]→[事業所]→[①で選択した事業所を表示]→[事業所の分類]" & vbCrLf &
                                                                          "　「請求業務、給付管理業務、審査結果印刷などを行う事業所」が選択されていますか。" & vbCrLf &
                                                                          "③[台帳登録、更新]→[事業所]→[①で選択した事業所を表示]→[サービス情報一覧]" & vbCrLf &
                                                                          "　「43:居宅支援」、「46:予防支援」、「AF:予防ケアマネ」以外が登録されていますか。" & vbCrLf &
                                                                          "④[台帳登録、更新]→[利用者]→[利用者一覧]" & vbCrLf &
                                                                          "　利用者が１名以上登録されていますか。")
        lbl_NewSeikyuMeisai_Henrei_Tip.SetToolTip(lbl_NewSeikyuMeisai_Henrei, "①画面左上の[ログイン事業所]" & vbCrLf &
                                                                          "　請求明細書を作成する事業所が選択されていますか。" & vbCrLf &
                                                                          "②[台帳登録、更新]→[事業所]→[①で選択した事業所を表示]→[事業所の分類]" & vbCrLf &
                                                                          "　「請求業務、給付管理業務、審査結果印刷などを行う事業所」が選択されていますか。" & vbCrLf &
                                                                          "③[台帳登録、更新]→[事業所]→[①で選択した事業所を表示]→[サービス情報一覧]" & vbCrLf &
                                                                          "　「43:居宅支援」、「46:予防支援」、「AF:予防ケアマネ」以外が登録されていますか。" & vbCrLf &
                                                                          "④[台帳登録、更新]→[利用者]→[利用者一覧]" & vbCrLf &
                                                                          "　利用者が１名以上登録されていますか。")
        lbl_NewKyufu_Tip.SetToolTip(lbl_NewKyufu, "①画面左上の[ログイン事業所]" & vbCrLf &
                                                                          "　給付管理票、様式第七（七の二、七の三）を作成する事業所が選択されていますか。" & vbCrLf &
                                                                          "②[台帳登録、更新]→[事業所]→[①で選択した事業所を表示]→[事業所の分類]" & vbCrLf &
                                                                          "　「請求業務、給付管理業務、審査結果印刷などを行う事業所」が選択されていますか。" & vbCrLf &
                                                                          "③[台帳登録、更新]→[事業所]→[①で選択した事業所を表示]→[サービス情報一覧]" & vbCrLf &
                                                                          "　「43:居宅支援」、「46:予防支援」、「AF:予防ケアマネ」、" & vbCrLf &
                                                                          "  「73:小規模多機能」、「75:予防多機能型」、「77:複合型看小」が登録されていますか。" & vbCrLf &
                                                                          "④[台帳登録、更新]→[利用者]→[利用者一覧]" & vbCrLf &
                                                                          "　利用者が１名以上登録されていますか。")
        lbl_NewNana_Tip.SetToolTip(lbl_NewNana, "①画面左上の[ログイン事業所]" & vbCrLf &
                                                                          "　様式第七、七の二を作成する事業所が選択されていますか。" & vbCrLf &
                                                                          "②[台帳登録、更新]→[事業所]→[①で選択した事業所を表示]→[事業所の分類]" & vbCrLf &
                                                                          "　「請求業務、給付管理業務、審査結果印刷などを行う事業所」が選択されていますか。" & vbCrLf &
                                                                          "③[台帳登録、更新]→[事業所]→[①で選択した事業所を表示]→[サービス情報一覧]" & vbCrLf &
                                                                          "　「43:居宅支援」、「46:予防支援」が登録されていますか。" & vbCrLf &
                                                                          "④[台帳登録、更新]→[利用者]→[利用者一覧]" & vbCrLf &
                                                                          "　利用者が１名以上登録されていますか。")
        lbl_NewNanaSan_Tip.SetToolTip(lbl_NewNanaSan, "①画面左上の[ログイン事業所]" & vbCrLf &
                                                                          "　様式第七の三を作成する事業所が選択されていますか。" & vbCrLf &
                                                                          "②[台帳登録、更新]→[事業所]→[①で選択した事業所を表示]→[事業所の分類]" & vbCrLf &
                                                                          "　「請求業務、給付管理業務、審査結果印刷などを行う事業所」が選択されていますか。" & vbCrLf &
                                                                          "③[台帳登録、更新]→[事業所]→[①で選択した事業所を表示]→[サービス情報一覧]" & vbCrLf &
                                                                          "　「AF:予防ケアマネ」が登録されていますか。" & vbCrLf &
                                                                          "④[台帳登録、更新]→[利用者]→[利用者一覧]" & vbCrLf &
                                                                          "　利用者が１名以上登録されていますか。")
        lbl_NewSoshinJyunbi_Tip.SetToolTip(lbl_NewSoshinJyunbi, "①画面左上の[ログイン事業所]" & vbCrLf &
                                                                  "　送付ファイル作成を行う事業所が選択されていますか。" & vbCrLf &
                                                                  "②[台帳登録、更新]→[事業所]→[①で選択した事業所を表示]→[事業所の分類]" & vbCrLf &
                                                                  "　「請求業務、給付管理業務、審査結果印刷などを行う事業所」が選択されていますか。" & vbCrLf &
                                                                  "③[台帳登録、更新]→[利用者]→[利用者一覧]" & vbCrLf &
                                                                  "　利用者が１名以上登録されていますか。" & vbCrLf)
        ' Three new-layout labels share the same one-sentence hint about selecting an office.
        lbl_NewDenso_Tip.SetToolTip(lbl_NewDenso, "画面左上の[ログイン事業所]で事業所が選択されているかご確認ください。")
        lbl_NewShinsaKekka_Tip.SetToolTip(lbl_NewShinsaKekka, "画面左上の[ログイン事業所]で事業所が選択されているかご確認ください。")
        lbl_NewShinsaKekkaJyusin_Tip.SetToolTip(lbl_NewShinsaKekkaJyusin, "画面左上の[ログイン事業所]で事業所が選択されているかご確認ください。")
        lbl_NewRiyousha_Tip.SetToolTip(lbl_NewRiyousha, "①[台帳登録、更新]→[事業所]→[事業所一覧]" & vbCrLf &
                                                                            "　事業所が１件以上登録されていますか。" & vbCrLf &
                                                                            "②[台帳登録、更新]→[保険者]→[保険者一覧]" & vbCrLf &
                                                                            "　保険者が１件以上登録されていますか。")
        ' lbl_NewYokaigoHatena and lbl_NewHenreiHatena carry step-by-step usage guidance instead
        ' of a prerequisite checklist.
        lbl_NewYokaigoHatena_Tip.SetToolTip(lbl_NewYokaigoHatena, "利用者台帳の「要介護情報」で、変更後の要介護状態を追加で登録します。" & vbCrLf &
                                                                            "変更前の要介護状態の変更や削除は不要です。" & vbCrLf &
                                                                            "請求明細書作成では変更後の要介護状態が表示されます。")
        lbl_NewHenreiHatena_Tip.SetToolTip(lbl_NewHenreiHatena, "メニューの[月遅れ請求、返戻再請求]をクリックして、請求明細書作成を開始します。" & vbCrLf &
                                                                            "「提供年月」に対象月を設定し、対象の利用者を選択して[新規作成]をクリックします。" & vbCrLf &
                                                                            "以降の操作は、通常の請求明細書作成方法と同様です。")
    End Sub

    ''' <summary>
    ''' HTML設定
    ''' </summary>
    Private Sub SetHtml(ByVal isLimit As Boolean)

        ' 現在の日付
        Dim tempDate As DateTime = DateTime.Now
        ' 滅失対応開始日
        Dim limitDate As DateTime = DateTime.Parse(SUPPORT_LIMIT_DATE)


        ' Only a month strictly after the month of SUPPORT_LIMIT_DATE loads the end-of-support
        ' page; during that month itself the normal menu page still loads. DateTime.Parse reads
        ' the constant with current culture rules.
        If ToDominicalMonth(tempDate) > ToDominicalMonth(limitDate) Then
            ' The page path is built by plain concatenation, so GetHtmlDirectory must end with a
            ' directory separator for the file to be found inside it.
            Me.WebBrowser.Navigate(ApplicationInfo.GetInstance().GetHtmlDirectory() & "EndOfSupportMenu.html")
        Else
            Me.WebBrowser.Navigate(ApplicationInfo.GetInstance().GetHtmlDirectory() & "Menu.html")
        End If


    End Sub

    ''' <summary>
    ''' 読取専用かどうかを返します。
    ''' </summary>
    ''' <param name="mdbFilePath">ファイルパス</param>
    ''' <returns>True:読取専用</returns>
    Private Overloads Function IsReadOnly(mdbFilePath As String) As Boolean
        ' GetAttributes throws if the file does not exist, which is why ConvertMDB calls this only
        ' after its installation check succeeds.
        Dim att As FileAttributes = IO.File.GetAttributes(mdbFilePath)

        ' Only the ReadOnly bit is tested; other attributes such as Hidden or Archive do not
        ' change the result.
        Return ((att And FileAttributes.ReadOnly) = FileAttributes.ReadOnly)
    End Function

    ''' <summary>
    ''' ログイン事業所選択時の処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub icmb_LoginOffice_SelectedIndexChanged(sender As Object, e As EventArgs) Handles icmb_LoginOffice.SelectedIndexChanged


        ' With no selected item, nothing is stored and the title and buttons are left as they are.
        If icmb_LoginOffice.SelectedItem Is Nothing Then
            Exit Sub
        End If

        '選択された時に、前回選択された事業所も最後にログインした事業所としてレジストリに登録し、
        '操作対象事業所としてレジストリに登録する。
        Dim officeNo As String = DirectCast(icmb_LoginOffice.SubItems.Item(icmb_LoginOffice.SelectedIndex), Office).GetOfficeNo()

        'レジストリに最後にログインした事業所を保存する。
        ApplicationInfo.GetInstance().SetLastLoginNo(officeNo)
        ' The office number comes from SubItems at the selected index, cast to Office. It is saved
        ' as the last login first, and then MenuController makes it the operating office.
        Dim menuCtrl As New MenuController()

        '操作対象事業所に設定する。
        menuCtrl.SetLoginOffice(officeNo)

        ' タイトルバーにログイン事業所を表示
        UpdateTitle()

        ' メニュー表示フラグに応じて、メニュー表示形態を選択
        Dim loginOffice As Office = menuCtrl.GetCurrentLoginOffice()

        ' Selects the first menu display entry whose code equals the office's menu show type. For
        ' example, if entry 1 holds the matching code, SelectedIndex becomes 1 and the loop stops;
        ' if no entry matches, the current selection stays.
        For index As Integer = 0 To icmb_MenuHyouji.Items.Count - 1

            If CType(icmb_MenuHyouji.SubItems.Item(index), CodeName).GetCode().Equals(loginOffice.GetMenuShowType()) Then
                icmb_MenuHyouji.SelectedIndex = index
                Exit For
            End If
        Next

        '操作可能なメニュー活性制御
        Me.SetUsableButton()

    End Sub

#End Region

#Region " 請求処理メニュー "


    ''' <summary>
    ''' 月遅れ請求、返戻再請求ボタン実行処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn_SeikyuMeisai_Click(sender As Object, e As EventArgs) Handles btn_SeikyuMeisai.Click, lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Click, btn_NewSeikyuMeisai_Togetu.Click
        ' This handler is shared by the classic button and two new-layout controls. Whichever one
        ' was clicked, focus and the highlight colour go to btn_SeikyuMeisai.
        Dim menuCtrl As New MenuController()

        Try
            ' The date from GetTsdYmd is formatted in Japanese style and passed as the single
            ' message argument.
            Dim message() As String = {ToJapaneseDate(menuCtrl.GetTsdYmd())}
            ' DoTimeLimitCheck selects the notice: 0 shows IKI019, any positive value shows
            ' IKI020, -2 shows the trial caution form, and any other value shows nothing. The
            ' dialog result only decides whether focus returns to the button; processing continues
            ' in every case.
            Select Case menuCtrl.DoTimeLimitCheck()
                Case 0
                    ' Focus is cleared before each modal dialog. It is restored only on OK for the
                    ' messages, or on Cancel for the trial form.
                    Me.ActiveControl = Nothing
                    If MessageBoxViewer.ShowDialog("IKI019", message) = DialogResult.OK Then
                        Me.ActiveControl = btn_SeikyuMeisai
                    End If
                Case 1 To Integer.MaxValue
                    Me.ActiveControl = Nothing
                    If MessageBoxViewer.ShowDialog("IKI020", message) = DialogResult.OK Then
                        Me.ActiveControl = btn_SeikyuMeisai
                    End If
                Case -2
                    Me.ActiveControl = Nothing
                    If trialMasterDataLimitCautionForm.ShowDialog(Me) = DialogResult.Cancel Then
                        Me.ActiveControl = btn_SeikyuMeisai
                    End If
            End Select
            ' Without a registered service master the handler stops here, before any button is
            ' disabled or screen opened.
            If menuCtrl.IsRegisteredServiceMaster() = False Then
                MessageBoxViewer.ShowDialog("WKW049")
                Exit Sub
            End If
            ' A menu display index of -1 or 0 uses the classic-layout disable routine; any other
            ' index uses the new-layout one.
            If Me.icmb_MenuHyouji.SelectedIndex = -1 OrElse Me.icmb_MenuHyouji.SelectedIndex = 0 Then
                SetAllButtonEnabledFalse()
            Else
                SetNewAllButtonEnabledFalse()
            End If

            '滅失対応　対象の事業所サービスが登録されている場合は警告表示を行う
            LimitFormDisplay()

            btn_SeikyuMeisai.BackColor = SelectedBtnBackColor

            Me.Cursor = Cursors.WaitCursor

            ' ScreenControl is shown with the menu as owner. The menu and its browser are then
            ' hidden, and currentFormID records Invoice until UpdateMenu resets it.
            Dim s As New UI.Invoice.ScreenControl()
            s.Show(Me, True)

            Me.Cursor = Cursors.Default
            currentFormID = FormID.Invoice
            WebBrowser.Hide()
            Me.Hide()

        Catch ex As InvalidDataException
            ' Only InvalidDataException is caught, and its code selects the message. Steps already
            ' done, such as disabling buttons, are not undone.
            MessageBoxViewer.ShowDialog(ex.GetCode)

        End Try


    End Sub

    ''' <summary>
    ''' 滅失対応の警告表示
    ''' </summary>
    Private Sub LimitFormDisplay()
        ' The selected office is read from the combo box and then reloaded through
        ' OfficeLedgerController, so the service list comes from the ledger rather than from the
        ' combo item.
        Dim officeNo As String = DirectCast(icmb_LoginOffice.SubItems.Item(icmb_LoginOffice.SelectedIndex), Office).GetOfficeNo()
        Dim ctrl = New Controller.Ledger.OfficeLedgerController()
        Dim loginOffice As Office = ctrl.GetOffice(officeNo)

        For Each service As OfficeService In loginOffice.GetOfficeServices()
            ' End months are compared as culture-aware text, which matches numeric order only
            ' while both strings share the same digit layout. The first service at or after
            ' "202204" whose GetSyogukaizen is "3" or "4" shows LimitForm once and returns, so
            ' later services are not checked.
            If service.GetEndMonth().CompareTo("202204") >= 0 Then
                '202204以降の場合
                If service.GetSyogukaizen().Equals("3") OrElse service.GetSyogukaizen().Equals("4") Then
                    '滅失対応警告フォームの表示
                    Dim limit As New Global.UI.Menu.LimitForm()
                    ' ShowDialog is modal, and a form shown this way is not disposed when it
                    ' closes, so it is disposed explicitly here.
                    limit.ShowDialog()
                    limit.Dispose()
                    '処理終了
                    Return
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' 給付管理ボタン実行処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn_KyufuKanri_Click(sender As Object, e As EventArgs) Handles btn_KyufuKanri.Click

        Dim menuCtrl As New MenuController()

        Try

            'タイムリミットチェック
            checkTimeLimit(Me.btn_KyufuKanri)

            '給付管理表メニューを表示する。
            Dim b As New UI.Menu.BenefitMenuForm()

            ' Focus is cleared while BenefitMenuForm is open as a dialog. Cancel disposes it,
            ' restores focus and leaves the menu state untouched.
            Me.ActiveControl = Nothing

            If b.ShowDialog(Me) = System.Windows.Forms.DialogResult.Cancel Then
                b.Dispose()
                Me.ActiveControl = btn_KyufuKanri
                Exit Sub

            Else
                b.Dispose()
                btn_KyufuKanri.BackColor = SelectedBtnBackColor
            End If

            ' Unlike the other handlers, this one leaves the menu form visible; only the browser
            ' is hidden and the buttons are disabled.
            SetAllButtonEnabledFalse()
            currentFormID = FormID.Benefit
            WebBrowser.Hide()

        Catch ex As InvalidDataException
            MessageBoxViewer.ShowDialog(ex.GetCode)

        End Try

    End Sub

    ''' <summary>
    ''' 再請求処理ボタン実行処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn_Saishinsa_Click(sender As Object, e As EventArgs) Handles btn_Saishinsa.Click

        Dim menuCtrl As New MenuController()

        Try
            'タイムリミットチェック
            checkTimeLimit(Me.btn_Saishinsa)
            ' The wait cursor covers the construction and showing of SaishinsaControl and is set
            ' back to the default once Show returns.
            Me.Cursor = Cursors.WaitCursor
            Dim s As New UI.Reexamination.SaishinsaControl()

            ' Show takes the menu as owner. The menu then hides itself and records Reexamination
            ' in currentFormID, the state that UpdateMenu later resets to None.
            s.Show(Me)
            Me.Cursor = Cursors.Default

            btn_Saishinsa.BackColor = SelectedBtnBackColor

            SetAllButtonEnabledFalse()
            currentFormID = FormID.Reexamination
            WebBrowser.Hide()
            Me.Hide()
        Catch ex As InvalidDataException
            MessageBoxViewer.ShowDialog(ex.GetCode)

        End Try

    End Sub

#End Region


End Class
