' Drives the insurer ledger form's event handling: changing the district category reconciles the
' per-service prices already typed with the area price master, and changing the start month gates
' the district and price controls. Selecting an insurer switches the form between reference,
' update and confirm-before-discard flows, and the two radio buttons show or hide the price
' groups. Several fields carry state between handlers. chiikiKubunIndex holds the last accepted
' district index so a change can be detected or undone, and oldSelectedIndex does the same for the
' insurer list. isNew, isReference, firstOpenFlg and editting decide which branch runs, while
' currentInsurance and tmpInsuranceAreaPriceList hold the prices shown in the service-kind inputs.
Imports InsuranceTO = Business.Ledger.MInsurance.[TO]
Imports MasterTO = Business.Master.[TO]

Namespace UI.Ledger
Partial Public Class InsuranceLedgerControl
    Inherits System.Windows.Forms.Form

#Region "フィールド"

    '編集フラグ

    '新規登録中フラグ 

    '現在選択されている保険者情報 

    '選択されている地域区分 

    '保険者に設定されている上限額地域毎単価マスタ 

    '保険者に設定されている地域毎単価マスタ 

    '保険者に設定されている地域毎単価マスタ(一時保存用) 

    ' 最初に帳表を開いたフラグ 

    '現在選択されている保険者開始年月毎の保険者情報 

    '最後に選択されていた選択されていた期間のインデックス 

    ' ListView表示用データ

    ' 参照モードかのフラグ

#End Region

    ''' <summary>
    ''' Does nothing but reset colours when no insurer, or no insurer price list, is loaded.
    ''' Otherwise it checks for prices that conflict with the new category and asks before
    ''' discarding them. It then picks which price list to display and pushes it into the
    ''' service-kind inputs.
    ''' </summary>
    Private Sub icmb_ChiikiKubun_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles icmb_ChiikiKubun.SelectedIndexChanged

        ' Set only by the conflict scan below; it decides whether the user is prompted.
        Dim isDataExists As Boolean = False

        If Not (currentInsurance Is Nothing) AndAlso _
           Not (currentInsurance.GetInsuranceAreaPriceList Is Nothing) Then
            ' Taken before SetInsuranceAreaPriceDataFromControl runs, so the scan compares the
            ' inputs just captured against the list the insurer held before this change.
            Dim tmpMinkAreaPriceMasterList As IList = currentInsurance.GetInsuranceAreaPriceList

            '地域区分を変更した場合、事前に入力されていた料金を削除するか確認するメッセージを出す 
            If chiikiKubunIndex > 0 AndAlso chiikiKubunIndex <> Me.icmb_ChiikiKubun.SelectedIndex Then

                '一旦入力されている料金を地域区分毎の保険者料金一時変数に入れる 
                SetInsuranceAreaPriceDataFromControl(False)

                ' The scan runs only when both lists hold entries and the category really moved
                ' from a previously chosen, non-zero index.
                If Not (tmpInsuranceAreaPriceList Is Nothing) AndAlso tmpInsuranceAreaPriceList.Count > 0 AndAlso Not (tmpMinkAreaPriceMasterList Is Nothing) AndAlso tmpMinkAreaPriceMasterList.Count Then
                    ' 共通サービスの料金が入力されている場合
                    For Each erp As MasterTO.InsuranceDistrictCost In tmpInsuranceAreaPriceList
                        For Each ip As MasterTO.InsuranceDistrictCost In tmpMinkAreaPriceMasterList
                            ' A conflict is the same service kind under a different payroll type.
                            ' For example, kind A2 with payroll type 1 in the inputs and type 2 in
                            ' the stored list sets the flag.
                            If ip.GetServiceKindCode = erp.GetServiceKindCode AndAlso _
                               ip.GetPayrollTypeCode <> erp.GetPayrollTypeCode Then
                                isDataExists = True
                                ' This leaves only the inner loop, so the outer loop tests
                                ' isDataExists itself to stop scanning.
                                Exit For
                            End If
                        Next
                        If isDataExists Then
                            Exit For
                        End If
                    Next
                End If
            End If

            Dim param As New Controller.Ledger.InsuranceLedgerController

            'コード,上限額地域番号は変更後のものを取得 
            Dim insuranceNo As String = Me.ied_No.Text
            ' Stays empty when the category is index 0 or the month is unset. The master lookup
            ' and SetIcmbAreaPriceValue then receive an empty category.
            Dim chiikiKubun As String = String.Empty
            '上限額地域番号の場合、エラー時の検索の為に無き番号に当てる 
            Dim startYM As String = "999999"

            ' chiikiKubun stays empty unless both a category and a month are chosen; it is then
            ' read from SubItems at the selected category index.
            If Not (Me.icmb_ChiikiKubun.SelectedIndex <= 0) AndAlso Not (Me.icmb_NengetsuEra.DominicalDate.Equals(Nothing)) Then
                chiikiKubun = CStr(Me.icmb_ChiikiKubun.SubItems.Item(Me.icmb_ChiikiKubun.SelectedIndex))
            End If

            ' Fetched on every pass, whether or not a prompt follows. The branches below use it to
            ' replace the insurer's list.
            maxAreaPriceMasterList = param.GetMaxInsuranceAreaPrice(chiikiKubun, startYM)

            If isDataExists Then
                '本来存在しない料金 
                Call SetComboBoxBackColor(Color.White, Me.icmb_ChiikiKubun)
                ' The user is asked whether to discard the conflicting prices. Yes rebuilds the
                ' list for the new category, and No puts the combo back and leaves.
                If MessageBoxViewer.ShowDialog("QKW074") = System.Windows.Forms.DialogResult.Yes Then
                    '「はい」を選んだ場合 

                    If Me.icmb_ChiikiKubun.SelectedIndex > 0 Then

                        ' In every branch below, the price group is enabled only when a category
                        ' above 0 and a month are both chosen and the form is not in reference
                        ' mode.
                        If Not (Me.icmb_NengetsuEra.DominicalDate.Equals(Nothing)) Then
                            '地域区分が選ばれていて年月が選ばれている場合 
                            If isReference = False Then
                                '新規・編集中 
                                Me.grp_Zengaku.Enabled = True
                            Else
                                '参照モード 
                                Me.grp_Zengaku.Enabled = False
                            End If
                        Else
                            Me.grp_Zengaku.Enabled = False
                        End If

                        ' After confirmation the list is replaced unconditionally, even though the
                        ' index comparison used by the other branches is skipped.
                        currentInsurance.SetInsuranceAreaPriceList(maxAreaPriceMasterList)

                        '地域区分毎の保険者料金一時変数を初期化 
                        tmpInsuranceAreaPriceList = New ArrayList
                    Else
                        ' Index 0 means no category. The stored prices and all thirteen
                        ' service-kind inputs are emptied.
                        Me.grp_Zengaku.Enabled = False

                        currentInsurance.SetInsuranceAreaPriceList(New ArrayList)
                        tmpInsuranceAreaPriceList = New ArrayList

                        '地域区分毎の料金クリア 
                        Me.icmb_ServiceKindA2.Clear()
                        Me.icmb_ServiceKindA3.Clear()
                        Me.icmb_ServiceKindA4.Clear()
                        Me.icmb_ServiceKindA6.Clear()
                        Me.icmb_ServiceKindA7.Clear()
                        Me.icmb_ServiceKindA8.Clear()
                        Me.icmb_ServiceKindAA.Clear()
                        Me.icmb_ServiceKindAC.Clear()
                        Me.icmb_ServiceKindAE.Clear()
                        Me.icmb_ServiceKindA9.Clear()
                        Me.icmb_ServiceKindAB.Clear()
                        Me.icmb_ServiceKindAD.Clear()
                        Me.icmb_ServiceKindAF.Clear()
                    End If
                    ' 地域区分のインデックスを更新
                    chiikiKubunIndex = Me.icmb_ChiikiKubun.SelectedIndex
                Else
                    ' 地域区分選択リストを元の位置に移動
                    Me.icmb_ChiikiKubun.SelectedIndex = chiikiKubunIndex
                    '「いいえ」を選んだ場合 
                    Exit Sub
                End If
            Else
                '本来届く料金 
                If isNew Then
                    '新規登録 
                    If Me.icmb_ChiikiKubun.SelectedIndex > 0 Then

                        If Not (Me.icmb_NengetsuEra.DominicalDate.Equals(Nothing)) Then
                            '地域区分が選ばれていて年月が選ばれている場合 
                            If isReference = False Then
                                '新規・編集中 
                                Me.grp_Zengaku.Enabled = True
                            Else
                                '参照モード 
                                Me.grp_Zengaku.Enabled = False
                            End If
                        Else
                            Me.grp_Zengaku.Enabled = False
                        End If

                        ' Prices are replaced only when the index actually differs. Reselecting
                        ' the same category keeps both the insurer's list and any captured
                        ' temporary list.
                        If chiikiKubunIndex <> Me.icmb_ChiikiKubun.SelectedIndex Then
                            currentInsurance.SetInsuranceAreaPriceList(maxAreaPriceMasterList)

                            '地域区分毎の保険者料金一時変数を初期化 
                            tmpInsuranceAreaPriceList = New ArrayList
                        End If
                    Else
                        Me.grp_Zengaku.Enabled = False

                        currentInsurance.SetInsuranceAreaPriceList(New ArrayList)
                        tmpInsuranceAreaPriceList = New ArrayList

                        '地域区分毎の料金クリア 
                        Me.icmb_ServiceKindA2.Clear()
                        Me.icmb_ServiceKindA3.Clear()
                        Me.icmb_ServiceKindA4.Clear()
                        Me.icmb_ServiceKindA6.Clear()
                        Me.icmb_ServiceKindA7.Clear()
                        Me.icmb_ServiceKindA8.Clear()
                        Me.icmb_ServiceKindAA.Clear()
                        Me.icmb_ServiceKindAC.Clear()
                        Me.icmb_ServiceKindAE.Clear()
                        Me.icmb_ServiceKindA9.Clear()
                        Me.icmb_ServiceKindAB.Clear()
                        Me.icmb_ServiceKindAD.Clear()
                        Me.icmb_ServiceKindAF.Clear()
                    End If
                    ' 地域区分のインデックスを更新
                    chiikiKubunIndex = Me.icmb_ChiikiKubun.SelectedIndex
                ElseIf firstOpenFlg Then
                    ' 初めて帳表を開く時
                    If Me.icmb_ChiikiKubun.SelectedIndex > 0 Then

                        ' On the first opening with a category set, the insurer's loaded prices
                        ' are kept. Only the temporary list is reset.
                        If Not (Me.icmb_NengetsuEra.DominicalDate.Equals(Nothing)) Then
                            '地域区分が選ばれていて年月が選ばれている場合 
                            If isReference = False Then
                                '新規・編集中 
                                Me.grp_Zengaku.Enabled = True
                            Else
                                '参照モード 
                                Me.grp_Zengaku.Enabled = False
                            End If
                        Else
                            Me.grp_Zengaku.Enabled = False
                        End If

                        '地域区分毎の保険者料金一時変数を初期化 
                        tmpInsuranceAreaPriceList = New ArrayList
                    Else
                        Me.grp_Zengaku.Enabled = False

                        ' Here the temporary list is not reset, unlike the other index-0 branches.
                        currentInsurance.SetInsuranceAreaPriceList(New ArrayList)

                        '地域区分毎の料金クリア 
                        Me.icmb_ServiceKindA2.Clear()
                        Me.icmb_ServiceKindA3.Clear()
                        Me.icmb_ServiceKindA4.Clear()
                        Me.icmb_ServiceKindA6.Clear()
                        Me.icmb_ServiceKindA7.Clear()
                        Me.icmb_ServiceKindA8.Clear()
                        Me.icmb_ServiceKindAA.Clear()
                        Me.icmb_ServiceKindAC.Clear()
                        Me.icmb_ServiceKindAE.Clear()
                        Me.icmb_ServiceKindA9.Clear()
                        Me.icmb_ServiceKindAB.Clear()
                        Me.icmb_ServiceKindAD.Clear()
                        Me.icmb_ServiceKindAF.Clear()
                    End If
                    ' 地域区分のインデックスを更新
                    chiikiKubunIndex = Me.icmb_ChiikiKubun.SelectedIndex

                    ' Cleared so that later category changes take the editing branch instead of
                    ' this one.
                    firstOpenFlg = False
                Else
                    '編集中 
                    If Me.icmb_ChiikiKubun.SelectedIndex > 0 Then

                        ' Editing follows the same rules as new registration. The list is replaced
                        ' only on a real index change, and index 0 clears everything.
                        If Not (Me.icmb_NengetsuEra.DominicalDate.Equals(Nothing)) Then
                            '地域区分が選ばれていて年月が選ばれている場合 
                            If isReference = False Then
                                '新規・編集中 
                                Me.grp_Zengaku.Enabled = True
                            Else
                                '参照モード 
                                Me.grp_Zengaku.Enabled = False
                            End If
                        Else
                            Me.grp_Zengaku.Enabled = False
                        End If

                        If chiikiKubunIndex <> Me.icmb_ChiikiKubun.SelectedIndex Then
                            currentInsurance.SetInsuranceAreaPriceList(maxAreaPriceMasterList)

                            '地域区分毎の保険者料金一時変数を初期化 
                            tmpInsuranceAreaPriceList = New ArrayList
                        End If
                    Else
                        Me.grp_Zengaku.Enabled = False

                        currentInsurance.SetInsuranceAreaPriceList(New ArrayList)
                        tmpInsuranceAreaPriceList = New ArrayList

                        '地域区分毎の料金クリア 
                        Me.icmb_ServiceKindA2.Clear()
                        Me.icmb_ServiceKindA3.Clear()
                        Me.icmb_ServiceKindA4.Clear()
                        Me.icmb_ServiceKindA6.Clear()
                        Me.icmb_ServiceKindA7.Clear()
                        Me.icmb_ServiceKindA8.Clear()
                        Me.icmb_ServiceKindAA.Clear()
                        Me.icmb_ServiceKindAC.Clear()
                        Me.icmb_ServiceKindAE.Clear()
                        Me.icmb_ServiceKindA9.Clear()
                        Me.icmb_ServiceKindAB.Clear()
                        Me.icmb_ServiceKindAD.Clear()
                        Me.icmb_ServiceKindAF.Clear()
                    End If
                    ' 地域区分のインデックスを更新
                    chiikiKubunIndex = Me.icmb_ChiikiKubun.SelectedIndex
                End If
            End If

            ' Captured input wins only when it survived the branches above, that is, when no
            ' branch reset tmpInsuranceAreaPriceList.
            If Not (tmpInsuranceAreaPriceList Is Nothing) AndAlso tmpInsuranceAreaPriceList.Count > 0 Then
                ' 一時変数にデータ有り
                insuranceAreaPriceList = tmpInsuranceAreaPriceList
            Else
                ' An empty list is seeded from the master. For index 0, the list was just cleared
                ' and is refilled from the lookup made with an empty category.
                If (currentInsurance.GetInsuranceAreaPriceList Is Nothing) OrElse currentInsurance.GetInsuranceAreaPriceList.Count <= 0 Then
                    currentInsurance.SetInsuranceAreaPriceList(maxAreaPriceMasterList)
                End If
                insuranceAreaPriceList = currentInsurance.GetInsuranceAreaPriceList

            End If

            '料金入力欄に色をつける 
            Call SetAllBackgroundColor(Color.White)

            ' The thirteen inputs are only ever switched on here, never off. A disabled
            ' grp_Zengaku alone keeps them inactive.
            If Me.grp_Zengaku.Enabled Then
                Me.icmb_ServiceKindA2.Enabled = True
                Me.icmb_ServiceKindA3.Enabled = True
                Me.icmb_ServiceKindA4.Enabled = True
                Me.icmb_ServiceKindA6.Enabled = True
                Me.icmb_ServiceKindA7.Enabled = True
                Me.icmb_ServiceKindA8.Enabled = True
                Me.icmb_ServiceKindAA.Enabled = True
                Me.icmb_ServiceKindAC.Enabled = True
                Me.icmb_ServiceKindAE.Enabled = True
                Me.icmb_ServiceKindA9.Enabled = True
                Me.icmb_ServiceKindAB.Enabled = True
                Me.icmb_ServiceKindAD.Enabled = True
                Me.icmb_ServiceKindAF.Enabled = True
            End If

            ' Receives the same category and month used for the master lookup, before the chosen
            ' list's values are written.
            Call SetIcmbAreaPriceValue(chiikiKubun, startYM)

            ' The insurer's prices are shown when present. Otherwise the master list is used, and
            ' if both are empty the inputs are left untouched.
            If Not (insuranceAreaPriceList Is Nothing) AndAlso insuranceAreaPriceList.Count <> 0 Then
                '保険者料金がある場合 
                SetInsurceAreaPriceValue(insuranceAreaPriceList)
            ElseIf Not (maxAreaPriceMasterList Is Nothing) AndAlso maxAreaPriceMasterList.Count <> 0 Then
                '保険者料金がない場合 
                SetInsurceAreaPriceValue(maxAreaPriceMasterList)
            End If
        End If

        ' Also reached when no insurer is loaded. The No path above exits before getting here.
        SetComboBoxBackColor(Color.White, Me.icmb_ChiikiKubun)
        SetGrpZengakuColor()
    End Sub

    ''' <summary>
    ''' Runs when the user changes the start month.
    ''' </summary>
    Private Sub icmb_NengetsuEra_DateChanged() Handles icmb_NengetsuEra.DateChanged
        ' Unlike the category handler, which compares with Nothing, this test compares the date
        ' with an empty string.
        If Not (Me.icmb_NengetsuEra.DominicalDate.Equals("")) Then
            '和暦年月が入っている場合 

            If Not (Me.icmb_ChiikiKubun.SelectedIndex = 0) Then
                '地域区分が選ばれていて年月が選ばれている場合 
                If isReference = False Then
                    '新規・編集中 
                    Me.grp_Zengaku.Enabled = True
                Else
                    '参照モード 
                    Me.grp_Zengaku.Enabled = False
                End If
            Else
                Me.grp_Zengaku.Enabled = False
            End If

            ' The category combo and its list button become usable only once a month is present.
            Me.btn_ChiikiList.Enabled = True
            Me.icmb_ChiikiKubun.Enabled = True
        Else
            ' Without a month, the category controls and the price group are all locked.
            Me.grp_Zengaku.Enabled = False
            Me.btn_ChiikiList.Enabled = False
            Me.icmb_ChiikiKubun.Enabled = False
        End If

        SetGrpZengakuColor()
    End Sub

    ''' <summary>
    ''' Opens the district notice page, either through the shell's default handler or through the
    ''' browser configured in GetBrowser.
    ''' </summary>
    Private Sub btn_ChiikiList_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btn_ChiikiList.Click

        'インストールディレクトリを取得(ブラウザに渡すパスなので、この環境の区切り文字で作る)
        Dim strHtmlDirectory As String = Util.Info.ApplicationInfo.GetInstance.GetHtmlDirectory + "Notice" + IO.Path.DirectorySeparatorChar + "AreaNotice.html"

        '別画面で開く 
        Dim p As New Process

        'ブラウザの取得
        Dim strBrowse As String = Util.BrowserUtil.GetBrowser()

        Try

            ' A GetBrowser result containing this marker means the shell should pick the program
            ' for the HTML file.
            If strBrowse.Contains("既定ブラウザ") Then

                '既定のブラウザで開く 
                Using System.Diagnostics.Process.Start(strHtmlDirectory)
                End Using

            Else

                '指定のブラウザで開く 
                p.StartInfo.FileName = strBrowse.Split(","c)(0)
                ' Outside the default case, the result is comma-separated: part 0 is the program
                ' to run and part 1 is its display name, shown in the error message.
                p.StartInfo.Arguments = strHtmlDirectory
                p.StartInfo.Verb = "open"
                p.StartInfo.WindowStyle = ProcessWindowStyle.Normal

                p.Start()

            End If

        Catch

            ' Holds one substitution argument for message EK0004.
            Dim arguments(0) As String

            If strBrowse.Contains("既定ブラウザ") Then
                arguments(0) = "既定ブラウザ"
                MessageBoxViewer.ShowDialog("EK0004", arguments)
            ElseIf strBrowse.Contains("EK0005") OrElse strBrowse.Contains("EK0006") Then
                MessageBoxViewer.ShowDialog(strBrowse)
            Else
                arguments(0) = strBrowse.Split(","c)(1)
                MessageBoxViewer.ShowDialog("EK0004", arguments)
            End If

        Finally
            ' p is created on both paths but started only for a named browser. It is disposed
            ' either way.
            p.Dispose()
        End Try

    End Sub

#Region "各種モード"

    ''' <summary>
    ''' New-registration layout: every insurer field, including number and start month, is editable.
    ''' </summary>
    Private Sub setNewGrp_HokensyaInfoEnable()
        Me.lbl_Number.Enabled = True
        Me.ied_No.Enabled = True
        Me.lbl_Name.Enabled = True
        Me.ied_Meisyo.Enabled = True
        Me.lbl_StartYearMonth.Enabled = True
        Me.icmb_NengetsuEra.Enabled = True
        Me.lbl_Kubun.Enabled = True
        Me.rdo_Hokensya.Enabled = True
        Me.rdo_Shichoson.Enabled = True
        Me.lbl_ChiikiKubun.Enabled = True
        Me.icmb_ChiikiKubun.Enabled = True
        Me.btn_ChiikiList.Enabled = True
        Me.grp_LimitMoney.Enabled = True
        Me.grp_ServiceInfo.Enabled = True
        Me.spr_ServiceList.Enabled = True

        Call SetComboBoxBackColor(Color.White, Me.icmb_ChiikiKubun)
    End Sub

    '保険者情報Boxの操作を可能にする 
    Private Sub setHokensyaInfoEnable()

        '選択されている保険者コードに対する保険者情報を取得 
        Dim insurancelc As New Controller.Ledger.InsuranceLedgerController
        ' The full insurer list is needed so that all periods sharing the selected number can be
        ' found.
        Dim insuranceList As IList = insurancelc.GetInsurances

        ' Column 0 of the list row holds the insurer number and column 1 the start month. The row
        ' index must match the combo index.
        Dim currentInsuranceNumber As String = listViewData.Rows(Me.icmb_Insurer.SelectedIndex).Item(0)
        Dim oldStartMonth As String = Util.DateUtil.ToDominicalMonth(listViewData.Rows(Me.icmb_Insurer.SelectedIndex).Item(1))

        ' currentInsurance must be found, since the query below dereferences it. A failed lookup
        ' would throw here.
        currentInsurance = insurancelc.GetInsurance(currentInsuranceNumber, oldStartMonth)

        ' Marks the form dirty, so a later insurer switch asks for confirmation.
        editting = True

        '選択された保険者の開始月の昇順の保険者リストを取得 
        currentInsurances = (From insuranceItem In insuranceList Where DirectCast(insuranceItem, InsuranceTO.Insurance).GetInsuranceNo.Equals(currentInsurance.GetInsuranceNo) Order By DirectCast(insuranceItem, InsuranceTO.Insurance).GetStartMonth()).ToList

        ' After the ascending sort, the last entry is the newest period and the first is the
        ' oldest.
        Dim maxInsurance As InsuranceTO.Insurance = DirectCast(currentInsurances(currentInsurances.Count - 1), InsuranceTO.Insurance)
        Dim minInsurance As InsuranceTO.Insurance = DirectCast(currentInsurances(0), InsuranceTO.Insurance)

        ' A middle period locks both number and start month, so its month stays between its
        ' neighbours. Only the name and category-related fields stay open.
        If currentInsurance.GetStartMonth().CompareTo(maxInsurance.GetStartMonth()) < 0 AndAlso currentInsurance.GetStartMonth().CompareTo(minInsurance.GetStartMonth()) > 0 Then
            '開始月が開始月の最大値ではない、最小値でもない場合 

            Me.lbl_Number.Enabled = False
            Me.ied_No.Enabled = False
            Me.lbl_Name.Enabled = True
            Me.ied_Meisyo.Enabled = True
            Me.lbl_StartYearMonth.Enabled = False
            Me.icmb_NengetsuEra.Enabled = False
            Me.lbl_Kubun.Enabled = True
            Me.rdo_Hokensya.Enabled = True
            Me.rdo_Shichoson.Enabled = True
            Me.lbl_ChiikiKubun.Enabled = True
            Me.icmb_ChiikiKubun.Enabled = True
            Me.btn_ChiikiList.Enabled = True
            Me.grp_LimitMoney.Enabled = True
            Me.grp_ServiceInfo.Enabled = True
            Me.spr_ServiceList.Enabled = True

            ' Here the price group depends on the stored district code, not on the combo index.
            If Not String.IsNullOrEmpty(currentInsurance.GetDistrictTypeCode()) Then
                '地域区分が選ばれている場合 
                If isReference = False Then
                    '新規・編集中 
                    Me.grp_Zengaku.Enabled = True
                Else
                    '参照モード 
                    Me.grp_Zengaku.Enabled = False
                End If
            Else
                Me.grp_Zengaku.Enabled = False
            End If

            '背景色(水色) 
            Me.lbl_Number.BackColor = Color.FromArgb(CType(192, Byte), CType(255, Byte), CType(255, Byte))
            '文字色(黒) 
            Me.lbl_Number.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
            '背景色(黄緑) 
            Me.lbl_Name.BackColor = Color.Lime
            '文字色(太字 黒) 
            Me.lbl_Name.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold)
            '背景色(水色) 
            Me.lbl_StartYearMonth.BackColor = Color.FromArgb(CType(192, Byte), CType(255, Byte), CType(255, Byte))
            '文字色(黒) 
            Me.lbl_StartYearMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
            '背景色(水色) 
            Me.lbl_Kubun.BackColor = Color.FromArgb(CType(192, Byte), CType(255, Byte), CType(255, Byte))
            '文字色(黒) 
            Me.lbl_Kubun.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)

        ElseIf currentInsurance.GetStartMonth().CompareTo(minInsurance.GetStartMonth()) = 0 Then
            '開始月が開始月の最小値の場合 
            Me.lbl_Number.Enabled = False
            Me.ied_No.Enabled = False
            Me.lbl_Name.Enabled = True
            Me.ied_Meisyo.Enabled = True
            Me.lbl_StartYearMonth.Enabled = True
            Me.icmb_NengetsuEra.Enabled = True
            Me.lbl_Kubun.Enabled = True
            Me.rdo_Hokensya.Enabled = True
            Me.rdo_Shichoson.Enabled = True
            Me.lbl_ChiikiKubun.Enabled = True
            Me.icmb_ChiikiKubun.Enabled = True
            Me.btn_ChiikiList.Enabled = True
            Me.grp_LimitMoney.Enabled = True
            Me.grp_ServiceInfo.Enabled = True
            Me.spr_ServiceList.Enabled = True

            If Not String.IsNullOrEmpty(currentInsurance.GetDistrictTypeCode()) Then
                '地域区分が選ばれている場合 
                If isReference = False Then
                    '新規・編集中 
                    Me.grp_Zengaku.Enabled = True
                Else
                    '参照モード 
                    Me.grp_Zengaku.Enabled = False
                End If
            Else
                Me.grp_Zengaku.Enabled = False
            End If

            '背景色(水色) 
            Me.lbl_Number.BackColor = Color.FromArgb(CType(192, Byte), CType(255, Byte), CType(255, Byte))
            '文字色(黒) 
            Me.lbl_Number.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)

            '背景色(黄緑) 
            Me.lbl_Name.BackColor = Color.Lime
            '文字色(太字 黒) 
            Me.lbl_Name.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold)

            '背景色(黄緑) 
            Me.lbl_StartYearMonth.BackColor = Color.Lime
            '文字色(太字 黒) 
            Me.lbl_StartYearMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold)

            '背景色(水色) 
            Me.lbl_Kubun.BackColor = Color.FromArgb(CType(192, Byte), CType(255, Byte), CType(255, Byte))
            '文字色(黒) 
            Me.lbl_Kubun.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)

        End If

        SetGrpZengakuColor()
        Call SetComboBoxBackColor(Color.White, Me.icmb_ChiikiKubun)
    End Sub

#End Region

    ''' <summary>
    ''' Only a real selection (index 0 or above) is handled. Layout is suspended for the whole
    ''' switch, so every early exit must resume it.
    ''' </summary>
    Private Sub icmb_Insurer_SelectTextChanged() Handles icmb_Insurer.SelectTextChanged

        If icmb_Insurer.SelectedIndex >= 0 Then
            Me.SuspendLayout()
            '何か選択されている場合 
            If isReference Then
                '参照モードの場合 
                '色を白にする(エラーの可能性があるため) 
                SetAllControlBackColor(Color.White)
                SetReferenceMode()
            Else
                ' While editing, switching insurers discards changes only after confirmation.
                If Me.editting Then
                    '何かを編集中の場合 
                    If MessageBoxViewer.ShowDialog("QKC002") = System.Windows.Forms.DialogResult.Yes Then
                        '色を白にする(エラーの可能性があるため) 
                        SetAllControlBackColor(Color.White)
                        SetDefaultMode()
                        SetUpdateMode()
                    Else
                        '「いいえ」の場合、選択された項目の前の項目の場所にカーソルを移動 
                        Me.icmb_Insurer.SelectedIndex = oldSelectedIndex
                        Me.ResumeLayout()
                        Exit Sub
                    End If
                Else
                    ClearGrpInsuranceInfo()
                    Call SetUpdateMode()
                End If
            End If
            ' Deletion is offered only when IsRecentInsurance holds for the selected index.
            ' Printing is always enabled.
            If Me.IsRecentInsurance(Me.icmb_Insurer.SelectedIndex) Then
                Me.tlb_btn_Delete.Enabled = True
                Me.tlb_btn_Print.Enabled = True
            Else
                Me.tlb_btn_Delete.Enabled = False
                Me.tlb_btn_Print.Enabled = True
            End If
            Me.btn_Touroku.Enabled = True
            Me.btn_Cancel.Enabled = True

            ' This check looks at the category index and mode only, not at the start month.
            If Me.icmb_ChiikiKubun.SelectedIndex > 0 Then
                '地域区分が選ばれている場合 
                If isReference = False Then
                    '新規・編集中 
                    Me.grp_Zengaku.Enabled = True
                Else
                    '参照モード 
                    Me.grp_Zengaku.Enabled = False
                End If
            Else
                Me.grp_Zengaku.Enabled = False
            End If

            SetInsuranceData()

            ' スクロールバーを設定
            If spr_ServiceList.Visible Then
                Call Spr_ServiceList_ScrollBar_Load(spr_ServiceList)
            End If

            ' Recorded only after a completed switch, so a declined prompt returns to the last
            ' committed insurer.
            oldSelectedIndex = Me.icmb_Insurer.SelectedIndex
            Me.ResumeLayout()
            SetGrpZengakuColor()
        End If

    End Sub

    Private Sub rdo_Hokensya_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles rdo_Hokensya.CheckedChanged
        Me.SuspendLayout()
        If Me.rdo_Hokensya.Checked Then
            Me.grp_LimitMoney.Visible = True
            Me.grp_Zengaku.Visible = True
            Me.grp_ServiceInfo.Visible = True
            Me.spr_ServiceList.Visible = True
            ' Printing is offered in reference mode or for an existing record, and disabled during
            ' new registration.
            If Me.isReference OrElse Not Me.isNew Then
                Me.tlb_btn_Print.Enabled = True
            Else
                Me.tlb_btn_Print.Enabled = False
            End If
            Me.lbl_ChiikiKubun.Visible = True
            Me.icmb_ChiikiKubun.Visible = True
            Me.btn_ChiikiList.Visible = True

            ' スクロールバーを設定
            If spr_ServiceList.Visible Then
                Call Spr_ServiceList_ScrollBar_Load(spr_ServiceList)
            End If
        End If
        Me.ResumeLayout()
    End Sub

    Private Sub rdo_Shichoson_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles rdo_Shichoson.CheckedChanged
        Me.SuspendLayout()
        ' Choosing this kind hides the limit, price, service and district controls entirely.
        If Me.rdo_Shichoson.Checked Then
            Me.grp_LimitMoney.Visible = False
            Me.grp_Zengaku.Visible = False
            Me.grp_ServiceInfo.Visible = False
            Me.spr_ServiceList.Visible = False

            Me.lbl_ChiikiKubun.Visible = False
            Me.icmb_ChiikiKubun.Visible = False
            Me.btn_ChiikiList.Visible = False

        ElseIf Me.icmb_Insurer.SelectedIndex < 0 Then
            Me.tlb_btn_Print.Enabled = False
        Else
            Me.tlb_btn_Print.Enabled = True
        End If
        Me.ResumeLayout()
    End Sub


End Class

End Namespace
