' Fills the form's thirteen service-kind combo boxes with area unit-price choices for one region
' class and start year-month, and later selects entries in them from a saved list of insurance
' prices. SetIcmbAreaPriceValue fetches six price lists through InsuranceLedgerController. Two of
' those lists only set the form fields payrollTypeCodeA1 and payrollTypeCodeA5. The other four
' fill the combos, each entry pairing a display text with a payroll type code held in SubItems at
' the same index. SetInsurceAreaPriceValue only searches entries that already exist, so the fill
' must run before it for its selections to take effect.
Imports Business.Master.TO
Imports Business.Ledger.Insurance
Imports Business.Master
Imports Business
Imports UI.Common
Imports UI.Common.ComboBoxHelper
Imports Controller.Ledger
Imports Controller
Imports Entity.Common
Imports Entity.Master

Namespace UI.Ledger
Partial Public Class InsuranceLedgerControl
    Inherits System.Windows.Forms.Form
    Implements IMenuClosingHandler

#Region "SetInsuranceComboBoxAreaPriceList"
    ''' <summary>
    ''' 「地域単価一覧」を画面項目にセットする
    ''' </summary>
    Public Sub SetIcmbAreaPriceValue(ByVal chiikiKbn As String, ByVal startYM As String)
        ' One controller serves all six lookups below, and each lookup uses the same region class
        ' and start year-month.
        Dim controller As InsuranceLedgerController = New InsuranceLedgerController()
        Dim itemIndex As Integer = -1
        Dim itemText As String = String.Empty

        ' The third argument picks the price group to fetch. Only the lists held in
        ' areaPriceListA2, A4, A6 and A8 fill combos. The lists held in areaPriceListA1 and A5 are
        ' read only for their payroll type codes.
        Dim areaPriceListA1 As IList = controller.GetAllAreaPriceMaster(chiikiKbn, startYM, "A042")
        Dim areaPriceListA5 As IList = controller.GetAllAreaPriceMaster(chiikiKbn, startYM, "A043")
        Dim areaPriceListA2 As IList = controller.GetAllAreaPriceMaster(chiikiKbn, startYM, "A044")
        Dim areaPriceListA4 As IList = controller.GetAllAreaPriceMaster(chiikiKbn, startYM, "A045")
        Dim areaPriceListA6 As IList = controller.GetAllAreaPriceMaster(chiikiKbn, startYM, "A046")
        Dim areaPriceListA8 As IList = controller.GetAllAreaPriceMaster(chiikiKbn, startYM, "A047")

        ' Every combo is cleared before any Add, so calling this again with another region or
        ' month rebuilds the entries instead of appending to the old ones.
        Me.icmb_ServiceKindA2.Clear()
        Me.icmb_ServiceKindA3.Clear()
        Me.icmb_ServiceKindA4.Clear()
        Me.icmb_ServiceKindA6.Clear()
        Me.icmb_ServiceKindA7.Clear()
        Me.icmb_ServiceKindA8.Clear()
        Me.icmb_ServiceKindA9.Clear()
        Me.icmb_ServiceKindAA.Clear()
        Me.icmb_ServiceKindAB.Clear()
        Me.icmb_ServiceKindAC.Clear()
        Me.icmb_ServiceKindAD.Clear()
        Me.icmb_ServiceKindAE.Clear()
        Me.icmb_ServiceKindAF.Clear()

        ' 汎用区分を保持
        For Each areaPriceMaster As Business.Master.TO.AreaPriceMaster In areaPriceListA1
            ' Each pass overwrites the field, so it ends up holding the code of the last record in
            ' the list. An empty list leaves the value from an earlier call in place.
            Me.payrollTypeCodeA1 = areaPriceMaster.GetPayrollTypeCode()
        Next
        For Each areaPriceMaster As Business.Master.TO.AreaPriceMaster In areaPriceListA5
            ' Same rule as the loop above: last record wins, and an empty list keeps the old
            ' value.
            Me.payrollTypeCodeA5 = areaPriceMaster.GetPayrollTypeCode()
        Next

        ' 「コロニー」
        For Each areaPriceMaster As Business.Master.TO.AreaPriceMaster In areaPriceListA2
            ' The unit price is divided by 100 and shown with two decimals before the yen sign,
            ' followed by the payroll type name in brackets. For example, a unit price of 1072
            ' with name X gives "10.72円(X)".
            itemText = Format(areaPriceMaster.GetUnitPrice / 100, "0.00").ToString + "円(" + areaPriceMaster.GetPayrollTypeName + ")"
            ' Add returns the position of the new item, and that same position keys the SubItems
            ' entry. This pairing lets a selected index be mapped back to its payroll type code,
            ' which SetInsurceAreaPriceValue relies on.
            itemIndex = Me.icmb_ServiceKindA2.Items.Add(itemText)
            Me.icmb_ServiceKindA2.SubItems.Add(itemIndex, areaPriceMaster.GetPayrollTypeCode)
        Next
        ' With zero or one entry there is nothing to choose, so the combo is disabled. This method
        ' only ever disables combos and never sets Enabled back to True.
        If Not Me.icmb_ServiceKindA2.Items Is Nothing Then
            If Me.icmb_ServiceKindA2.Items.Count <= 1 Then
                Me.icmb_ServiceKindA2.Enabled = False
            End If
        End If

        ' 「通勤寮」
        For Each areaPriceMaster As Business.Master.TO.AreaPriceMaster In areaPriceListA2
            ' Reads the same list as the previous combo, so the A2, A3 and A4 combos end up with
            ' identical entries and codes.
            itemText = Format(areaPriceMaster.GetUnitPrice / 100, "0.00").ToString + "円(" + areaPriceMaster.GetPayrollTypeName + ")"
            itemIndex = Me.icmb_ServiceKindA3.Items.Add(itemText)
            Me.icmb_ServiceKindA3.SubItems.Add(itemIndex, areaPriceMaster.GetPayrollTypeCode)
        Next
        If Not Me.icmb_ServiceKindA3.Items Is Nothing Then
            If Me.icmb_ServiceKindA3.Items.Count <= 1 Then
                Me.icmb_ServiceKindA3.Enabled = False
            End If
        End If

        ' 「利用者数月割」
        For Each areaPriceMaster As Business.Master.TO.AreaPriceMaster In areaPriceListA2
            ' Third combo built from the same list, with the same text format and the same disable
            ' rule.
            itemText = Format(areaPriceMaster.GetUnitPrice / 100, "0.00").ToString + "円(" + areaPriceMaster.GetPayrollTypeName + ")"
            itemIndex = Me.icmb_ServiceKindA4.Items.Add(itemText)
            Me.icmb_ServiceKindA4.SubItems.Add(itemIndex, areaPriceMaster.GetPayrollTypeCode)
        Next
        If Not Me.icmb_ServiceKindA4.Items Is Nothing Then
            If Me.icmb_ServiceKindA4.Items.Count <= 1 Then
                Me.icmb_ServiceKindA4.Enabled = False
            End If
        End If

        ' 「障害者児入所施設」
        For Each areaPriceMaster As Business.Master.TO.AreaPriceMaster In areaPriceListA4
            ' The list held in areaPriceListA4 feeds three combos (A6, A7 and A8), each built the
            ' same way.
            itemText = Format(areaPriceMaster.GetUnitPrice / 100, "0.00").ToString + "円(" + areaPriceMaster.GetPayrollTypeName + ")"
            itemIndex = Me.icmb_ServiceKindA6.Items.Add(itemText)
            Me.icmb_ServiceKindA6.SubItems.Add(itemIndex, areaPriceMaster.GetPayrollTypeCode)
        Next
        If Not Me.icmb_ServiceKindA6.Items Is Nothing Then
            If Me.icmb_ServiceKindA6.Items.Count <= 1 Then
                Me.icmb_ServiceKindA6.Enabled = False
            End If
        End If

        ' 「障害者児入所施設自立訓練」
        For Each areaPriceMaster As Business.Master.TO.AreaPriceMaster In areaPriceListA4
            itemText = Format(areaPriceMaster.GetUnitPrice / 100, "0.00").ToString + "円(" + areaPriceMaster.GetPayrollTypeName + ")"
            itemIndex = Me.icmb_ServiceKindA7.Items.Add(itemText)
            Me.icmb_ServiceKindA7.SubItems.Add(itemIndex, areaPriceMaster.GetPayrollTypeCode)
        Next
        If Not Me.icmb_ServiceKindA7.Items Is Nothing Then
            If Me.icmb_ServiceKindA7.Items.Count <= 1 Then
                Me.icmb_ServiceKindA7.Enabled = False
            End If
        End If

        ' 「障害者施設等」
        For Each areaPriceMaster As Business.Master.TO.AreaPriceMaster In areaPriceListA4
            ' Last of the three combos fed by areaPriceListA4.
            itemText = Format(areaPriceMaster.GetUnitPrice / 100, "0.00").ToString + "円(" + areaPriceMaster.GetPayrollTypeName + ")"
            itemIndex = Me.icmb_ServiceKindA8.Items.Add(itemText)
            Me.icmb_ServiceKindA8.SubItems.Add(itemIndex, areaPriceMaster.GetPayrollTypeCode)
        Next
        If Not Me.icmb_ServiceKindA8.Items Is Nothing Then
            If Me.icmb_ServiceKindA8.Items.Count <= 1 Then
                Me.icmb_ServiceKindA8.Enabled = False
            End If
        End If

        ' 「日中サービス支援型共同生活援助」
        For Each areaPriceMaster As Business.Master.TO.AreaPriceMaster In areaPriceListA6
            ' The list held in areaPriceListA6 feeds six combos in a row, A9 through AE, so all
            ' six get the same entries.
            itemText = Format(areaPriceMaster.GetUnitPrice / 100, "0.00").ToString + "円(" + areaPriceMaster.GetPayrollTypeName + ")"
            itemIndex = Me.icmb_ServiceKindA9.Items.Add(itemText)
            Me.icmb_ServiceKindA9.SubItems.Add(itemIndex, areaPriceMaster.GetPayrollTypeCode)
        Next
        If Not Me.icmb_ServiceKindA9.Items Is Nothing Then
            If Me.icmb_ServiceKindA9.Items.Count <= 1 Then
                Me.icmb_ServiceKindA9.Enabled = False
            End If
        End If

        ' 「共同生活援助」
        For Each areaPriceMaster As Business.Master.TO.AreaPriceMaster In areaPriceListA6
            itemText = Format(areaPriceMaster.GetUnitPrice / 100, "0.00").ToString + "円(" + areaPriceMaster.GetPayrollTypeName + ")"
            itemIndex = Me.icmb_ServiceKindAA.Items.Add(itemText)
            Me.icmb_ServiceKindAA.SubItems.Add(itemIndex, areaPriceMaster.GetPayrollTypeCode)
        Next
        If Not Me.icmb_ServiceKindAA.Items Is Nothing Then
            If Me.icmb_ServiceKindAA.Items.Count <= 1 Then
                Me.icmb_ServiceKindAA.Enabled = False
            End If
        End If

        ' 「共同生活介護」
        For Each areaPriceMaster As Business.Master.TO.AreaPriceMaster In areaPriceListA6
            itemText = Format(areaPriceMaster.GetUnitPrice / 100, "0.00").ToString + "円(" + areaPriceMaster.GetPayrollTypeName + ")"
            itemIndex = Me.icmb_ServiceKindAB.Items.Add(itemText)
            Me.icmb_ServiceKindAB.SubItems.Add(itemIndex, areaPriceMaster.GetPayrollTypeCode)
        Next
        If Not Me.icmb_ServiceKindAB.Items Is Nothing Then
            If Me.icmb_ServiceKindAB.Items.Count <= 1 Then
                Me.icmb_ServiceKindAB.Enabled = False
            End If
        End If

        ' 「日中サービス支援型共同生活介護」
        For Each areaPriceMaster As Business.Master.TO.AreaPriceMaster In areaPriceListA6
            ' Each combo in this group is filled and then checked for the one-entry rule on its
            ' own.
            itemText = Format(areaPriceMaster.GetUnitPrice / 100, "0.00").ToString + "円(" + areaPriceMaster.GetPayrollTypeName + ")"
            itemIndex = Me.icmb_ServiceKindAC.Items.Add(itemText)
            Me.icmb_ServiceKindAC.SubItems.Add(itemIndex, areaPriceMaster.GetPayrollTypeCode)
        Next
        If Not Me.icmb_ServiceKindAC.Items Is Nothing Then
            If Me.icmb_ServiceKindAC.Items.Count <= 1 Then
                Me.icmb_ServiceKindAC.Enabled = False
            End If
        End If

        ' 「外部サービス利用型」
        For Each areaPriceMaster As Business.Master.TO.AreaPriceMaster In areaPriceListA6
            itemText = Format(areaPriceMaster.GetUnitPrice / 100, "0.00").ToString + "円(" + areaPriceMaster.GetPayrollTypeName + ")"
            itemIndex = Me.icmb_ServiceKindAD.Items.Add(itemText)
            Me.icmb_ServiceKindAD.SubItems.Add(itemIndex, areaPriceMaster.GetPayrollTypeCode)
        Next
        If Not Me.icmb_ServiceKindAD.Items Is Nothing Then
            If Me.icmb_ServiceKindAD.Items.Count <= 1 Then
                Me.icmb_ServiceKindAD.Enabled = False
            End If
        End If

        ' 「日中サービス支援型外部サービス利用型」
        For Each areaPriceMaster As Business.Master.TO.AreaPriceMaster In areaPriceListA6
            ' Last of the six combos fed by areaPriceListA6.
            itemText = Format(areaPriceMaster.GetUnitPrice / 100, "0.00").ToString + "円(" + areaPriceMaster.GetPayrollTypeName + ")"
            itemIndex = Me.icmb_ServiceKindAE.Items.Add(itemText)
            Me.icmb_ServiceKindAE.SubItems.Add(itemIndex, areaPriceMaster.GetPayrollTypeCode)
        Next
        If Not Me.icmb_ServiceKindAE.Items Is Nothing Then
            If Me.icmb_ServiceKindAE.Items.Count <= 1 Then
                Me.icmb_ServiceKindAE.Enabled = False
            End If
        End If

        ' 「地域生活支援拠点」
        For Each areaPriceMaster As Business.Master.TO.AreaPriceMaster In areaPriceListA8
            ' Unlike the other combos, these entries show only the payroll type name, with no
            ' price. The code is still stored in SubItems, so matching later works the same way.
            itemText = Format(areaPriceMaster.GetPayrollTypeName, "")
            itemIndex = Me.icmb_ServiceKindAF.Items.Add(itemText)
            Me.icmb_ServiceKindAF.SubItems.Add(itemIndex, areaPriceMaster.GetPayrollTypeCode)
        Next
        If Not Me.icmb_ServiceKindAF.Items Is Nothing Then
            ' Same rule as the others: zero or one entry disables the combo.
            If Me.icmb_ServiceKindAF.Items.Count <= 1 Then
                Me.icmb_ServiceKindAF.Enabled = False
            End If
        End If

        ' 背景色を設定
        SetComboBoxBackColor(System.Drawing.Color.White, Me.icmb_ServiceKindA2)
        ' White is applied to all thirteen combos, including any disabled above. The calls run in
        ' a different order from the fills, but every combo is covered once.
        SetComboBoxBackColor(System.Drawing.Color.White, Me.icmb_ServiceKindA3)
        SetComboBoxBackColor(System.Drawing.Color.White, Me.icmb_ServiceKindA4)
        SetComboBoxBackColor(System.Drawing.Color.White, Me.icmb_ServiceKindA6)
        SetComboBoxBackColor(System.Drawing.Color.White, Me.icmb_ServiceKindA7)
        SetComboBoxBackColor(System.Drawing.Color.White, Me.icmb_ServiceKindA8)
        SetComboBoxBackColor(System.Drawing.Color.White, Me.icmb_ServiceKindAA)
        SetComboBoxBackColor(System.Drawing.Color.White, Me.icmb_ServiceKindAC)
        SetComboBoxBackColor(System.Drawing.Color.White, Me.icmb_ServiceKindAE)
        SetComboBoxBackColor(System.Drawing.Color.White, Me.icmb_ServiceKindA9)
        SetComboBoxBackColor(System.Drawing.Color.White, Me.icmb_ServiceKindAB)
        SetComboBoxBackColor(System.Drawing.Color.White, Me.icmb_ServiceKindAD)
        SetComboBoxBackColor(System.Drawing.Color.White, Me.icmb_ServiceKindAF)
    End Sub
#End Region

#Region "SetInsuceAreaPriceValue"
    ''' <summary>
    ''' 「保険の利用者単価」を画面項目にセットする
    ''' </summary>
    Public Sub SetInsurceAreaPriceValue(ByVal insuranceAreaPriceList As IList)

        ' One flag per combo. Each starts True and turns False once a record has selected an entry
        ' in that combo. As a result, the first matching record for a service kind decides the
        ' selection and later records of that kind are skipped.
        Dim unchangedflgA2 As Boolean = True
        Dim unchangedflgA3 As Boolean = True
        Dim unchangedflgA4 As Boolean = True
        Dim unchangedflgA6 As Boolean = True
        Dim unchangedflgA7 As Boolean = True
        Dim unchangedflgA8 As Boolean = True
        Dim unchangedflgA9 As Boolean = True
        Dim unchangedflgAA As Boolean = True
        Dim unchangedflgAB As Boolean = True
        Dim unchangedflgAC As Boolean = True
        Dim unchangedflgAD As Boolean = True
        Dim unchangedflgAE As Boolean = True
        Dim unchangedflgAF As Boolean = True

        ' Holds the payroll type code of the record currently being checked. It is compared
        ' against the codes stored in SubItems, not against the displayed text.
        Dim payrollTypeCodeObj As String = String.Empty
        ' 選択された地域区分で該当なし場合、保険の利用者額を退避
        For Each insuranceDistrictCost As Business.Master.TO.InsuranceDistrictCost In insuranceAreaPriceList
            ' A record whose code matches no entry changes nothing. That combo keeps whatever
            ' selection it had before this call.
            payrollTypeCodeObj = insuranceDistrictCost.GetPayrollTypeCode
            ' The service kind code decides which combo the record applies to. A record with a
            ' code outside A2 to AF (for example A1 or A5) falls through every branch and is
            ' ignored.
            If insuranceDistrictCost.GetServiceKindCode.Equals("A2") Then
                If unchangedflgA2 Then
                    ' A linear search over the entries, comparing codes with case-sensitive
                    ' String.Equals. For example, a record code "02" against entries coded "01",
                    ' "02", "03" selects index 1 and stops.
                    For i As Integer = 0 To Me.icmb_ServiceKindA2.Items.Count - 1
                        If payrollTypeCodeObj.Equals(CStr(Me.icmb_ServiceKindA2.SubItems(i))) Then
                            Me.icmb_ServiceKindA2.SelectedIndex = i
                            ' The flag is cleared only on a match. A record of this kind that
                            ' fails to match leaves the flag True, so a later record of the same
                            ' kind can still make the selection.
                            unchangedflgA2 = False
                            Exit For
                        End If
                    Next
                End If
            ElseIf insuranceDistrictCost.GetServiceKindCode.Equals("A3") Then
                ' Same first-match rule as A2, applied to the A3 combo. A2 and A3 share the same
                ' codes, so records for each kind can select the same position.
                If unchangedflgA3 Then
                    For i As Integer = 0 To Me.icmb_ServiceKindA3.Items.Count - 1
                        If payrollTypeCodeObj.Equals(CStr(Me.icmb_ServiceKindA3.SubItems(i))) Then
                            Me.icmb_ServiceKindA3.SelectedIndex = i
                            unchangedflgA3 = False
                            Exit For
                        End If
                    Next
                End If
            ElseIf insuranceDistrictCost.GetServiceKindCode.Equals("A4") Then
                If unchangedflgA4 Then
                    For i As Integer = 0 To Me.icmb_ServiceKindA4.Items.Count - 1
                        If payrollTypeCodeObj.Equals(CStr(Me.icmb_ServiceKindA4.SubItems(i))) Then
                            Me.icmb_ServiceKindA4.SelectedIndex = i
                            unchangedflgA4 = False
                            Exit For
                        End If
                    Next
                End If
            ElseIf insuranceDistrictCost.GetServiceKindCode.Equals("A6") Then
                ' From here on, each branch repeats the same search against its own combo and its
                ' own flag.
                If unchangedflgA6 Then
                    For i As Integer = 0 To Me.icmb_ServiceKindA6.Items.Count - 1
                        If payrollTypeCodeObj.Equals(CStr(Me.icmb_ServiceKindA6.SubItems(i))) Then
                            Me.icmb_ServiceKindA6.SelectedIndex = i
                            unchangedflgA6 = False
                            Exit For
                        End If
                    Next
                End If
            ElseIf insuranceDistrictCost.GetServiceKindCode.Equals("A7") Then
                If unchangedflgA7 Then
                    For i As Integer = 0 To Me.icmb_ServiceKindA7.Items.Count - 1
                        If payrollTypeCodeObj.Equals(CStr(Me.icmb_ServiceKindA7.SubItems(i))) Then
                            Me.icmb_ServiceKindA7.SelectedIndex = i
                            unchangedflgA7 = False
                            Exit For
                        End If
                    Next
                End If
            ElseIf insuranceDistrictCost.GetServiceKindCode.Equals("A8") Then
                If unchangedflgA8 Then
                    For i As Integer = 0 To Me.icmb_ServiceKindA8.Items.Count - 1
                        If payrollTypeCodeObj.Equals(CStr(Me.icmb_ServiceKindA8.SubItems(i))) Then
                            Me.icmb_ServiceKindA8.SelectedIndex = i
                            unchangedflgA8 = False
                            Exit For
                        End If
                    Next
                End If
            ElseIf insuranceDistrictCost.GetServiceKindCode.Equals("A9") Then
                If unchangedflgA9 Then
                    For i As Integer = 0 To Me.icmb_ServiceKindA9.Items.Count - 1
                        If payrollTypeCodeObj.Equals(CStr(Me.icmb_ServiceKindA9.SubItems(i))) Then
                            Me.icmb_ServiceKindA9.SelectedIndex = i
                            unchangedflgA9 = False
                            Exit For
                        End If
                    Next
                End If
            ElseIf insuranceDistrictCost.GetServiceKindCode.Equals("AA") Then
                ' Branch for the AA combo, which shares its entries with A9 through AE.
                If unchangedflgAA Then
                    For i As Integer = 0 To Me.icmb_ServiceKindAA.Items.Count - 1
                        If payrollTypeCodeObj.Equals(CStr(Me.icmb_ServiceKindAA.SubItems(i))) Then
                            Me.icmb_ServiceKindAA.SelectedIndex = i
                            unchangedflgAA = False
                            Exit For
                        End If
                    Next
                End If
            ElseIf insuranceDistrictCost.GetServiceKindCode.Equals("AB") Then
                If unchangedflgAB Then
                    For i As Integer = 0 To Me.icmb_ServiceKindAB.Items.Count - 1
                        If payrollTypeCodeObj.Equals(CStr(Me.icmb_ServiceKindAB.SubItems(i))) Then
                            Me.icmb_ServiceKindAB.SelectedIndex = i
                            unchangedflgAB = False
                            Exit For
                        End If
                    Next
                End If
            ElseIf insuranceDistrictCost.GetServiceKindCode.Equals("AC") Then
                If unchangedflgAC Then
                    For i As Integer = 0 To Me.icmb_ServiceKindAC.Items.Count - 1
                        If payrollTypeCodeObj.Equals(CStr(Me.icmb_ServiceKindAC.SubItems(i))) Then
                            Me.icmb_ServiceKindAC.SelectedIndex = i
                            unchangedflgAC = False
                            Exit For
                        End If
                    Next
                End If
            ElseIf insuranceDistrictCost.GetServiceKindCode.Equals("AD") Then
                If unchangedflgAD Then
                    For i As Integer = 0 To Me.icmb_ServiceKindAD.Items.Count - 1
                        If payrollTypeCodeObj.Equals(CStr(Me.icmb_ServiceKindAD.SubItems(i))) Then
                            Me.icmb_ServiceKindAD.SelectedIndex = i
                            unchangedflgAD = False
                            Exit For
                        End If
                    Next
                End If
            ElseIf insuranceDistrictCost.GetServiceKindCode.Equals("AE") Then
                If unchangedflgAE Then
                    For i As Integer = 0 To Me.icmb_ServiceKindAE.Items.Count - 1
                        If payrollTypeCodeObj.Equals(CStr(Me.icmb_ServiceKindAE.SubItems(i))) Then
                            Me.icmb_ServiceKindAE.SelectedIndex = i
                            unchangedflgAE = False
                            Exit For
                        End If
                    Next
                End If
            ElseIf insuranceDistrictCost.GetServiceKindCode.Equals("AF") Then
                ' The AF combo's entries show names only, but the match here uses the codes in
                ' SubItems, so the display text has no effect on which entry is chosen.
                If unchangedflgAF Then
                    For i As Integer = 0 To Me.icmb_ServiceKindAF.Items.Count - 1
                        If payrollTypeCodeObj.Equals(CStr(Me.icmb_ServiceKindAF.SubItems(i))) Then
                            ' Setting SelectedIndex here works even if the combo was disabled by
                            ' SetIcmbAreaPriceValue, since disabling only stops user changes.
                            Me.icmb_ServiceKindAF.SelectedIndex = i
                            unchangedflgAF = False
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
