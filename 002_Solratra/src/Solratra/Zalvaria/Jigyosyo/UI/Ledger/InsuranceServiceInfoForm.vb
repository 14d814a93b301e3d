' Shows a modal dialog for editing one insurance service kind's pay limit amounts for support
' levels 1–2 and care levels 1–5, plus its base service expense rate. ShowDialog stores the
' service and the division pay limits in fields, enables only the inputs that apply to the service
' kind, fills the inputs from the service, and locks everything when viewing past history. On the
' register button, CheckData compares each entered amount with the division limit and throws on
' the first one that is too high. Only when every check passes does
' SetInsuranceServiceDataFromControl write the inputs back into the same service object and close
' with OK.
Imports Solratra.Zalvaria.Jigyosyo.Business
Imports Solratra.Zalvaria.Jigyosyo.Business.Ledger.MInsurance.TO
Imports Solratra.Zalvaria.Jigyosyo.Business.Master.TO

Namespace Solratra.Zalvaria.Jigyosyo.UI.Ledger
Public Class InsuranceServiceInfoForm
    '画面項目
    Private insuranceService As InsuranceService
    ''' <summary>
    ''' Division-wide pay limits that CheckData uses as upper bounds for each level's amount; a
    ''' limit of 0 or less means that level is not capped.
    ''' </summary>
    Private insuranceLimitBase As InsuranceDivisionPayLimitBase

    ''' <summary>
    ''' 種類支給限度等(サービス情報)の情報を設定します
    ''' </summary>
    ''' <param name="insuranceService">保険種類(取引情報)</param>
    ''' <param name="insuranceLimitBase">保険区分支給限度額</param>
    ''' <param name="pastFlg">過去履歴フラグ</param>
    ''' <returns>DialogResult</returns>
    Public Overloads Function ShowDialog(ByVal owner As IWin32Window, ByRef insuranceService As InsuranceService, _
                                         ByVal insuranceLimitBase As InsuranceDivisionPayLimitBase, _
                                         ByVal pastFlg As Boolean) As DialogResult

        ' Assigned first because SetMode reads the field, not just its argument, when it picks
        ' inputs by service type.
        Me.insuranceService = insuranceService
        Me.insuranceLimitBase = insuranceLimitBase

        'フォームコントロールの初期化
        SetAllBackgroundColor(Color.White)
        ' SetMode runs before the past-history block, so a true pastFlg overrides whatever SetMode
        ' enabled.
        SetMode(insuranceService.GetServiceKind())
        ' Fills values after the enabled states are set; the colour checks below depend on these
        ' values.
        SetInsuranceServiceData(insuranceService)

        ' Past history is read-only: every input and the register button are disabled, leaving
        ' only Cancel.
        If pastFlg = True Then
            inm_Shien1.Enabled = False
            inm_Shien2.Enabled = False
            inm_Kaigo1.Enabled = False
            inm_Kaigo2.Enabled = False
            inm_Kaigo3.Enabled = False
            inm_Kaigo4.Enabled = False
            inm_Kaigo5.Enabled = False
            inm_Percent.Enabled = False
            btn_Touroku.Enabled = False

            'back color
            lbl_Header.Enabled = False
            lbl_Youshien1.Enabled = False
            lbl_Youshien2.Enabled = False
            lbl_Youkaigo1.Enabled = False
            lbl_Youkaigo2.Enabled = False
            lbl_Kaigo3.Enabled = False
            lbl_Kaigo4.Enabled = False
            lbl_Kaigo5.Enabled = False
            lbl_Hiritsu.Enabled = False
        End If


        ' Disabled inputs that hold a non-zero amount are drawn in black so real limits stay
        ' readable; zero amounts keep the control's default disabled colour. For example, a
        ' disabled care-level-1 field holding 16580 shows in black.
        If Not inm_Shien1.Value = 0 Then
            inm_Shien1.DisabledForeColor = Color.Black
        End If
        If Not inm_Shien2.Value = 0 Then
            inm_Shien2.DisabledForeColor = Color.Black
        End If
        If Not inm_Kaigo1.Value = 0 Then
            inm_Kaigo1.DisabledForeColor = Color.Black
        End If
        If Not inm_Kaigo2.Value = 0 Then
            inm_Kaigo2.DisabledForeColor = Color.Black
        End If
        If Not inm_Kaigo3.Value = 0 Then
            inm_Kaigo3.DisabledForeColor = Color.Black
        End If
        If Not inm_Kaigo4.Value = 0 Then
            inm_Kaigo4.DisabledForeColor = Color.Black
        End If
        If Not inm_Kaigo5.Value = 0 Then
            inm_Kaigo5.DisabledForeColor = Color.Black
        End If

        Return MyBase.ShowDialog(owner)
    End Function

    ''' <summary>
    ''' 取消ボタン押下イベント
    ''' </summary>
    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        ' Cancel returns without calling SetInsuranceServiceDataFromControl, so the service object
        ' is left unchanged.
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' 確定ボタン押下イベント
    ''' </summary>
    Private Sub btn_Touroku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Touroku.Click

        ' CheckData throws on the first invalid field, so the write-back and the OK result happen
        ' only when every check passes.
        Try
            Dim serviceKindCode As String = insuranceService.GetServiceKindCode()
            CheckData()
            SetInsuranceServiceDataFromControl()
            DialogResult = DialogResult.OK
            Close()
        Catch ex As InvalidDataException
            ' The message code and its parameters come from the exception; for pay limit errors
            ' these are N015 with the service kind code and level name.
            MessageBoxViewer.ShowDialog(ex.GetCode(), ex.GetParams())

            ' Only moves focus when the exception names a control; setServiceErrStatus passes
            ' Nothing, so a limit error leaves focus where it was, and the pink background marks
            ' the field instead.
            If ex.GetControl() Is Nothing = False Then
                ex.GetControl().Focus()
            End If

        Catch ex As BusinessException
            ' Any other business failure is shown as an error, and the dialog stays open.
            MessageBoxViewer.ShowErrorDialog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 背景色を設定します
    ''' </summary>
    ''' <param name="color">背景色</param>
    Private Sub SetAllBackgroundColor(ByVal color As Color)
        ' Also used by CheckData to clear the pink marks left by an earlier failed check.
        inm_Shien1.BackColor = color
        inm_Shien2.BackColor = color
        inm_Kaigo1.BackColor = color
        inm_Kaigo2.BackColor = color
        inm_Kaigo3.BackColor = color
        inm_Kaigo4.BackColor = color
        inm_Kaigo5.BackColor = color
        inm_Percent.BackColor = color
    End Sub

    ''' <summary>
    ''' 編集モードを設定します
    ''' </summary>
    ''' <param name="serviceKind">サービス種類</param>
    Private Sub SetMode(ByVal serviceKind As ServiceKind)
        ' The outer codes are checked before the service type, so these eight kinds ignore their
        ' type. Any type or kijyun code not listed leaves the amount inputs in whatever Enabled
        ' state they already had.
        Select Case serviceKind.GetServiceKindCode()

            ' These kinds have no pay limit amounts; SetInsuranceServiceData shows their fields
            ' blank, to match.
            Case "43", "46", "61", "65"
                'サービス種類2.0・サービス種類5.0・宿泊費(短期入所)・宿泊費(特定施設入所)は設定不可
                inm_Shien1.Enabled = False
                inm_Shien2.Enabled = False
                inm_Kaigo1.Enabled = False
                inm_Kaigo2.Enabled = False
                inm_Kaigo3.Enabled = False
                inm_Kaigo4.Enabled = False
                inm_Kaigo5.Enabled = False
            Case "27", "28", "76", "77"
                '訪問看護・訪問リハビリテーション・福祉用具貸与・居宅療養管理は要支援1・要支援2を使用しない
                inm_Shien1.Enabled = False
                inm_Shien2.Enabled = False
                inm_Kaigo1.Enabled = True
                inm_Kaigo2.Enabled = True
                inm_Kaigo3.Enabled = True
                inm_Kaigo4.Enabled = True
                inm_Kaigo5.Enabled = True
            Case Else
                'サービス種類にあわせて設定可能項目変更
                Select Case insuranceService.GetServiceKind().GetServiceType()
                    Case ServiceType.kaigo
                        inm_Shien1.Enabled = False
                        inm_Shien2.Enabled = False
                        inm_Kaigo1.Enabled = True
                        inm_Kaigo2.Enabled = True
                        inm_Kaigo3.Enabled = True
                        inm_Kaigo4.Enabled = True
                        inm_Kaigo5.Enabled = True
                    Case ServiceType.yobo
                        inm_Shien1.Enabled = True
                        inm_Shien2.Enabled = True
                        inm_Kaigo1.Enabled = False
                        inm_Kaigo2.Enabled = False
                        inm_Kaigo3.Enabled = False
                        inm_Kaigo4.Enabled = False
                        inm_Kaigo5.Enabled = False
                    ' For kijyun types, the code decides whether the care or the support levels
                    ' apply.
                    Case ServiceType.kijyun
                        Select Case serviceKind.GetServiceKindCode()
                            Case "38", "71", "72", "78"
                                '認知症対応・小規模多機能型(複合型)(要介護1～5)(要支援以外)
                                inm_Shien1.Enabled = False
                                inm_Shien2.Enabled = False
                                inm_Kaigo1.Enabled = True
                                inm_Kaigo2.Enabled = True
                                inm_Kaigo3.Enabled = True
                                inm_Kaigo4.Enabled = True
                                inm_Kaigo5.Enabled = True
                            Case "39", "74"
                                '介護予防認知症対応・介護予防小規模は(要支援)
                                inm_Shien1.Enabled = True
                                inm_Shien2.Enabled = True
                                inm_Kaigo1.Enabled = False
                                inm_Kaigo2.Enabled = False
                                inm_Kaigo3.Enabled = False
                                inm_Kaigo4.Enabled = False
                                inm_Kaigo5.Enabled = False
                        End Select
                End Select
        End Select

        ' The rate input follows the kind's own flag, whatever the amount branches above did;
        ' pastFlg may disable it afterwards.
        If serviceKind.CanSetBseServiceExpenseRate() = True Then
            inm_Percent.Enabled = True
        Else
            inm_Percent.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' 種類支給限度等(サービス情報)の情報を表示用に設定します
    ''' </summary>
    ''' <param name="insuranceService">保険種類(取引情報)</param>
    Private Sub SetInsuranceServiceData(ByVal insuranceService As InsuranceService)

        ' Title reads as code, a full-width colon, then name, e.g. "27：" followed by the kind
        ' name.
        lbl_ScreenTitle.Text = _
            insuranceService.GetServiceKindCode() & "：" & insuranceService.GetServiceKindName()

        Select Case insuranceService.GetServiceKindCode()
            '金額に0円を表示しない種類
            Case "43", "46", "61", "65"
                ' Nothing leaves the field blank instead of showing 0 yen for kinds with no
                ' amounts.
                inm_Shien1.Value = Nothing
                inm_Shien2.Value = Nothing
                inm_Kaigo1.Value = Nothing
                inm_Kaigo2.Value = Nothing
                inm_Kaigo3.Value = Nothing
                inm_Kaigo4.Value = Nothing
                inm_Kaigo5.Value = Nothing
            Case Else
                Dim serviceKindPayLimitBase As InsuranceServiceKindPayLimitBase = insuranceService.GetInsuranceServiceKindPayLimitBase()
                inm_Shien1.Value = serviceKindPayLimitBase.GetNeedOfSupport1Amount()
                inm_Shien2.Value = serviceKindPayLimitBase.GetNeedOfSupport2Amount()
                inm_Kaigo1.Value = serviceKindPayLimitBase.GetNeedOfCare1Amount()
                inm_Kaigo2.Value = serviceKindPayLimitBase.GetNeedOfCare2Amount()
                inm_Kaigo3.Value = serviceKindPayLimitBase.GetNeedOfCare3Amount()
                inm_Kaigo4.Value = serviceKindPayLimitBase.GetNeedOfCare4Amount()
                inm_Kaigo5.Value = serviceKindPayLimitBase.GetNeedOfCare5Amount()
        End Select

        Dim serviceKind As ServiceKind = insuranceService.GetServiceKind()
        If serviceKind.CanSetBseServiceExpenseRate() = True Then
            ' Shown only when the kind allows the rate to be set; otherwise the field is blanked.
            inm_Percent.Value = CDec(insuranceService.GetBaseServiceExpenseRate())
        Else
            inm_Percent.Value = Nothing
        End If
    End Sub

    ''' <summary>
    ''' 種類支給限度等(サービス情報)の入力チェックをします
    ''' </summary>
    Private Sub CheckData()
        ' Checks run in a fixed order, support 1 through care 5 and then the rate; the first
        ' failure throws, so at most one amount field turns pink per attempt.
        Dim serviceKind As ServiceKind = insuranceService.GetServiceKind()

        ' Clears earlier pink marks so only the current failure is highlighted.
        SetAllBackgroundColor(Color.White)

        ' A blank field becomes Nothing, and CInt turns that into 0, so blank and 0 skip the
        ' check. Example: support-1 limit 5000, entered 6000 → pink, N015 for "要支援1".
        If CInt(IIf(inm_Shien1.Text = "", Nothing, inm_Shien1.Value)) > 0 Then
            If insuranceLimitBase.GetNeedOfSupport1Amount() > 0 Then
                If CheckLowerThan(inm_Shien1, insuranceLimitBase.GetNeedOfSupport1Amount()) = False Then
                    'エラー処理
                    setServiceErrStatus(serviceKind.GetServiceKindCode(), 1)
                End If
            End If
        End If
        If CInt(IIf(inm_Shien2.Text = "", Nothing, inm_Shien2.Value)) > 0 Then
            If insuranceLimitBase.GetNeedOfSupport2Amount() > 0 Then
                If CheckLowerThan(inm_Shien2, insuranceLimitBase.GetNeedOfSupport2Amount()) = False Then
                    'エラー処理
                    setServiceErrStatus(serviceKind.GetServiceKindCode(), 2)
                End If
            End If
        End If
        If CInt(IIf(inm_Kaigo1.Text = "", Nothing, inm_Kaigo1.Value)) > 0 Then
            If insuranceLimitBase.GetNeedOfCare1Amount() > 0 Then
                If CheckLowerThan(inm_Kaigo1, insuranceLimitBase.GetNeedOfCare1Amount()) = False Then
                    'エラー処理
                    setServiceErrStatus(serviceKind.GetServiceKindCode(), 3)
                End If
            End If
        End If
        If CInt(IIf(inm_Kaigo2.Text = "", Nothing, inm_Kaigo2.Value)) > 0 Then
            If insuranceLimitBase.GetNeedOfCare2Amount() > 0 Then
                If CheckLowerThan(inm_Kaigo2, insuranceLimitBase.GetNeedOfCare2Amount()) = False Then
                    'エラー処理
                    setServiceErrStatus(serviceKind.GetServiceKindCode(), 4)
                End If
            End If
        End If
        If CInt(IIf(inm_Kaigo3.Text = "", Nothing, inm_Kaigo3.Value)) > 0 Then
            If insuranceLimitBase.GetNeedOfCare3Amount() > 0 Then
                If CheckLowerThan(inm_Kaigo3, insuranceLimitBase.GetNeedOfCare3Amount()) = False Then
                    'エラー処理
                    setServiceErrStatus(serviceKind.GetServiceKindCode(), 5)
                End If
            End If
        End If
        If CInt(IIf(inm_Kaigo4.Text = "", Nothing, inm_Kaigo4.Value)) > 0 Then
            If insuranceLimitBase.GetNeedOfCare4Amount() > 0 Then
                If CheckLowerThan(inm_Kaigo4, insuranceLimitBase.GetNeedOfCare4Amount()) = False Then
                    'エラー処理
                    setServiceErrStatus(serviceKind.GetServiceKindCode(), 6)
                End If
            End If
        End If
        If CInt(IIf(inm_Kaigo5.Text = "", Nothing, inm_Kaigo5.Value)) > 0 Then
            If insuranceLimitBase.GetNeedOfCare5Amount() > 0 Then
                If CheckLowerThan(inm_Kaigo5, insuranceLimitBase.GetNeedOfCare5Amount()) = False Then
                    'エラー処理
                    setServiceErrStatus(serviceKind.GetServiceKindCode(), 7)
                End If
            End If
        End If

        'サービス種類にあわせて　存在するか否か、編集可能か否かをチェック
        If serviceKind.CanSetBseServiceExpenseRate = True Then
            ' Only kinds that allow a rate require it to be between 1 and 100; otherwise the rate
            ' is not checked.
            UIDataValidator.CheckRange(inm_Percent, 1, 100, "W025")
        End If

    End Sub

    ''' <summary>
    ''' 入力値が元値を超えていないかチェックします(超えている場合は背景色をピンクにします)
    ''' </summary>
    ''' <param name="target">対象GcNumber</param>
    ''' <param name="source">元値</param>
    ''' <returns>元値以下の場合True</returns>
    Private Function CheckLowerThan(ByVal target As GrapeCity.Win.Editors.GcNumber, ByVal source As Integer) As Boolean

        ' A blank field counts as 0 and always passes. A value equal to the source passes; only a
        ' strictly greater one fails.
        If CInt(IIf(target.Text = "", Nothing, target.Value)) > source Then
            target.BackColor = Color.Pink
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' サービス種類,エラー情報からエラーを設定
    ''' </summary>
    ''' <param name="serviceKindCode">サービス種類コード</param>
    ''' <param name="checkItem">チェック項目</param>
    Private Sub setServiceErrStatus(ByVal serviceKindCode As String, ByVal checkItem As Integer)

        'エラーとして表示するための項目名定義
        Dim itemName As String = String.Empty
        ' Item numbers 1–7 follow the order that CheckData uses, from support 1 to care 5; any
        ' other number gives an empty name.
        Select Case checkItem
            Case 1
                itemName = "要支援1"
            Case 2
                itemName = "要支援2"
            Case 3
                itemName = "要介護1"
            Case 4
                itemName = "要介護2"
            Case 5
                itemName = "要介護3"
            Case 6
                itemName = "要介護4"
            Case 7
                itemName = "要介護5"
            Case Else
                itemName = String.Empty
        End Select

        '引数用文字配列を設定
        Dim strArray As String()
        ' Parameter order is service kind code, then level name, as the N015 message expects.
        strArray = New String() {serviceKindCode, itemName}

        'エラー作成（種類支給限度エラー）
        Throw New InvalidDataException("N015", strArray, Nothing)

    End Sub

    ''' <summary>
    ''' 画面の情報をサービス情報にセットします
    ''' </summary>
    Private Sub SetInsuranceServiceDataFromControl()
        ' Writes into the pay limit object taken from the service, so the changes are seen through
        ' the service the caller passed in.
        Dim serviceKindPayLimitBase As InsuranceServiceKindPayLimitBase = insuranceService.GetInsuranceServiceKindPayLimitBase()
        ' A blank field is written as 0, including fields that were disabled or shown blank for
        ' kinds with no amounts.
        serviceKindPayLimitBase.SetNeedOfSupport1Amount(CInt(IIf(inm_Shien1.Text = "", Nothing, inm_Shien1.Value)))
        serviceKindPayLimitBase.SetNeedOfSupport2Amount(CInt(IIf(inm_Shien2.Text = "", Nothing, inm_Shien2.Value)))
        serviceKindPayLimitBase.SetNeedOfCare1Amount(CInt(IIf(inm_Kaigo1.Text = "", Nothing, inm_Kaigo1.Value)))
        serviceKindPayLimitBase.SetNeedOfCare2Amount(CInt(IIf(inm_Kaigo2.Text = "", Nothing, inm_Kaigo2.Value)))
        serviceKindPayLimitBase.SetNeedOfCare3Amount(CInt(IIf(inm_Kaigo3.Text = "", Nothing, inm_Kaigo3.Value)))
        serviceKindPayLimitBase.SetNeedOfCare4Amount(CInt(IIf(inm_Kaigo4.Text = "", Nothing, inm_Kaigo4.Value)))
        serviceKindPayLimitBase.SetNeedOfCare5Amount(CInt(IIf(inm_Kaigo5.Text = "", Nothing, inm_Kaigo5.Value)))

        ' A blank rate, e.g. for kinds that cannot set one, is written as 0.
        insuranceService.SetBaseServiceExpenseRate(CShort(IIf(inm_Percent.Text = "", Nothing, inm_Percent.Value)))
    End Sub

    ''' <summary>
    ''' keyPressEvent
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub inm_Kaigo_KeyPress(
       ByVal sender As Object,
       ByVal e As System.Windows.Forms.KeyPressEventArgs
   ) Handles inm_Kaigo1.KeyPress, inm_Kaigo2.KeyPress, inm_Kaigo3.KeyPress, inm_Kaigo4.KeyPress, inm_Kaigo5.KeyPress

        ' Swallowing the minus key keeps care amounts from being typed as negative.
        Select Case e.KeyChar.ToString()

            Case "-"
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' inm_Shien_KeyPress
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub inm_Shien_KeyPress(
       ByVal sender As Object,
       ByVal e As System.Windows.Forms.KeyPressEventArgs
   ) Handles inm_Shien1.KeyPress, inm_Shien2.KeyPress

        ' Same minus-key block as the care fields, for the two support amounts.
        Select Case e.KeyChar.ToString()

            Case "-"
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' inm_Percent_KeyPress
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントデータ</param>
    Private Sub inm_Percent_KeyPress(
       ByVal sender As Object,
       ByVal e As System.Windows.Forms.KeyPressEventArgs
   ) Handles inm_Percent.KeyPress

        ' Blocks a minus sign in the rate, which CheckData then holds to 1–100 when it applies.
        Select Case e.KeyChar.ToString()

            Case "-"
                e.Handled = True

        End Select
    End Sub

    ''' <summary>
    ''' The designer-built controls exist only after InitializeComponent, so ShowDialog must not be
    ''' called before construction finishes.
    ''' </summary>
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub
End Class
End Namespace
