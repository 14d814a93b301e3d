' Loads insurance records into the insurance ledger form, switches it between default, insert and
' update modes, and creates or deletes records. Data comes from the ledger controllers into
' currentInsurance, oldInsurance and currentInsurances. From there it is copied into the text
' boxes and, through SetInsuranceServiceData, into the service spreadsheet;
' SetCurrentInsuranceLimitBase copies the eight amount boxes back. icmb_Insurer.SelectedIndex is
' used directly as a row of listViewData, where column 0 holds the insurance number and column 1
' the start month in Japanese era form. The mode setters share the flags editting, isNew, pastFlg
' and isReference, and reset the three area price lists and chiikiKubunIndex.
Imports Business.Ledger.MInsurance.TO
Imports Business.Ledger.MInsurance
Imports Business.Master.TO
Imports Business.Common.TO
Imports UI.Common.CustomControl
Imports Business.Common
Imports UI.Common
Imports Util
Imports Util.StringUtil
Imports UI.Master

Namespace UI.Ledger
Partial Public Class InsuranceLedgerControl
    Inherits System.Windows.Forms.Form
    Implements IMenuClosingHandler
#Region "Controls"

    ''' <summary>
    ''' 保険情報を再取得する。
    ''' </summary>
    ''' <param name="insurance">画面に表示すべき保険が存在する場合はその保険</param>
    Private Sub UpdateInsuranceList(ByVal insurance As Insurance)
        'リスト再取得
        currentInsurances = New ArrayList
        ' currentInsurances is emptied before the list is rebuilt, so no record from before the
        ' refresh stays in it.
        SetInsuranceList()

        ' Passing Nothing, as RemoveInsurance does after a delete, resets the whole screen to its
        ' default state; a non-Nothing record only resets the district combo colour and leaves
        ' every other control as it is.
        If insurance Is Nothing Then
            '保険が存在しない場合はデフォルト表示
            editting = False
            ' SetDefaultMode decides Delete/Print from the current icmb_Insurer selection, so it
            ' runs before the selection is cleared to -1 on the next line.
            SetDefaultMode()
            icmb_Insurer.SelectedIndex = -1

            grp_LimitMoney.Visible = True
            grp_Zengaku.Visible = True
            grp_ServiceInfo.Visible = True
            spr_ServiceList.Visible = True
            '「参照」モードの既存保険はデフォルトで出力可とする。
            If isReference OrElse Not isNew Then
                tlb_btn_Print.Enabled = True
            Else
                tlb_btn_Print.Enabled = False
            End If

            lbl_ChiikiKubun.Visible = True
            icmb_ChiikiKubun.Visible = True
            btn_ChiikiList.Visible = True
            If spr_ServiceList.Visible = True Then
                '初期スクロールバーをセット
                Me.Spr_ServiceList_ScrollBar_Load(spr_ServiceList)
            End If
            ' The handler is detached while Checked is set, so rdo_Hokensya_CheckedChanged does
            ' not run for this programmatic change; it is attached again right after.
            RemoveHandler rdo_Hokensya.CheckedChanged, AddressOf Me.rdo_Hokensya_CheckedChanged
            rdo_Hokensya.Checked = True
            AddHandler rdo_Hokensya.CheckedChanged, AddressOf Me.rdo_Hokensya_CheckedChanged
            ' Once the list is reset, nothing is selected, so Delete and Print both end up
            ' disabled.
            tlb_btn_Delete.Enabled = False
            tlb_btn_Print.Enabled = False

        Else
            SetComboBoxBackColor(Color.White, Me.icmb_ChiikiKubun)

        End If
    End Sub

    ''' <summary>
    ''' 地域区分コードマスタを検索し、画面.地域区分コンボボックスにセットする
    ''' </summary>
    ''' <remarks>システム設定.地域区分承継がFalse時の処理</remarks>
    Private Sub SetChiikiKubuns()
        ' Items are loaded only once; a combo that is already filled keeps its items, so master
        ' changes show up only after the items are cleared.
        If Me.icmb_ChiikiKubun.Items.Count > 0 Then Exit Sub
        Dim insuranceLedgerDataController As New Controller.Ledger.InsuranceLedgerDataController
        Dim codeNames As IList = insuranceLedgerDataController.GetChiikiKubuns()
        icmb_ChiikiKubun.Clear()
        'ひとまず仮にセット
        Dim index As Integer = Me.icmb_ChiikiKubun.Items.Add(String.Empty)
        Me.icmb_ChiikiKubun.SubItems.Add(index, String.Empty)
        For Each code As Business.ControlMaster.TO.CodeName In codeNames
            index = Me.icmb_ChiikiKubun.Items.Add(code.GetName)
            Me.icmb_ChiikiKubun.SubItems.Add(index, code.GetCode())
        Next
        ' The text is cleared so that no district shows until a record selects one.
        Me.icmb_ChiikiKubun.Text = ""
    End Sub

    ''' <summary>
    ''' 画面に保険情報を表示する。
    ''' </summary>
    Private Sub SetInsuranceData()

        'グローバル変数初期化
        insuranceAreaPriceList = New ArrayList
        ' The area price lists are reset so nothing from the record shown before carries over to
        ' the new one.
        maxAreaPriceMasterList = New ArrayList
        tmpInsuranceAreaPriceList = New ArrayList

        '画面ItemChangedを無視させる
        firstOpenFlg = True

        ' The combo index must line up with the rows of listViewData; with no selection (-1) this
        ' row lookup fails, so an item must be selected before this method is called.
        Dim insuranceNo As String = CType(listViewData.Rows(Me.icmb_Insurer.SelectedIndex)(0), String)
        ' The era month from column 1 is converted to the western year-month form, and that is
        ' passed with the number as the lookup key.
        Dim yearMonth As String = Util.DateUtil.ToDominicalMonth(CType(listViewData.Rows(Me.icmb_Insurer.SelectedIndex)(1), String))
        'データ取得
        Dim insuranceLedgerController As New Controller.Ledger.InsuranceLedgerController
        ' oldInsurance is filled by its own call with the same key rather than assigned from
        ' currentInsurance, so the two fields do not share a reference here.
        currentInsurance = insuranceLedgerController.GetInsurance(insuranceNo, yearMonth)
        oldInsurance = insuranceLedgerController.GetInsurance(insuranceNo, yearMonth)

        'データセット（共通）
        Dim insurances As IList = insuranceLedgerController.GetInsurances()
        ' Every record is fetched, then filtered in memory to those with the same insurance number
        ' and sorted by start month ascending, so two periods of one number come out earliest
        ' first.
        currentInsurances = insurances.Cast(Of Object).Where( _
            Function(insuranceList) CType(insuranceList, Insurance).GetInsuranceNo.Equals(currentInsurance.GetInsuranceNo)).OrderBy(Function(insuranceList) CType(insuranceList, Insurance).GetStartMonth).ToList
        Me.ied_No.Text = currentInsurance.GetInsuranceNo()
        Me.ied_Meisyo.Text = currentInsurance.GetInsuranceName()
        Me.icmb_NengetsuEra.JapaneseDate = Util.DateUtil.ToJapaneseMonth(currentInsurance.GetStartMonth)

        ' Code "1" checks Hokensya and calls SetDetailData, which repeats the district lookup and
        ' amount fill below and also enables the district controls. Codes "2" and "3" both check
        ' Shichoson. Any other code leaves the radio buttons unchanged.
        Dim insuranceTypeCode As String = currentInsurance.GetInsuranceTypeCode

        If insuranceTypeCode.Equals("1") Then
            Me.rdo_Hokensya.Checked = True
            SetDetailData()
        ElseIf insuranceTypeCode.Equals("2") OrElse insuranceTypeCode.Equals("3") Then
            Me.rdo_Shichoson.Checked = True
        End If
        Dim districtTypeCode As String = currentInsurance.GetDistrictTypeCode
        ' The search skips the blank entry at 0. If no SubItem matches the code, SelectedIndex and
        ' chiikiKubunIndex keep their previous values; an empty code selects the blank entry.
        If Not String.IsNullOrEmpty(districtTypeCode) Then
            'IDに対応する名称を名称付きコンボボックスから検索
            For i As Integer = 1 To Me.icmb_ChiikiKubun.Items.Count - 1
                If districtTypeCode.Equals(CType(Me.icmb_ChiikiKubun.SubItems(i), String)) Then
                    Me.icmb_ChiikiKubun.SelectedIndex = i
                    Me.chiikiKubunIndex = i
                    Exit For
                End If
            Next
        Else
            Me.icmb_ChiikiKubun.SelectedIndex = 0
            Me.chiikiKubunIndex = 0
        End If

        'DivisionPayLimit
        Dim divisionPayLimitBase As InsuranceDivisionPayLimitBase = currentInsurance.GetInsuranceDivisionPayLimitBase()
        ' The eight division limits are shown as stored; SetCurrentInsuranceLimitBase writes them
        ' back in the same field order.
        Me.inm_Jigyo.Text = divisionPayLimitBase.GetNeedOfJigyoAmount
        Me.inm_Shien1.Text = divisionPayLimitBase.GetNeedOfSupport1Amount
        Me.inm_Shien2.Text = divisionPayLimitBase.GetNeedOfSupport2Amount
        Me.inm_Kaigo1.Text = divisionPayLimitBase.GetNeedOfCare1Amount
        Me.inm_Kaigo2.Text = divisionPayLimitBase.GetNeedOfCare2Amount
        Me.inm_Kaigo3.Text = divisionPayLimitBase.GetNeedOfCare3Amount
        Me.inm_Kaigo4.Text = divisionPayLimitBase.GetNeedOfCare4Amount
        Me.inm_Kaigo5.Text = divisionPayLimitBase.GetNeedOfCare5Amount

        'Services
        Me.SetInsuranceServiceData(currentInsurance.GetInsuranceServices)

    End Sub

    ''' <summary>
    ''' サービス種類別給付制限額マスタより、画面にその値を表示する。
    ''' </summary>
    Private Sub SetDetailData()
        ' With no current record, nothing is loaded, but the colour refresh after the If still
        ' runs.
        If Not IsNothing(currentInsurance) Then

            Dim districtTypeCode As String = currentInsurance.GetDistrictTypeCode
            If Not String.IsNullOrEmpty(districtTypeCode) Then
                'IDに対応する名称を名称付きコンボボックスから検索
                For i As Integer = 1 To Me.icmb_ChiikiKubun.Items.Count - 1
                    If districtTypeCode.Equals(CType(Me.icmb_ChiikiKubun.SubItems(i), String)) Then
                        Me.icmb_ChiikiKubun.SelectedIndex = i
                        Me.chiikiKubunIndex = i
                        Exit For
                    End If
                Next
            Else
                Me.icmb_ChiikiKubun.SelectedIndex = 0
                Me.chiikiKubunIndex = 0
            End If

            ' The district combo and its list button are enabled only when a start month is
            ' entered. grp_Zengaku is enabled only for a real district (index not 0) outside
            ' reference mode; index 0 leaves it as it was.
            If Not String.IsNullOrEmpty(icmb_NengetsuEra.Text) Then
                Me.icmb_ChiikiKubun.Enabled = True
                Me.btn_ChiikiList.Enabled = True
                If Me.icmb_ChiikiKubun.SelectedIndex <> 0 Then
                    If Not isReference Then
                        Me.grp_Zengaku.Enabled = True
                    Else
                        Me.grp_Zengaku.Enabled = False
                    End If
                End If
            End If

            Dim divisionPayLimitBase As InsuranceDivisionPayLimitBase = currentInsurance.GetInsuranceDivisionPayLimitBase()
            Me.inm_Jigyo.Text = divisionPayLimitBase.GetNeedOfJigyoAmount
            Me.inm_Shien1.Text = divisionPayLimitBase.GetNeedOfSupport1Amount
            Me.inm_Shien2.Text = divisionPayLimitBase.GetNeedOfSupport2Amount
            Me.inm_Kaigo1.Text = divisionPayLimitBase.GetNeedOfCare1Amount
            Me.inm_Kaigo2.Text = divisionPayLimitBase.GetNeedOfCare2Amount
            Me.inm_Kaigo3.Text = divisionPayLimitBase.GetNeedOfCare3Amount
            Me.inm_Kaigo4.Text = divisionPayLimitBase.GetNeedOfCare4Amount
            Me.inm_Kaigo5.Text = divisionPayLimitBase.GetNeedOfCare5Amount

            Me.SetInsuranceServiceData(currentInsurance.GetInsuranceServices)

        End If
        Me.SetGrpZengakuColor()
        Me.SetComboBoxBackColor(Color.White, Me.icmb_ChiikiKubun)
    End Sub

    ''' <summary>
    ''' 保険者区分上限額マスタより、デフォルト値を表示する。
    ''' </summary>
    Private Sub SetDefaultInsuranceData()

        If Not IsNothing(currentInsurance) Then

            '給付制限額マップ
            Dim insurancePayLimitMap As Business.Ledger.MInsurance.TO.InsurancePayLimitMap = Business.Ledger.MInsurance.TO.Insurance.GetInsurancePayLimitMap()

            '給付制限額基本情報
            Me.inm_Jigyo.Text = insurancePayLimitMap.GetDivisionPayLimit("06")
            Me.inm_Shien1.Text = insurancePayLimitMap.GetDivisionPayLimit("12")
            Me.inm_Shien2.Text = insurancePayLimitMap.GetDivisionPayLimit("13")
            Me.inm_Kaigo1.Text = insurancePayLimitMap.GetDivisionPayLimit("21")
            Me.inm_Kaigo2.Text = insurancePayLimitMap.GetDivisionPayLimit("22")
            Me.inm_Kaigo3.Text = insurancePayLimitMap.GetDivisionPayLimit("23")
            Me.inm_Kaigo4.Text = insurancePayLimitMap.GetDivisionPayLimit("24")
            Me.inm_Kaigo5.Text = insurancePayLimitMap.GetDivisionPayLimit("25")

            '給付制限額（サービス種類別）
            Me.SetInsuranceServiceData(currentInsurance.GetInsuranceServices)

        End If

    End Sub

    ''' <summary>
    ''' 保険情報のサービス情報データをスプレッドにセットする
    ''' </summary>
    ''' <param name="insuranceServices">保険情報.サービス情報</param>
    Private Sub SetInsuranceServiceData(ByVal insuranceServices As IList)

        ' Setting RowCount to 0 first drops every old row and its cell values, then one row is
        ' made per service. An empty list leaves the grid empty and disables btn_Shusei below.
        spr_ServiceList.RowCount = 0
        spr_ServiceList.RowCount = insuranceServices.Count

        For i As Integer = 0 To insuranceServices.Count - 1
            Dim insuranceService As InsuranceService = CType(insuranceServices(i), InsuranceService)
            Dim serviceKind As ServiceKind = insuranceService.GetServiceKind()
            Dim insuranceServiceKindPayLimitBase As InsuranceServiceKindPayLimitBase = insuranceService.GetInsuranceServiceKindPayLimitBase

            ' Column 0 is the service kind code, 1–2 the support 1/2 limits, 3–7 the care 1–5
            ' limits, and 8 the expense rate; "－" marks a column that does not apply. The code is
            ' checked before ServiceType, so 43/46/61/65 get dashes and 27/28 get care limits
            ' whatever their type.
            Select Case serviceKind.GetServiceKindCode()
                Case "43", "46", "61", "65"
                    '控除対象個構表示にならない
                    spr_ServiceList.Rows(i).Cells(0).Value = serviceKind.GetServiceKindCode()
                    spr_ServiceList.Rows(i).Cells(1).Value = "－"
                    spr_ServiceList.Rows(i).Cells(2).Value = "－"
                    spr_ServiceList.Rows(i).Cells(3).Value = "－"
                    spr_ServiceList.Rows(i).Cells(4).Value = "－"
                    spr_ServiceList.Rows(i).Cells(5).Value = "－"
                    spr_ServiceList.Rows(i).Cells(6).Value = "－"
                    spr_ServiceList.Rows(i).Cells(7).Value = "－"

                Case "27", "28"
                    '２（要支援）、３（要介護）にならない
                    spr_ServiceList.Rows(i).Cells(0).Value = serviceKind.GetServiceKindCode()
                    spr_ServiceList.Rows(i).Cells(1).Value = "－"
                    spr_ServiceList.Rows(i).Cells(2).Value = "－"
                    '給付制限額
                    spr_ServiceList.Rows(i).Cells(3).Value = Format(insuranceServiceKindPayLimitBase.GetNeedOfCare1Amount(), FormatPattern)
                    spr_ServiceList.Rows(i).Cells(4).Value = Format(insuranceServiceKindPayLimitBase.GetNeedOfCare2Amount(), FormatPattern)
                    spr_ServiceList.Rows(i).Cells(5).Value = Format(insuranceServiceKindPayLimitBase.GetNeedOfCare3Amount(), FormatPattern)
                    spr_ServiceList.Rows(i).Cells(6).Value = Format(insuranceServiceKindPayLimitBase.GetNeedOfCare4Amount(), FormatPattern)
                    spr_ServiceList.Rows(i).Cells(7).Value = Format(insuranceServiceKindPayLimitBase.GetNeedOfCare5Amount(), FormatPattern)

                Case Else

                    ' Under NEED_OF_CARE_1_5, a code outside the two lists below, or any
                    ' ServiceType not matched here, leaves columns 0–7 of the row empty.
                    ' GetSelectedInsuranceService would then read an empty code from column 0.
                    Select Case serviceKind.GetServiceType()
                        Case ServiceType.NEED_OF_CARE_1
                            'ケアマネのみ、介護度1のみ
                            '制限点数
                            spr_ServiceList.Rows(i).Cells(0).Value = serviceKind.GetServiceKindCode()
                            spr_ServiceList.Rows(i).Cells(1).Value = "－"
                            spr_ServiceList.Rows(i).Cells(2).Value = "－"
                            '給付制限額
                            spr_ServiceList.Rows(i).Cells(3).Value = Format(insuranceServiceKindPayLimitBase.GetNeedOfCare1Amount(), FormatPattern)
                            spr_ServiceList.Rows(i).Cells(4).Value = Format(insuranceServiceKindPayLimitBase.GetNeedOfCare2Amount(), FormatPattern)
                            spr_ServiceList.Rows(i).Cells(5).Value = Format(insuranceServiceKindPayLimitBase.GetNeedOfCare3Amount(), FormatPattern)
                            spr_ServiceList.Rows(i).Cells(6).Value = Format(insuranceServiceKindPayLimitBase.GetNeedOfCare4Amount(), FormatPattern)
                            spr_ServiceList.Rows(i).Cells(7).Value = Format(insuranceServiceKindPayLimitBase.GetNeedOfCare5Amount(), FormatPattern)

                        Case ServiceType.NEED_OF_SUPPORT
                            '予防のみ、要支援のみ
                            '制限点数
                            spr_ServiceList.Rows(i).Cells(0).Value = serviceKind.GetServiceKindCode()
                            '給付制限額
                            spr_ServiceList.Rows(i).Cells(1).Value = Format(insuranceServiceKindPayLimitBase.GetNeedOfSupport1Amount(), FormatPattern)
                            spr_ServiceList.Rows(i).Cells(2).Value = Format(insuranceServiceKindPayLimitBase.GetNeedOfSupport2Amount(), FormatPattern)
                            spr_ServiceList.Rows(i).Cells(3).Value = "－"
                            spr_ServiceList.Rows(i).Cells(4).Value = "－"
                            spr_ServiceList.Rows(i).Cells(5).Value = "－"
                            spr_ServiceList.Rows(i).Cells(6).Value = "－"
                            spr_ServiceList.Rows(i).Cells(7).Value = "－"

                        Case ServiceType.NEED_OF_CARE_1_5
                            Select Case serviceKind.GetServiceKindCode
                                Case "38", "71", "72", "78"
                                    '福祉、療養
                                    spr_ServiceList.Rows(i).Cells(0).Value = serviceKind.GetServiceKindCode()
                                    spr_ServiceList.Rows(i).Cells(1).Value = "－"
                                    spr_ServiceList.Rows(i).Cells(2).Value = "－"
                                    '給付制限額
                                    spr_ServiceList.Rows(i).Cells(3).Value = Format(insuranceServiceKindPayLimitBase.GetNeedOfCare1Amount(), FormatPattern)
                                    spr_ServiceList.Rows(i).Cells(4).Value = Format(insuranceServiceKindPayLimitBase.GetNeedOfCare2Amount(), FormatPattern)
                                    spr_ServiceList.Rows(i).Cells(5).Value = Format(insuranceServiceKindPayLimitBase.GetNeedOfCare3Amount(), FormatPattern)
                                    spr_ServiceList.Rows(i).Cells(6).Value = Format(insuranceServiceKindPayLimitBase.GetNeedOfCare4Amount(), FormatPattern)
                                    spr_ServiceList.Rows(i).Cells(7).Value = Format(insuranceServiceKindPayLimitBase.GetNeedOfCare5Amount(), FormatPattern)
                                Case "39", "74"
                                    '予防（福祉、療養）
                                    spr_ServiceList.Rows(i).Cells(0).Value = serviceKind.GetServiceKindCode()
                                    '給付制限額
                                    spr_ServiceList.Rows(i).Cells(1).Value = Format(insuranceServiceKindPayLimitBase.GetNeedOfSupport1Amount(), FormatPattern)
                                    spr_ServiceList.Rows(i).Cells(2).Value = Format(insuranceServiceKindPayLimitBase.GetNeedOfSupport2Amount(), FormatPattern)
                                    spr_ServiceList.Rows(i).Cells(3).Value = "－"
                                    spr_ServiceList.Rows(i).Cells(4).Value = "－"
                                    spr_ServiceList.Rows(i).Cells(5).Value = "－"
                                    spr_ServiceList.Rows(i).Cells(6).Value = "－"
                                    spr_ServiceList.Rows(i).Cells(7).Value = "－"
                            End Select
                    End Select
            End Select

            'サービス割合をセット
            If serviceKind.CanSetBseServiceExpenseRate() Then
                ' The rate is held as a whole percent; Format's "%" multiplies by 100, so it is
                ' divided first. A stored 90 becomes 0.9 and shows as "90%".
                spr_ServiceList.Rows(i).Cells(8).Value = Format((insuranceService.GetBaseServiceExpenseRate / 100), "##0%")
            Else
                spr_ServiceList.Rows(i).Cells(8).Value = "－"
            End If

        Next

        ' Editing a service needs a row to pick, so btn_Shusei follows whether the grid has any
        ' rows.
        If spr_ServiceList.RowCount > 0 Then
            Me.btn_Shusei.Enabled = True
        Else
            Me.btn_Shusei.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Copies the eight limit boxes back into currentInsurance's division limit object, the reverse
    ''' of the fill in SetInsuranceData. currentInsurance must not be Nothing. CInt rounds any
    ''' fraction to the nearest integer, with halves going to the even number.
    ''' </summary>
    Private Sub SetCurrentInsuranceLimitBase()
        Dim divisionPayLimitBase As InsuranceDivisionPayLimitBase = currentInsurance.GetInsuranceDivisionPayLimitBase()
        divisionPayLimitBase.SetNeedOfJigyoAmount(CInt(Me.inm_Jigyo.Value))
        divisionPayLimitBase.SetNeedOfSupport1Amount(CInt(Me.inm_Shien1.Value))
        divisionPayLimitBase.SetNeedOfSupport2Amount(CInt(Me.inm_Shien2.Value))
        divisionPayLimitBase.SetNeedOfCare1Amount(CInt(Me.inm_Kaigo1.Value))
        divisionPayLimitBase.SetNeedOfCare2Amount(CInt(Me.inm_Kaigo2.Value))
        divisionPayLimitBase.SetNeedOfCare3Amount(CInt(Me.inm_Kaigo3.Value))
        divisionPayLimitBase.SetNeedOfCare4Amount(CInt(Me.inm_Kaigo4.Value))
        divisionPayLimitBase.SetNeedOfCare5Amount(CInt(Me.inm_Kaigo5.Value))
    End Sub

    ''' <summary>
    ''' Finds the service by the code in column 0 of the grid's current row. With no current row,
    ''' CurrentRow is Nothing and the call fails; a row with an empty column 0 looks up a Nothing
    ''' code.
    ''' </summary>
    Private Function GetSelectedInsuranceService() As InsuranceService
        Dim index As Integer = 0
        index = spr_ServiceList.CurrentRow.Index
        Dim serviceCode As String = CType(spr_ServiceList.Rows(index).Cells(0).Value, String)
        Return currentInsurance.GetInsuranceService(serviceCode)
    End Function

#End Region

#Region "新規保険情報"
    Private Sub CreateNewInsurance()
        ' Only while editing does the QKC002 confirmation appear; any answer other than Yes leaves
        ' the screen and currentInsurance untouched.
        If editting Then
            If Not MessageBoxViewer.ShowDialog("QKC002") = Windows.Forms.DialogResult.Yes Then
                Exit Sub
            Else
                'Nullクリア
                currentInsurance = Nothing
            End If
        End If

        ' The new empty record must exist before SetDefaultInsuranceData runs, because that method
        ' does nothing when currentInsurance is Nothing.
        currentInsurance = New Insurance
        currentInsurances = New ArrayList
        SetInsertMode()
        ClearGrpInsuranceInfo()
        SetDefaultInsuranceData()
        maxAreaPriceMasterList = New ArrayList
        insuranceAreaPriceList = New ArrayList
        tmpInsuranceAreaPriceList = New ArrayList
    End Sub
#End Region

#Region "Delete"
    Private Sub RemoveInsurance()
        ' The key of the selected row is read before the confirmation dialog, so the row chosen at
        ' call time is the one removed.
        Dim currentIndex As Integer = Me.icmb_Insurer.SelectedIndex
        Dim selectedInsuranceNo As String = CType(listViewData.Rows(Me.icmb_Insurer.SelectedIndex)(0), String)
        Dim selectedYearMonth As String = Util.DateUtil.ToDominicalMonth(CType(listViewData.Rows(Me.icmb_Insurer.SelectedIndex)(1), String))

        Dim result As DialogResult = MessageBoxViewer.ShowDialog("QKC063")
        If result = Windows.Forms.DialogResult.Yes Then

            '削除処理実行
            Dim insuranceLedgerController As New Controller.Ledger.InsuranceLedgerController
            ' The removal check uses the insurance number alone; when it fails, WKW012 is shown
            ' and nothing is deleted.
            Dim canRemoveInsurance As Boolean = insuranceLedgerController.CanRemoveInsurance(selectedInsuranceNo)
            If Not canRemoveInsurance Then
                MessageBoxViewer.ShowDialog("WKW012")
            Else
                '削除対象
                Dim removeInsurance As New Insurance
                'より最近の保険
                Dim recentInsurance As Insurance = Nothing

                ' The record passed for removal carries only its number and start month as the
                ' key.
                removeInsurance.SetInsuranceNo(selectedInsuranceNo)
                removeInsurance.SetStartMonth(selectedYearMonth)
                '削除対象の次に新しくなる保険が存在し、再度そのリストを取得する必要がある場合、それを取得
                If (currentIndex < listViewData.Rows.Count - 1) AndAlso IsRecentInsurance(currentIndex) Then
                    Dim recentInsuranceNo As String = CType(listViewData.Rows(currentIndex + 1)(0), String)
                    Dim recentyYearMonth As String = Util.DateUtil.ToDominicalMonth(CType(listViewData.Rows(currentIndex + 1)(1), String))
                    If selectedInsuranceNo.Equals(recentInsuranceNo) Then
                        '同じ保険なので次に新しくなる
                        recentInsurance = New Insurance
                        recentInsurance.SetInsuranceNo(recentInsuranceNo)
                        recentInsurance.SetStartMonth(recentyYearMonth)
                    End If
                End If

                '保険を削除
                insuranceLedgerController.RemoveInsurance(removeInsurance, recentInsurance)

                ' After a delete, the list is reloaded and the screen goes back to its default
                ' state with nothing selected.
                UpdateInsuranceList(Nothing)
            End If

        End If

    End Sub
#End Region

#Region "画面モード設定"
    ''' <summary>
    ''' 指定されたインデックスの保険が最新の保険情報かどうか判定する
    ''' </summary>
    ''' <param name="index">チェックしたい保険の保険者リストにおけるインデックス</param>
    Private Function IsRecentInsurance(ByVal index As Integer) As Boolean
        ' Index 0, and also -1 (no selection), counts as latest; SetUpdateMode therefore takes the
        ' editable branch when nothing is selected.
        If index <= 0 Then
            Return True
        End If

        ' The first row in each run of equal insurance numbers counts as the latest, so rows of
        ' one number must be adjacent with the latest first.
        Dim selectedInsuranceNo As String = CType(listViewData.Rows(index)(0), String)
        Dim beforeInsuranceNo As String = CType(listViewData.Rows(index - 1)(0), String)
        If selectedInsuranceNo.Equals(beforeInsuranceNo) Then
            '選択された保険者と、一つ前の保険者が等しい。
            Return False
        Else
            '選択された保険者と、一つ前の保険者が異なる。
            Return True
        End If
    End Function

    ''' <summary>
    ''' Resets the area lists and district index, disables every input, and leaves the spreadsheet
    ''' enabled so rows can still be selected.
    ''' </summary>
    Private Sub SetDefaultMode()
        insuranceAreaPriceList = New ArrayList
        maxAreaPriceMasterList = New ArrayList
        tmpInsuranceAreaPriceList = New ArrayList
        chiikiKubunIndex = 0
        ClearGrpInsuranceInfo()
        ied_No.Enabled = False
        ied_Meisyo.Enabled = False
        icmb_NengetsuEra.Enabled = False
        grp_LimitMoney.Enabled = False
        grp_ServiceInfo.Enabled = False
        spr_ServiceList.Enabled = True
        grp_Zengaku.Enabled = False
        rdo_Hokensya.Enabled = False
        rdo_Shichoson.Enabled = False

        icmb_ChiikiKubun.Enabled = False

        btn_ChiikiList.Enabled = False
        rdo_Hokensya.Checked = True

        SetAllControlBackColor(Color.White)
        ' In reference mode, Print is disabled and Delete is left unchanged. Otherwise: no
        ' selection disables both; the latest record enables both; an older record allows Print
        ' but not Delete, so only the latest period of a number can be deleted.
        If isReference Then
            '「参照」モードの場合は出力不可とする
            tlb_btn_Print.Enabled = False
        Else
            'リストに保険がない場合は、削除・出力両方不可
            Dim present_selectedIndex As Integer
            present_selectedIndex = Me.icmb_Insurer.SelectedIndex
            If present_selectedIndex < 0 Then
                tlb_btn_Delete.Enabled = False
                tlb_btn_Print.Enabled = False
            ElseIf Me.IsRecentInsurance(present_selectedIndex) Then
                tlb_btn_Delete.Enabled = True
                tlb_btn_Print.Enabled = True
            Else
                tlb_btn_Delete.Enabled = False
                tlb_btn_Print.Enabled = True
            End If
        End If

        btn_Touroku.Enabled = False
        btn_Cancel.Enabled = False
        ' -1 marks that no earlier selection is remembered.
        oldSelectedIndex = -1

        editting = False
        isNew = False

        ' Light cyan with a regular font marks the labels as read-only; the insert and update
        ' modes switch the editable ones to lime and bold.
        Me.lbl_Number.BackColor = Color.FromArgb(192, 255, 255)
        Me.lbl_Number.Font = New Font("ＭＳ ゴシック", 9.75F)
        Me.lbl_Name.BackColor = Color.FromArgb(192, 255, 255)
        Me.lbl_Name.Font = New Font("ＭＳ ゴシック", 9.75F)
        Me.lbl_StartYearMonth.BackColor = Color.FromArgb(192, 255, 255)
        Me.lbl_StartYearMonth.Font = New Font("ＭＳ ゴシック", 9.75F)
        Me.lbl_Kubun.BackColor = Color.FromArgb(192, 255, 255)
        Me.lbl_Kubun.Font = New Font("ＭＳ ゴシック", 9.75F)

        Me.SetGrpZengakuColor()
        Me.SetComboBoxBackColor(Color.White, Me.icmb_ChiikiKubun)

    End Sub

    ''' <summary>
    ''' Opens the input fields for a new record, including the number, and turns off Delete and
    ''' Print until it is saved or cancelled.
    ''' </summary>
    Private Sub SetInsertMode()

        tlb_btn_Delete.Enabled = False
        tlb_btn_Print.Enabled = False

        setNewGrp_HokensyaInfoEnable()

        ied_No.Enabled = True
        btn_Touroku.Enabled = True
        btn_Cancel.Enabled = True

        SetAllControlBackColor(Color.White)

        btn_ChiikiList.Enabled = True
        grp_Zengaku.Enabled = False

        Me.SetGrpZengakuColor()

        ' Focus goes to the number box first, because a new record needs its key.
        ied_No.Focus()
        editting = True
        isNew = True
        pastFlg = False

        ' The combo selection is cleared after the flags are set, so no listed record appears
        ' selected while a new one is being entered.
        Me.icmb_Insurer.SelectedIndex = -1

        ' Number, name and start month are highlighted; lbl_Kubun keeps whatever colour it had
        ' before.
        Me.lbl_Number.BackColor = Color.Lime
        Me.lbl_Number.Font = New Font("ＭＳ ゴシック", 9.75F, FontStyle.Bold)
        Me.lbl_Name.BackColor = Color.Lime
        Me.lbl_Name.Font = New Font("ＭＳ ゴシック", 9.75F, FontStyle.Bold)
        Me.lbl_StartYearMonth.BackColor = Color.Lime
        Me.lbl_StartYearMonth.Font = New Font("ＭＳ ゴシック", 9.75F, FontStyle.Bold)

    End Sub

    Private Sub SetUpdateMode()
        Dim present_selectedIndex As Integer
        present_selectedIndex = Me.icmb_Insurer.SelectedIndex
        ' Only the latest period of a number can be edited. Its number stays locked because it is
        ' the key. An older period sets pastFlg, leaves editting unchanged and goes to
        ' setHokensyaInfoEnable.
        If IsRecentInsurance(present_selectedIndex) Then
            '最新の保険情報の場合はそのまま編集可
            tlb_btn_Delete.Enabled = False
            tlb_btn_Print.Enabled = False

            setNewGrp_HokensyaInfoEnable()

            grp_Zengaku.Enabled = False

            Me.SetGrpZengakuColor()

            ied_No.Enabled = False
            editting = True
            isNew = False
            pastFlg = False

            ' The number label stays plain because ied_No is locked here; name and start month are
            ' highlighted as editable.
            Me.lbl_Number.BackColor = Color.FromArgb(192, 255, 255)
            Me.lbl_Number.Font = New Font("ＭＳ ゴシック", 9.75F)
            Me.lbl_Name.BackColor = Color.Lime
            Me.lbl_Name.Font = New Font("ＭＳ ゴシック", 9.75F, FontStyle.Bold)
            Me.lbl_StartYearMonth.BackColor = Color.Lime
            Me.lbl_StartYearMonth.Font = New Font("ＭＳ ゴシック", 9.75F, FontStyle.Bold)
            Me.lbl_Kubun.BackColor = Color.FromArgb(192, 255, 255)
            Me.lbl_Kubun.Font = New Font("ＭＳ ゴシック", 9.75F)

        Else
            '過去の保険情報の場合は変更追加不可
            isNew = False
            tlb_btn_Delete.Enabled = False
            tlb_btn_Print.Enabled = False
            pastFlg = True
            setHokensyaInfoEnable()
        End If

    End Sub

#End Region

End Class
End Namespace
