' Edits the pay limit amount for each support and care level, and the base service expense rate,
' of one insurance service in a modal dialog. The caller uses the ShowDialog overload. It stores
' the service and the division-level limits in fields, chooses which inputs are enabled and on top
' from the service kind code and type, and fills the inputs before the form appears. In reference
' mode the Load handler then locks everything except the cancel button. On register, CheckData
' compares each entered amount with the matching division limit and checks the rate range. Only
' when no exception escapes are the control values written back into the service and the dialog
' closed with OK; validation errors are shown through MessageBoxViewer and the dialog stays open.
Imports Business.Ledger.MInsurance.TO
Imports Business.Master.TO

Namespace UI.Ledger
''' <summary>
''' State is held in fields between the ShowDialog call and the register click, so ShowDialog must
''' set them before CheckData or the write-back can run.
''' </summary>
Public Class InsuranceServiceInfoForm
    ''' <summary>
    ''' Service whose kind, amounts and rate are shown and, on register, overwritten through its
    ''' setters; only ShowDialog assigns it.
    ''' </summary>
    Private insuranceService As Business.Ledger.MInsurance.TO.InsuranceService
    ''' <summary>
    ''' Division-level limits for support levels 1–2 and care levels 1–5; CheckData compares each
    ''' entered amount with the matching amount here and skips a level whose limit is 0 or less.
    ''' </summary>
    Private insuranceLimitBase As Business.Ledger.MInsurance.TO.InsuranceDivisionPayLimitBase
    ''' <summary>
    ''' True means reference mode.
    ''' </summary>
    Private isReference As Boolean = False
    '***********************************************************************
    '機能      : コンストラクタ
    '作成日付  : 2010/01/31
    '機能説明  :  
    '処理      : Initialize
    '引数      : 無し
    '戻り値    : 無し
    '***********************************************************************
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

    '----------------------------------------------------------------------------------------------
    ' 機能      : 画面表示
    ' 返り値    : DialogResult
    ' 機能説明  : 
    ' 備考      : 
    '----------------------------------------------------------------------------------------------
    Public Overloads Function ShowDialog(ByVal owner As System.Windows.Forms.IWin32Window, _
                                         ByRef insuranceService As Business.Ledger.MInsurance.TO.InsuranceService, _
                                         ByVal insuranceLimitBase As Business.Ledger.MInsurance.TO.InsuranceDivisionPayLimitBase, _
                                         ByVal pastFlg As Boolean, _
                                         ByVal isRef As Boolean) _
                                        As System.Windows.Forms.DialogResult
        ' isReference must be set before SetMode and before MyBase.ShowDialog, because both SetMode
        ' and the Load handler read it.
        isReference = isRef
        ' The caller's object reference is stored, so the register handler's setters act on the
        ' service the caller passed in; the ByRef parameter itself is never reassigned.
        Me.insuranceService = insuranceService
        Me.insuranceLimitBase = insuranceLimitBase

        '背景色を白に
        SetAllBackgroundColor(Color.White)

        'コントロールの表示・非表示
        SetMode(insuranceService.GetServiceKind())
        'サービス種類の情報設定
        SetInsuranceServiceData(insuranceService)

        ' Load fires inside this call, after SetMode has run, so in reference mode the Load
        ' handler's disabling overrides anything SetMode enabled. The result is OK only after a
        ' successful register; the cancel button sets Cancel.
        Return MyBase.ShowDialog(owner)
    End Function
    '----------------------------------------------------------------------------------------------
    ' 機能     : 画面ロード処理
    ' 機能説明 : 
    ' 返り値   : 
    ' 備考     : 照会モードの場合、「キャンセル」ボタンの押下のみが可能になります
    '----------------------------------------------------------------------------------------------
    Private Sub InsuranceServiceInfoForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Reference mode hides register and disables every control placed directly on the form
        ' except the one whose name matches the cancel button, so the dialog can only be closed;
        ' disabling a container also blocks input to the controls inside it.
        If isReference = True Then
            btn_Touroku.Visible = False
            For Each ctrl As Control In Me.Controls
                ' Controls are matched by Name rather than by reference, so the cancel button is
                ' the only control left enabled.
                If ctrl.Name = btn_Cancel.Name Then
                Else
                    ctrl.Enabled = False
                End If
            Next
        Else
            ' Edit mode only shows the register button and leaves the per-field enabled states
            ' from SetMode as they are.
            btn_Touroku.Visible = True
        End If
    End Sub
    '----------------------------------------------------------------------------------------------
    ' 機能      : キャンセルボタン押下処理
    ' 機能説明  : 
    ' 備考      : 
    '----------------------------------------------------------------------------------------------
    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        ' Cancel leaves the service untouched, because values are copied back only in the register
        ' handler.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    '----------------------------------------------------------------------------------------------
    ' 機能      : 登録ボタン押下処理
    ' 機能説明  : 
    ' 備考      : 
    '----------------------------------------------------------------------------------------------
    Private Sub btn_Touroku_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Touroku.Click
        ' The order matters. CheckData throws at the first invalid field before anything is
        ' written, so a failed check leaves the service unchanged and the dialog open for
        ' correction.
        Try
            insuranceService.GetServiceKindCode()

            'チェック
            CheckData()

            'コントロールから値を設定
            SetInsuranceServiceDataFromControl()

            ' Reached only when both the check and the write-back finish without throwing.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As InvalidDataException
            ' The message code and parameters in the exception choose the text.
            ' setServiceErrStatus passes no control, so after an amount error no field gets focus,
            ' and the pink background marks the offending field instead.
            MessageBoxViewer.ShowDialog(ex.GetCode(), ex.GetParams())
            If ex.GetControl() IsNot Nothing Then
                ex.GetControl().Focus()
            End If

        Catch ex As Business.BusinessException
            ' Other business errors are shown as error dialogs and also leave the dialog open.
            MessageBoxViewer.ShowErrorDialog(ex)
        End Try
    End Sub

    '----------------------------------------------------------------------------------------------
    ' 機能      : 背景色設定
    ' 機能説明  : 
    ' 備考      : 
    '----------------------------------------------------------------------------------------------
    Private Sub SetAllBackgroundColor(ByVal bgColor As Color)
        ' Resets every amount field and the rate field to white. CheckData calls this first, so a
        ' pink highlight from an earlier failed attempt is cleared before the new check.
        Me.inm_Shien1.BackColor = bgColor
        Me.inm_Shien2.BackColor = bgColor
        Me.inm_Kaigo1.BackColor = bgColor
        Me.inm_Kaigo2.BackColor = bgColor
        Me.inm_Kaigo3.BackColor = bgColor
        Me.inm_Kaigo4.BackColor = bgColor
        Me.inm_Kaigo5.BackColor = bgColor
        Me.inm_Percent.BackColor = bgColor
    End Sub

    '----------------------------------------------------------------------------------------------
    ' 機能      : 編集・照会モードの場合
    ' 機能説明  : 
    ' 備考      : 
    '----------------------------------------------------------------------------------------------
    Private Sub SetMode(ByVal targetServiceKind As Business.Master.TO.ServiceKind)
        'コントロールの表示・非表示
        If isReference Then
            'コントロールの表示・非表示
            inm_Shien1.Enabled = False
            inm_Shien2.Enabled = False
            inm_Kaigo1.Enabled = False
            inm_Kaigo2.Enabled = False
            inm_Kaigo3.Enabled = False
            inm_Kaigo4.Enabled = False
            inm_Kaigo5.Enabled = False
            lbl_Hiritsu.Enabled = False
            inm_Percent.Enabled = False
        End If

        'サービス種類コードが「43」「46」「61」「65」の場合
        Select Case targetServiceKind.GetServiceKindCode()
            ' These kinds take no per-level amounts. All seven amount inputs are disabled and the
            ' _Hid controls are brought in front of them, which matches the blank values
            ' SetInsuranceServiceData puts in for the same codes.
            Case "43", "46", "61", "65"
                'コントロールの表示・非表示
                inm_Shien1.Enabled = False
                inm_Shien2.Enabled = False
                inm_Kaigo1.Enabled = False
                inm_Kaigo2.Enabled = False
                inm_Kaigo3.Enabled = False
                inm_Kaigo4.Enabled = False
                inm_Kaigo5.Enabled = False
                inm_Shien_Hid1.BringToFront()
                inm_Shien_Hid2.BringToFront()
                inm_Kaigo_Hid1.BringToFront()
                inm_Kaigo_Hid2.BringToFront()
                inm_Kaigo_Hid3.BringToFront()
                inm_Kaigo_Hid4.BringToFront()
                inm_Kaigo_Hid5.BringToFront()
                '26/01/30 ADD START
            Case "27", "28", "76", "77"

                ' These codes take care-level amounts only, whatever their service type: the
                ' support inputs are disabled and covered by their _Hid controls, and the care
                ' inputs are enabled and raised.
                inm_Shien1.Enabled = False
                inm_Shien2.Enabled = False
                inm_Kaigo1.Enabled = True
                inm_Kaigo2.Enabled = True
                inm_Kaigo3.Enabled = True
                inm_Kaigo4.Enabled = True
                inm_Kaigo5.Enabled = True
                inm_Shien_Hid1.BringToFront()
                inm_Shien_Hid2.BringToFront()
                inm_Kaigo1.BringToFront()
                inm_Kaigo2.BringToFront()
                inm_Kaigo3.BringToFront()
                inm_Kaigo4.BringToFront()
                inm_Kaigo5.BringToFront()
                '26/01/30 ADD END
            Case Else
                'サービス種類の種類が「介護」の場合
                Select Case insuranceService.GetServiceKind.GetServiceType()
                    ' Codes not listed above fall back to the service type read from the stored
                    ' service; CARE gets the same layout as codes 27, 28, 76 and 77.
                    Case ServiceType.CARE
                        'コントロールの表示・非表示
                        inm_Shien1.Enabled = False
                        inm_Shien2.Enabled = False
                        inm_Kaigo1.Enabled = True
                        inm_Kaigo2.Enabled = True
                        inm_Kaigo3.Enabled = True
                        inm_Kaigo4.Enabled = True
                        inm_Kaigo5.Enabled = True
                        inm_Shien_Hid1.BringToFront()
                        inm_Shien_Hid2.BringToFront()
                        inm_Kaigo1.BringToFront()
                        inm_Kaigo2.BringToFront()
                        inm_Kaigo3.BringToFront()
                        inm_Kaigo4.BringToFront()
                        inm_Kaigo5.BringToFront()
                    ' SUUPORT is the mirror image: support levels 1 and 2 are editable, and the
                    ' five care inputs are disabled and covered.
                    Case ServiceType.SUUPORT
                        'コントロールの表示・非表示
                        inm_Shien1.Enabled = True
                        inm_Shien2.Enabled = True
                        inm_Kaigo1.Enabled = False
                        inm_Kaigo2.Enabled = False
                        inm_Kaigo3.Enabled = False
                        inm_Kaigo4.Enabled = False
                        inm_Kaigo5.Enabled = False
                        inm_Shien1.BringToFront()
                        inm_Shien2.BringToFront()
                        inm_Kaigo_Hid1.BringToFront()
                        inm_Kaigo_Hid2.BringToFront()
                        inm_Kaigo_Hid3.BringToFront()
                        inm_Kaigo_Hid4.BringToFront()
                        inm_Kaigo_Hid5.BringToFront()
                    ' GENERAL services are split again by code. A GENERAL code not listed below
                    ' changes no enabled state or z-order, so the fields keep whatever state they
                    ' had before this Select.
                    Case ServiceType.GENERAL
                        'サービス種類のコードが「38」「71」「72」「78」の場合
                        Select Case targetServiceKind.GetServiceKindCode()
                            ' Care-only layout, the same as for CARE.
                            Case "38", "71", "72", "78"
                                'コントロールの表示・非表示
                                inm_Shien1.Enabled = False
                                inm_Shien2.Enabled = False
                                inm_Kaigo1.Enabled = True
                                inm_Kaigo2.Enabled = True
                                inm_Kaigo3.Enabled = True
                                inm_Kaigo4.Enabled = True
                                inm_Kaigo5.Enabled = True
                                inm_Shien_Hid1.BringToFront()
                                inm_Shien_Hid2.BringToFront()
                                inm_Kaigo1.BringToFront()
                                inm_Kaigo2.BringToFront()
                                inm_Kaigo3.BringToFront()
                                inm_Kaigo4.BringToFront()
                                inm_Kaigo5.BringToFront()
                            ' Codes 39 and 74 get the support-only layout, the same as SUUPORT.
                            Case "39", "74"

                                'コントロールの表示・非表示
                                inm_Shien1.Enabled = True
                                inm_Shien2.Enabled = True
                                inm_Kaigo1.Enabled = False
                                inm_Kaigo2.Enabled = False
                                inm_Kaigo3.Enabled = False
                                inm_Kaigo4.Enabled = False
                                inm_Kaigo5.Enabled = False
                                inm_Shien1.BringToFront()
                                inm_Shien2.BringToFront()
                                inm_Kaigo_Hid1.BringToFront()
                                inm_Kaigo_Hid2.BringToFront()
                                inm_Kaigo_Hid3.BringToFront()
                                inm_Kaigo_Hid4.BringToFront()
                                inm_Kaigo_Hid5.BringToFront()

                        End Select

                End Select
        End Select

        '支給限度基準額を設定できるか？
        If targetServiceKind.CanSetBseServiceExpenseRate Then
            ' The rate field follows CanSetBseServiceExpenseRate even in reference mode, where
            ' this re-enables a field disabled above; the Load handler disables it again before
            ' the user can type.
            inm_Percent.Enabled = True
        Else
            inm_Percent.Enabled = False
        End If
    End Sub

    '----------------------------------------------------------------------------------------------
    ' 機能      : サービス種類設定
    ' 機能説明  : 
    ' 備考      : 
    '----------------------------------------------------------------------------------------------
    Private Sub SetInsuranceServiceData(ByVal insuranceService As Business.Ledger.MInsurance.TO.InsuranceService)
        'サービス種類（ラベル）
        lbl_ScreenTitle.Text = insuranceService.GetServiceKindCode() & "：" & insuranceService.GetServiceKindName()

        'サービス種類コードが「43」「46」「61」「65」の場合
        Select Case insuranceService.GetServiceKindCode()
            ' Uses the same code list as SetMode's hidden-amount case. Text set to Nothing leaves
            ' the field empty, which the checks and the write-back later read as 0.
            Case "43", "46", "61", "65"
                inm_Shien1.Text = Nothing
                inm_Shien2.Text = Nothing
                inm_Kaigo1.Text = Nothing
                inm_Kaigo2.Text = Nothing
                inm_Kaigo3.Text = Nothing
                inm_Kaigo4.Text = Nothing
                inm_Kaigo5.Text = Nothing
            Case Else
                '種類支給限度基準額
                Dim serviceKindPayLimitBase As InsuranceServiceKindPayLimitBase = insuranceService.GetInsuranceServiceKindPayLimitBase()
                inm_Shien1.Text = serviceKindPayLimitBase.GetNeedOfSupport1Amount()
                inm_Shien2.Text = serviceKindPayLimitBase.GetNeedOfSupport2Amount()
                inm_Kaigo1.Text = serviceKindPayLimitBase.GetNeedOfCare1Amount()
                inm_Kaigo2.Text = serviceKindPayLimitBase.GetNeedOfCare2Amount()
                inm_Kaigo3.Text = serviceKindPayLimitBase.GetNeedOfCare3Amount()
                inm_Kaigo4.Text = serviceKindPayLimitBase.GetNeedOfCare4Amount()
                inm_Kaigo5.Text = serviceKindPayLimitBase.GetNeedOfCare5Amount()
        End Select

        '支給限度基準額を設定できるか？
        If insuranceService.GetServiceKind().CanSetBseServiceExpenseRate Then
            ' The rate is shown through CInt only for kinds that can take one; for other kinds the
            ' field is cleared.
            inm_Percent.Text = CInt(insuranceService.GetBaseServiceExpenseRate)
        Else
            inm_Percent.Text = Nothing
        End If
    End Sub

    '----------------------------------------------------------------------------------------------
    ' 機能      : チェック
    ' 機能説明  : 
    ' 備考      : 
    '----------------------------------------------------------------------------------------------
    Private Sub CheckData()
        ' An amount is checked only when its field holds a positive value and the division limit
        ' for that level is positive; an empty field becomes 0 through the IIf and Integer cast
        ' and is skipped. A field above its limit turns pink and setServiceErrStatus throws, so
        ' checking stops at the first failure and later fields are neither checked nor
        ' highlighted. Last, if the kind can take a rate, UIDataValidator.CheckRange checks the
        ' rate field against 1 to 100 with message code WKW025.
        Dim currentServiceKind As Business.Master.TO.ServiceKind
        currentServiceKind = insuranceService.GetServiceKind()

        '背景色を白に
        SetAllBackgroundColor(Color.White)

        '種類支給限度基準額（要支援1）のチェック
        If CType(IIf(inm_Shien1.Text = "", Nothing, inm_Shien1.Value), Integer) > 0 Then
            ' A limit of 0 or less means no ceiling for this level, so any positive entry passes.
            If insuranceLimitBase.GetNeedOfSupport1Amount() > 0 Then

                ' Example: with a limit of 16000 and an entry of 17000, CheckLowerThan returns
                ' False, the field turns pink, and item 1 produces the level label 要支援1 in the
                ' message parameters.
                If CheckLowerThan(inm_Shien1, insuranceLimitBase.GetNeedOfSupport1Amount()) = False Then
                    'サービス種類設定エラー
                    setServiceErrStatus(currentServiceKind.GetServiceKindCode(), 1)
                End If
            End If
        End If

        '種類支給限度基準額（要支援2）のチェック
        If CType(IIf(inm_Shien2.Text = "", Nothing, inm_Shien2.Value), Integer) > 0 Then
            If insuranceLimitBase.GetNeedOfSupport2Amount() > 0 Then

                If CheckLowerThan(inm_Shien2, insuranceLimitBase.GetNeedOfSupport2Amount()) = False Then
                    'サービス種類設定エラー
                    setServiceErrStatus(currentServiceKind.GetServiceKindCode(), 2)
                End If
            End If
        End If

        '種類支給限度基準額（要介護1）のチェック
        If CType(IIf(inm_Kaigo1.Text = "", Nothing, inm_Kaigo1.Value), Integer) > 0 Then
            If insuranceLimitBase.GetNeedOfCare1Amount() > 0 Then

                If CheckLowerThan(inm_Kaigo1, insuranceLimitBase.GetNeedOfCare1Amount()) = False Then
                    'サービス種類設定エラー
                    setServiceErrStatus(currentServiceKind.GetServiceKindCode(), 3)
                End If
            End If
        End If

        '種類支給限度基準額（要介護2）のチェック
        If CType(IIf(inm_Kaigo2.Text = "", Nothing, inm_Kaigo2.Value), Integer) > 0 Then
            If insuranceLimitBase.GetNeedOfCare2Amount() > 0 Then

                If CheckLowerThan(inm_Kaigo2, insuranceLimitBase.GetNeedOfCare2Amount()) = False Then
                    'サービス種類設定エラー
                    setServiceErrStatus(currentServiceKind.GetServiceKindCode(), 4)
                End If
            End If
        End If

        '種類支給限度基準額（要介護3）のチェック
        If CType(IIf(inm_Kaigo3.Text = "", Nothing, inm_Kaigo3.Value), Integer) > 0 Then
            If insuranceLimitBase.GetNeedOfCare3Amount() > 0 Then

                If CheckLowerThan(inm_Kaigo3, insuranceLimitBase.GetNeedOfCare3Amount()) = False Then
                    'サービス種類設定エラー
                    setServiceErrStatus(currentServiceKind.GetServiceKindCode(), 5)
                End If
            End If
        End If

        '種類支給限度基準額（要介護4）のチェック
        If CType(IIf(inm_Kaigo4.Text = "", Nothing, inm_Kaigo4.Value), Integer) > 0 Then
            If insuranceLimitBase.GetNeedOfCare4Amount() > 0 Then

                If CheckLowerThan(inm_Kaigo4, insuranceLimitBase.GetNeedOfCare4Amount()) = False Then
                    'サービス種類設定エラー
                    setServiceErrStatus(currentServiceKind.GetServiceKindCode(), 6)
                End If
            End If
        End If

        '種類支給限度基準額（要介護5）のチェック
        If CType(IIf(inm_Kaigo5.Text = "", Nothing, inm_Kaigo5.Value), Integer) > 0 Then
            If insuranceLimitBase.GetNeedOfCare5Amount() > 0 Then

                If CheckLowerThan(inm_Kaigo5, insuranceLimitBase.GetNeedOfCare5Amount()) = False Then
                    'サービス種類設定エラー
                    setServiceErrStatus(currentServiceKind.GetServiceKindCode(), 7)
                End If
            End If
        End If

        '----------------------------------------------------------------------
        ' 支給限度基準額
        '----------------------------------------------------------------------
        '支給限度基準額を設定できるか？
        If currentServiceKind.CanSetBseServiceExpenseRate Then

            '１～１００の間であること
            Call UIDataValidator.CheckRange(inm_Percent, 1, 100, "WKW025")
        End If

    End Sub
    '-----------------------------------------------------------------------
    ' 機能      : サービス種類設定エラー_チェック
    ' 機能説明  : 
    ' 備考      : 
    '----------------------------------------------------------------------
    Private Function CheckLowerThan(ByVal target As CustomControl.CustomNumber, ByVal source As Integer) As Boolean
        ' A value equal to the limit passes; only a strictly larger one fails. An empty field
        ' compares as 0, and the pink color stays until the next CheckData resets it.
        If CType(IIf(target.Text = "", Nothing, target.Value), Integer) > source Then
            target.BackColor = Color.Pink
            Return False
        Else
            Return True
        End If
    End Function
    '----------------------------------------------------------------------
    ' 機能      : サービス設定チェック
    ' 機能説明  : 
    ' 備考      : 
    '----------------------------------------------------------------------
    Private Sub setServiceErrStatus(ByVal serviceKindCode As String, ByVal checkItem As Integer)
        ' Builds the level label for the message from the item number CheckData passes.
        Dim sml As String = String.Empty
        ' Items 1–2 are support levels 1–2 and items 3–7 are care levels 1–5, in the order
        ' CheckData checks them; any other number gives an empty label.
        Select Case checkItem
            Case 1 : sml = "要支援1"
            Case 2 : sml = "要支援2"
            Case 3 : sml = "要介護1"
            Case 4 : sml = "要介護2"
            Case 5 : sml = "要介護3"
            Case 6 : sml = "要介護4"
            Case 7 : sml = "要介護5"
            Case Else
                sml = String.Empty
        End Select
        ' The parameters go in the order kind code, then level label; the message for WKN015
        ' receives them in that order.
        Dim params() As String = {serviceKindCode, sml}
        ' Every call throws, so CheckData never continues past a failed amount. The Nothing
        ' control means the register handler moves focus nowhere.
        Throw New InvalidDataException("WKN015", params, Nothing)
    End Sub
    '----------------------------------------------------------------------------------------------
    ' 機能      : データ設定
    ' 機能説明  : 
    ' 備考      : 
    '----------------------------------------------------------------------------------------------
    Private Sub SetInsuranceServiceDataFromControl()
        '種類支給限度基準額
        Dim serviceKindPayLimitBase As InsuranceServiceKindPayLimitBase = insuranceService.GetInsuranceServiceKindPayLimitBase()
        ' All seven amounts are written, including those of disabled fields. A disabled field
        ' still holds what SetInsuranceServiceData loaded, so its value goes back unchanged, and a
        ' blank field, as for codes 43, 46, 61 and 65, is stored as 0.
        serviceKindPayLimitBase.SetNeedOfSupport1Amount(CType(IIf(inm_Shien1.Text = "", Nothing, inm_Shien1.Value), Integer))
        serviceKindPayLimitBase.SetNeedOfSupport2Amount(CType(IIf(inm_Shien2.Text = "", Nothing, inm_Shien2.Value), Integer))
        serviceKindPayLimitBase.SetNeedOfCare1Amount(CType(IIf(inm_Kaigo1.Text = "", Nothing, inm_Kaigo1.Value), Integer))
        serviceKindPayLimitBase.SetNeedOfCare2Amount(CType(IIf(inm_Kaigo2.Text = "", Nothing, inm_Kaigo2.Value), Integer))
        serviceKindPayLimitBase.SetNeedOfCare3Amount(CType(IIf(inm_Kaigo3.Text = "", Nothing, inm_Kaigo3.Value), Integer))
        serviceKindPayLimitBase.SetNeedOfCare4Amount(CType(IIf(inm_Kaigo4.Text = "", Nothing, inm_Kaigo4.Value), Integer))
        ' The rate is written after the amounts and cast to Short; a blank rate field, as for
        ' kinds that cannot take a rate, is stored as 0.
        serviceKindPayLimitBase.SetNeedOfCare5Amount(CType(IIf(inm_Kaigo5.Text = "", Nothing, inm_Kaigo5.Value), Integer))

        '支給限度基準額
        insuranceService.SetBaseServiceExpenseRate(CType(IIf(inm_Percent.Text = "", Nothing, inm_Percent.Value), Short))
    End Sub

    '----------------------------------------------------------------------------------------------
    ' 機能      : KeyPress処理
    ' 機能説明  : 「-」の入力を取り消す
    ' 備考      : 
    '----------------------------------------------------------------------------------------------
    Private Sub inm_Kaigo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles inm_Kaigo5.KeyPress, inm_Kaigo4.KeyPress, inm_Kaigo3.KeyPress, inm_Kaigo2.KeyPress, inm_Kaigo1.KeyPress
        ' Setting Handled keeps the minus sign from reaching the control, so negative care-level
        ' amounts cannot be typed; every other key passes through.
        Dim scy As String = e.KeyChar.ToString()
        If "-" = scy Then
            e.Handled = True
        End If
    End Sub
    '----------------------------------------------------------------------------------------------
    ' 機能      : KeyPress処理
    ' 機能説明  : 「-」の入力を取り消す
    ' 備考      : 
    '----------------------------------------------------------------------------------------------
    Private Sub inm_Shien_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles inm_Shien1.KeyPress, inm_Shien2.KeyPress
        ' The same minus-sign block for the two support-level inputs.
        Dim scy As String = e.KeyChar.ToString()
        If "-" = scy Then
            e.Handled = True
        End If
    End Sub
    '----------------------------------------------------------------------------------------------
    ' 機能      : KeyPress処理
    ' 機能説明  : 「-」の入力を取り消す
    ' 備考      : 
    '----------------------------------------------------------------------------------------------
    Private Sub inm_Percent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles inm_Percent.KeyPress
        ' The same block for the rate field, whose 1 to 100 range is checked later in CheckData.
        Dim scy As String = e.KeyChar.ToString()
        If "-" = scy Then
            e.Handled = True
        End If
    End Sub

End Class
End Namespace
