' Drives the insurance ledger screen: the toolbar, the insurance list, the detail panel and the
' service-limit grid. InsuranceLedgerController loads the ledger into spr_List, and the list's
' active row identifies which Insurance SetInsuranceData fetches into currentInsurance and the
' detail fields. Before the service dialog opens or a save runs, SetCurrentInsuranceLimitBase
' copies the on-screen limit amounts back into currentInsurance. btn_Left then validates and
' registers the record and returns to default mode. The handlers share the editting flag, pastFlg,
' currentInsurance and the area-price lists. Each path that leaves an edit first asks for
' confirmation through message "C002".
Imports Solratra.Zalvaria.Jigyosyo.Business
Imports Solratra.Zalvaria.Jigyosyo.Business.ControlMaster.TO
Imports Solratra.Zalvaria.Jigyosyo.Business.Ledger.MAreaPrice.BO
Imports Solratra.Zalvaria.Jigyosyo.Business.Ledger.MAreaPrice.TO
Imports Solratra.Zalvaria.Jigyosyo.Business.Ledger.MCare.TO
Imports Solratra.Zalvaria.Jigyosyo.Business.Ledger.MInsurance.BO
Imports Solratra.Zalvaria.Jigyosyo.Business.Ledger.MInsurance.TO
Imports Solratra.Zalvaria.Jigyosyo.Business.Master.TO
Imports Solratra.Zalvaria.Jigyosyo.Controller.Ledger
Imports Solratra.Zalvaria.Jigyosyo.UI

Namespace Solratra.Zalvaria.Jigyosyo.UI.Ledger


    ''' <summary>
    ''' 保険台帳コントロールクラス
    ''' </summary>
    Partial Public Class InsuranceLedgerControl
        Inherits System.Windows.Forms.UserControl
        Implements IMenuClosingHandler


        ' --------------------------------------------------------------------------------
        ' tlb_Menu
        ' --------------------------------------------------------------------------------

        ''' <summary>
        ''' ツールバーのボタンがクリックされた時の処理を行います。
        ''' </summary>
        ''' <remarks>
        '''   以下の処理を行います。
        ''' <para>
        '''   戻る　→　メニュー画面に戻る
        ''' </para>
        ''' <para>
        '''   新規　→　新規作成モードに遷移する
        ''' </para>
        ''' <para>
        '''   削除　→　保険情報を削除する
        ''' </para>
        ''' <para>
        '''   印刷　→　保険情報をプレビューする
        ''' </para>
        ''' </remarks>
        Private Sub tlb_Menu_ButtonClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles tlb_Menu.ButtonClick

            ' ボタン種類による振り分け
            Select Case Me.tlb_Menu.Buttons.IndexOf(e.Button)
                ' Cases are keyed by the clicked button's position in tlb_Menu.Buttons, so
                ' inserting or reordering toolbar buttons in the designer changes which action
                ' runs; positions 1 and 4 trigger nothing here.
                Case 0
                    ' 戻る
                    Me.DoReturn()
                Case 2
                    ' 新規
                    Me.CreateNewInsurance()
                Case 3
                    ' 削除
                    Try
                        ' Only removal is wrapped, so any exception from the controller during
                        ' delete or reload is shown as an error dialog instead of leaving the
                        ' event handler.
                        Me.RemoveInsurance()
                    Catch ex As Exception
                        MessageBoxViewer.ShowErrorDialog(ex)
                    End Try
                Case 5
                    ' 印刷
                    Me.PreviewInsurance()
            End Select

        End Sub


        ' --------------------------------------------------------------------------------
        ' spr_List
        ' --------------------------------------------------------------------------------

        ''' <summary>
        ''' 保険情報一覧のセルがダブルクリックされた時の処理を行います。
        ''' </summary>
        ''' <remarks>
        '''   以下の処理を行います。
        ''' <para>
        '''   ヘッダー部がダブルクリックされた場合　→　何もしない
        ''' </para>
        ''' <para>
        '''   上記以外の場合　→　クリック時の処理を実行する
        ''' </para>
        ''' </remarks>
        Private Sub spr_List_DoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr_List.CellDoubleClick

            ' ヘッダー部クリック判定
            If e.ColumnHeader Then
                ' A header double-click only moves focus to the list tab and loads nothing into
                ' the detail panel.
                Me.ActiveControl = tab_List
            Else
                ' 保険詳細を表示する
                Me.btn_Right_Click(sender, e)
                ' Setting Cancel after the detail has been loaded tells the grid the double-click
                ' is handled, so its own default double-click behaviour is not applied.
                e.Cancel = True
            End If

        End Sub

        ''' <summary>
        ''' 保険情報一覧のセルがクリックされた時の処理を行います。
        ''' </summary>
        ''' <remarks>
        '''   以下の処理を行います。
        ''' <para>
        '''   ヘッダー部がクリックされた場合　→　何もしない
        ''' </para>
        ''' <para>
        '''   上記以外の場合　→　保険詳細情報をクリアする
        ''' </para>
        ''' </remarks>
        Private Sub spr_List_Click(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr_List.CellClick

            ' ヘッダー部クリック判定
            If e.ColumnHeader Then
                ' Header clicks are ignored apart from moving focus, so sorting or resizing
                ' headers never disturbs an edit in progress.
                Me.ActiveControl = tab_List
            Else
                ' 更新中かどうかのチェック
                If (Me.editting) Then
                    ' 非更新状態に設定する
                    If (MessageBoxViewer.ShowDialog("C002") = Windows.Forms.DialogResult.Yes) Then
                        ' On confirmation the unsaved edit is dropped by returning to default
                        ' mode, and the clicked row is then made active and selected as one row by
                        ' three columns starting at column 0.
                        SetDefaultMode()
                        Me.spr_List_Sheet1.ClearSelection()
                        Me.spr_List_Sheet1.ActiveRowIndex = e.Row
                        Me.spr_List_Sheet1.AddSelection(e.Row, 0, 1, 3)
                    Else
                        ' クリック処理キャンセル
                        e.Cancel = True
                        ' Cancelling the click keeps the previous row active, so the record being
                        ' edited stays on screen with its input intact.
                        Exit Sub
                    End If
                Else
                    ' 保険詳細をクリアする
                    Me.ClearGrpInsuranceInfo()
                End If

            End If

        End Sub

        ''' <summary>
        ''' 保険情報一覧の選択セルが変更された時の処理を行います。
        ''' </summary>
        ''' <remarks>
        '''   以下の処理を行います。
        ''' <para>
        '''   最新の保険を選択している場合　→　削除と印刷ボタンを有効にする
        ''' </para>
        ''' <para>
        '''   上記以外の場合　→　削除と印刷ボタンを無効にする
        ''' </para>
        ''' </remarks>
        Private Sub spr_List_SelectionChanged(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.SelectionChangedEventArgs) Handles spr_List.SelectionChanged

            ' データ行が存在するかどうかのチェック
            If (Me.spr_List_Sheet1.RowCount <= 0) Then
                ' With an empty list there is no row to test; the delete and print buttons keep
                ' the state SetInsuranceList gave them, which is disabled when there are no rows.
                Exit Sub
            End If

            ' チェック対象の行インデックスを取得する
            Dim rowIndex As Integer = e.Range.Row

            ' e.Range.Row is the first row of the new selection, and only a row that
            ' IsRecentInsurance accepts can be deleted or printed from the toolbar.
            If (Me.IsRecentInsurance(rowIndex)) Then
                '最新の保険の場合　→　削除と印刷を有効にする
                Me.tlb_btn_Delete.Enabled = True
                Me.tlb_btn_Print.Enabled = True
            Else
                ' 削除と印刷を無効にする
                Me.tlb_btn_Delete.Enabled = False
                Me.tlb_btn_Print.Enabled = False
            End If

        End Sub


        ' --------------------------------------------------------------------------------
        ' btn_Right
        ' --------------------------------------------------------------------------------

        ''' <summary>
        ''' 右矢印ボタンがクリックされた時の処理を行います。
        ''' </summary>
        ''' <remarks>
        '''   以下の処理を行います。
        ''' <para>
        '''   更新中の場合　→　確認メッセージを表示し、OKの場合更新モードに遷移する
        ''' </para>
        ''' <para>
        '''   上記以外の場合　→　更新モードに遷移する
        ''' </para>
        ''' </remarks>
        Private Sub btn_Right_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Right.Click

            ' 画面更新の一時停止
            Me.SuspendLayout()

            ' While editing, the detail panel is reloaded only after the user confirms discarding
            ' the current input.
            If (Me.editting) Then
                If (MessageBoxViewer.ShowDialog("C002") = Windows.Forms.DialogResult.Yes) Then
                    ' 更新モードに遷移する
                    SetUpdateMode()
                Else
                    ' 処理をキャンセル
                    Me.ResumeLayout()
                    ' ResumeLayout has to be paired with the SuspendLayout above before leaving
                    ' early, or the control would stay with layout suspended.
                    Exit Sub
                End If
            Else
                ' 更新モードに遷移する
                SetUpdateMode()
            End If

            ' 項目にデータをセットする
            SetInsuranceData()

            ' After the fields are filled, focus goes to the name field so the user can start
            ' editing immediately.
            Me.ActiveControl = ied_Meisyo

            ' 画面更新の継続
            Me.ResumeLayout()

        End Sub


        ' --------------------------------------------------------------------------------
        ' btn_Left
        ' --------------------------------------------------------------------------------

        ''' <summary>
        ''' 左矢印ボタンがクリックされた時の処理を行います。
        ''' </summary>
        ''' <remarks>
        '''   以下の処理を行います。
        ''' <para>
        '''   検証時の例外メッセージを表示する
        ''' </para>
        ''' <para>
        '''   登録時の例外メッセージを表示する
        ''' </para>
        ''' <para>
        '''   遷移できる場合遷移する
        ''' </para>
        ''' </remarks>
        Private Sub btn_Left_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Left.Click

            ' 画面更新の一時停止
            Me.SuspendLayout()

            ' The order matters: the typed limit amounts are written into currentInsurance first,
            ' so CheckData validates and RegistInsurance saves the latest input; the switch to
            ' default mode and the scroll run only if none of the three steps threw.
            Try
                ' 入力情報を台帳構成オブジェクトにセットする
                SetCurrentInsuranceLimitBase()
                ' データチェック
                CheckData()
                ' 登録
                RegistInsurance()

                ' デフォルトモード化
                SetDefaultMode()
                ' アクティブセルまでスクロール
                Me.spr_List.ShowActiveCell(FarPoint.Win.Spread.VerticalPosition.Nearest, FarPoint.Win.Spread.HorizontalPosition.Nearest)

            Catch ex As InvalidDataException
                ' InvalidDataException carries a message code, its parameters and optionally the
                ' control holding the bad value; that control gets focus, and the screen stays in
                ' its current mode so the input can be corrected.
                MessageBoxViewer.ShowDialog(ex.GetCode(), ex.GetParams())
                ' エラーが発生したコントロールにフォーカスを移す
                If (ex.GetControl() IsNot Nothing) Then
                    ex.GetControl().Focus()
                End If
            Catch ex As BusinessException
                ' A BusinessException from registration is reported and the screen also stays in
                ' its current mode; other exception types are not caught here.
                MessageBoxViewer.ShowErrorDialog(ex)
            End Try

            ' 画面更新の継続
            Me.ResumeLayout()

        End Sub


        ' --------------------------------------------------------------------------------
        ' btn_Shusei
        ' --------------------------------------------------------------------------------

        ''' <summary>
        ''' 修正ボタンがクリックされた時の処理を行います。
        ''' </summary>
        ''' <remarks>
        '''   保険サービス情報を編集するダイアログを表示します。
        ''' </remarks>
        Private Sub btn_Shusei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Shusei.Click

            ' 入力情報を台帳構成オブジェクトにセットする
            SetCurrentInsuranceLimitBase()

            ' The service is found by the kind code in column 0 of the active row of the service
            ' grid.
            Dim selectedInsuranceService As InsuranceService = Me.GetSelectedInsuranceService()

            ' 限度基準額を取得する
            Dim insuranceDivisionPayLimitBase As InsuranceDivisionPayLimitBase
            ' The limit base is read only after SetCurrentInsuranceLimitBase, so the dialog
            ' receives the amounts currently typed on screen rather than the ones loaded earlier.
            insuranceDivisionPayLimitBase = Me.currentInsurance.GetInsuranceDivisionPayLimitBase()

            ' ダイアログで修正する
            Dim infoForm As InsuranceServiceInfoForm = New InsuranceServiceInfoForm()
            ' Any result other than Cancel is treated as a change: the whole service grid is
            ' rebuilt from currentInsurance, and the edited service is reselected.
            If (infoForm.ShowDialog(Me, selectedInsuranceService, _
                insuranceDivisionPayLimitBase, Me.pastFlg) <> Windows.Forms.DialogResult.Cancel) Then

                ' 再表示
                Me.SetInsuranceServiceData(Me.currentInsurance.GetInsuranceServices())
                ' Reselection is needed because SetInsuranceServiceData always makes row 0 active;
                ' the overload taking a service matches its kind code and falls back to row 0.
                SelectInsuranceServiceRow(selectedInsuranceService)

            End If

            ' The scroll runs whether or not the dialog was cancelled, so the active service row
            ' is always brought into view.
            Me.spr_ServiceList.ShowActiveCell(FarPoint.Win.Spread.VerticalPosition.Nearest, FarPoint.Win.Spread.HorizontalPosition.Nearest)

        End Sub


        ' --------------------------------------------------------------------------------
        ' spr_ServiceList
        ' --------------------------------------------------------------------------------

        ''' <summary>
        ''' 保険サービス一覧がダブルクリックされた時の処理を行います。
        ''' </summary>
        ''' <remarks>
        '''   以下の処理を行います。
        ''' <para>
        '''   ヘッダー部だった場合　→　何もしない
        ''' </para>
        ''' <para>
        '''   上記以外の場合　→　修正ボタンクリック時の処理と同じ処理を行う
        ''' </para>
        ''' </remarks>
        Private Sub spr_ServiceList_DoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr_ServiceList.CellDoubleClick

            ' ヘッダー部クリック判定
            If (e.ColumnHeader) Then
                ' Header double-clicks are ignored and the event is left uncancelled.
                Exit Sub
            Else
                ' A double-click on a data row reuses the edit button handler, so both paths write
                ' back the typed limits before the dialog opens.
                btn_Shusei_Click(sender, e)
                e.Cancel = True
            End If

        End Sub

        ' --------------------------------------------------------------------------------
        ' icmb_Kubun
        ' --------------------------------------------------------------------------------

        ''' <summary>
        ''' 区分コンボボックスがキーダウンされた時の処理を行います。
        ''' </summary>
        ''' <remarks>
        '''   以下の処理を行います。
        ''' <para>
        '''   Deleteキーが押された場合　→　テキストを空にする
        ''' </para>
        ''' <para>
        '''   上記以外の場合　→　何もしない
        ''' </para>
        ''' </remarks>
        Private Sub icmb_Kubun_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles icmb_Kubun.KeyDown
            ' The Delete key blanks the type combo's text, the same blank state SetInsuranceTypes
            ' leaves after loading.
            If e.KeyCode = System.Windows.Forms.Keys.Delete Then
                Me.icmb_Kubun.Text = ""
            End If
        End Sub

        ''' <summary>
        ''' ガイドロードする
        ''' </summary>
        Private Sub SetGuide()

            'ガイドロード 使い方
            Me.WebBrowser.Navigate(Solratra.Zalvaria.Jigyosyo.Util.Info.ApplicationInfo.GetInstance.GetHtmlDirectory & _
             "Ledger/InsuranceLedger.html")
            ' Turning off RegisterAsDropTarget stops the guide browser from accepting
            ' drag-and-drop, so a dropped item cannot replace the guide page.
            Me.WebBrowser.RegisterAsDropTarget = False

        End Sub

        ''' <summary>
        ''' Rebuilds the insurance list from the controller with three columns: number, start month
        ''' in Japanese-era form and name. It then sets the availability of the right-arrow, delete
        ''' and print buttons from whether any rows exist.
        ''' </summary>
        Private Sub SetInsuranceList()

            Dim controller As New InsuranceLedgerController()
            Dim insurances As IList = controller.GetInsurances()
            Dim dataModel As FarPoint.Win.Spread.Model.ISheetDataModel = spr_List_Sheet1.Models.Data
            '行数を０にしてから再設定すると表示が更新される(不具合対応)
            dataModel.RowCount = 0
            dataModel.RowCount = insurances.Count

            For i As Integer = 0 To insurances.Count - 1

                Dim insurance As Insurance = DirectCast(insurances.Item(i), Insurance)
                dataModel.SetValue(i, 0, insurance.GetInsuranceNo())
                dataModel.SetValue(i, 1, Util.DateUtil.ToJapaneseMonth(insurance.GetStartMonth()))
                dataModel.SetValue(i, 2, insurance.GetInsuranceName())

            Next

            If dataModel.RowCount > 0 Then
                ' With at least one row, row 0 becomes active and the detail, delete and print
                ' buttons are enabled directly.
                SelectInsuranceRow(0)
                Me.btn_Right.Enabled = True
                Me.tlb_btn_Delete.Enabled = True
                Me.tlb_btn_Print.Enabled = True
            Else
                Me.btn_Right.Enabled = False
                Me.tlb_btn_Delete.Enabled = False
                Me.tlb_btn_Print.Enabled = False
            End If

            ' The register button is disabled after every reload, whatever the row count.
            Me.btn_Left.Enabled = False

        End Sub

        ''' <summary>
        ''' Reloads the list and reselects the given insurance by number and start month; both exits
        ''' switch tab_List to page index 1.
        ''' </summary>
        Private Sub UpdateInsuranceList(ByVal insurance As Insurance)

            ' 再表示
            SetInsuranceList()

            ' RemoveInsurance passes Nothing after a delete, so the first row is selected.
            If (insurance Is Nothing) Then
                SelectInsuranceRow(0)
                tab_List.SelectedIndex = 1
                Exit Sub
            End If

            ' 表示中のデータから登録済みデータを選択させる
            Dim dataModel As FarPoint.Win.Spread.Model.ISheetDataModel = spr_List_Sheet1.Models.Data

            For i As Integer = 0 To dataModel.RowCount - 1

                Dim insuranceNo As String = dataModel.GetValue(i, 0).ToString()
                ' Column 1 holds the Japanese-era month, so it is converted back before being
                ' compared with GetStartMonth.
                Dim startMonth As String = Util.DateUtil.ToDominicalMonth(dataModel.GetValue(i, 1).ToString())

                ' Both keys are compared because several rows can share one insurance number, as
                ' RemoveInsurance's check of the row below shows. If nothing matches, the loop
                ' ends with row 0 still selected by SetInsuranceList and the tab unchanged.
                If insuranceNo.Equals(insurance.GetInsuranceNo()) _
                    AndAlso startMonth.Equals(insurance.GetStartMonth()) Then
                    SelectInsuranceRow(i)
                    tab_List.SelectedIndex = 1
                    Exit Sub
                End If
            Next

        End Sub

        ''' <summary>
        ''' Loads the insurance types once; later calls return early because the combo already has
        ''' items. Each item shows the name, and SubItems(1) holds the code that SetInsuranceData
        ''' matches against.
        ''' </summary>
        Private Sub SetInsuranceTypes()

            If icmb_Kubun.Items.Count > 0 Then
                ' すでに取得済み
                Exit Sub
            End If

            Dim dataController As New InsuranceLedgerDataController()
            Dim insuranceTypes As IList = dataController.GetInsuranceTypes()
            icmb_Kubun.Items.Clear()

            ' 設定
            Dim index As Integer
            For Each insuranceType As CodeName In insuranceTypes
                index = icmb_Kubun.Items.Add(insuranceType.GetName())
                icmb_Kubun.Items(index).SubItems.Add(insuranceType.GetCode())
            Next

            ' ブランクとする
            icmb_Kubun.Text = ""

        End Sub

        ''' <summary>
        ''' Loads the area types once, in the same way as SetInsuranceTypes, except that a blank
        ''' item is inserted at index 0. Index 0 therefore means no area type, and SetInsuranceData
        ''' searches from index 1.
        ''' </summary>
        Private Sub SetChiikiKubuns()

            If Me.icmb_ChiikiKubun.Items.Count > 0 Then
                Exit Sub
            End If

            Dim dataController As InsuranceLedgerDataController = New InsuranceLedgerDataController()
            Dim chiikiKubunList As IList = dataController.GetChiikiKubuns()

            Me.icmb_ChiikiKubun.Items.Clear()

            ' The blank first item has an empty code in SubItems(1), so selecting it stands for an
            ' unset area type.
            Dim rowIndex As Integer = Me.icmb_ChiikiKubun.Items.Add(String.Empty)
            Me.icmb_ChiikiKubun.Items(rowIndex).SubItems.Add(String.Empty)

            For Each chiikiKubun As CodeName In chiikiKubunList
                rowIndex = Me.icmb_ChiikiKubun.Items.Add(chiikiKubun.GetName())
                Me.icmb_ChiikiKubun.Items(rowIndex).SubItems.Add(chiikiKubun.GetCode())
            Next

            Me.icmb_ChiikiKubun.Text = ""

        End Sub

        ''' <summary>
        ''' Resets the area-price lists and firstOpenFlg, then fetches the full Insurance for the
        ''' active list row and makes it currentInsurance. The header fields, the two combos, the
        ''' eight limit amounts and the service grid are then filled from it.
        ''' </summary>
        Private Sub SetInsuranceData()

            '単価用保険者集合
            insuranceAreaPriceList = New ArrayList
            '表示用単価マスタ
            maxAreaPriceMasterList = New ArrayList
            '単価比較用保険者集合
            tmpInsuranceAreaPriceList = New ArrayList
            firstOpenFlg = True

            Dim dataModel As FarPoint.Win.Spread.Model.ISheetDataModel = spr_List_Sheet1.Models.Data
            Dim selectedRowIndex As Integer = spr_List_Sheet1.ActiveRowIndex
            ' The active row of spr_List is the only input; its number and converted start month
            ' form the key passed to GetInsurance.
            Dim insuranceNo As String = dataModel.GetValue(selectedRowIndex, 0).ToString()
            Dim startMonth As String = Util.DateUtil.ToDominicalMonth(dataModel.GetValue(selectedRowIndex, 1).ToString())

            Dim controller As InsuranceLedgerController = New InsuranceLedgerController()
            Dim insurance As Insurance = controller.GetInsurance(insuranceNo, startMonth)
            currentInsurance = insurance

            ied_No.Text = insurance.GetInsuranceNo()
            ied_Meisyo.Text = insurance.GetInsuranceName()
            idt_Nengetsu.Text = Util.DateUtil.ToJapaneseMonth(insurance.GetStartMonth())

            Dim kubun As String = insurance.GetInsuranceTypeCode()
            ' The type combo is matched on the code held in SubItems(1); if no item matches, the
            ' previous selection is left as it was.
            For i As Integer = 0 To Me.icmb_Kubun.Items.Count - 1
                If kubun.Equals(CStr(Me.icmb_Kubun.Items(i).SubItems(1).Value)) Then
                    Me.icmb_Kubun.SelectedIndex = i
                    Exit For
                End If
            Next

            Dim chiikiKubun As String = insurance.GetDistrictTypeCode()
            ' An empty area code selects the blank item at index 0, and chiikiKubunIndex records
            ' whichever index was chosen at load time.
            If Not String.IsNullOrEmpty(chiikiKubun) Then

                For i As Integer = 1 To Me.icmb_ChiikiKubun.Items.Count - 1
                    If chiikiKubun.Equals(CStr(Me.icmb_ChiikiKubun.Items(i).SubItems(1).Value)) Then
                        Me.icmb_ChiikiKubun.SelectedIndex = i
                        Me.chiikiKubunIndex = i
                        Exit For
                    End If
                Next

            Else

                Me.icmb_ChiikiKubun.SelectedIndex = 0
                Me.chiikiKubunIndex = 0

            End If

            ' The area controls are enabled only when a start month is shown, and the price-update
            ' button additionally needs a non-blank area type.
            If Not String.IsNullOrEmpty(Me.idt_Nengetsu.Text) Then
                Me.icmb_ChiikiKubun.Enabled = True
                Me.btn_ChiikiList.Enabled = True
                If Me.icmb_ChiikiKubun.SelectedIndex <> 0 Then
                    Me.btn_ChiikiTankaUpd.Enabled = True
                End If
            End If

            ' pastFlg overrides the block above and disables the area combo and list button;
            ' btn_ChiikiTankaUpd is not changed here.
            If Me.pastFlg = True Then
                Me.icmb_ChiikiKubun.Enabled = False
                Me.btn_ChiikiList.Enabled = False
            End If

            Dim insuranceLimitBase As InsuranceDivisionPayLimitBase = insurance.GetInsuranceDivisionPayLimitBase()

            ' The eight amounts come from the insurance's division limit base, and
            ' SetCurrentInsuranceLimitBase writes the same eight fields back.
            Me.inm_Jigyo.Value = insuranceLimitBase.GetNeedOfJigyoAmount()
            Me.inm_Shien1.Value = insuranceLimitBase.GetNeedOfSupport1Amount()
            Me.inm_Shien2.Value = insuranceLimitBase.GetNeedOfSupport2Amount()
            Me.inm_Kaigo1.Value = insuranceLimitBase.GetNeedOfCare1Amount()
            Me.inm_Kaigo2.Value = insuranceLimitBase.GetNeedOfCare2Amount()
            Me.inm_Kaigo3.Value = insuranceLimitBase.GetNeedOfCare3Amount()
            Me.inm_Kaigo4.Value = insuranceLimitBase.GetNeedOfCare4Amount()
            Me.inm_Kaigo5.Value = insuranceLimitBase.GetNeedOfCare5Amount()

            SetInsuranceServiceData(insurance.GetInsuranceServices())

        End Sub

        ''' <summary>
        ''' Used for a new record. It fills the eight limit fields with standard values looked up by
        ''' each field's division code in the map from Insurance.GetInsurancePayLimitMap. It reads
        ''' services from currentInsurance, so that field must already hold the new Insurance, as
        ''' CreateNewInsurance ensures.
        ''' </summary>
        Private Sub SetDefaultInsuranceData()

            Dim standardInsuranceLimit As InsurancePayLimitMap = Insurance.GetInsurancePayLimitMap()

            Me.inm_Jigyo.Value = standardInsuranceLimit.GetDivisionPayLimit("06")
            Me.inm_Shien1.Value = standardInsuranceLimit.GetDivisionPayLimit("12")
            Me.inm_Shien2.Value = standardInsuranceLimit.GetDivisionPayLimit("13")
            Me.inm_Kaigo1.Value = standardInsuranceLimit.GetDivisionPayLimit("21")
            Me.inm_Kaigo2.Value = standardInsuranceLimit.GetDivisionPayLimit("22")
            Me.inm_Kaigo3.Value = standardInsuranceLimit.GetDivisionPayLimit("23")
            Me.inm_Kaigo4.Value = standardInsuranceLimit.GetDivisionPayLimit("24")
            Me.inm_Kaigo5.Value = standardInsuranceLimit.GetDivisionPayLimit("25")

            SetInsuranceServiceData(currentInsurance.GetInsuranceServices())

        End Sub

        ''' <summary>
        ''' Rebuilds the service grid with nine columns: 0 the kind code, 1–2 the two support
        ''' amounts, 3–7 the five care amounts, and 8 the base expense rate. "－" marks a column that
        ''' does not apply, and the kind code is checked before the service type decides which
        ''' columns get amounts.
        ''' </summary>
        Private Sub SetInsuranceServiceData(ByVal insuranceServices As IList)

            Dim dataModel As FarPoint.Win.Spread.Model.ISheetDataModel = spr_ServiceList_Sheet1.Models.Data
            dataModel.RowCount = 0
            dataModel.RowCount = insuranceServices.Count

            For i As Integer = 0 To insuranceServices.Count - 1

                Dim insuranceService As InsuranceService = DirectCast(insuranceServices.Item(i), InsuranceService)
                Dim serviceKind As ServiceKind = insuranceService.GetServiceKind()
                Dim insuranceServicePayLimitBase As InsuranceServiceKindPayLimitBase _
                    = insuranceService.GetInsuranceServiceKindPayLimitBase()

                Dim kindCode As String = serviceKind.GetServiceKindCode()

                Select Case kindCode
                    ' These four kind codes show no amounts at all, whatever their service type.
                    Case "43", "46", "61", "65"

                        dataModel.SetValue(i, 0, serviceKind.GetServiceKindCode())
                        dataModel.SetValue(i, 1, "－")
                        dataModel.SetValue(i, 2, "－")
                        dataModel.SetValue(i, 3, "－")
                        dataModel.SetValue(i, 4, "－")
                        dataModel.SetValue(i, 5, "－")
                        dataModel.SetValue(i, 6, "－")
                        dataModel.SetValue(i, 7, "－")

                    ' Kind codes "27" and "28" show only the five care amounts, whatever their
                    ' service type.
                    Case "27", "28"

                        dataModel.SetValue(i, 0, serviceKind.GetServiceKindCode())
                        dataModel.SetValue(i, 1, "－")
                        dataModel.SetValue(i, 2, "－")
                        dataModel.SetValue(i, 3, Format(insuranceServicePayLimitBase.GetNeedOfCare1Amount(), FormatPattern))
                        dataModel.SetValue(i, 4, Format(insuranceServicePayLimitBase.GetNeedOfCare2Amount(), FormatPattern))
                        dataModel.SetValue(i, 5, Format(insuranceServicePayLimitBase.GetNeedOfCare3Amount(), FormatPattern))
                        dataModel.SetValue(i, 6, Format(insuranceServicePayLimitBase.GetNeedOfCare4Amount(), FormatPattern))
                        dataModel.SetValue(i, 7, Format(insuranceServicePayLimitBase.GetNeedOfCare5Amount(), FormatPattern))

                    Case Else

                        ' Other codes are split by service type. SUPPORT shows the care columns
                        ' and SHIEN shows the support columns. KAIGO rows fill columns 0–7 only
                        ' for the codes listed below, so other KAIGO codes and other types leave
                        ' those cells unset.
                        Select Case serviceKind.GetServiceType()
                            Case ServiceType.SUPPORT

                                dataModel.SetValue(i, 0, serviceKind.GetServiceKindCode())
                                dataModel.SetValue(i, 1, "－")
                                dataModel.SetValue(i, 2, "－")
                                dataModel.SetValue(i, 3, Format(insuranceServicePayLimitBase.GetNeedOfCare1Amount(), FormatPattern))
                                dataModel.SetValue(i, 4, Format(insuranceServicePayLimitBase.GetNeedOfCare2Amount(), FormatPattern))
                                dataModel.SetValue(i, 5, Format(insuranceServicePayLimitBase.GetNeedOfCare3Amount(), FormatPattern))
                                dataModel.SetValue(i, 6, Format(insuranceServicePayLimitBase.GetNeedOfCare4Amount(), FormatPattern))
                                dataModel.SetValue(i, 7, Format(insuranceServicePayLimitBase.GetNeedOfCare5Amount(), FormatPattern))

                            Case ServiceType.SHIEN

                                dataModel.SetValue(i, 0, serviceKind.GetServiceKindCode())
                                dataModel.SetValue(i, 1, Format(insuranceServicePayLimitBase.GetNeedOfSupport1Amount(), FormatPattern))
                                dataModel.SetValue(i, 2, Format(insuranceServicePayLimitBase.GetNeedOfSupport2Amount(), FormatPattern))
                                dataModel.SetValue(i, 3, "－")
                                dataModel.SetValue(i, 4, "－")
                                dataModel.SetValue(i, 5, "－")
                                dataModel.SetValue(i, 6, "－")
                                dataModel.SetValue(i, 7, "－")

                            Case ServiceType.KAIGO

                                Select Case serviceKind.GetServiceKindCode()
                                    Case "38", "71", "72", "78"

                                        dataModel.SetValue(i, 0, serviceKind.GetServiceKindCode())
                                        dataModel.SetValue(i, 1, "－")
                                        dataModel.SetValue(i, 2, "－")
                                        dataModel.SetValue(i, 3, Format(insuranceServicePayLimitBase.GetNeedOfCare1Amount(), FormatPattern))
                                        dataModel.SetValue(i, 4, Format(insuranceServicePayLimitBase.GetNeedOfCare2Amount(), FormatPattern))
                                        dataModel.SetValue(i, 5, Format(insuranceServicePayLimitBase.GetNeedOfCare3Amount(), FormatPattern))
                                        dataModel.SetValue(i, 6, Format(insuranceServicePayLimitBase.GetNeedOfCare4Amount(), FormatPattern))
                                        dataModel.SetValue(i, 7, Format(insuranceServicePayLimitBase.GetNeedOfCare5Amount(), FormatPattern))

                                    Case "39", "74"

                                        dataModel.SetValue(i, 0, serviceKind.GetServiceKindCode())
                                        dataModel.SetValue(i, 1, Format(insuranceServicePayLimitBase.GetNeedOfSupport1Amount(), FormatPattern))
                                        dataModel.SetValue(i, 2, Format(insuranceServicePayLimitBase.GetNeedOfSupport2Amount(), FormatPattern))
                                        dataModel.SetValue(i, 3, "－")
                                        dataModel.SetValue(i, 4, "－")
                                        dataModel.SetValue(i, 5, "－")
                                        dataModel.SetValue(i, 6, "－")
                                        dataModel.SetValue(i, 7, "－")

                                End Select

                        End Select

                End Select

                ' The stored rate is a percentage number, and the "%" format multiplies by 100
                ' again, so it is divided first: 70 becomes 0.7 and displays as "70%".
                If (serviceKind.CanSetBseServiceExpenseRate()) Then
                    dataModel.SetValue(i, 8, _
                        Format(insuranceService.GetBaseServiceExpenseRate() / 100.0, "##0%"))
                Else
                    dataModel.SetValue(i, 8, "－")
                End If

            Next

            ' Row 0 is selected whenever rows exist, and the edit button is enabled only then.
            If dataModel.RowCount > 0 Then
                SelectInsuranceServiceRow(0)
                Me.btn_Shusei.Enabled = True
            Else
                Me.btn_Shusei.Enabled = False
            End If

        End Sub

        ''' <summary>
        ''' Copies the eight typed amounts into the limit base obtained from currentInsurance, in
        ''' the same field order SetInsuranceData reads them. CInt uses banker's rounding, so a
        ''' value of 2.5 becomes 2, and it throws on values outside the Integer range.
        ''' </summary>
        Private Sub SetCurrentInsuranceLimitBase()

            Dim insuranceLimitBase As InsuranceDivisionPayLimitBase = Me.currentInsurance.GetInsuranceDivisionPayLimitBase()
            insuranceLimitBase.SetNeedOfJigyoAmount(CInt(Me.inm_Jigyo.Value))
            insuranceLimitBase.SetNeedOfSupport1Amount(CInt(Me.inm_Shien1.Value))
            insuranceLimitBase.SetNeedOfSupport2Amount(CInt(Me.inm_Shien2.Value))
            insuranceLimitBase.SetNeedOfCare1Amount(CInt(Me.inm_Kaigo1.Value))
            insuranceLimitBase.SetNeedOfCare2Amount(CInt(Me.inm_Kaigo2.Value))
            insuranceLimitBase.SetNeedOfCare3Amount(CInt(Me.inm_Kaigo3.Value))
            insuranceLimitBase.SetNeedOfCare4Amount(CInt(Me.inm_Kaigo4.Value))
            insuranceLimitBase.SetNeedOfCare5Amount(CInt(Me.inm_Kaigo5.Value))

        End Sub

        ''' <summary>
        ''' Reads the kind code shown in column 0 of the active service row and asks
        ''' currentInsurance for the matching service.
        ''' </summary>
        Private Function GetSelectedInsuranceService() As InsuranceService

            Dim rowIndex As Integer = spr_ServiceList_Sheet1.ActiveRowIndex
            Dim kindCode As String = spr_ServiceList_Sheet1.Cells.Get(rowIndex, 0).Text

            Return currentInsurance.GetInsuranceService(kindCode)

        End Function

        ''' <summary>
        ''' Starts a new record after confirming that any edit in progress may be discarded. The
        ''' user is informed of the latest start month with message "I022", and the screen then
        ''' switches to insert mode with standard limits and fresh area-price lists.
        ''' </summary>
        Private Sub CreateNewInsurance()

            If Me.editting Then
                If (MessageBoxViewer.ShowDialog("C002") = Windows.Forms.DialogResult.Yes) Then
                    ' 破棄
                    Me.currentInsurance = Nothing
                Else
                    Exit Sub
                End If
            End If

            Dim controller As InsuranceLedgerController = New InsuranceLedgerController()
            Dim limits As IList
            Dim startMonth As String = String.Empty

            ' 最新の開始日を取得する
            limits = controller.GetRecentStartMonth()
            ' GetRecentStartMonth may return Nothing; only then is the first element skipped,
            ' leaving startMonth as String.Empty.
            If IsNothing(limits) = False Then
                startMonth = DirectCast(limits(0), DivisionPayLimit).GetStartMonth()
            End If

            ' param(2) gives upper bound 2 and therefore three slots, which are filled for the
            ' message parameters below.
            Dim param(2) As String
            param(0) = Util.DateUtil.ToJapaneseMonth(startMonth)
            param(1) = Util.DateUtil.ToJapaneseMonth(Util.DateUtil.GetPreMonth(startMonth))
            param(2) = Util.DateUtil.ToJapaneseMonth(Util.DateUtil.GetPreMonth(startMonth))
            ' The dialog's result does not change what follows; the new record is created either
            ' way.
            If MessageBoxViewer.ShowDialog("I022", param) = Windows.Forms.DialogResult.OK Then
            End If

            ' The new Insurance has to be assigned before SetDefaultInsuranceData, because that
            ' method reads currentInsurance's services.
            Me.currentInsurance = New Insurance()

            SetInsertMode()

            ClearGrpInsuranceInfo()

            SetDefaultInsuranceData()
            '単価用保険者集合
            maxAreaPriceMasterList = New ArrayList
            insuranceAreaPriceList = New ArrayList
            '単価比較用保険者集合
            tmpInsuranceAreaPriceList = New ArrayList

        End Sub

        ''' <summary>
        ''' Deletes the active list row after the "C003" confirmation, but only when the controller
        ''' allows removal for that insurance number; otherwise message "W012" is shown. The
        ''' key-only Insurance built here identifies the record by number and start month.
        ''' </summary>
        Private Sub RemoveInsurance()
            ' 選択行インデックスを取得する
            Dim selectedIndex As Integer = spr_List_Sheet1.ActiveRowIndex
            Dim dataModel As FarPoint.Win.Spread.Model.ISheetDataModel = spr_List_Sheet1.Models.Data
            ' データを取得する
            Dim insuranceNo As String = dataModel.GetValue(selectedIndex, 0).ToString()
            Dim startYM As String = Util.DateUtil.ToDominicalMonth(dataModel.GetValue(selectedIndex, 1).ToString())

            If MessageBoxViewer.ShowDialog("C003") = Windows.Forms.DialogResult.Yes Then
                ' 保険の最新チェック
                Dim controller As InsuranceLedgerController = New InsuranceLedgerController()

                If controller.CanRemoveInsurance(insuranceNo) Then

                    Dim insurance As Insurance = New Insurance()
                    Dim recentInsurance As Insurance = Nothing

                    insurance.SetInsuranceNo(insuranceNo)
                    insurance.SetStartMonth(startYM)

                    ' 下段に指定の保険があれば最新にする
                    If selectedIndex < dataModel.RowCount - 1 Then
                        ' When the deleted row is the recent one and the row directly below has
                        ' the same number, that row is passed as recentInsurance. For example,
                        ' rows 0 and 1 both with number A: deleting row 0 sends row 1's key as the
                        ' new recent record.
                        If IsRecentInsurance(selectedIndex) Then
                            ' 最新直下の保険が指定の保険の場合、直下の保険を最新に設定する
                            Dim recentInsuranceNo As String = dataModel.GetValue(selectedIndex + 1, 0).ToString()
                            Dim recentStartYM As String = Util.DateUtil.ToDominicalMonth(dataModel.GetValue(selectedIndex + 1, 1).ToString())
                            If insuranceNo.Equals(recentInsuranceNo) Then
                                recentInsurance = New Insurance()
                                recentInsurance.SetInsuranceNo(recentInsuranceNo)
                                recentInsurance.SetStartMonth(recentStartYM)
                            End If
                        End If
                    End If

                    ' 保険情報の削除
                    controller.RemoveInsurance(insurance, recentInsurance)
                    ' 再表示
                    UpdateInsuranceList(Nothing)

                Else

                    MessageBoxViewer.ShowDialog("W012")

                End If
            End If
        End Sub

        ''' <summary>
        ''' Makes the given list row active and selects two columns from column 0; SetInsuranceData
        ''' and RemoveInsurance rely on the active row index set here.
        ''' </summary>
        Private Sub SelectInsuranceRow(ByVal rowIndex As Integer)
            spr_List_Sheet1.ClearSelection()
            spr_List_Sheet1.ActiveRowIndex = rowIndex
            spr_List_Sheet1.AddSelection(rowIndex, 0, 1, 2)
        End Sub

        ''' <summary>
        ''' Same selection for the service grid; GetSelectedInsuranceService reads the active row
        ''' index set here.
        ''' </summary>
        Private Sub SelectInsuranceServiceRow(ByVal rowIndex As Integer)
            spr_ServiceList_Sheet1.ClearSelection()
            spr_ServiceList_Sheet1.ActiveRowIndex = rowIndex
            spr_ServiceList_Sheet1.AddSelection(rowIndex, 0, 1, 2)
        End Sub

        ''' <summary>
        ''' Finds the first service row whose column 0 equals the service's kind code. If none
        ''' matches, row 0 is selected instead.
        ''' </summary>
        Private Sub SelectInsuranceServiceRow(ByVal insuranceService As InsuranceService)

            Dim dataModel As FarPoint.Win.Spread.Model.ISheetDataModel = spr_ServiceList_Sheet1.Models.Data

            For i As Integer = 0 To dataModel.RowCount - 1

                Dim kindCode As String = dataModel.GetValue(i, 0).ToString()

                If kindCode.Equals(insuranceService.GetServiceKindCode()) Then
                    SelectInsuranceServiceRow(i)
                    Exit Sub
                End If

            Next

            ' デフォルトは１行目
            SelectInsuranceServiceRow(0)

        End Sub

    End Class

End Namespace
