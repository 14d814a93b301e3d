' Drives the insurer ledger form: opening it from another screen, loading its lists on Load,
' switching to a read-only reference mode, routing toolbar clicks and editing a selected service
' in a dialog. Show stores the caller's CommonInfo, the reference parameters and the previous form
' before the form appears, and Load then reads those fields to pick the insurer to display. The
' insurer combo is filled from one DataTable built from the full insurer list, and the position
' found in reference mode is used directly as its index. The service grid's vertical scroll bar is
' kept in a field and kept visible by a self-detaching VisibleChanged handler.
Imports Business
Imports Business.Ledger.MInsurance.TO
Imports Business.ControlMaster.TO
Imports Util

Namespace UI.Ledger
Partial Public Class InsuranceLedgerControl
    Inherits System.Windows.Forms.Form

#Region "サービス種類番号以降のスクロールBar"
    
    ''' <summary>
    ''' Takes the first VScrollBar among the grid's child controls, keeps it in spr_ServiceListVsBar
    ''' and forces it visible. The handler is removed before it is added, so calling this again
    ''' never attaches it twice. If the grid has no such child, nothing is stored.
    ''' </summary>
    Public Sub Spr_ServiceList_ScrollBar_Load(ByVal datagrid As DataGridView)

        Dim ctrl As Control
        For Each ctrl In datagrid.Controls
            If TypeOf ctrl Is VScrollBar Then
                Me.spr_ServiceListVsBar = CType(ctrl, VScrollBar)
                RemoveHandler Me.spr_ServiceListVsBar.VisibleChanged, AddressOf Spr_ServiceList_VsBar_VisibleChanged
                AddHandler Me.spr_ServiceListVsBar.VisibleChanged, AddressOf Spr_ServiceList_VsBar_VisibleChanged
                Me.spr_ServiceListVsBar.Visible = True

                Exit Sub
            End If
        Next
    End Sub

    Private Sub Spr_ServiceList_VsBar_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The handler detaches itself while it moves and shows the bar, because Show raises
        ' VisibleChanged again and would re-enter this method. It is attached again at the end.
        RemoveHandler Me.spr_ServiceListVsBar.VisibleChanged, AddressOf Spr_ServiceList_VsBar_VisibleChanged
        ' Only while the rows overflow the grid: a grid that hides the bar on every layout when all
        ' rows fit (Mono) would otherwise hide and show it again without end.
        If spr_ServiceListVsBar.Visible = False AndAlso spr_ServiceList.DisplayedRowCount(False) < spr_ServiceList.RowCount Then
            Dim VScrollbarBarHeigt As Integer = 2
            ' Places the bar on the right edge of the grid's client area, 1 pixel in from the
            ' right and top and 2 pixels shorter than the client height; e.g. a 400×300 client
            ' area with a 17-pixel bar gives location (382, 1) and size 17×298.
            Me.spr_ServiceListVsBar.Location = New System.Drawing.Point(Me.spr_ServiceList.ClientRectangle.Width - Me.spr_ServiceListVsBar.Width - 1, 1)
            Me.spr_ServiceListVsBar.Size = New System.Drawing.Size(Me.spr_ServiceListVsBar.Width, Me.spr_ServiceList.ClientRectangle.Height - VScrollbarBarHeigt)
            Me.spr_ServiceListVsBar.Show()
        End If
        AddHandler Me.spr_ServiceListVsBar.VisibleChanged, AddressOf Spr_ServiceList_VsBar_VisibleChanged
    End Sub

#End Region

    ''' <summary>
    ''' 前の画面から遷移用
    ''' </summary>
    ''' <param name="observer"></param>
    ''' <param name="commInfo"></param>
    ''' <remarks></remarks>
    Public Overloads Sub Show(ByVal observer As IUIObserver, ByVal commInfo As CommonInfo, ByVal form As Form)

        '変更を受け取る
        Me.observable.AddObserver(observer)

        '共通情報を保持
        Me.commInfo = commInfo
        ' Reference parameters are taken only when CommonInfo exists and asks for reference mode;
        ' otherwise reference mode is off and both strings are empty.
        If Not IsNothing(commInfo) AndAlso commInfo.IsReference Then

            'パラメータ取得
            Me.isReference = commInfo.IsReference
            Me.strIsuranceCode = commInfo.InsuranceCode
            Me.strStartDate = commInfo.KaisiNengetsu
        Else
            '初期値セット
            Me.isReference = False
            Me.strIsuranceCode = String.Empty
            Me.strStartDate = String.Empty
        End If

        ' Kept so the return button can restore and raise the calling form.
        Me.perForm = form

        ' Load runs on first display and reads the fields set above, so they must be assigned
        ' before this call.
        MyBase.Show()
    End Sub

    Private Sub InsuranceLedgerControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Me.grp_LimitMoney.Enabled = False

            'ファンクションキーを設定する
            Me.commInfo.GamenName = FormName.FormName_HKN

            'フォームタイトルを設定する
            Me.Text = UI.Hlp.SetFormTitle.SetTitle(Me.commInfo)
            UI.Hlp.SetFormHelp.SetFormHelp(Me, Me.ToolStripMenuItem)

            Me.ToolTip1.SetToolTip(btn_ChiikiList, "都道府県別　地域区分適用地域一覧表を参照")

            ''保険者リストをセット
            SetInsuranceList()

            '地域区分コンボボックスを設定する
            SetChiikiKubuns()

            '年月の初期表示は 2015/04とする
            Me.icmb_NengetsuEra.DominicalDate = "201504"

            'ボタン・メニューを初期化
            Me.tlb_btn_Delete.Enabled = False
            ' These resets run after SetInsuranceList, which enables delete and print when
            ' insurers exist, so both start disabled on load whatever that method set.
            Me.tlb_btn_Print.Enabled = False
            Me.btn_Touroku.Enabled = False
            Me.btn_Cancel.Enabled = False
            Me.lbl_Title.Visible = True
            Me.lbl_TitleSansyou.Visible = False

            ' -1 leaves the combo with no selection when no insurer matches.
            Dim selectedIndex As Integer = -1
            Dim formlocX As Integer
            Dim formlocY As Integer
            If Me.isReference Then

                Dim ledgerController As Controller.Ledger.InsuranceLedgerController = New Controller.Ledger.InsuranceLedgerController()

                '地域保険テーブルを全件取得
                Dim insurances As IList = ledgerController.GetInsurances()
                Dim i As Integer
                Dim insuranceItem As Insurance
                For i = 0 To insurances.Count - 1

                    insuranceItem = CType(insurances(i), Insurance)
                    ' With both a code and a month, an insurer matches when its number equals the
                    ' code and the month falls within its start and end months, both bounds
                    ' included, compared as Western year-month values; e.g. a month converting to
                    ' 201510 lies within a period of 201504 to 201603. With only a code, the first
                    ' insurer with that number is taken. With only a month, nothing matches.
                    If Not String.Empty.Equals(Me.strIsuranceCode) AndAlso Not String.Empty.Equals(Me.strStartDate) Then
                        '保険者
                        If Not Me.strIsuranceCode.Equals(insuranceItem.GetInsuranceNo()) Then
                            Continue For
                        End If

                        '入力された年月は保険期間の中であるか
                        Dim startDate As String = DateUtil.ToJapaneseMonth(insuranceItem.GetStartMonth())
                        Dim endDate As String = DateUtil.ToJapaneseMonth(insuranceItem.GetEndMonth())
                        If (DateUtil.ToDominicalMonth(Me.strStartDate) < DateUtil.ToDominicalMonth(startDate)) OrElse
                            (DateUtil.ToDominicalMonth(Me.strStartDate) > DateUtil.ToDominicalMonth(endDate)) Then
                            Continue For
                        End If

                        '条件に合ったらデータを設定
                        Me.ied_No.Text = Me.strIsuranceCode
                        Me.ied_Meisyo.Text = insuranceItem.GetInsuranceName()
                        ' The era combo shows the matched insurer's start month, not the requested
                        ' month.
                        Me.icmb_NengetsuEra.JapaneseDate = DateUtil.ToJapaneseMonth(insuranceItem.GetStartMonth())
                        selectedIndex = i
                        Exit For
                    ElseIf String.Empty.Equals(Me.strStartDate) AndAlso Me.strIsuranceCode.Equals(insuranceItem.GetInsuranceNo()) Then
                        Me.ied_No.Text = Me.strIsuranceCode
                        Me.ied_Meisyo.Text = insuranceItem.GetInsuranceName()
                        Me.icmb_NengetsuEra.JapaneseDate = DateUtil.ToJapaneseMonth(insuranceItem.GetStartMonth())
                        selectedIndex = i
                        Exit For
                    End If

                Next
                ' i is a position in GetInsurances' result. SetInsuranceList filled the combo's
                ' rows from the same call in the same loop order, so the index lines up only as
                ' long as the controller returns the same order both times.
                Me.icmb_Insurer.SelectedIndex = selectedIndex
                If selectedIndex >= 0 Then
                    SetInsuranceData()
                End If

                SetReferenceMode()

                'フォームの位置
                formlocX = CType((System.Windows.Forms.SystemInformation.WorkingArea.Width - Me.Size.Width) / 2, Integer) + 50
                formlocY = CType((System.Windows.Forms.SystemInformation.WorkingArea.Height - Me.Size.Height) / 2, Integer) + 50
                StartPosition = FormStartPosition.Manual
                Location = New System.Drawing.Point(formlocX, formlocY)
            End If

            ' The grid's scroll bar is hooked in both modes, after any data load above.
            Spr_ServiceList_ScrollBar_Load(Me.spr_ServiceList)
            Me.ActiveControl = Me.icmb_Insurer
            Me.ActiveControl.Focus()

            '画面全体のコントロールのGotFocus時の色設定イベントを開始させる(背景色セット)
            SetAll_Click(Me)

        Catch ex As BusinessException
            ' Only BusinessException is caught; any other exception leaves Load.
            MessageBoxViewer.ShowErrorDialog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' 一部を除いてすべて参照モードにする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetReferenceMode()
        Me.lbl_Title.Visible = False
        Me.lbl_TitleSansyou.Visible = True
        Me.lbl_TitleSansyou.BringToFront()

        Me.lbl_Remarks.Visible = True

        Me.tlb_btn_New.Visible = False
        Me.tlb_Sep5.Visible = False
        Me.tlb_btn_Delete.Visible = False
        Me.tlb_Sep2.Visible = False
        ' The relabelled button still opens the service dialog, which receives isReference.
        Me.btn_Shusei.Text = "参照"
        ' Actions stay usable only when an insurer was preselected. Print is enabled when
        ' rdo_Hokensya is checked and disabled when rdo_Shichoson is; if neither is checked, print
        ' keeps its current state.
        If Me.icmb_Insurer.SelectedIndex >= 0 Then
            If Me.rdo_Hokensya.Checked Then
                Me.tlb_btn_Print.Enabled = True
            ElseIf Me.rdo_Shichoson.Checked Then
                Me.tlb_btn_Print.Enabled = False
            End If
            Me.btn_ChiikiList.Enabled = True
            Me.grp_ServiceInfo.Enabled = True
            Me.btn_Shusei.Enabled = True
            Me.btn_Cancel.Enabled = True
        Else
            Me.tlb_btn_Print.Enabled = False
            Me.btn_ChiikiList.Enabled = False
            Me.grp_ServiceInfo.Enabled = False
            Me.btn_Shusei.Enabled = False
            Me.btn_Cancel.Enabled = False
        End If
        Me.grp_Zengaku.Enabled = False
        Me.btn_Touroku.Visible = False

        '画面のグループの表示色変更または戻す
        SetGrpZengakuColor()
    End Sub



    ''' <summary>
    ''' ツールバーのメニューを選択する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tlb_Menu_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tlb_Menu.ButtonClick
        Me.tlb_Menu.Focus()
        ' The action is chosen by the clicked button's position in the toolbar. Only positions 0,
        ' 2, 4, 6 and 8 act; any other position does nothing.
        Select Case Me.tlb_Menu.Buttons.IndexOf(e.Button)
            Case 0
                '戻るボタン
                Me.DoReturn()

                '2015/8/28 Add 全てのフォーム閉じる時に、最後のフォームは後ろに行く不具合対応 Start
                If Not IsNothing(perForm) Then
                    ' Restoring the window state before BringToFront brings back a caller that was
                    ' minimized.
                    perForm.WindowState = FormWindowState.Normal
                    perForm.BringToFront()
                End If
                '2015/8/28 Add 全てのフォーム閉じる時に、最後のフォームは後ろに行く不具合対応 End

            Case 2
                '//新規ボタン
                CreateNewInsurance()

            Case 4
                ' Any exception from removal, not only business ones, is shown in a dialog and the
                ' form stays open.
                Try '例外若しくは保険なし
                    '//サービス種類の削除
                    RemoveInsurance()
                Catch ex As Exception
                    MessageBoxViewer.ShowErrorDialog(ex)
                End Try

            Case 6
                '//印刷
                PreviewInsurance()

            Case 8
                '//マニュアル
                UI.Hlp.SetFormHelp.DoManual("InsuranceLedgerControl")
        End Select
    End Sub

    Private Sub btn_Shusei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Shusei.Click

        '表示されているデータを保有しているInsuranceを取得
        SetCurrentInsuranceLimitBase()

        '選択しているサービスをセットする
        Dim selectedService As InsuranceService = GetSelectedInsuranceService()
        Dim payLimitBase As InsuranceDivisionPayLimitBase = currentInsurance.GetInsuranceDivisionPayLimitBase()
        Dim serviceInfoForm As New InsuranceServiceInfoForm


        ' The row index is read before the dialog because the list is rebuilt afterwards. The same
        ' position is then selected again and scrolled to.
        Dim index As Integer = Me.spr_ServiceList.CurrentRow.Index

        ' Any result other than Cancel redisplays the services from currentInsurance.
        If serviceInfoForm.ShowDialog(Me, selectedService, payLimitBase, pastFlg, isReference) <> DialogResult.Cancel Then

            '再表示
            SetInsuranceServiceData(currentInsurance.GetInsuranceServices())

            Me.spr_ServiceList.Rows(index).Selected = True
            Me.spr_ServiceList.Rows(index).Cells(0).Selected = True

            Me.spr_ServiceList.FirstDisplayedScrollingRowIndex = index
        End If
        ' Disposed at once: under Mono a dialog with an owner left to the finalizer crashes there.
        serviceInfoForm.Dispose()
    End Sub


    ''' <summary>
    '''  保険者リストをセットする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetInsuranceList()

        Dim ledgerController As Controller.Ledger.InsuranceLedgerController = New Controller.Ledger.InsuranceLedgerController()
        Dim insurances As IList = ledgerController.GetInsurances()
        '地域区分の名前を取得する
        Dim dataController As Controller.Ledger.InsuranceLedgerDataController = New Controller.Ledger.InsuranceLedgerDataController()
        Dim districtTypes As IList = dataController.GetChiikiKubuns()

        Me.icmb_Insurer.Clear()

        ' listViewData is replaced on each call, so rows from an earlier call do not carry over.
        listViewData = New DataTable
        listViewData.Columns.Add("保険者番号")
        listViewData.Columns.Add("開始年月")
        listViewData.Columns.Add("保険者名称")
        listViewData.Columns.Add("地域区分")

        Dim row As DataRow
        Dim i As Integer
        Dim insuranceItem As Insurance
        For i = 0 To insurances.Count - 1

            insuranceItem = CType(insurances(i), Insurance)

            row = listViewData.NewRow

            row("保険者番号") = insuranceItem.GetInsuranceNo()
            row("開始年月") = DateUtil.ToJapaneseMonth(insuranceItem.GetStartMonth())
            row("保険者名称") = insuranceItem.GetInsuranceName()

            '地域区分の名前を設定
            Dim chiikiTypeCode As String = insuranceItem.GetDistrictTypeCode()
            ' Every district entry is checked, so if several share the code the last name wins.
            ' With no match the column stays DBNull.
            For Each districtType As CodeName In districtTypes
                If chiikiTypeCode.Equals(districtType.GetCode()) Then
                    row("地域区分") = districtType.GetName()
                End If
            Next

            listViewData.Rows.Add(row)
        Next

        Me.icmb_Insurer.Separator = " "
        ' Columns at positions 1 to 3 (start month, name and district) are passed to the combo
        ' with a space separator; the insurer number in column 0 is not in the passed set.
        Me.icmb_Insurer.BindDataTB(listViewData, New Integer() {1, 2, 3})
        Me.icmb_Insurer.SetData(New Integer() {1, 2, 3})

        ' Delete and print are enabled only when at least one insurer exists.
        If listViewData.Rows.Count > 0 Then
            Me.tlb_btn_Delete.Enabled = True
            Me.tlb_btn_Print.Enabled = True
        Else
            Me.tlb_btn_Delete.Enabled = False
            Me.tlb_btn_Print.Enabled = False
        End If
    End Sub

End Class
End Namespace
