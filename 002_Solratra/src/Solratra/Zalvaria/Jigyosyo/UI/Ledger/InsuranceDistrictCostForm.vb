' Modal dialog where the user picks, for one region category, a payroll type code for each of
' fifteen service kinds (A1 to A9, then AA to AF). It returns those choices as a list of
' InsuranceDistrictCost. ShowDialog sets it up in a fixed order: it resets the combo colors, fills
' the thirteen combo boxes from area price master lists fetched through InsuranceLedgerController,
' then preselects items from the caller's saved list or, if that is empty, from the latest master
' list. A1 and A5 have no combo; their codes are captured into fields while the combos are filled
' and are only checked and copied when the user registers. The register button validates with
' CheckData, then builds the result list, which the caller reads through GetInsuranceAreaPriceList
' after an OK result.
Imports System.Windows.Forms
Imports System.Drawing
Imports Solratra.Zalvaria.Jigyosyo.Business
Imports Solratra.Zalvaria.Jigyosyo.Business.Master.TO
Namespace Solratra.Zalvaria.Jigyosyo.UI.Ledger
''' <summary>
''' Between ShowDialog and register, the form's state lives in the four fields below and in the
''' combos. Each combo option carries its payroll type code as a sub-item next to its display text.
''' </summary>
Public Class InsuranceDistrictCostForm

    ''' <summary>
    ''' Result of the last successful register. It starts as an empty list, so
    ''' GetInsuranceAreaPriceList returns no entries if the dialog is cancelled or validation never
    ''' passes.
    ''' </summary>
    Private insuranceAreaPriceList As IList = New ArrayList()
    ''' <summary>
    ''' Region category code copied in by ShowDialog. The combo filling uses the ShowDialog argument
    ''' directly, not this field.
    ''' </summary>
    Private chiikiKbn As String = String.Empty
    ''' <summary>
    ''' Payroll type code for the fixed service kind A1, taken from the A042 master list while the
    ''' combos are filled. It stays empty when that list has no rows, and CheckData then rejects the
    ''' register with N001.
    ''' </summary>
    Private payrollTypeCodeA1 As String = String.Empty
    ''' <summary>
    ''' Payroll type code for the fixed service kind A5, taken from the A043 master list. An empty
    ''' value makes CheckData throw N001 in the same way as A1.
    ''' </summary>
    Private payrollTypeCodeA5 As String = String.Empty


    '------------------------------------------------------------------------------------------
    ' ShowDialog
    ' <argument>owner: IWin32Window</argument>
    ' <argument>chiikiKbnCode : String</argument>
    ' <argument>chiikiKbnName : String</argument>
    ' <argument>insuranceAreaPriceList : IList</argument>
    ' <argument>startYM : String</argument>
    ' <argument>maxAreaPriceMasterList : IList</argument>
    ' <argument>pastFlg : Boolean</argument>
    ' <return>DialogResult : DialogResult</return>
    '------------------------------------------------------------------------------------------
    Public Overloads Function ShowDialog(ByVal owner As IWin32Window, ByVal chiikiKbnCode As String, ByVal chiikiKbnName As String, ByRef insuranceAreaPriceList As IList, ByVal startYM As String, ByRef maxAreaPriceMasterList As IList, ByVal pastFlg As Boolean) As DialogResult

        '地域区分
        chiikiKbn = chiikiKbnCode
        ' The combos must be filled before SetInsurceAreaPriceValue runs, because selection
        ' searches the code sub-items added during filling. Saved entries take priority; the
        ' latest-revision master list is used only when the saved list is Nothing or empty. If
        ' both are empty, each combo keeps only the automatic selection given to a single option.
        ' The insuranceAreaPriceList parameter shadows the field of the same name, so the field is
        ' not touched here.
        lbl_ChiikiKubun.Text = chiikiKbnName

        'コードの再設定
        SetAllBackgroundColor(Color.White)

        'コンボボックスの値設定を行う
        SetIcmbAreaPriceValue(chiikiKbnCode, startYM)

        '登録された各サービス種類地域単価マスタがある場合
        If Not insuranceAreaPriceList Is Nothing AndAlso Not insuranceAreaPriceList.Count = 0 Then

            'コンボボックスの選択値の設定を行う
            SetInsurceAreaPriceValue(insuranceAreaPriceList)

            'サービス種類地域単価マスタがなければ最大改定日のサービス種類地域単価マスタを表示する
        ElseIf Not maxAreaPriceMasterList Is Nothing AndAlso Not maxAreaPriceMasterList.Count = 0 Then

            'コンボボックスの選択値の設定
            SetInsurceAreaPriceValue(maxAreaPriceMasterList)

        End If

        ' In past mode the register button is disabled, so the dialog can only end without
        ' registering and the result list stays as it was. Disabling grp_Zengaku also disables
        ' every control placed inside it.
        If pastFlg = True Then
            'グループボックスに関してはEnabled=False
            grp_Zengaku.Enabled = False

            '登録ボタンEnabled=False
            btn_Touroku.Enabled = False

            '地域区分
            lbl_ChiikiKb.Enabled = False
            ' Only the caption label lbl_ChiikiKb is greyed out; the label showing the region name
            ' stays enabled so it remains readable.
            lbl_ChiikiKubun.Enabled = True
        End If


        'ダイアログ表示
        Return MyBase.ShowDialog(owner)


    End Function

    '------------------------------------------------------------------------------------------
    ' btn_Cancel_Click
    ' <argument>sender : System.Object</argument>
    ' <argument>e : System.EventArgs</argument>
    ' <return>Nothing</return>
    '------------------------------------------------------------------------------------------
    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click

        '画面を閉じる
        Me.DialogResult = DialogResult.Cancel
        ' ShowDialog returns Cancel to the caller. GetInsuranceAreaPriceList still returns
        ' whatever an earlier register stored, or the empty initial list.
        Me.Close()

    End Sub

    '------------------------------------------------------------------------------------------
    ' btn_Touroku_Click
    ' <argument>sender : System.Object</argument>
    ' <argument>e : System.EventArgs</argument>
    ' <return>Nothing</return>
    '------------------------------------------------------------------------------------------
    Private Sub btn_Touroku_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Touroku.Click

        ' Validation runs before the list is built because building reads SelectedItem from every
        ' combo. Any exception from CheckData skips both the build and the close, leaving the
        ' dialog open for correction.
        Try
            'エラーチェック
            Me.CheckData()

            'サービス種類地域単価マスタにコントロールの値を格納する
            SetInsuranceAreaPriceDataFromControl()

            'ダイアログを閉じる
            Me.DialogResult = DialogResult.OK
            ' This is reached only after the new list has been stored in the field, so a caller
            ' that sees OK can read it with GetInsuranceAreaPriceList.
            Me.Close()
        Catch ex As InvalidDataException
            ' Validation failures show the message for the code the exception carries (N001 when
            ' the A1 or A5 payroll code is missing). Focus moves to the offending control when the
            ' exception names one.
            MessageBoxViewer.ShowDialog(ex.GetCode, ex.GetParams)
            If ex.GetControl IsNot Nothing Then
                ex.GetControl.Focus()
            End If
        Catch ex As BusinessException
            ' Other business errors are shown in an error dialog. The form stays open and the
            ' result list is unchanged.
            MessageBoxViewer.ShowErrorDialog(ex)
        End Try

    End Sub

    '------------------------------------------------------------------------------------------
    ' SetAllBackgroundColor 
    ' <summary>全てのコンボボックスにデフォルト色を反映</summary>
    ' <argument>color : Drawing.Color</argument>
    ' <return>Nothing</return>
    '------------------------------------------------------------------------------------------
    Private Sub SetAllBackgroundColor(ByVal color As Drawing.Color)
        ' Covers the thirteen selectable service kinds. A1 and A5 have no combo, so there is no
        ' color to reset for them.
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

    '------------------------------------------------------------------------------------------
    ' SetInsuranceAreaPriceDataFromControl 
    ' <summary>サービス種類地域単価マスタにコントロールの値を格納する</summary>
    ' <return>Nothing</return>
    '------------------------------------------------------------------------------------------
    Private Sub SetInsuranceAreaPriceDataFromControl()
        ' Builds a fresh local list of fifteen entries in fixed service kind order: A1 to A9, then
        ' AA to AF. The field is assigned only at the end, so a failure part-way leaves the
        ' previous result in place.
        Dim insuranceDistrictCost As InsuranceDistrictCost
        Dim insuranceAreaPriceList As IList = New ArrayList

        'サービス種類コードと給与種類コードの設定
        insuranceDistrictCost = New InsuranceDistrictCost
        insuranceDistrictCost.SetServiceKindCode("A1")
        ' A1 has no combo; its code comes from the field captured in SetIcmbAreaPriceValue, which
        ' CheckData has already required to be non-empty.
        insuranceDistrictCost.SetPayrollTypeCode(payrollTypeCodeA1)
        insuranceAreaPriceList.Add(insuranceDistrictCost)

        insuranceDistrictCost = New InsuranceDistrictCost
        insuranceDistrictCost.SetServiceKindCode("A2")
        ' Sub-item 1 is the payroll type code that SetIcmbAreaPriceValue appended after the
        ' display text. SelectedItem must not be Nothing here; btn_Touroku_Click runs CheckData,
        ' with its required check on every combo, before calling this.
        insuranceDistrictCost.SetPayrollTypeCode(icmb_ServiceKindA2.SelectedItem.SubItems.Item(1).Value.ToString)
        insuranceAreaPriceList.Add(insuranceDistrictCost)

        insuranceDistrictCost = New InsuranceDistrictCost
        insuranceDistrictCost.SetServiceKindCode("A3")
        insuranceDistrictCost.SetPayrollTypeCode(icmb_ServiceKindA3.SelectedItem.SubItems.Item(1).Value.ToString)
        insuranceAreaPriceList.Add(insuranceDistrictCost)

        insuranceDistrictCost = New InsuranceDistrictCost
        insuranceDistrictCost.SetServiceKindCode("A4")
        insuranceDistrictCost.SetPayrollTypeCode(icmb_ServiceKindA4.SelectedItem.SubItems.Item(1).Value.ToString)
        insuranceAreaPriceList.Add(insuranceDistrictCost)

        insuranceDistrictCost = New InsuranceDistrictCost
        insuranceDistrictCost.SetServiceKindCode("A5")
        ' A5, like A1, is taken from a field rather than a combo.
        insuranceDistrictCost.SetPayrollTypeCode(Me.payrollTypeCodeA5)
        insuranceAreaPriceList.Add(insuranceDistrictCost)

        insuranceDistrictCost = New InsuranceDistrictCost
        insuranceDistrictCost.SetServiceKindCode("A6")
        insuranceDistrictCost.SetPayrollTypeCode(icmb_ServiceKindA6.SelectedItem.SubItems.Item(1).Value.ToString)
        insuranceAreaPriceList.Add(insuranceDistrictCost)

        insuranceDistrictCost = New InsuranceDistrictCost
        insuranceDistrictCost.SetServiceKindCode("A7")
        insuranceDistrictCost.SetPayrollTypeCode(icmb_ServiceKindA7.SelectedItem.SubItems.Item(1).Value.ToString)
        insuranceAreaPriceList.Add(insuranceDistrictCost)

        insuranceDistrictCost = New InsuranceDistrictCost
        insuranceDistrictCost.SetServiceKindCode("A8")
        insuranceDistrictCost.SetPayrollTypeCode(icmb_ServiceKindA8.SelectedItem.SubItems.Item(1).Value.ToString)
        insuranceAreaPriceList.Add(insuranceDistrictCost)

        insuranceDistrictCost = New InsuranceDistrictCost
        insuranceDistrictCost.SetServiceKindCode("A9")
        insuranceDistrictCost.SetPayrollTypeCode(icmb_ServiceKindA9.SelectedItem.SubItems.Item(1).Value.ToString)
        insuranceAreaPriceList.Add(insuranceDistrictCost)

        insuranceDistrictCost = New InsuranceDistrictCost
        insuranceDistrictCost.SetServiceKindCode("AA")
        insuranceDistrictCost.SetPayrollTypeCode(icmb_ServiceKindAA.SelectedItem.SubItems.Item(1).Value.ToString)
        insuranceAreaPriceList.Add(insuranceDistrictCost)

        insuranceDistrictCost = New InsuranceDistrictCost
        insuranceDistrictCost.SetServiceKindCode("AB")
        insuranceDistrictCost.SetPayrollTypeCode(icmb_ServiceKindAB.SelectedItem.SubItems.Item(1).Value.ToString)
        insuranceAreaPriceList.Add(insuranceDistrictCost)

        insuranceDistrictCost = New InsuranceDistrictCost
        insuranceDistrictCost.SetServiceKindCode("AC")
        insuranceDistrictCost.SetPayrollTypeCode(icmb_ServiceKindAC.SelectedItem.SubItems.Item(1).Value.ToString)
        insuranceAreaPriceList.Add(insuranceDistrictCost)

        insuranceDistrictCost = New InsuranceDistrictCost
        insuranceDistrictCost.SetServiceKindCode("AD")
        insuranceDistrictCost.SetPayrollTypeCode(icmb_ServiceKindAD.SelectedItem.SubItems.Item(1).Value.ToString)
        insuranceAreaPriceList.Add(insuranceDistrictCost)

        insuranceDistrictCost = New InsuranceDistrictCost
        insuranceDistrictCost.SetServiceKindCode("AE")
        insuranceDistrictCost.SetPayrollTypeCode(icmb_ServiceKindAE.SelectedItem.SubItems.Item(1).Value.ToString)
        insuranceAreaPriceList.Add(insuranceDistrictCost)

        insuranceDistrictCost = New InsuranceDistrictCost
        insuranceDistrictCost.SetServiceKindCode("AF")
        insuranceDistrictCost.SetPayrollTypeCode(icmb_ServiceKindAF.SelectedItem.SubItems.Item(1).Value.ToString)
        insuranceAreaPriceList.Add(insuranceDistrictCost)

        ' Swapping the field in one step means GetInsuranceAreaPriceList never returns a partly
        ' built list.
        Me.insuranceAreaPriceList = insuranceAreaPriceList

    End Sub

    '------------------------------------------------------------------------------------------
    ' GetInsuranceAreaPriceList
    ' <summary>サービス種類地域単価マスタのListを返す</summary>
    ' <return>IList</return>
    '------------------------------------------------------------------------------------------
    Public Function GetInsuranceAreaPriceList() As IList
        ' Returns the field itself, not a copy. It holds the empty initial list until a register
        ' succeeds.
        Return Me.insuranceAreaPriceList
    End Function

#Region "入力チェック"

    '------------------------------------------------------------------------------------------
    ' CheckData
    ' <summary>入力チェックを行う</summary>
    ' <return>Nothing</return>
    '------------------------------------------------------------------------------------------
    Private Sub CheckData()

        '背景色をデフォルトに戻す
        SetAllBackgroundColor(Color.White)

        '地域区分 A1に対してAreaPriceMasterがない場合、事務所の給与賞与保険マスタが存在しないエラーとする
        If String.IsNullOrEmpty(Me.payrollTypeCodeA1) Then
            ' Empty means the A042 list had no rows, or only a row with an empty code, for this
            ' region and start month. There is then nothing to register for A1, so this check runs
            ' before any combo is examined.
            Throw New InvalidDataException("N001")
        End If

        '地域区分 A5に対してAreaPriceMasterがない場合、事務所の給与賞与保険マスタが存在しないエラーとする
        If String.IsNullOrEmpty(Me.payrollTypeCodeA5) Then
            ' Same rule for A5, backed by the A043 list.
            Throw New InvalidDataException("N001")
        End If

        '必須チェック
        UIDataValidator.CheckRequire(Me.icmb_ServiceKindA2)
        ' Combos are checked in screen order from A2 to AF. If one check throws, the remaining
        ' combos are not checked on that click, and the user sees one message per attempt.
        UIDataValidator.CheckRequire(Me.icmb_ServiceKindA3)
        UIDataValidator.CheckRequire(Me.icmb_ServiceKindA4)
        UIDataValidator.CheckRequire(Me.icmb_ServiceKindA6)
        UIDataValidator.CheckRequire(Me.icmb_ServiceKindA7)
        UIDataValidator.CheckRequire(Me.icmb_ServiceKindA8)
        UIDataValidator.CheckRequire(Me.icmb_ServiceKindA9)
        UIDataValidator.CheckRequire(Me.icmb_ServiceKindAA)
        UIDataValidator.CheckRequire(Me.icmb_ServiceKindAB)
        UIDataValidator.CheckRequire(Me.icmb_ServiceKindAC)
        UIDataValidator.CheckRequire(Me.icmb_ServiceKindAD)
        UIDataValidator.CheckRequire(Me.icmb_ServiceKindAE)
        UIDataValidator.CheckRequire(Me.icmb_ServiceKindAF)

    End Sub

#End Region

#Region "初期表示"

    '------------------------------------------------------------------------------------------
    ' SetIcmbAreaPriceValue
    ' <summary>給与種類名称をコンボボックスにセットする</summary>
    ' <argument>chiikiKbn : String</argument>
    ' <argument>startYM : String</argument>
    ' <return>Nothing</return>
    '------------------------------------------------------------------------------------------
    Public Sub SetIcmbAreaPriceValue(ByVal chiikiKbn As String, ByVal startYM As String)
        ' Fills every combo from six master lists, each keyed by region category, start month and
        ' a group code. A042 and A043 only supply the fixed A1 and A5 codes; A044 feeds A2 to A4,
        ' A045 feeds A6 to A8, A046 feeds A9 to AE, and A047 feeds AF. Items are appended without
        ' clearing, so each combo is expected to be empty on entry.
        Dim insuranceLedgerController As New Controller.Ledger.InsuranceLedgerController
        ' Holds the index returned by Items.Add, so the code sub-item is attached to the item just
        ' added.
        Dim itemIndex As Integer = -1
        Dim setText As String = String.Empty

        '給与種類一覧を全て取得する
        Dim areaPriceMasterListA42 As IList
        Dim areaPriceMasterListA43 As IList
        Dim areaPriceMasterListA44 As IList
        Dim areaPriceMasterListA45 As IList
        Dim areaPriceMasterListA46 As IList
        Dim areaPriceMasterListA47 As IList

        ' One query per group code. The same list object is reused for every combo in that group,
        ' so those combos offer the same options in the same order.
        areaPriceMasterListA42 = insuranceLedgerController.GetAllAreaPriceMaster(chiikiKbn, startYM, "A042")
        areaPriceMasterListA43 = insuranceLedgerController.GetAllAreaPriceMaster(chiikiKbn, startYM, "A043")
        areaPriceMasterListA44 = insuranceLedgerController.GetAllAreaPriceMaster(chiikiKbn, startYM, "A044")
        areaPriceMasterListA45 = insuranceLedgerController.GetAllAreaPriceMaster(chiikiKbn, startYM, "A045")
        areaPriceMasterListA46 = insuranceLedgerController.GetAllAreaPriceMaster(chiikiKbn, startYM, "A046")
        areaPriceMasterListA47 = insuranceLedgerController.GetAllAreaPriceMaster(chiikiKbn, startYM, "A047")

        'A1（固定値）のコードを取得する(本来はAreaPriceMasterListにA42の値はないが、キー情報を含まない為そのまま仮セット)
        For Each areaPriceMaster As AreaPriceMaster In areaPriceMasterListA42
            ' Each row overwrites the field, so the last row's code wins. With no rows the field
            ' keeps its previous value, which is empty on a first show.
            payrollTypeCodeA1 = areaPriceMaster.GetPayrollTypeCode()
        Next

        'A5（固定値）のコードを取得する(本来はAreaPriceMasterListにA43の値はないが、キー情報を含まない為そのまま仮セット)
        For Each areaPriceMaster As AreaPriceMaster In areaPriceMasterListA43
            ' Same last-row-wins rule for A5 from the A043 list.
            payrollTypeCodeA5 = areaPriceMaster.GetPayrollTypeCode()
        Next

        'A2:訪問型独自
        For Each areaPriceMaster As AreaPriceMaster In areaPriceMasterListA44
            ' The display text is the unit price divided by 100 with two decimals, followed by the
            ' payroll type name in brackets: a unit price of 1090 with name N shows as 10.90円(N).
            ' The price only feeds the label; selection and the result list use the code sub-item.
            setText = Format(areaPriceMaster.GetUnitPrice() / 100, "0.00").ToString & "円(" & areaPriceMaster.GetPayrollTypeName & ")"
            itemIndex = icmb_ServiceKindA2.Items.Add(setText)
            ' Sub-item index 1 holds the payroll type code. SetInsurceAreaPriceValue and
            ' SetInsuranceAreaPriceDataFromControl both read it at that index.
            icmb_ServiceKindA2.Items(itemIndex).SubItems.Add((areaPriceMaster.GetPayrollTypeCode()))
        Next

        '値が１つの時はコンボボックスをEnabled＝Falseとする
        If Not icmb_ServiceKindA2.Items Is Nothing And icmb_ServiceKindA2.Items.Count <= 1 Then
            ' With exactly one option, that option is selected and the combo is locked. With none,
            ' the combo is locked with no selection, so the required check on register meets an
            ' empty combo. With two or more, the combo stays enabled and unselected until
            ' preselection or the user picks one.
            If icmb_ServiceKindA2.Items.Count = 1 Then
                icmb_ServiceKindA2.SelectedIndex = 0
            End If
            icmb_ServiceKindA2.Enabled = False
        End If

        'A3:訪問型定率
        For Each areaPriceMaster As AreaPriceMaster In areaPriceMasterListA44
            ' A3 is filled from the same A044 list as A2, so both offer identical options and
            ' follow the same single-option rule.
            setText = Format(areaPriceMaster.GetUnitPrice() / 100, "0.00").ToString & "円(" & areaPriceMaster.GetPayrollTypeName & ")"
            itemIndex = icmb_ServiceKindA3.Items.Add(setText)
            icmb_ServiceKindA3.Items(itemIndex).SubItems.Add((areaPriceMaster.GetPayrollTypeCode()))
        Next

        '値が１つの時はコンボボックスをEnabled＝Falseとする
        If Not icmb_ServiceKindA3.Items Is Nothing And icmb_ServiceKindA3.Items.Count <= 1 Then
            If icmb_ServiceKindA3.Items.Count = 1 Then
                icmb_ServiceKindA3.SelectedIndex = 0
            End If
            icmb_ServiceKindA3.Enabled = False
        End If

        'A4:訪問型定額
        For Each areaPriceMaster As AreaPriceMaster In areaPriceMasterListA44
            ' A4 is the third combo fed from the A044 list.
            setText = Format(areaPriceMaster.GetUnitPrice() / 100, "0.00").ToString & "円(" & areaPriceMaster.GetPayrollTypeName & ")"
            itemIndex = icmb_ServiceKindA4.Items.Add(setText)
            icmb_ServiceKindA4.Items(itemIndex).SubItems.Add((areaPriceMaster.GetPayrollTypeCode()))
        Next

        '値が１つの時はコンボボックスをEnabled＝Falseとする
        If Not icmb_ServiceKindA4.Items Is Nothing And icmb_ServiceKindA4.Items.Count <= 1 Then
            If icmb_ServiceKindA4.Items.Count = 1 Then
                icmb_ServiceKindA4.SelectedIndex = 0
            End If
            icmb_ServiceKindA4.Enabled = False
        End If

        'A6:通所型独自
        For Each areaPriceMaster As AreaPriceMaster In areaPriceMasterListA45
            ' The A045 group feeds A6, A7 and A8 with the same price formatting and single-option
            ' locking as A2.
            setText = Format(areaPriceMaster.GetUnitPrice() / 100, "0.00").ToString & "円(" & areaPriceMaster.GetPayrollTypeName & ")"
            itemIndex = icmb_ServiceKindA6.Items.Add(setText)
            icmb_ServiceKindA6.Items(itemIndex).SubItems.Add((areaPriceMaster.GetPayrollTypeCode()))
        Next

        '値が１つの時はコンボボックスをEnabled＝Falseとする
        If Not icmb_ServiceKindA6.Items Is Nothing And icmb_ServiceKindA6.Items.Count <= 1 Then
            If icmb_ServiceKindA6.Items.Count = 1 Then
                icmb_ServiceKindA6.SelectedIndex = 0
            End If
            icmb_ServiceKindA6.Enabled = False
        End If

        'A7:通所型定率
        For Each areaPriceMaster As AreaPriceMaster In areaPriceMasterListA45
            setText = Format(areaPriceMaster.GetUnitPrice() / 100, "0.00").ToString & "円(" & areaPriceMaster.GetPayrollTypeName & ")"
            itemIndex = icmb_ServiceKindA7.Items.Add(setText)
            icmb_ServiceKindA7.Items(itemIndex).SubItems.Add((areaPriceMaster.GetPayrollTypeCode()))
        Next

        '値が１つの時はコンボボックスをEnabled＝Falseとする
        If Not icmb_ServiceKindA7.Items Is Nothing And icmb_ServiceKindA7.Items.Count <= 1 Then
            If icmb_ServiceKindA7.Items.Count = 1 Then
                icmb_ServiceKindA7.SelectedIndex = 0
            End If
            icmb_ServiceKindA7.Enabled = False
        End If

        'A8:通所型定額
        For Each areaPriceMaster As AreaPriceMaster In areaPriceMasterListA45
            setText = Format(areaPriceMaster.GetUnitPrice() / 100, "0.00").ToString & "円(" & areaPriceMaster.GetPayrollTypeName & ")"
            itemIndex = icmb_ServiceKindA8.Items.Add(setText)
            icmb_ServiceKindA8.Items(itemIndex).SubItems.Add((areaPriceMaster.GetPayrollTypeCode()))
        Next

        '値が１つの時はコンボボックスをEnabled＝Falseとする
        If Not icmb_ServiceKindA8.Items Is Nothing And icmb_ServiceKindA8.Items.Count <= 1 Then
            If icmb_ServiceKindA8.Items.Count = 1 Then
                icmb_ServiceKindA8.SelectedIndex = 0
            End If
            icmb_ServiceKindA8.Enabled = False
        End If


        'A9:生活配食定率
        For Each areaPriceMaster As AreaPriceMaster In areaPriceMasterListA46
            ' The A046 group feeds six combos in turn, from A9 to AE, each showing the same
            ' options.
            setText = Format(areaPriceMaster.GetUnitPrice() / 100, "0.00").ToString & "円(" & areaPriceMaster.GetPayrollTypeName & ")"
            itemIndex = icmb_ServiceKindA9.Items.Add(setText)
            icmb_ServiceKindA9.Items(itemIndex).SubItems.Add((areaPriceMaster.GetPayrollTypeCode()))
        Next

        '値が１つの時はコンボボックスをEnabled＝Falseとする
        If Not icmb_ServiceKindA9.Items Is Nothing And icmb_ServiceKindA9.Items.Count <= 1 Then
            If icmb_ServiceKindA9.Items.Count = 1 Then
                icmb_ServiceKindA9.SelectedIndex = 0
            End If
            icmb_ServiceKindA9.Enabled = False
        End If

        'AA:生活配食定額
        For Each areaPriceMaster As AreaPriceMaster In areaPriceMasterListA46
            setText = Format(areaPriceMaster.GetUnitPrice() / 100, "0.00").ToString & "円(" & areaPriceMaster.GetPayrollTypeName & ")"
            itemIndex = icmb_ServiceKindAA.Items.Add(setText)
            icmb_ServiceKindAA.Items(itemIndex).SubItems.Add((areaPriceMaster.GetPayrollTypeCode()))
        Next

        '値が１つの時はコンボボックスをEnabled＝Falseとする
        If Not icmb_ServiceKindAA.Items Is Nothing And icmb_ServiceKindAA.Items.Count <= 1 Then
            If icmb_ServiceKindAA.Items.Count = 1 Then
                icmb_ServiceKindAA.SelectedIndex = 0
            End If
            icmb_ServiceKindAA.Enabled = False
        End If

        'AB:生活見守定率
        For Each areaPriceMaster As AreaPriceMaster In areaPriceMasterListA46
            setText = Format(areaPriceMaster.GetUnitPrice() / 100, "0.00").ToString & "円(" & areaPriceMaster.GetPayrollTypeName & ")"
            itemIndex = icmb_ServiceKindAB.Items.Add(setText)
            icmb_ServiceKindAB.Items(itemIndex).SubItems.Add((areaPriceMaster.GetPayrollTypeCode()))
        Next

        '値が１つの時はコンボボックスをEnabled＝Falseとする
        If Not icmb_ServiceKindAB.Items Is Nothing And icmb_ServiceKindAB.Items.Count <= 1 Then
            If icmb_ServiceKindAB.Items.Count = 1 Then
                icmb_ServiceKindAB.SelectedIndex = 0
            End If
            icmb_ServiceKindAB.Enabled = False
        End If

        'AC:生活見守定額
        For Each areaPriceMaster As AreaPriceMaster In areaPriceMasterListA46
            setText = Format(areaPriceMaster.GetUnitPrice() / 100, "0.00").ToString & "円(" & areaPriceMaster.GetPayrollTypeName & ")"
            itemIndex = icmb_ServiceKindAC.Items.Add(setText)
            icmb_ServiceKindAC.Items(itemIndex).SubItems.Add((areaPriceMaster.GetPayrollTypeCode()))
        Next

        '値が１つの時はコンボボックスをEnabled＝Falseとする
        If Not icmb_ServiceKindAC.Items Is Nothing And icmb_ServiceKindAC.Items.Count <= 1 Then
            If icmb_ServiceKindAC.Items.Count = 1 Then
                icmb_ServiceKindAC.SelectedIndex = 0
            End If
            icmb_ServiceKindAC.Enabled = False
        End If

        'AD:生活・他定率
        For Each areaPriceMaster As AreaPriceMaster In areaPriceMasterListA46
            setText = Format(areaPriceMaster.GetUnitPrice() / 100, "0.00").ToString & "円(" & areaPriceMaster.GetPayrollTypeName & ")"
            itemIndex = icmb_ServiceKindAD.Items.Add(setText)
            icmb_ServiceKindAD.Items(itemIndex).SubItems.Add((areaPriceMaster.GetPayrollTypeCode()))
        Next

        '値が１つの時はコンボボックスをEnabled＝Falseとする
        If Not icmb_ServiceKindAD.Items Is Nothing And icmb_ServiceKindAD.Items.Count <= 1 Then
            If icmb_ServiceKindAD.Items.Count = 1 Then
                icmb_ServiceKindAD.SelectedIndex = 0
            End If
            icmb_ServiceKindAD.Enabled = False
        End If

        'AE:生活・他定額
        For Each areaPriceMaster As AreaPriceMaster In areaPriceMasterListA46
            setText = Format(areaPriceMaster.GetUnitPrice() / 100, "0.00").ToString & "円(" & areaPriceMaster.GetPayrollTypeName & ")"
            itemIndex = icmb_ServiceKindAE.Items.Add(setText)
            icmb_ServiceKindAE.Items(itemIndex).SubItems.Add((areaPriceMaster.GetPayrollTypeCode()))
        Next

        '値が１つの時はコンボボックスをEnabled＝Falseとする
        If Not icmb_ServiceKindAE.Items Is Nothing And icmb_ServiceKindAE.Items.Count <= 1 Then
            If icmb_ServiceKindAE.Items.Count = 1 Then
                icmb_ServiceKindAE.SelectedIndex = 0
            End If
            icmb_ServiceKindAE.Enabled = False
        End If

        'AF:予防ケアマネメント費
        For Each areaPriceMaster As AreaPriceMaster In areaPriceMasterListA47
            ' Unlike the other combos, AF shows only the payroll type name, with no unit price.
            ' Format with no style returns the name as a string.
            setText = Format(areaPriceMaster.GetPayrollTypeName())
            itemIndex = icmb_ServiceKindAF.Items.Add(setText)
            icmb_ServiceKindAF.Items(itemIndex).SubItems.Add((areaPriceMaster.GetPayrollTypeCode()))
        Next

        '予防ケアマネ値が１つの時はコンボボックスをEnabled＝Falseとする
        If Not icmb_ServiceKindAF.Items Is Nothing And icmb_ServiceKindAF.Items.Count <= 1 Then
            ' AF follows the same single-option rule as the other combos.
            If icmb_ServiceKindAF.Items.Count = 1 Then
                icmb_ServiceKindAF.SelectedIndex = 0
            End If
            icmb_ServiceKindAF.Enabled = False
        End If
    End Sub

#End Region

#Region "サービス種類地域単価"

    '------------------------------------------------------------------------------------------
    ' SetInsurceAreaPriceValue
    ' <summary>サービス種類地域単価マスタをコンボボックスにセットする</summary>
    ' <argument>insuranceAreaPriceList : IList</argument>
    ' <return>Nothing</return>
    '------------------------------------------------------------------------------------------
    Public Sub SetInsurceAreaPriceValue(ByVal insuranceAreaPriceList As IList)
        ' Every element is taken as InsuranceDistrictCost, so both the saved list and the
        ' latest-master list passed by ShowDialog must hold that type. Each entry is routed by its
        ' service kind code to a combo, where the item whose code sub-item equals the entry's
        ' payroll type code is selected. Entries for A1, A5 or any other code match no branch and
        ' are ignored.
        Dim insuranceDistrictCost As InsuranceDistrictCost
        Dim payrollTypeCode As String

        'コンボボックスの選択状況チェック用
        Dim chkFlg As Boolean = True
        ' There is one flag per combo: chkFlg for A2, then chkFlg1 to chkFlg12 for A3 to AF in
        ' screen order. A flag turns False once its combo has a match, so the first matching entry
        ' for a service kind wins.
        Dim chkFlg1 As Boolean = True
        Dim chkFlg2 As Boolean = True
        Dim chkFlg3 As Boolean = True
        Dim chkFlg4 As Boolean = True
        Dim chkFlg5 As Boolean = True
        Dim chkFlg6 As Boolean = True
        Dim chkFlg7 As Boolean = True
        Dim chkFlg8 As Boolean = True
        Dim chkFlg9 As Boolean = True
        Dim chkFlg10 As Boolean = True
        Dim chkFlg11 As Boolean = True
        Dim chkFlg12 As Boolean = True

        'コンボボックスの選択状況チェック用
        payrollTypeCode = String.Empty

        '給与種類地域単価を設定する
        For Each insuranceDistrictCost In insuranceAreaPriceList
            ' Example: the list holds two A2 entries, the first with a code no A2 item carries and
            ' the second matching item 2. The first leaves chkFlg True, so the second still
            ' selects index 2; a third A2 entry would then be skipped.
            payrollTypeCode = insuranceDistrictCost.GetPayrollTypeCode

            'サービス種類地域単価 A2: 訪問型独自
            If insuranceDistrictCost.GetServiceKindCode.Equals("A2") Then

                ' The match is an exact, case-sensitive string comparison against the sub-item
                ' value converted with CStr. If no item matches, the combo keeps whatever
                ' selection it already had.
                If chkFlg = True Then
                    For i As Integer = 0 To icmb_ServiceKindA2.Items.Count - 1
                        If payrollTypeCode.Equals(CStr(icmb_ServiceKindA2.Items(i).SubItems(1).Value)) Then
                            icmb_ServiceKindA2.SelectedIndex = i
                            chkFlg = False
                            Exit For
                        End If
                    Next
                End If

                'サービス種類地域単価 A3: 訪問型定率
            ElseIf insuranceDistrictCost.GetServiceKindCode.Equals("A3") Then

                If chkFlg1 = True Then
                    For i As Integer = 0 To icmb_ServiceKindA3.Items.Count - 1
                        If payrollTypeCode.Equals(CStr(icmb_ServiceKindA3.Items(i).SubItems(1).Value)) Then
                            icmb_ServiceKindA3.SelectedIndex = i
                            chkFlg1 = False
                            Exit For
                        End If
                    Next
                End If

                'サービス種類地域単価 A4: 訪問型定額
            ElseIf insuranceDistrictCost.GetServiceKindCode.Equals("A4") Then

                If chkFlg2 = True Then
                    For i As Integer = 0 To icmb_ServiceKindA4.Items.Count - 1
                        If payrollTypeCode.Equals(CStr(icmb_ServiceKindA4.Items(i).SubItems(1).Value)) Then
                            icmb_ServiceKindA4.SelectedIndex = i
                            chkFlg2 = False
                            Exit For
                        End If
                    Next
                End If

                'サービス種類地域単価 A6: 通所型独自
            ElseIf insuranceDistrictCost.GetServiceKindCode.Equals("A6") Then

                If chkFlg3 = True Then
                    For i As Integer = 0 To icmb_ServiceKindA6.Items.Count - 1
                        If payrollTypeCode.Equals(CStr(icmb_ServiceKindA6.Items(i).SubItems(1).Value)) Then
                            icmb_ServiceKindA6.SelectedIndex = i
                            chkFlg3 = False
                            Exit For
                        End If
                    Next
                End If

                'サービス種類地域単価 A7: 通所型定率
            ElseIf insuranceDistrictCost.GetServiceKindCode.Equals("A7") Then

                If chkFlg4 = True Then
                    For i As Integer = 0 To icmb_ServiceKindA7.Items.Count - 1
                        If payrollTypeCode.Equals(CStr(icmb_ServiceKindA7.Items(i).SubItems(1).Value)) Then
                            icmb_ServiceKindA7.SelectedIndex = i
                            chkFlg4 = False
                            Exit For
                        End If
                    Next
                End If

                'サービス種類地域単価 A8: 通所型定額
            ElseIf insuranceDistrictCost.GetServiceKindCode.Equals("A8") Then

                If chkFlg5 = True Then
                    For i As Integer = 0 To icmb_ServiceKindA8.Items.Count - 1
                        If payrollTypeCode.Equals(CStr(icmb_ServiceKindA8.Items(i).SubItems(1).Value)) Then
                            icmb_ServiceKindA8.SelectedIndex = i
                            chkFlg5 = False
                            Exit For
                        End If
                    Next
                End If

                'サービス種類地域単価 A9: 生活配食定率
            ElseIf insuranceDistrictCost.GetServiceKindCode.Equals("A9") Then

                If chkFlg6 = True Then
                    For i As Integer = 0 To icmb_ServiceKindA9.Items.Count - 1
                        If payrollTypeCode.Equals(CStr(icmb_ServiceKindA9.Items(i).SubItems(1).Value)) Then
                            icmb_ServiceKindA9.SelectedIndex = i
                            chkFlg6 = False
                            Exit For
                        End If
                    Next
                End If

                'サービス種類地域単価 AA: 生活配食定額
            ElseIf insuranceDistrictCost.GetServiceKindCode.Equals("AA") Then

                If chkFlg7 = True Then
                    For i As Integer = 0 To icmb_ServiceKindAA.Items.Count - 1
                        If payrollTypeCode.Equals(CStr(icmb_ServiceKindAA.Items(i).SubItems(1).Value)) Then
                            icmb_ServiceKindAA.SelectedIndex = i
                            chkFlg7 = False
                            Exit For
                        End If
                    Next
                End If

                'サービス種類地域単価 AB: 生活見守定率
            ElseIf insuranceDistrictCost.GetServiceKindCode.Equals("AB") Then

                If chkFlg8 = True Then
                    For i As Integer = 0 To icmb_ServiceKindAB.Items.Count - 1
                        If payrollTypeCode.Equals(CStr(icmb_ServiceKindAB.Items(i).SubItems(1).Value)) Then
                            icmb_ServiceKindAB.SelectedIndex = i
                            chkFlg8 = False
                            Exit For
                        End If
                    Next
                End If

                'サービス種類地域単価 AC: 生活見守定額
            ElseIf insuranceDistrictCost.GetServiceKindCode.Equals("AC") Then

                If chkFlg9 = True Then
                    For i As Integer = 0 To icmb_ServiceKindAC.Items.Count - 1
                        If payrollTypeCode.Equals(CStr(icmb_ServiceKindAC.Items(i).SubItems(1).Value)) Then
                            icmb_ServiceKindAC.SelectedIndex = i
                            chkFlg9 = False
                            Exit For
                        End If
                    Next
                End If

                'サービス種類地域単価 AD: 生活・他定率
            ElseIf insuranceDistrictCost.GetServiceKindCode.Equals("AD") Then

                If chkFlg10 = True Then
                    For i As Integer = 0 To icmb_ServiceKindAD.Items.Count - 1
                        If payrollTypeCode.Equals(CStr(icmb_ServiceKindAD.Items(i).SubItems(1).Value)) Then
                            icmb_ServiceKindAD.SelectedIndex = i
                            chkFlg10 = False
                            Exit For
                        End If
                    Next
                End If

                'サービス種類地域単価 AE: 生活・他定額
            ElseIf insuranceDistrictCost.GetServiceKindCode.Equals("AE") Then

                If chkFlg11 = True Then
                    For i As Integer = 0 To icmb_ServiceKindAE.Items.Count - 1
                        If payrollTypeCode.Equals(CStr(icmb_ServiceKindAE.Items(i).SubItems(1).Value)) Then
                            icmb_ServiceKindAE.SelectedIndex = i
                            chkFlg11 = False
                            Exit For
                        End If
                    Next
                End If

                'サービス種類地域単価 AF: 予防ケアマネメント費
            ElseIf insuranceDistrictCost.GetServiceKindCode.Equals("AF") Then

                ' AF matches against the payroll type code just like the priced combos, even
                ' though its display text carries no price.
                If chkFlg12 = True Then
                    For i As Integer = 0 To icmb_ServiceKindAF.Items.Count - 1
                        If payrollTypeCode.Equals(CStr(icmb_ServiceKindAF.Items(i).SubItems(1).Value)) Then
                            icmb_ServiceKindAF.SelectedIndex = i
                            chkFlg12 = False
                            Exit For
                        End If
                    Next
                End If
            End If
        Next
    End Sub
#End Region

End Class
End Namespace
