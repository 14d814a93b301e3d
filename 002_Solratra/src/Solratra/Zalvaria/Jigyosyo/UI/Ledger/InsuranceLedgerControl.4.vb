' Manages the edit states, validation and saving of an insurance ledger screen. SetDefaultMode,
' SetInsertMode and SetUpdateMode switch which controls are usable, and they set the editting,
' isNew and pastFlg flags that later steps read. On save, CheckData throws InvalidDataException at
' the first failed check. RegistInsurance then copies the fields into currentInsurance through
' AssembleInsurance and passes it to InsuranceLedgerController. District price lists are shared
' across three fields: maxAreaPriceMasterList from the controller, tmpInsuranceAreaPriceList from
' the district-cost dialog, and the list held by currentInsurance. The district combo handler, the
' dialog button and AssembleInsuranceAreaPrice choose among these lists.
Imports Solratra.Zalvaria.Jigyosyo.Business.Ledger.MInsurance.TO
Imports Solratra.Zalvaria.Jigyosyo.Business.Master.TO
Imports Solratra.Zalvaria.Jigyosyo.Util
Imports Solratra.Zalvaria.Jigyosyo.Controller.Ledger
Imports Solratra.Zalvaria.Jigyosyo.Print
Imports Solratra.Zalvaria.Jigyosyo.Util.Info

Namespace Solratra.Zalvaria.Jigyosyo.UI.Ledger

    Partial Public Class InsuranceLedgerControl
        Inherits UserControl
        Implements IMenuClosingHandler


        ''' <summary>
        ''' Returns True when the row at index is the first row for its insurance number, judged by
        ''' comparing column 0 with the row above; row 0 and negative indexes count as first. For
        ''' example, with numbers 111111 at row 3 and 111111 at row 4, index 4 gives False, and
        ''' index 3 gives True if row 2 holds a different number. SetUpdateMode uses the result to
        ''' choose between full editing and the restricted path.
        ''' </summary>
        Private Function IsRecentInsurance(ByVal index As Integer) As Boolean
            If index <= 0 Then
                Return True
            End If
            Dim sheetModel = Me.spr_List_Sheet1.Models.Data
            Dim currentNo = sheetModel.GetValue(index, 0).ToString()
            Dim previousNo = sheetModel.GetValue(index - 1, 0).ToString()

            If currentNo.Equals(previousNo) Then
                Return False
            End If

            Return True
        End Function

        ''' <summary>
        ''' Puts the screen back into browse state. It empties all three price lists and
        ''' chiikiKubunIndex so the next district choice starts fresh, and clears editting and isNew
        ''' so DoReturn and DoHandle close without asking.
        ''' </summary>
        Private Sub SetDefaultMode()
            spr_List.TabStop = True

            insuranceAreaPriceList = New ArrayList
            maxAreaPriceMasterList = New ArrayList
            tmpInsuranceAreaPriceList = New ArrayList
            ' With chiikiKubunIndex at 0, the district handler skips its payroll-conflict check,
            ' because that check needs a stored index above 0.
            chiikiKubunIndex = 0
            ' ClearGrpInsuranceInfo reads pastFlg, so the value left by an earlier update decides
            ' whether the district controls end up enabled.
            ClearGrpInsuranceInfo()
            grp_HokensyaInfo.Enabled = False
            SetAllControlBackColor(Color.White)
            btn_Left.Enabled = False
            tlb_btn_Delete.Enabled = True
            tlb_btn_Print.Enabled = True
            editting = False
            isNew = False
            spr_ServiceList.SetViewportLeftColumn(0, 0)
            spr_List.SetViewportLeftColumn(0, 0)
        End Sub

        ''' <summary>
        ''' Insert mode. Setting isNew to True makes CheckData look for duplicate numbers and makes
        ''' RegistInsurance insert rather than modify. Delete and print stay off while a new record
        ''' is being entered.
        ''' </summary>
        Private Sub SetInsertMode()
            spr_List.TabStop = False
            tlb_btn_Delete.Enabled = False
            tlb_btn_Print.Enabled = False
            setNewGrp_HokensyaInfoEnable()
            ied_No.Enabled = True
            SetAllControlBackColor(Color.White)
            btn_Left.Enabled = True

            btn_ChiikiList.Enabled = True
            ' The district price button stays off until both a district and a start month are
            ' present; the district handler and idt_Nengetsu_LostFocus turn it on.
            btn_ChiikiTankaUpd.Enabled = False
            ied_No.Focus()
            editting = True
            isNew = True
            spr_ServiceList.SetViewportLeftColumn(0, 0)
        End Sub

        ''' <summary>
        ''' Update mode depends on the active row. The first row of its number gets the insert-style
        ''' field set with the number locked, and pastFlg is cleared. Any later row goes through
        ''' setGrp_HokensyaInfoEnable, which reloads currentInsurance and allows only the service
        ''' group; that branch leaves editting as it was.
        ''' </summary>
        Private Sub SetUpdateMode()
            spr_List.TabStop = False
            Dim activeRow = Me.spr_List_Sheet1.ActiveRowIndex
            If Me.IsRecentInsurance(activeRow) Then
                tlb_btn_Delete.Enabled = False
                tlb_btn_Print.Enabled = False
                setNewGrp_HokensyaInfoEnable()
                btn_ChiikiTankaUpd.Enabled = False
                ' The number identifies the stored record, so it cannot be changed while updating.
                ied_No.Enabled = False

                btn_Left.Enabled = True
                editting = True
                isNew = False
                pastFlg = False
            Else
                setGrp_HokensyaInfoEnable()
                isNew = False
            End If
            spr_ServiceList.SetViewportLeftColumn(0, 0)
        End Sub

        ''' <summary>
        ''' Each check throws on failure, so validation stops at the first problem. All tints are
        ''' reset to white first, so only the failing control shows pink. The order decides which
        ''' error the user sees: number, then name and month, then duplicate number, then type, then
        ''' amount equality, then service limits.
        ''' </summary>
        Private Sub CheckData()
            SetAllControlBackColor(Color.White)
            UIDataValidator.CheckRequire(ied_No)
            UIDataValidator.CheckContainHalfSpace(ied_No)
            UIDataValidator.CheckDigitNumber(ied_No, 6)
            CheckDigit()
            UIDataValidator.CheckRequire(ied_Meisyo)
            UIDataValidator.CheckRequire(idt_Nengetsu)

            ' The start month is checked against a fixed bound. For an existing record it is also
            ' checked against that record's stored start month, with "01" appended to give a
            ' day-level value for the comparison.
            UIDataValidator.CheckStartRange(idt_Nengetsu, "20000401")
            If Not Me.isNew And Me.editting Then
                UIDataValidator.CheckStartRange(idt_Nengetsu, Me.currentInsurance.GetStartMonth() & "01")
            End If
            Dim i as Integer
            Dim insuranceNo As String
            ' For new records, the number must not already appear in column 0 of the list grid.
            ' The comparison is an exact string match, and the first matching row raises N014.
            If (isNew) Then
                For i = 0 To spr_List_Sheet1.RowCount - 1
                    insuranceNo = spr_List_Sheet1.Cells.Get(i, 0).Text
                    If insuranceNo.Equals(ied_No.Text) Then
                        ied_No.BackColor = Color.Pink
                        Throw New InvalidDataException("N014", ied_No)
                    End If
                Next i
            End If

            UIDataValidator.CheckRequire(icmb_Kubun)

            ' inm_Jigyo and inm_Shien1 must hold equal values. For example, 5000 against 4900
            ' tints both fields pink and throws W079, while 5000 against 5000 passes.
            inm_Jigyo.BackColor = Color.White
            inm_Shien1.BackColor = Color.White
            If inm_Jigyo.Value <> inm_Shien1.Value Then
                inm_Jigyo.BackColor = Color.Pink
                inm_Shien1.BackColor = Color.Pink
                Throw New InvalidDataException("W079", inm_Jigyo)
            End If

            ' This check runs last and reads its amounts from currentInsurance, not from the form
            ' fields.
            Me.CheckInsuranceServicePayLimitBase()

        End Sub

        ''' <summary>
        ''' Compares each service of currentInsurance with the insurance-level amounts for seven
        ''' levels. A level is checked only when both amounts are positive, and it fails when the
        ''' service amount is larger. For example, an insurance amount of 1000 against a service
        ''' amount of 1200 fails, while a service amount of 0 is skipped. iCount is used as the row
        ''' number in spr_ServiceList, so service order and grid rows must line up. The first
        ''' failure throws, so no later level or service is checked.
        ''' </summary>
        Private Sub CheckInsuranceServicePayLimitBase()
            Dim iCount As Integer
            Dim insuranceDivisionPayLimitBaseitem As InsuranceDivisionPayLimitBase = currentInsurance.GetInsuranceDivisionPayLimitBase()
            Dim needOfSupport1Amount As Integer = insuranceDivisionPayLimitBaseitem.GetNeedOfSupport1Amount()
            Dim needOfSupport2Amount As Integer = insuranceDivisionPayLimitBaseitem.GetNeedOfSupport2Amount()
            Dim needOfCare1Amount As Integer = insuranceDivisionPayLimitBaseitem.GetNeedOfCare1Amount()
            Dim needOfCare2Amount As Integer = insuranceDivisionPayLimitBaseitem.GetNeedOfCare2Amount()
            Dim needOfCare3Amount As Integer = insuranceDivisionPayLimitBaseitem.GetNeedOfCare3Amount()
            Dim needOfCare4Amount As Integer = insuranceDivisionPayLimitBaseitem.GetNeedOfCare4Amount()
            Dim needOfCare5Amount As Integer = insuranceDivisionPayLimitBaseitem.GetNeedOfCare5Amount()
            iCount = 0
            For Each insuranceServiceitem As InsuranceService In currentInsurance.GetInsuranceServices()
                Dim insuranceServiceKindPayLimitBaseitem As InsuranceServiceKindPayLimitBase = insuranceServiceitem.GetInsuranceServiceKindPayLimitBase()
                ' The second argument to setServiceErrStatus, from 1 to 7, selects the level label
                ' shown in the error message.
                If needOfSupport1Amount > 0 AndAlso insuranceServiceKindPayLimitBaseitem.GetNeedOfSupport1Amount() > 0 AndAlso CheckLowerThan(insuranceServiceKindPayLimitBaseitem.GetNeedOfSupport1Amount(), needOfSupport1Amount) = False Then
                    Call setServiceErrStatus(iCount, 1)
                End If
                If needOfSupport2Amount > 0 AndAlso insuranceServiceKindPayLimitBaseitem.GetNeedOfSupport2Amount() > 0 AndAlso CheckLowerThan(insuranceServiceKindPayLimitBaseitem.GetNeedOfSupport2Amount(), needOfSupport2Amount) = False Then
                    Call setServiceErrStatus(iCount, 2)
                End If
                If needOfCare1Amount > 0 AndAlso insuranceServiceKindPayLimitBaseitem.GetNeedOfCare1Amount() > 0 AndAlso CheckLowerThan(insuranceServiceKindPayLimitBaseitem.GetNeedOfCare1Amount(), needOfCare1Amount) = False Then
                    Call setServiceErrStatus(iCount, 3)
                End If
                If needOfCare2Amount > 0 AndAlso insuranceServiceKindPayLimitBaseitem.GetNeedOfCare2Amount() > 0 AndAlso CheckLowerThan(insuranceServiceKindPayLimitBaseitem.GetNeedOfCare2Amount(), needOfCare2Amount) = False Then
                    Call setServiceErrStatus(iCount, 4)
                End If
                If needOfCare3Amount > 0 AndAlso insuranceServiceKindPayLimitBaseitem.GetNeedOfCare3Amount() > 0 AndAlso CheckLowerThan(insuranceServiceKindPayLimitBaseitem.GetNeedOfCare3Amount(), needOfCare3Amount) = False Then
                    Call setServiceErrStatus(iCount, 5)
                End If
                If needOfCare4Amount > 0 AndAlso insuranceServiceKindPayLimitBaseitem.GetNeedOfCare4Amount() > 0 AndAlso CheckLowerThan(insuranceServiceKindPayLimitBaseitem.GetNeedOfCare4Amount(), needOfCare4Amount) = False Then
                    Call setServiceErrStatus(iCount, 6)
                End If
                If needOfCare5Amount > 0 AndAlso insuranceServiceKindPayLimitBaseitem.GetNeedOfCare5Amount() > 0 AndAlso CheckLowerThan(insuranceServiceKindPayLimitBaseitem.GetNeedOfCare5Amount(), needOfCare5Amount) = False Then
                    Call setServiceErrStatus(iCount, 7)
                End If
                iCount = iCount + 1
            Next insuranceServiceitem
        End Sub

        ''' <summary>
        ''' Returns True when target is at most source, so equal values pass: (1000, 1000) gives
        ''' True and (1001, 1000) gives False.
        ''' </summary>
        Private Function CheckLowerThan(target As Integer, source As Integer) As Boolean
            If target > source Then
                Return False
            End If
            Return True
        End Function

        ''' <summary>
        ''' Selects the failing service row and scrolls it into view. It then throws N015 with the
        ''' row's column-0 title and a label chosen by checkItem: 1 and 2 give the 要支援 labels, 3 to
        ''' 7 the 要介護 labels, and any other value an empty label. This method never returns
        ''' normally.
        ''' </summary>
        Private Sub setServiceErrStatus(iCount As Integer, checkItem As Integer)
            Dim sheetModel = Me.spr_ServiceList_Sheet1.Models.Data
            SelectInsuranceServiceRow(iCount)
            Me.spr_ServiceList.ShowActiveCell(FarPoint.Win.Spread.VerticalPosition.Nearest, FarPoint.Win.Spread.HorizontalPosition.Nearest)
            Dim ItemTitle As String = sheetModel.GetValue(iCount, 0).ToString()
            Dim msgDiv As String = String.Empty

            Select Case checkItem
                Case 1
                    msgDiv = "要支援1"
                Case 2
                    msgDiv = "要支援2"
                Case 3
                    msgDiv = "要介護1"
                Case 4
                    msgDiv = "要介護2"
                Case 5
                    msgDiv = "要介護3"
                Case 6
                    msgDiv = "要介護4"
                Case 7
                    msgDiv = "要介護5"
                Case Else
                    msgDiv = String.Empty
            End Select
            Throw New InvalidDataException("N015", {ItemTitle, msgDiv}, Nothing)

        End Sub

        ''' <summary>
        ''' Passes the check-digit rule to Insurance.ValidateInsuranceNo and turns its
        ''' InvalidInsuranceNoException into InvalidDataException N013, matching the other field
        ''' checks. Any other exception passes through unchanged.
        ''' </summary>
        Private Sub CheckDigit()
            Try
                Insurance.ValidateInsuranceNo(Me.ied_No.Text)
                Me.ied_No.BackColor = Color.White
            Catch ex As InvalidInsuranceNoException
                Me.ied_No.BackColor = Color.Pink
                Throw New InvalidDataException("N013", ied_No)
            End Try
        End Sub

        ''' <summary>
        ''' isNew is cleared right after a successful insert, so saving again on the same screen
        ''' calls ModifyInsurance. If the controller throws, isNew stays as it was and the list is
        ''' not refreshed.
        ''' </summary>
        Private Sub RegistInsurance()
            Dim targetInsurance As Insurance = Me.AssembleInsurance()
            Dim controller As New InsuranceLedgerController()
            If Me.isNew Then
                controller.RegistInsurance(targetInsurance)
                Me.isNew = False
            Else
                controller.ModifyInsurance(targetInsurance)
            End If
            Call UpdateInsuranceList(targetInsurance)
        End Sub

        Private Function AssembleInsurance() As Insurance
            currentInsurance.SetInsuranceNo(ied_No.Text)
            currentInsurance.SetStartMonth(DateUtil.ToDominicalMonth(idt_Nengetsu.Text))
            currentInsurance.SetInsuranceName(ied_Meisyo.Text)
            currentInsurance.SetEndMonth("999999")
            currentInsurance.SetInsuranceType(CStr(icmb_Kubun.SelectedItem.SubItems(1).Value))
            currentInsurance.SetDistrictTypeCode(CStr(icmb_ChiikiKubun.SelectedItem.SubItems(1).Value))
            Call Me.AssembleInsuranceAreaPrice()
            Return currentInsurance
        End Function

        ''' <summary>
        ''' Chooses the price list to save, in this order: edits from the district-cost dialog; for
        ''' a new record, the master list for the chosen district; for an existing record, its own
        ''' list. An existing record falls back to the master list only when it has no list and a
        ''' district above index 0 is selected.
        ''' </summary>
        Private Sub AssembleInsuranceAreaPrice()
            If tmpInsuranceAreaPriceList IsNot Nothing And Not tmpInsuranceAreaPriceList.Count = 0 Then
                currentInsurance.SetInsuranceAreaPriceList(CType(tmpInsuranceAreaPriceList, IList))
            Else
                If isNew Then
                    currentInsurance.SetInsuranceAreaPriceList(CType(maxAreaPriceMasterList, IList))
                Else
                    If currentInsurance.GetInsuranceAreaPriceList() Is Nothing OrElse currentInsurance.GetInsuranceAreaPriceList().Count = 0 Then
                        If icmb_ChiikiKubun.SelectedIndex > 0 Then
                            currentInsurance.SetInsuranceAreaPriceList(CType(maxAreaPriceMasterList, IList))
                        End If
                    End If
                End If

            End If

            ' Every entry gets the record's number, start month and fixed end month, so the child
            ' rows carry the parent's key. If the chosen list is empty, the master list entries
            ' are stamped instead.
            Dim insuranceAreaPriceitemList As IList = currentInsurance.GetInsuranceAreaPriceList()
            If insuranceAreaPriceitemList IsNot Nothing AndAlso Not insuranceAreaPriceitemList.Count = 0 Then
                For Each insuranceAreaPriceitem As InsuranceDistrictCost In insuranceAreaPriceitemList
                    insuranceAreaPriceitem.SetInsuranceNo(ied_No.Text)
                    insuranceAreaPriceitem.SetStartMonth(DateUtil.ToDominicalMonth(idt_Nengetsu.Text))
                    insuranceAreaPriceitem.SetEndMonth("999999")
                Next insuranceAreaPriceitem
            Else
                For Each maxAreaPricemasteritem As InsuranceDistrictCost In maxAreaPriceMasterList
                    maxAreaPricemasteritem.SetInsuranceNo(ied_No.Text)
                    maxAreaPricemasteritem.SetStartMonth(DateUtil.ToDominicalMonth(idt_Nengetsu.Text))
                    maxAreaPricemasteritem.SetEndMonth("999999")
                Next maxAreaPricemasteritem
            End If

        End Sub


        ''' <summary>
        ''' Empties the header fields, the limit amounts and the service grid. Index 0 of the
        ''' district combo is what the district handler and idt_Nengetsu_LostFocus treat as having
        ''' no district.
        ''' </summary>
        Private Sub ClearGrpInsuranceInfo()
            ied_No.Text = String.Empty
            ied_Meisyo.Text = String.Empty
            idt_Nengetsu.Number = 20120401000000L
            icmb_Kubun.SelectedIndex = -1

            ' This runs after the start month has been given its default, so whether the district
            ' controls are enabled turns on that value and on pastFlg.
            If idt_Nengetsu.Value.Equals(Nothing) OrElse pastFlg = True Then
                icmb_ChiikiKubun.Enabled = False
                btn_ChiikiList.Enabled = False
            Else
                icmb_ChiikiKubun.Enabled = True
                btn_ChiikiList.Enabled = True
            End If
            icmb_ChiikiKubun.SelectedIndex = 0
            btn_ChiikiTankaUpd.Enabled = False
            inm_Jigyo.Text = String.Empty
            inm_Shien1.Text = String.Empty
            inm_Shien2.Text = String.Empty
            inm_Kaigo1.Text = String.Empty
            inm_Kaigo2.Text = String.Empty
            inm_Kaigo3.Text = String.Empty
            inm_Kaigo4.Text = String.Empty
            inm_Kaigo5.Text = String.Empty

            Dim laSheetModel As FarPoint.Win.Spread.Model.ISheetDataModel =
            spr_ServiceList_Sheet1.Models.Data
            ' Setting RowCount to 0 removes every service row from the grid.
            laSheetModel.RowCount = 0
        End Sub

        ''' <summary>
        ''' Used to clear the pink error tint before validation and on mode changes. An input that
        ''' CheckData can tint must also be listed here, or its tint will persist.
        ''' </summary>
        Private Sub SetAllControlBackColor(ByVal controlColor As Color)
            ied_No.BackColor = controlColor
            ied_Meisyo.BackColor = controlColor
            idt_Nengetsu.BackColor = controlColor
            icmb_Kubun.BackColor = controlColor
            icmb_ChiikiKubun.BackColor = controlColor
            inm_Jigyo.BackColor = controlColor
            inm_Shien1.BackColor = controlColor
            inm_Shien2.BackColor = controlColor
            inm_Kaigo1.BackColor = controlColor
            inm_Kaigo2.BackColor = controlColor
            inm_Kaigo3.BackColor = controlColor
            inm_Kaigo4.BackColor = controlColor
            inm_Kaigo5.BackColor = controlColor
        End Sub

        ''' <summary>
        ''' While editing, the screen closes only if the user answers Yes to C002. Outside editing
        ''' it notifies the menu and disposes without asking.
        ''' </summary>
        Private Sub DoReturn()
            If editting Then
                If MessageBoxViewer.ShowDialog("C002") = DialogResult.Yes Then
                    observable.NotifyMenu()
                    Dispose()
                End If
            Else
                observable.NotifyMenu()
                Dispose()
            End If
        End Sub

        ''' <summary>
        ''' Called when the host form is closing. While editing, a No to C004 cancels the close. A
        ''' close caused by Application.Exit skips the prompt.
        ''' </summary>
        Public Sub DoHandle(ByVal e As FormClosingEventArgs) Implements IMenuClosingHandler.DoHandle
            If editting AndAlso Not CloseReason.ApplicationExitCall = e.CloseReason Then
                If MessageBoxViewer.ShowDialog("C004") = DialogResult.No Then
                    e.Cancel = True
                End If
            End If
        End Sub

        Private Sub PreviewInsurance()
            Dim sheetModel = Me.spr_List_Sheet1.Models.Data
            Dim selectedRowIndex = Me.spr_List_Sheet1.ActiveRowIndex
            Dim insuranceNo = sheetModel.GetValue(selectedRowIndex, 0).ToString()
            Dim startMonth = DateUtil.ToDominicalMonth(sheetModel.GetValue(selectedRowIndex, 1).ToString())
            Dim controller As InsuranceLedgerController = New InsuranceLedgerController()
            Dim targetInsurance = controller.GetInsurance(insuranceNo, startMonth)
            Dim printer = New InsuranceReportPrint()
            printer.Print(DateUtil.ToJapaneseMonth(startMonth), targetInsurance)
        End Sub

        ''' <summary>
        ''' Marks a typed '-' as handled, so a minus sign cannot be typed into the care-level amount
        ''' fields; all other keys pass through.
        ''' </summary>
        Private Sub inm_Kaigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles inm_Kaigo1.KeyPress,
        inm_Kaigo2.KeyPress,
        inm_Kaigo3.KeyPress,
        inm_Kaigo4.KeyPress,
        inm_Kaigo5.KeyPress

            Dim inputValue As String = e.KeyChar.ToString()
            Select Case inputValue
                Case "-"
                    e.Handled = True
            End Select
        End Sub

        ''' <summary>
        ''' Applies the same minus-sign rule to the two support-level amount fields.
        ''' </summary>
        Private Sub inm_Shien_KeyPress(sender As Object, e As KeyPressEventArgs) Handles inm_Shien1.KeyPress, inm_Shien2.KeyPress
            Dim inputValue As String = e.KeyChar.ToString()
            Select Case inputValue
                Case "-"
                    e.Handled = True
            End Select
        End Sub

        ''' <summary>
        ''' Applies the same minus-sign rule to inm_Jigyo, which CheckData requires to equal
        ''' inm_Shien1.
        ''' </summary>
        Private Sub inm_Jigyo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles inm_Jigyo.KeyPress
            Dim inputValue As String = e.KeyChar.ToString()
            Select Case inputValue
                Case "-"
                    e.Handled = True
            End Select
        End Sub

        ''' <summary>
        ''' Throws InvalidDataException with the given message code when target exceeds source;
        ''' equal values pass.
        ''' </summary>
        Private Sub CheckLowerThan(target As Integer, source As Integer, msgCode As String)
            If target > source Then
                Throw New InvalidDataException(msgCode)
            End If
        End Sub

        ''' <summary>
        ''' Runs the Unicode character check on the name field as soon as focus leaves it, before
        ''' any save.
        ''' </summary>
        Private Sub ied_Leave(sender As Object, e As System.EventArgs) Handles ied_Meisyo.Leave
            UIDataValidator.CheckUnicodeCharacterInclude(sender)
        End Sub

        ''' <summary>
        ''' Opens the district-cost dialog on a list chosen in this order: earlier dialog edits,
        ''' then the record's own list, then the master list. If the dialog is not cancelled, its
        ''' result becomes tmpInsuranceAreaPriceList, which AssembleInsuranceAreaPrice prefers on
        ''' save. Cancelling leaves every list unchanged.
        ''' </summary>
        Private Sub btn_ChiikiTankaUpd_Click(sender As System.Object, e As System.EventArgs) Handles btn_ChiikiTankaUpd.Click

            Dim districtName As String = icmb_ChiikiKubun.SelectedItem.SubItems(1).Value.ToString()
            Dim districtCode As String = icmb_ChiikiKubun.SelectedValue.ToString()
            Dim controller As New InsuranceLedgerController()
            Dim endMoth As String = "999999"
            Dim insuranceAreaPriceform = New InsuranceDistrictCostForm()

            If tmpInsuranceAreaPriceList IsNot Nothing And tmpInsuranceAreaPriceList.Count > 0 Then
                insuranceAreaPriceList = tmpInsuranceAreaPriceList
            Else
                ' A non-empty list on the record is kept. Only a missing or empty list is replaced
                ' by the master list, which is then attached to currentInsurance.
                If currentInsurance.GetInsuranceAreaPriceList() IsNot Nothing AndAlso currentInsurance.GetInsuranceAreaPriceList().Count > 0 Then
                Else
                    currentInsurance.SetInsuranceAreaPriceList(maxAreaPriceMasterList)
                End If
                insuranceAreaPriceList = currentInsurance.GetInsuranceAreaPriceList()
            End If

            If insuranceAreaPriceform.ShowDialog(Me, districtName, districtCode, insuranceAreaPriceList, endMoth, maxAreaPriceMasterList, pastFlg) <> Windows.Forms.DialogResult.Cancel Then
                tmpInsuranceAreaPriceList = insuranceAreaPriceform.GetInsuranceAreaPriceList()
                ' Puts focus back on the price button after the modal dialog closes.
                Me.ActiveControl = btn_ChiikiTankaUpd
                btn_ChiikiTankaUpd.Focus()
            End If

        End Sub

        ''' <summary>
        ''' Runs only when currentInsurance and its price list both exist. For every district change
        ''' it fetches the master list again for the new district, then decides whether to replace
        ''' the record's price list and drop the dialog edits. chiikiKubunIndex holds the last
        ''' accepted index and is used to tell a real change from a repeated selection.
        ''' </summary>
        Private Sub icmb_ChiikiKubun_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles icmb_ChiikiKubun.SelectedIndexChanged
            Dim er As Boolean = False
            If currentInsurance IsNot Nothing AndAlso currentInsurance.GetInsuranceAreaPriceList() IsNot Nothing Then
                Dim menu As InsuranceLedgerController
                Dim insuranceAreaPriceList As IList = currentInsurance.GetInsuranceAreaPriceList()
                ' The conflict check runs only when a district was already accepted and a
                ' different one is now selected. It flags a conflict when a service kind appears
                ' in both the dialog-edited list and the record's list with different payroll type
                ' codes. For example, kind X with code A in one list and code B in the other sets
                ' er.
                If chiikiKubunIndex > 0 And chiikiKubunIndex <> icmb_ChiikiKubun.SelectedIndex Then
                    If tmpInsuranceAreaPriceList IsNot Nothing And tmpInsuranceAreaPriceList.Count <> 0 And
                       insuranceAreaPriceList IsNot Nothing And insuranceAreaPriceList.Count <> 0 Then
                        For Each insuranceAreaPriceform As InsuranceDistrictCost In tmpInsuranceAreaPriceList
                            For Each tmpinsuranceAreaPriceform As InsuranceDistrictCost In insuranceAreaPriceList
                                If tmpinsuranceAreaPriceform.GetServiceKindCode() = insuranceAreaPriceform.GetServiceKindCode() Then
                                    If tmpinsuranceAreaPriceform.GetPayrollTypeCode() <> insuranceAreaPriceform.GetPayrollTypeCode() Then
                                        er = True
                                        Exit For
                                    End If
                                End If
                            Next
                            ' The inner Exit For leaves only the inner loop, so the flag is
                            ' checked again here to stop the outer loop.
                            If er = True Then
                                Exit For
                            End If

                        Next
                    End If
                End If
                menu = New InsuranceLedgerController()
                Dim areaCode As String = ied_No.Text
                Dim areaName As String = String.Empty
                Dim areaEndMonth As String = "999999"
                ' The area name stays empty when index 0 is selected or no start month is entered,
                ' and the master list is fetched with that empty name.
                If icmb_ChiikiKubun.SelectedIndex > 0 Then
                    If Not idt_Nengetsu.Value.Equals(Nothing) Then
                        areaName = icmb_ChiikiKubun.SelectedItem.SubItems(1).Value.ToString()
                    End If
                End If
                maxAreaPriceMasterList = menu.GetMaxInsuranceAreaPrice(areaName, areaEndMonth)

                ' On a conflict, Yes on W074 replaces the record's list with the new master list,
                ' or with an empty list for index 0, and drops the dialog edits.
                If er = True Then
                    If MessageBoxViewer.ShowDialog("W074") = DialogResult.Yes Then
                        If icmb_ChiikiKubun.SelectedIndex > 0 Then
                            If Not idt_Nengetsu.Value.Equals(Nothing) Then
                                btn_ChiikiTankaUpd.Enabled = True
                            Else
                                btn_ChiikiTankaUpd.Enabled = False
                            End If
                            currentInsurance.SetInsuranceAreaPriceList(maxAreaPriceMasterList)
                            tmpInsuranceAreaPriceList = New ArrayList
                        Else
                            btn_ChiikiTankaUpd.Enabled = False
                            currentInsurance.SetInsuranceAreaPriceList(New ArrayList)
                            tmpInsuranceAreaPriceList = New ArrayList
                        End If
                        chiikiKubunIndex = icmb_ChiikiKubun.SelectedIndex
                    Else
                        ' No puts the previous index back. That re-enters this handler with the
                        ' stored and selected indexes equal, so the conflict check is skipped.
                        icmb_ChiikiKubun.SelectedIndex = chiikiKubunIndex
                    End If
                Else
                    ' For a new record, the list is reset only when the index really changed.
                    ' Choosing index 0 always empties both lists.
                    If isNew Then
                        If icmb_ChiikiKubun.SelectedIndex > 0 Then
                            If Not idt_Nengetsu.Value.Equals(Nothing) Then
                                btn_ChiikiTankaUpd.Enabled = True
                            Else
                                btn_ChiikiTankaUpd.Enabled = False
                            End If
                            If chiikiKubunIndex <> icmb_ChiikiKubun.SelectedIndex Then
                                currentInsurance.SetInsuranceAreaPriceList(maxAreaPriceMasterList)
                                tmpInsuranceAreaPriceList = New ArrayList
                            End If
                        Else
                            btn_ChiikiTankaUpd.Enabled = False
                            currentInsurance.SetInsuranceAreaPriceList(New ArrayList)
                            tmpInsuranceAreaPriceList = New ArrayList
                        End If
                        chiikiKubunIndex = icmb_ChiikiKubun.SelectedIndex
                    ElseIf firstOpenFlg Then
                        If icmb_ChiikiKubun.SelectedIndex > 0 Then
                            If Not idt_Nengetsu.Value.Equals(Nothing) Then
                                btn_ChiikiTankaUpd.Enabled = True
                            Else
                                btn_ChiikiTankaUpd.Enabled = False
                            End If
                            tmpInsuranceAreaPriceList = New ArrayList
                        Else
                            btn_ChiikiTankaUpd.Enabled = False
                            currentInsurance.SetInsuranceAreaPriceList(New ArrayList)
                        End If
                        chiikiKubunIndex = icmb_ChiikiKubun.SelectedIndex
                        firstOpenFlg = False
                    Else
                        ' For an existing record after the first selection, the rule is the same
                        ' as for a new record: reset on a real change, and empty on index 0.
                        If icmb_ChiikiKubun.SelectedIndex > 0 Then
                            If Not idt_Nengetsu.Value.Equals(Nothing) Then
                                btn_ChiikiTankaUpd.Enabled = True
                            Else
                                btn_ChiikiTankaUpd.Enabled = False
                            End If
                            If chiikiKubunIndex <> icmb_ChiikiKubun.SelectedIndex Then
                                currentInsurance.SetInsuranceAreaPriceList(maxAreaPriceMasterList)
                                tmpInsuranceAreaPriceList = New ArrayList
                            End If
                        Else
                            btn_ChiikiTankaUpd.Enabled = False
                            currentInsurance.SetInsuranceAreaPriceList(New ArrayList)
                            tmpInsuranceAreaPriceList = New ArrayList
                        End If
                        chiikiKubunIndex = icmb_ChiikiKubun.SelectedIndex
                    End If
                End If
            End If

        End Sub

        ''' <summary>
        ''' When a start month is present, the district combo and list button are enabled. The price
        ''' button is enabled only if a district other than index 0 is also selected. With no month,
        ''' all three are disabled.
        ''' </summary>
        Private Sub idt_Nengetsu_LostFocus(sender As Object, e As EventArgs) Handles idt_Nengetsu.LostFocus
            If Not Me.idt_Nengetsu.Value.Equals(Nothing) Then
                If Me.icmb_ChiikiKubun.SelectedIndex <> 0 Then
                    Me.btn_ChiikiTankaUpd.Enabled = True
                Else
                    Me.btn_ChiikiTankaUpd.Enabled = False
                End If
                Me.btn_ChiikiList.Enabled = True
                Me.icmb_ChiikiKubun.Enabled = True
            Else
                Me.btn_ChiikiTankaUpd.Enabled = False
                Me.btn_ChiikiList.Enabled = False
                Me.icmb_ChiikiKubun.Enabled = False
            End If
        End Sub

        ''' <summary>
        ''' Opens the area notice HTML page from the application's HTML directory in an external
        ''' process. If the number has at least two characters, it adds an anchor made of the first
        ''' two: for example, "123456" becomes "AreaNotice.html#12".
        ''' </summary>
        Private Sub btn_ChiikiList_Click(sender As Object, e As EventArgs) Handles btn_ChiikiList.Click
            Dim pageName As String = ApplicationInfo.GetInstance.GetHtmlDirectory & "Notice\AreaNotice.html"
            If Not ied_No.Text.Trim.Equals("") AndAlso ied_No.Text.Length >= 2 Then
                pageName = pageName & "#" & ied_No.Text.Substring(0, 2)
            End If
            ' Using disposes the Process object after Start returns; the program it launched keeps
            ' running.
            Using p As New Process()
                With p.StartInfo
                    .FileName = "iexplore.exe"
                    .Arguments = pageName
                    .Verb = "open"
                    .WindowStyle = ProcessWindowStyle.Normal
                End With

                p.Start()
            End Using

        End Sub

        ''' <summary>
        ''' Restricted mode for a row that is not the first of its number: only the service group is
        ''' usable. It reloads currentInsurance from the controller by the active row's number and
        ''' start month, replacing the previous object. The price button is enabled only if the
        ''' record has a district code. Setting pastFlg passes it to the district-cost dialog and
        ''' disables the district controls in ClearGrpInsuranceInfo.
        ''' </summary>
        Private Sub setGrp_HokensyaInfoEnable()

            grp_HokensyaInfo.Enabled = True
            lbl_Number.Enabled = False
            ied_No.Enabled = False
            lbl_Name.Enabled = False
            ied_Meisyo.Enabled = False
            lbl_StartYearMonth.Enabled = False
            idt_Nengetsu.Enabled = False
            lbl_Kubun.Enabled = False
            icmb_Kubun.Enabled = False
            lbl_ChiikiKubun.Enabled = False
            icmb_ChiikiKubun.Enabled = False
            btn_ChiikiList.Enabled = False

            grp_LimitMoney.Enabled = False
            grp_ServiceInfo.Enabled = True

            Dim sheetModel = Me.spr_List_Sheet1.Models.Data
            Dim selectedRowIndex = Me.spr_List_Sheet1.ActiveRowIndex
            Dim insuranceNo = sheetModel.GetValue(selectedRowIndex, 0).ToString()
            Dim startMonth = DateUtil.ToDominicalMonth(sheetModel.GetValue(selectedRowIndex, 1).ToString())

            Dim controller As InsuranceLedgerController = New InsuranceLedgerController()
            currentInsurance = controller.GetInsurance(insuranceNo, startMonth)
            Dim districtCode As String = currentInsurance.GetDistrictTypeCode()
            If Not String.IsNullOrEmpty(districtCode) Then
                btn_ChiikiTankaUpd.Enabled = True
            Else
                btn_ChiikiTankaUpd.Enabled = False
            End If
            pastFlg = True
        End Sub

        ''' <summary>
        ''' Unlocks every header field, the limit-amount group and the service group. SetUpdateMode
        ''' then locks ied_No again for existing records.
        ''' </summary>
        Private Sub setNewGrp_HokensyaInfoEnable()

            grp_HokensyaInfo.Enabled = True
            lbl_Number.Enabled = True
            ied_No.Enabled = True
            lbl_Name.Enabled = True
            ied_Meisyo.Enabled = True
            lbl_StartYearMonth.Enabled = True
            idt_Nengetsu.Enabled = True
            lbl_Kubun.Enabled = True
            icmb_Kubun.Enabled = True
            lbl_ChiikiKubun.Enabled = True
            icmb_ChiikiKubun.Enabled = True
            btn_ChiikiList.Enabled = True
            grp_LimitMoney.Enabled = True
            grp_ServiceInfo.Enabled = True

        End Sub

    End Class
End Namespace
