' Validates, saves and prints one insurer master record on this form, and handles the return and
' close confirmations. CheckData runs its checks in a fixed order; each failing check paints its
' control pink and throws InvalidDataException with a message code, so only the first failure is
' reported. RegistInsurance calls AssembleInsurance, which writes the control values into the
' shared currentInsurance field, and AssembleInsuranceAreaPrice then stamps the district price
' rows with the same number, start month and end month. PreviewInsurance starts PrintReport on a
' worker thread and shows the preview modally. PrintReport sends errors and the closing of that
' preview back to the UI thread through BeginInvoke.
Imports System.Windows.Forms

Namespace UI.Ledger
Partial Public Class InsuranceLedgerControl
    Inherits System.Windows.Forms.Form
    Implements IMenuClosingHandler

    ''' <summary>
    ''' Resets every control colour first so that pink left from an earlier failed pass does not
    ''' linger. The order of the checks decides which message the user sees, because the first
    ''' failure throws.
    ''' </summary>
    Private Sub CheckData()
        '画面すべての項目色を元に戻す。
        SetAllControlBackColor(Color.White)

        '「全額の算定方法」欄の背景色を戻す
        SetGrpZengakuColor()

        ''保険者番号
        UIDataValidator.CheckRequire(ied_No)
        ''半角チェック
        UIDataValidator.CheckContainHalfSpace(ied_No)
        ''6桁
        UIDataValidator.CheckDigitNumber(ied_No, 6)

        ''CheckDigit
        CheckDigit()

        '保険者名称
        UIDataValidator.CheckRequire(ied_Meisyo)
        ''年月
        UIDataValidator.CheckRequire(icmb_NengetsuEra)
        UIDataValidator.CheckStartRange(icmb_NengetsuEra, "20000401")

        ' 変更時と新規作成時の排他チェック
        If Not isNew AndAlso editting Then
            ' 終了月が未設定の場合
            If currentInsurance.GetEndMonth.Equals("999999") Then
                ' When an open-ended period (end month "999999") is being edited, a start earlier
                ' than the stored start is rejected only if the insurer has at least two periods.
                ' Example: stored start 201504, new start 201404, two periods; the comparison of
                ' 20140401 with 20150401 is negative, so WK0006 is thrown.
                If Util.DateUtil.ToNumberDate(icmb_NengetsuEra.DominicalDate).CompareTo(Util.DateUtil.ToNumberDate(currentInsurance.GetStartMonth & "01")) < 0 _
                AndAlso currentInsurances.Count >= 2 Then
                    icmb_NengetsuEra.ComboColor = Color.Pink
                    Throw New InvalidDataException("WK0006")
                Else
                    icmb_NengetsuEra.ComboColor = Color.White
                End If

                ' 終了月が設定済みの場合
            ElseIf Not currentInsurance.GetEndMonth.Equals("999999") Then
                ' For a period that already has an end month, any start later than the stored
                ' start is rejected with WKW091. An equal or earlier start passes.
                If Util.DateUtil.ToNumberDate(icmb_NengetsuEra.DominicalDate).CompareTo(Util.DateUtil.ToNumberDate(currentInsurance.GetStartMonth & "01")) > 0 Then
                    icmb_NengetsuEra.ComboColor = Color.Pink
                    Throw New InvalidDataException("WKW091")
                Else
                    icmb_NengetsuEra.ComboColor = Color.White
                End If
            End If
        End If

        ' 新規作成の時のみ、既に同一の保険者番号があるか確認する
        If isNew Then
            ' Compares the entered number against column 0 of every list row as an exact string.
            ' For example, "012345" and "12345" count as different numbers.
            For i = 0 To listViewData.Rows.Count - 1
                If CStr(listViewData.Rows(i)(0)).Equals(ied_No.Text) Then
                    ied_No.BackColor = Color.Pink
                    Throw New InvalidDataException("WKN014", ied_No)
                End If
            Next
        End If

        ' 単位：円単位
        inm_Jigyo.BackColor = Color.White
        inm_Shien1.BackColor = Color.White
        ' The Jigyo amount must equal the Shien1 amount. Both fields are marked pink so the user
        ' sees the pair.
        If inm_Jigyo.Value <> inm_Shien1.Value Then
            inm_Jigyo.BackColor = Color.Pink
            inm_Shien1.BackColor = Color.Pink
            Throw New InvalidDataException("WKW079", inm_Jigyo)
        End If

        ''全額の算定方法
        If rdo_Hokensya.Checked AndAlso icmb_ChiikiKubun.SelectedIndex > 0 Then
            ''保険者単位の限度額チェック
            CheckInsuranceServicePayLimitBase()
            ''サービス種類の必須チェック
            UIDataValidator.CheckRequire(icmb_ServiceKindA2)
            UIDataValidator.CheckRequire(icmb_ServiceKindA3)
            UIDataValidator.CheckRequire(icmb_ServiceKindA4)
            UIDataValidator.CheckRequire(icmb_ServiceKindA6)
            UIDataValidator.CheckRequire(icmb_ServiceKindA7)
            UIDataValidator.CheckRequire(icmb_ServiceKindA8)
            UIDataValidator.CheckRequire(icmb_ServiceKindA9)
            UIDataValidator.CheckRequire(icmb_ServiceKindAA)
            UIDataValidator.CheckRequire(icmb_ServiceKindAB)
            UIDataValidator.CheckRequire(icmb_ServiceKindAC)
            UIDataValidator.CheckRequire(icmb_ServiceKindAD)
            UIDataValidator.CheckRequire(icmb_ServiceKindAE)
            UIDataValidator.CheckRequire(icmb_ServiceKindAF)
        End If
    End Sub

    '要支援１～要介護５のサービス種類単位の限度額が、区分単位の限度額を超える場合はエラー
    Private Sub CheckInsuranceServicePayLimitBase()
        ' Reads the seven division-level limits once, then checks each service's per-level limit
        ' against them. A zero on either side skips that comparison. Example: ns1 = 5003 and a
        ' service Support1 limit of 6000 gives CheckLowerThan(6000, 5003) = False, so
        ' setServiceErrStatus(row, 1) throws WKN015 and stops the loop at the first violation.
        Dim iD As Business.Ledger.MInsurance.TO.InsuranceDivisionPayLimitBase = currentInsurance.GetInsuranceDivisionPayLimitBase()
        Dim ns1 As Integer = iD.GetNeedOfSupport1Amount()
        Dim ns2 As Integer = iD.GetNeedOfSupport2Amount()
        Dim nc1 As Integer = iD.GetNeedOfCare1Amount()
        Dim nc2 As Integer = iD.GetNeedOfCare2Amount()
        Dim nc3 As Integer = iD.GetNeedOfCare3Amount()
        Dim nc4 As Integer = iD.GetNeedOfCare4Amount()
        Dim nc5 As Integer = iD.GetNeedOfCare5Amount()
        Dim iCount As Integer = 0

        For Each istl As Business.Ledger.MInsurance.TO.InsuranceService In currentInsurance.GetInsuranceServices()
            Dim iPL As Business.Ledger.MInsurance.TO.InsuranceServiceKindPayLimitBase = istl.GetInsuranceServiceKindPayLimitBase()
            If ns1 > 0 AndAlso (iPL.GetNeedOfSupport1Amount > 0 AndAlso CheckLowerThan(iPL.GetNeedOfSupport1Amount, ns1) = False) Then
                'Spr内の該当行・列を選択状態にする
                setServiceErrStatus(iCount, 1)
            End If
            If ns2 > 0 AndAlso (iPL.GetNeedOfSupport2Amount > 0 AndAlso CheckLowerThan(iPL.GetNeedOfSupport2Amount, ns2) = False) Then
                setServiceErrStatus(iCount, 2)
            End If
            If nc1 > 0 AndAlso (iPL.GetNeedOfCare1Amount > 0 AndAlso CheckLowerThan(iPL.GetNeedOfCare1Amount, nc1) = False) Then
                setServiceErrStatus(iCount, 3)
            End If
            If nc2 > 0 AndAlso (iPL.GetNeedOfCare2Amount > 0 AndAlso CheckLowerThan(iPL.GetNeedOfCare2Amount, nc2) = False) Then
                setServiceErrStatus(iCount, 4)
            End If
            If nc3 > 0 AndAlso (iPL.GetNeedOfCare3Amount > 0 AndAlso CheckLowerThan(iPL.GetNeedOfCare3Amount, nc3) = False) Then
                setServiceErrStatus(iCount, 5)
            End If
            If nc4 > 0 AndAlso (iPL.GetNeedOfCare4Amount > 0 AndAlso CheckLowerThan(iPL.GetNeedOfCare4Amount, nc4) = False) Then
                setServiceErrStatus(iCount, 6)
            End If
            If nc5 > 0 AndAlso (iPL.GetNeedOfCare5Amount > 0 AndAlso CheckLowerThan(iPL.GetNeedOfCare5Amount, nc5) = False) Then
                setServiceErrStatus(iCount, 7)
            End If

            ' iCount is the service's position in GetInsuranceServices. setServiceErrStatus uses
            ' it as the spr_ServiceList row index, so the grid rows must be in the same order as
            ' the services.
            iCount = iCount + 1
        Next

    End Sub
    ''' <summary>
    ''' Returns True when target is at or below source, so a service limit equal to the division
    ''' limit is accepted. The three-argument overload below throws instead of returning a value.
    ''' </summary>
    Private Function CheckLowerThan(ByVal target As Integer, ByVal source As Integer) As Boolean
        Dim rtnValue As Boolean
        If target > source Then
            rtnValue = False
        Else
            rtnValue = True
        End If

        Return rtnValue
    End Function


    ''' <summary>
    ''' Always ends by throwing. It first selects the offending row and its first cell and scrolls
    ''' the grid to that row. It then builds the message arguments from that row's column 0 value
    ''' and a level label: checkItem 1–2 map to support levels 1–2, and 3–7 map to care levels 1–5.
    ''' </summary>
    Private Sub setServiceErrStatus(ByVal iCount As Integer, ByVal checkItem As Integer)
        'Spr内の該当行・列を選択状態にする
        spr_ServiceList.Rows(iCount).Selected = True
        spr_ServiceList.Rows(iCount).Cells(0).Selected = True
        ' Scrolls the grid so that the first selected row is at the top, which brings the
        ' offending service into view before the message is shown.
        spr_ServiceList.FirstDisplayedScrollingRowIndex = spr_ServiceList.SelectedRows(0).Index

        '要支援、要介護項目の判断
        Dim compServCd As String = CStr(spr_ServiceList.Rows(iCount).Cells(0).Value)
        Dim itemName As String = String.Empty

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

        ''メッセージ設定
        Dim strArray() As String = {compServCd, itemName}
        ' The message arguments are {service code from the grid, level label}. No control is
        ' passed for focus.
        Throw New InvalidDataException("WKN015", strArray, Nothing)
    End Sub

    ''' <summary>
    ''' Leaves the insurer-number rule to Insurance.ValidateInsuranceNo. Only
    ''' InvalidInsuranceNoException is turned into WKN013 on ied_No; other exceptions pass through
    ''' unchanged.
    ''' </summary>
    Private Sub CheckDigit()
        Try
            Business.Ledger.MInsurance.TO.Insurance.ValidateInsuranceNo(ied_No.Text)
            ied_No.BackColor = Color.White
        Catch ge As Business.Ledger.MInsurance.TO.InvalidInsuranceNoException
            ied_No.BackColor = Color.Pink
            Throw New InvalidDataException("WKN013", ied_No)
        End Try
    End Sub

    ''' <summary>
    ''' 保険情報マスタを登録する．
    ''' </summary>
    Private Sub RegistInsurance()
        ' After a new record is registered, isNew is cleared, so saving the same screen again goes
        ' through ModifyInsurance with oldInsurance.
        Dim newlyInsurance As Business.Ledger.MInsurance.TO.Insurance
        newlyInsurance = AssembleInsurance()
        Dim insuranceLedgerController As New Controller.Ledger.InsuranceLedgerController

        If isNew Then
            ' 新規作成の場合
            insuranceLedgerController.RegistInsurance(newlyInsurance)
            isNew = False
        Else
            ' 変更の場合
            insuranceLedgerController.ModifyInsurance(newlyInsurance, oldInsurance)
        End If
        ' リストを書き換える．
        UpdateInsuranceList(newlyInsurance)
    End Sub

    ''' <summary>
    ''' Changes and returns the shared currentInsurance object rather than building a new one. The
    ''' end month becomes "999999" when there are no periods, or only one, or when the last period
    ''' starts in the same month as oldInsurance. Otherwise oldInsurance's end month is kept.
    ''' Example: periods start 201204, 201504 and 201804, and 201504 is edited; the last start
    ''' 201804 differs, so the old end month is kept.
    ''' </summary>
    Private Function AssembleInsurance() As Business.Ledger.MInsurance.TO.Insurance

        currentInsurance.SetInsuranceNo(ied_No.Text)
        ' The start month comes from the Japanese-era value converted to a Western-calendar year
        ' and month.
        currentInsurance.SetStartMonth(Util.DateUtil.ToDominicalMonth(icmb_NengetsuEra.JapaneseDate))
        currentInsurance.SetInsuranceName(ied_Meisyo.Text)

        If currentInsurances.Count = 0 Then
            currentInsurance.SetEndMonth("999999")
        Else
            Dim lastInsurance As Business.Ledger.MInsurance.TO.Insurance = CType(currentInsurances(currentInsurances.Count - 1), Business.Ledger.MInsurance.TO.Insurance)
            If currentInsurances.Count = 1 OrElse lastInsurance.GetStartMonth.Equals(oldInsurance.GetStartMonth) Then
                currentInsurance.SetEndMonth("999999")
            Else
                currentInsurance.SetEndMonth(oldInsurance.GetEndMonth)
            End If
        End If

        ' RadioButton
        If rdo_Hokensya.Checked Then
            currentInsurance.SetInsuranceType("1")
            ' Both insurer types take the district code from the SubItems entry at the selected
            ' index. If neither radio button is checked, the type and the code keep their earlier
            ' values.
            currentInsurance.SetDistrictTypeCode(CStr(icmb_ChiikiKubun.SubItems(icmb_ChiikiKubun.SelectedIndex)))
        ElseIf rdo_Shichoson.Checked Then
            currentInsurance.SetInsuranceType("2")
            currentInsurance.SetDistrictTypeCode(CStr(icmb_ChiikiKubun.SubItems(icmb_ChiikiKubun.SelectedIndex)))
        End If

        ' 「地域区分」の登録準備
        AssembleInsuranceAreaPrice()

        Return currentInsurance
    End Function

    ''' <summary>
    ''' Chooses the district price list in this order: the edited tmpInsuranceAreaPriceList if it is
    ''' not empty; otherwise the master list for a new record; otherwise the existing list. An empty
    ''' existing list is replaced by the master list only when a district is selected (index above
    ''' 0).
    ''' </summary>
    Private Sub AssembleInsuranceAreaPrice()
        If tmpInsuranceAreaPriceList IsNot Nothing AndAlso tmpInsuranceAreaPriceList.Count <> 0 Then
            currentInsurance.SetInsuranceAreaPriceList(tmpInsuranceAreaPriceList)
        ElseIf isNew Then
            currentInsurance.SetInsuranceAreaPriceList(maxAreaPriceMasterList)
        Else
            If currentInsurance.GetInsuranceAreaPriceList() Is Nothing OrElse currentInsurance.GetInsuranceAreaPriceList().Count = 0 Then
                If icmb_ChiikiKubun.SelectedIndex > 0 Then
                    currentInsurance.SetInsuranceAreaPriceList(maxAreaPriceMasterList)
                End If
            End If
        End If

        ' 準備された「地域区分」の登録
        Dim insuranceAreaPricesList As IList = currentInsurance.GetInsuranceAreaPriceList()
        ' Stamps each attached row with the current number and start month. Rows get "999999"
        ' under the same end-month rule as AssembleInsurance; otherwise they keep their own end
        ' month.
        If insuranceAreaPricesList IsNot Nothing AndAlso insuranceAreaPricesList.Count <> 0 Then
            For Each insuranceAreaPrice As Business.Master.TO.InsuranceDistrictCost In insuranceAreaPricesList
                insuranceAreaPrice.SetInsuranceNo(ied_No.Text)
                insuranceAreaPrice.SetStartMonth(Util.DateUtil.ToDominicalMonth(icmb_NengetsuEra.JapaneseDate))
                If currentInsurances.Count = 0 Then
                    ' Also sets currentInsurance's end month again here, which matches what
                    ' AssembleInsurance already chose for the zero-period case.
                    currentInsurance.SetEndMonth("999999")
                    insuranceAreaPrice.SetEndMonth("999999")
                Else
                    Dim lastInsurance As Business.Ledger.MInsurance.TO.Insurance = CType(currentInsurances(currentInsurances.Count - 1), Business.Ledger.MInsurance.TO.Insurance)
                    If currentInsurances.Count = 1 OrElse lastInsurance.GetStartMonth.Equals(oldInsurance.GetStartMonth) Then
                        insuranceAreaPrice.SetEndMonth("999999")
                    End If
                End If
            Next
        Else
            ' When no list is attached, the master list rows are stamped the same way, but they
            ' are not set on currentInsurance.
            For Each insuranceAreaPrice As Business.Master.TO.InsuranceDistrictCost In maxAreaPriceMasterList
                insuranceAreaPrice.SetInsuranceNo(ied_No.Text)
                insuranceAreaPrice.SetStartMonth(Util.DateUtil.ToDominicalMonth(icmb_NengetsuEra.JapaneseDate))
                If currentInsurances.Count = 0 Then
                    currentInsurance.SetEndMonth("999999")
                    insuranceAreaPrice.SetEndMonth("999999")
                Else
                    Dim lastInsurance As Business.Ledger.MInsurance.TO.Insurance = CType(currentInsurances(currentInsurances.Count - 1), Business.Ledger.MInsurance.TO.Insurance)
                    If currentInsurances.Count = 1 OrElse lastInsurance.GetStartMonth.Equals(oldInsurance.GetStartMonth) Then
                        insuranceAreaPrice.SetEndMonth("999999")
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Returns the input group to its defaults: empty number and name, year-month 201504,
    ''' insurer-type radio button checked, district index 0, all amounts "0" and no service rows.
    ''' </summary>
    Private Sub ClearGrpInsuranceInfo()

        ied_No.Text = String.Empty
        ied_Meisyo.Text = String.Empty
        icmb_NengetsuEra.DominicalDate = "201504"
        ' District selection and its list button are disabled when pastFlg is set.
        If icmb_NengetsuEra.DominicalDate.Equals(CStr(Nothing)) OrElse pastFlg Then
            icmb_ChiikiKubun.Enabled = False
            btn_ChiikiList.Enabled = False
        Else
            icmb_ChiikiKubun.Enabled = True
            btn_ChiikiList.Enabled = True
        End If
        rdo_Hokensya.Checked = True
        oldSelectedIndex = -1
        icmb_ChiikiKubun.SelectedIndex = 0
        grp_Zengaku.Enabled = False
        SetGrpZengakuColor()

        inm_Jigyo.Text = "0"
        inm_Shien1.Text = "0"
        inm_Shien2.Text = "0"
        inm_Kaigo1.Text = "0"
        inm_Kaigo2.Text = "0"
        inm_Kaigo3.Text = "0"
        inm_Kaigo4.Text = "0"
        inm_Kaigo5.Text = "0"
        spr_ServiceList.RowCount = 0

        SetComboBoxBackColor(Color.White, icmb_ChiikiKubun)

    End Sub

    ''' <summary>
    ''' 画面の全項目の背景色を設定する
    ''' </summary>
    ''' <param name="color">color</param>
    ''' <remarks></remarks>
    Private Sub SetAllControlBackColor(ByVal color As Color)
        '保険者番号
        ied_No.BackColor = color
        '保険者名称
        ied_Meisyo.BackColor = color
        ''年月
        icmb_NengetsuEra.ComboColor = color
        '' 地域区分
        icmb_ChiikiKubun.BackColor = color
        ''単位：円単位
        inm_Jigyo.BackColor = color
        inm_Shien1.BackColor = color
        inm_Shien2.BackColor = color
        inm_Kaigo1.BackColor = color
        inm_Kaigo2.BackColor = color
        inm_Kaigo3.BackColor = color
        inm_Kaigo4.BackColor = color
        inm_Kaigo5.BackColor = color
        ''サービス種類
        icmb_ServiceKindA2.BackColor = color
        icmb_ServiceKindA3.BackColor = color
        icmb_ServiceKindA4.BackColor = color
        icmb_ServiceKindA6.BackColor = color
        icmb_ServiceKindA7.BackColor = color
        icmb_ServiceKindA8.BackColor = color
        icmb_ServiceKindA9.BackColor = color
        icmb_ServiceKindAA.BackColor = color
        icmb_ServiceKindAB.BackColor = color
        icmb_ServiceKindAC.BackColor = color
        icmb_ServiceKindAD.BackColor = color
        icmb_ServiceKindAE.BackColor = color
        icmb_ServiceKindAF.BackColor = color

    End Sub

    ''' <summary>
    ''' 戻る
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DoReturn()
        ' In reference mode the form is disposed without notifying the menu. Otherwise, unsaved
        ' edits require a Yes to QKC004, and the menu is notified before disposal.
        If isReference = True Then
            'Dispose処理
            Me.Dispose()
        Else
            If editting Then
                If MessageBoxViewer.ShowDialog("QKC004") = Windows.Forms.DialogResult.Yes Then
                    observable.NotifyMenu()
                    Me.Dispose()
                End If
            Else
                observable.NotifyMenu()
                Me.Dispose()
            End If
        End If
    End Sub

    ''' <summary>
    ''' ON Form Closing.
    ''' </summary>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Public Sub DoHandle(ByVal e As System.Windows.Forms.FormClosingEventArgs) Implements IMenuClosingHandler.DoHandle
        ' Asks for confirmation only while editing, and never during Application.Exit. Only a No
        ' answer cancels the close.
        If editting AndAlso e.CloseReason <> System.Windows.Forms.CloseReason.ApplicationExitCall Then
            If MessageBoxViewer.ShowDialog("QKC004") = Windows.Forms.DialogResult.No Then
                e.Cancel = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' The thread is started before ShowDialog, because ShowDialog blocks this thread until
    ''' PrintReport closes the preview. DoEvents afterwards handles messages still queued by
    ''' BeginInvoke, such as the rethrow from onThrowException.
    ''' </summary>
    Private Sub PreviewInsurance()

        ' スレッドを作成する
        Dim thread As New System.Threading.Thread(AddressOf PrintReport)

        ' スレッドを開始する
        thread.Start()

        ' 印刷プレビューの表示
        PrintPreviewForm.ShowDialog()

        ' 印刷処理の戻り値掃き出し
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' 保険情報マスタを印刷する．
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PrintReport()
        ' Polls every 10 ms until the preview form has a handle, because InvokeRequired and
        ' BeginInvoke below need a created handle to marshal to the UI thread.
        Do Until PrintPreviewForm.IsHandleCreated
            System.Threading.Thread.Sleep(10)
        Loop
        Try
            ' The insurer combo's selected index is used as the row index into listViewData.
            ' Column 0 holds the number, and column 1 holds the start month, which is converted to
            ' Western-calendar form.
            Dim insuranceNo As String = CStr(listViewData.Rows(icmb_Insurer.SelectedIndex).Item(0))
            Dim startYearMonth As String = Util.DateUtil.ToDominicalMonth(CStr(listViewData.Rows(icmb_Insurer.SelectedIndex).Item(1)))
            Dim insuranceLedgerController As New Controller.Ledger.InsuranceLedgerController
            Dim insurance As Business.Ledger.MInsurance.TO.Insurance = insuranceLedgerController.GetInsurance(insuranceNo, startYearMonth)
            Dim insuranceReportPrint As New Print.InsuranceReportPrint
            insuranceReportPrint.Print(Util.DateUtil.ToJapaneseMonth(startYearMonth), insurance)
        Catch ex As Exception
            ' エラーの場合
            If PrintPreviewForm.InvokeRequired Then
                ' Sends the failure to the UI thread, where onThrowException rethrows it carrying
                ' only the original message.
                PrintPreviewForm.BeginInvoke(New ThrowExceptionsDelegate(AddressOf onThrowException), ex)
            Else
                Throw ex
            End If
        End Try

        ' Runs after both success and a handled failure, so the preview always closes and
        ' ShowDialog in PreviewInsurance returns.
        If PrintPreviewForm.InvokeRequired Then
            PrintPreviewForm.BeginInvoke(New VoidDelegate(AddressOf PrintPreviewFormClose))
        Else
            PrintPreviewForm.Close()
        End If

    End Sub

    ''' <summary>
    ''' スレッドから例外を返す
    ''' </summary>
    ''' <param name="ex">例外クラス</param>
    ''' <remarks></remarks>
    Public Sub onThrowException(ByVal ex As Exception)
        ' スレッド上で発生した例外をスローする
        Throw New Exception(ex.Message)
    End Sub

    ''' <summary>
    ''' 印刷プレビュー終了
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub PrintPreviewFormClose()
        ' 印刷プレビューを閉じる
        PrintPreviewForm.Close()
    End Sub

    ''' <summary>
    ''' 要介護欄にマイナス値が入力されないように制御する.
    ''' </summary>
    ''' <param name="sender">Control</param>
    ''' <param name="e">KeyPressEventArgs</param>
    ''' <remarks></remarks>
    Private Sub inm_Kaigo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles inm_Kaigo1.KeyPress, inm_Kaigo2.KeyPress, inm_Kaigo3.KeyPress, inm_Kaigo4.KeyPress, inm_Kaigo5.KeyPress
        ' Suppresses only a typed minus character. All other keys reach the numeric control.
        Select Case e.KeyChar.ToString
            Case "-" ' マイナス記号の場合は入力不可
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' 要支援欄にマイナス値が入力されないように制御する.
    ''' </summary>
    ''' <param name="sender">Control</param>
    ''' <param name="e">KeyPressEventArgs</param>
    ''' <remarks></remarks>
    Private Sub inm_Shien_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles inm_Shien1.KeyPress, inm_Shien2.KeyPress
        Select Case e.KeyChar.ToString
            Case "-" ' マイナス記号の場合は入力不可
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' 事業対象者欄にマイナス値が入力されないように制御する.
    ''' </summary>
    ''' <param name="sender">Control</param>
    ''' <param name="e">KeyPressEventArgs</param>
    ''' <remarks></remarks>
    Private Sub inm_Jigyo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles inm_Jigyo.KeyPress
        Select Case e.KeyChar.ToString
            Case "-" ' マイナス記号の場合は入力不可
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Throws with the caller's message code when target exceeds source. Equality passes.
    ''' </summary>
    Private Sub CheckLowerThan(ByVal target As Integer, ByVal source As Integer, ByVal msgCode As String)
        If target > source Then
            Throw New InvalidDataException(msgCode)
        End If
    End Sub

    ''' <summary>
    ''' Runs a character check on the name field when focus leaves it.
    ''' </summary>
    Private Sub ied_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ied_Meisyo.Leave
        UIDataValidator.CheckUnicodeCharacterInclude2(sender)
    End Sub

End Class
End Namespace
