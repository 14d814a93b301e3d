' Handles the insurance ledger form's register, cancel and close actions, and builds the
' per-service-kind price list from the screen's combos. Registering runs the current-base setup
' and validation first, rebuilds the price list only when the insurer radio is on and a region is
' chosen, saves, then resets the form and reloads the list. Cancel and close ask for confirmation
' only while editing; in reference mode they leave without asking. Other helpers switch the
' service-kind combos' enabled state and colours together. They also attach one shared click
' handler to every nested control so that clicks outside the insurer combo call its
' SetListViewDisplay.
Imports UI.Common
Imports UI.Common.Base
Imports UI.Common.Info
Imports UI.Common.Column
Imports UI.Master
Imports UI.Inquiry
Imports UI.Hlp
Imports Business.Common
Imports Business.Ledger.Insurance
Imports Business.Ledger.Insurance.TO
Imports Business.Master.TO
Imports Business.Print
Imports Business.Ledger.User


Namespace UI.Ledger
Partial Public Class InsuranceLedgerControl
    Inherits System.Windows.Forms.Form
    Implements IMenuClosingHandler

    'ﾃﾞｰﾀ変更されたか

    '新規かどうか

    '参照用かどうか

    '参照画面（中断で使用）

    Private Sub SetInsuranceAreaPriceDataFromControl(ByVal isNeedChangeCurrent As Boolean)

        '取得した情報を設定
        Dim calCulData As New ArrayList

        ' The list is built in a fixed order from A1 to AF, one entry per service-kind code. A1
        ' and A5 take their payroll type codes from fields; every other code reads the SubItems
        ' entry at its combo's SelectedIndex, so each of those combos needs a selected item before
        ' this runs.
        Dim insuranceAreaPrice As New Business.Master.TO.InsuranceDistrictCost
        insuranceAreaPrice.SetServiceKindCode("A1")
        insuranceAreaPrice.SetPayrollTypeCode(Me.payrollTypeCodeA1)
        calCulData.Add(insuranceAreaPrice)

        insuranceAreaPrice = New Business.Master.TO.InsuranceDistrictCost
        insuranceAreaPrice.SetServiceKindCode("A2")
        insuranceAreaPrice.SetPayrollTypeCode(CStr(Me.icmb_ServiceKindA2.SubItems(Me.icmb_ServiceKindA2.SelectedIndex)))
        calCulData.Add(insuranceAreaPrice)

        insuranceAreaPrice = New Business.Master.TO.InsuranceDistrictCost
        insuranceAreaPrice.SetServiceKindCode("A3")
        insuranceAreaPrice.SetPayrollTypeCode(CStr(Me.icmb_ServiceKindA3.SubItems(Me.icmb_ServiceKindA3.SelectedIndex)))
        calCulData.Add(insuranceAreaPrice)

        insuranceAreaPrice = New Business.Master.TO.InsuranceDistrictCost
        insuranceAreaPrice.SetServiceKindCode("A4")
        insuranceAreaPrice.SetPayrollTypeCode(CStr(Me.icmb_ServiceKindA4.SubItems(Me.icmb_ServiceKindA4.SelectedIndex)))
        calCulData.Add(insuranceAreaPrice)

        insuranceAreaPrice = New Business.Master.TO.InsuranceDistrictCost
        insuranceAreaPrice.SetServiceKindCode("A5")
        insuranceAreaPrice.SetPayrollTypeCode(Me.payrollTypeCodeA5)
        calCulData.Add(insuranceAreaPrice)

        insuranceAreaPrice = New Business.Master.TO.InsuranceDistrictCost
        insuranceAreaPrice.SetServiceKindCode("A6")
        insuranceAreaPrice.SetPayrollTypeCode(CStr(Me.icmb_ServiceKindA6.SubItems(Me.icmb_ServiceKindA6.SelectedIndex)))
        calCulData.Add(insuranceAreaPrice)

        insuranceAreaPrice = New Business.Master.TO.InsuranceDistrictCost
        insuranceAreaPrice.SetServiceKindCode("A7")
        insuranceAreaPrice.SetPayrollTypeCode(CStr(Me.icmb_ServiceKindA7.SubItems(Me.icmb_ServiceKindA7.SelectedIndex)))
        calCulData.Add(insuranceAreaPrice)

        insuranceAreaPrice = New Business.Master.TO.InsuranceDistrictCost
        insuranceAreaPrice.SetServiceKindCode("A8")
        insuranceAreaPrice.SetPayrollTypeCode(CStr(Me.icmb_ServiceKindA8.SubItems(Me.icmb_ServiceKindA8.SelectedIndex)))
        calCulData.Add(insuranceAreaPrice)

        insuranceAreaPrice = New Business.Master.TO.InsuranceDistrictCost
        insuranceAreaPrice.SetServiceKindCode("A9")
        insuranceAreaPrice.SetPayrollTypeCode(CStr(Me.icmb_ServiceKindA9.SubItems(Me.icmb_ServiceKindA9.SelectedIndex)))
        calCulData.Add(insuranceAreaPrice)

        insuranceAreaPrice = New Business.Master.TO.InsuranceDistrictCost
        insuranceAreaPrice.SetServiceKindCode("AA")
        insuranceAreaPrice.SetPayrollTypeCode(CStr(Me.icmb_ServiceKindAA.SubItems(Me.icmb_ServiceKindAA.SelectedIndex)))
        calCulData.Add(insuranceAreaPrice)

        insuranceAreaPrice = New Business.Master.TO.InsuranceDistrictCost
        insuranceAreaPrice.SetServiceKindCode("AB")
        insuranceAreaPrice.SetPayrollTypeCode(CStr(Me.icmb_ServiceKindAB.SubItems(Me.icmb_ServiceKindAB.SelectedIndex)))
        calCulData.Add(insuranceAreaPrice)

        insuranceAreaPrice = New Business.Master.TO.InsuranceDistrictCost
        insuranceAreaPrice.SetServiceKindCode("AC")
        insuranceAreaPrice.SetPayrollTypeCode(CStr(Me.icmb_ServiceKindAC.SubItems(Me.icmb_ServiceKindAC.SelectedIndex)))
        calCulData.Add(insuranceAreaPrice)

        insuranceAreaPrice = New Business.Master.TO.InsuranceDistrictCost
        insuranceAreaPrice.SetServiceKindCode("AD")
        insuranceAreaPrice.SetPayrollTypeCode(CStr(Me.icmb_ServiceKindAD.SubItems(Me.icmb_ServiceKindAD.SelectedIndex)))
        calCulData.Add(insuranceAreaPrice)

        insuranceAreaPrice = New Business.Master.TO.InsuranceDistrictCost
        insuranceAreaPrice.SetServiceKindCode("AE")
        insuranceAreaPrice.SetPayrollTypeCode(CStr(Me.icmb_ServiceKindAE.SubItems(Me.icmb_ServiceKindAE.SelectedIndex)))
        calCulData.Add(insuranceAreaPrice)

        insuranceAreaPrice = New Business.Master.TO.InsuranceDistrictCost
        insuranceAreaPrice.SetServiceKindCode("AF")
        insuranceAreaPrice.SetPayrollTypeCode(CStr(Me.icmb_ServiceKindAF.SubItems(Me.icmb_ServiceKindAF.SelectedIndex)))
        calCulData.Add(insuranceAreaPrice)

        ' When isNeedChangeCurrent is True, both fields point to the same ArrayList instance, so a
        ' later change through one field shows through the other.
        If isNeedChangeCurrent Then
            Me.insuranceAreaPriceList = calCulData
        End If

        ' The temporary list is replaced on every call, whether or not the current list is.
        Me.tmpInsuranceAreaPriceList = calCulData

    End Sub

    '*****************************************
    '名前  ：      SetAllBackgroundColor
    '機能  ：      入力可能なコントロールの背景色を設定
    '返り値：      
    '備考　：      
    '修歴  : 　　　2019/02/01
    '*****************************************
    Private Sub SetAllBackgroundColor(ByVal color As Color)
        ' Covers the thirteen editable service-kind combos. A1 and A5 have no combo here because
        ' their codes come from fields.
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

    '*****************************************
    '名前  ：      btn_Touroku_Click
    '機能  ：      登録ボタン押下処理
    '返り値：      
    '備考　：      
    '修歴  : 　　　2005/10/31 作成
    '*****************************************
    Private Sub btn_Touroku_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Touroku.Click
        ' Layout stays suspended through save, reset and reload. The matching ResumeLayout comes
        ' after the Try block, so it also runs after either caught exception.
        Me.SuspendLayout()
        Try

            'データの変更がない場合でも処理終了はしない    2008.07.07

            SetCurrentInsuranceLimitBase()

            'チェック処理開始
            CheckData()

            '更新時に地域区分内容が無くても更新できるように修正 2008.08.07
            If Me.rdo_Hokensya.Checked AndAlso Me.icmb_ChiikiKubun.SelectedIndex > 0 Then
                SetInsuranceAreaPriceDataFromControl(True)
            End If

            '登録処理
            RegistInsurance()

            ' The form returns to default mode before the list is reloaded, so SetInsuranceList
            ' runs against the reset screen state.
            SetDefaultMode()

            '一覧の再設定
            SetInsuranceList()


            Me.icmb_Insurer.SelectedIndex = -1   'ADD 2008/06/09 登録後は保険者の選択をクリアする

            ' ADD 2008/06/02 更新時に印刷させるように修正 start
            Me.grp_LimitMoney.Visible = True
            Me.grp_Zengaku.Visible = True
            Me.grp_ServiceInfo.Visible = True
            Me.spr_ServiceList.Visible = True

            ' Print is allowed here for reference or existing records. Further down, the print
            ' button is set to disabled again once the radio is reset.
            If Me.isReference OrElse Not Me.isNew Then
                Me.tlb_btn_Print.Enabled = True
            Else
                Me.tlb_btn_Print.Enabled = False
            End If

            'ADD 2008/06/02 更新時に印刷させるように修正 end
            Me.lbl_ChiikiKubun.Visible = True
            Me.icmb_ChiikiKubun.Visible = True
            Me.btn_ChiikiList.Visible = True

            If Me.spr_ServiceList.Visible Then
                Spr_ServiceList_ScrollBar_Load(spr_ServiceList)
            End If

            'MOD 2008/06/09
            RemoveHandler Me.rdo_Hokensya.CheckedChanged, AddressOf rdo_Hokensya_CheckedChanged
            Me.rdo_Hokensya.Checked = True
            '登録後は削除ボタンを使用できないようにする
            Me.tlb_btn_Delete.Enabled = False

            ' 印刷ボタンの使用可否を設定
            Me.tlb_btn_Print.Enabled = False
            AddHandler Me.rdo_Hokensya.CheckedChanged, AddressOf rdo_Hokensya_CheckedChanged

        Catch ex As InvalidDataException

            ' CheckData reports validation failures through this exception. The message code and
            ' its parameters are shown, and the offending control gets focus when the exception
            ' carries one.
            MessageBoxViewer.ShowDialog(ex.GetCode(), ex.GetParams())
            If ex.GetControl IsNot Nothing Then
                ex.GetControl.Focus()
            End If
        Catch ex As Business.BusinessException
            'データのコミットは失敗しているようなので何もしない
            MessageBoxViewer.ShowErrorDialog(ex)
        End Try
        Me.ResumeLayout()

    End Sub

    '*****************************************
    '名前  ：      btn_Cancel_Click
    '機能  ：      キャンセルボタン押下処理
    '返り値：      
    '備考　：      
    '修歴  : 　　　2005/10/31 作成
    '　　　  : 　　2006/07/07 「削除中に操作ミス」対策
    '*****************************************
    Private Sub btn_Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click

        ' In reference mode nothing can have been edited, so the form resets without confirmation.
        ' The insurer list is not reloaded on this path.
        If isReference Then
            'ADD 2008/06/09
            SetDefaultMode()
            Me.icmb_Insurer.SelectedIndex = -1

        Else
            ' While editing, the QKC002 confirmation must be answered Yes before anything is
            ' reset.
            If editting Then

                'ﾀﾞｲｱﾛｸﾞを表示して、ユーザが「はい」ボタンを押したらキャンセル（修正）処理実施
                If MessageBoxViewer.ShowDialog("QKC002") = DialogResult.Yes Then  'ADD 2008/06/09

                    '一覧の再設定
                    SetInsuranceList()

                    Me.icmb_Insurer.SelectedIndex = -1   'ADD 2008/06/09 キャンセル後は保険者の選択をクリアする

                    '画面の状態をデフォルトに戻す
                    SetDefaultMode()

                Else
                    ' Answering No leaves the form and its unsaved edits as they are.
                    Exit Sub
                End If

            Else
                '一覧の再設定
                SetInsuranceList()

                Me.icmb_Insurer.SelectedIndex = -1   'ADD 2008/06/09 キャンセル後は保険者の選択をクリアする

                '画面の状態をデフォルトに戻す
                SetDefaultMode()
            End If

        End If
    End Sub

    '*****************************************
    '名前  ：      spr_ServiceList_CellDoubleClick
    '機能  ：      グリッドのダブルクリック時
    '返り値：      
    '備考　：      
    '修歴  : 　　　2005/10/31 作成
    '*****************************************
    Private Sub spr_ServiceList_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles spr_ServiceList.CellDoubleClick

        ' RowIndex is -1 for the column header row, so header double-clicks are ignored.
        If e.RowIndex >= 0 Then
            '現在選択されている行をクリア
            spr_ServiceList.ClearSelection()
            '選択された行を選択状態にする
            spr_ServiceList.Rows(e.RowIndex).Cells(0).Selected = True

            ' The first cell of the clicked row is selected before the edit handler is reused, so
            ' that handler finds this row as the current selection.
            btn_Shusei_Click(sender, e)
        End If

    End Sub
    '*****************************************
    '名前  ：      spr_ServiceList_CellClick
    '機能  ：      グリッドのクリック時
    '返り値：      
    '備考　：      
    '修歴  : 　　　2013/01/30 新規作成
    '*****************************************
    Private Sub spr_ServiceList_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles spr_ServiceList.CellClick

        ' A single click only moves the selection to the clicked row's first cell and opens
        ' nothing. Header clicks are again skipped.
        If e.RowIndex >= 0 Then
            '現在選択されている行をクリア
            spr_ServiceList.ClearSelection()
            '選択された行を選択状態にする
            spr_ServiceList.Rows(e.RowIndex).Cells(0).Selected = True
        End If

    End Sub
    '*****************************************
    '名前  ：      InsuranceLedgerControl_Shown
    '機能  ：      フォーム表示時
    '返り値：      
    '備考　：      
    '修歴  : 　　　2005/10/31 作成
    '*****************************************
    Private Sub InsuranceLedgerControl_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        BringToFront()
    End Sub


    '*****************************************
    '名前  ：      InsuranceLedgerControl_FormClosing
    '機能  ：      フォームが終了する時
    '返り値：      
    '備考　：      
    '修歴  : 　　　2005/10/31 作成
    '*****************************************
    Private Sub InsuranceLedgerControl_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '参照画面表示中の場合は、自画面を閉じて参照画面をアクティブにする
        If isReference Then
            'ADD 2008/06/09
            Dispose()
            ' In reference mode this form is disposed and the form that opened it is restored and
            ' brought forward. The menu is not notified on this path.
            If Not IsNothing(perForm) Then

                perForm.WindowState = FormWindowState.Normal
                perForm.BringToFront()

            End If
        Else
            ' While editing, closing needs a Yes to QKC004. The menu is notified before Dispose on
            ' each path that lets the form close.
            If editting Then

                'ﾀﾞｲｱﾛｸﾞを表示して、ユーザが「はい」ボタンを押したら終了
                If MessageBoxViewer.ShowDialog("QKC004") = DialogResult.Yes Then  'ADD 2008/06/09
                    'mnuにフォームの終了が実行された事を通知
                    observable.NotifyMenu()
                    Dispose()
                Else
                    'ADD 2008/06/09
                    e.Cancel = True
                    Exit Sub

                End If

            Else
                'mnuにフォームの終了が実行された事を通知
                observable.NotifyMenu()
                Dispose()
            End If
        End If
    End Sub

    Private Sub ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem.Click
        Me.ActiveControl = Me.icmb_Insurer
        Me.ActiveControl.Focus()
        Me.ActiveControl = Me.icmb_Insurer
        Me.ActiveControl.Focus()
        Me.ActiveControl = Me.icmb_Insurer
        Me.ActiveControl.Focus()
    End Sub

    Private Sub ToolStripMenuItem_DropDownOpening(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem.DropDownOpening
        ' The manual submenu's items are filled just before the drop-down is shown.
        SetFormHelp.SetSubItem(Me.mnu_Manual)
    End Sub

    Private Sub InsuranceLedgerControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        ' A click on the form's own surface calls SetListViewDisplay on the insurer combo.
        Me.icmb_Insurer.SetListViewDisplay()
    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' 161 is the Windows WM_NCLBUTTONDOWN message; together with HTCAPTION it means a mouse
        ' press on the title bar. The insurer combo gets the same SetListViewDisplay call as for
        ' clicks elsewhere.
        If m.Msg = 161 AndAlso m.WParam.ToInt64() = HTCAPTION Then 'dropdown listは消えるが、変更直後の値が入っているため対象外とする
            Me.icmb_Insurer.SetListViewDisplay()
        End If

        'Windowsの予約語は深部で処理される
        MyBase.WndProc(m)

    End Sub

    ''' <summary>
    ''' Walks the control tree depth first and attaches AllControl_Click to every descendant, but
    ''' not to the control passed in. Each call adds one more attachment, so calling it twice makes
    ''' the handler run twice per click unless RemoveAll_Click is called once per attachment.
    ''' </summary>
    Private Sub SetAll_Click(ByVal ctrl As Control)

        '子コントロールが持っているようなら再帰呼び出しをして
        '子コントロールのControlCollectionを得る
        If ctrl.HasChildren Then
            For Each c As Control In ctrl.Controls
                SetAll_Click(c)

                AddHandler c.Click, AddressOf AllControl_Click
            Next
        End If

    End Sub
    Public Sub AllControl_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Controls are excluded by their Name string. Clicks on the insurer combo itself or on a
        ' control named "Button1" do not call SetListViewDisplay; any other attached control does.
        If DirectCast(sender, Control).Name <> "icmb_Insurer" AndAlso DirectCast(sender, Control).Name <> "Button1" Then
            Me.icmb_Insurer.SetListViewDisplay()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors SetAll_Click over the same tree. Each call detaches one attachment of
    ''' AllControl_Click from every descendant.
    ''' </summary>
    Private Sub RemoveAll_Click(ByVal ctrl As Control)

        '子コントロールが持っているようなら再帰呼び出しをして
        '子コントロールのControlCollectionを得る
        If ctrl.HasChildren Then
            For Each c As Control In ctrl.Controls
                RemoveAll_Click(c)

                RemoveHandler c.Click, AddressOf AllControl_Click
            Next
        End If

    End Sub


    ''' <summary>
    ''' The thirteen editable service-kind combos follow the grp_Zengaku group's Enabled state.
    ''' </summary>
    Private Sub SetGrpZengakuColor()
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
        Else
            Me.icmb_ServiceKindA2.Enabled = False
            Me.icmb_ServiceKindA3.Enabled = False
            Me.icmb_ServiceKindA4.Enabled = False
            Me.icmb_ServiceKindA6.Enabled = False
            Me.icmb_ServiceKindA7.Enabled = False
            Me.icmb_ServiceKindA8.Enabled = False
            Me.icmb_ServiceKindAA.Enabled = False
            Me.icmb_ServiceKindAC.Enabled = False
            Me.icmb_ServiceKindAE.Enabled = False
            Me.icmb_ServiceKindA9.Enabled = False
            Me.icmb_ServiceKindAB.Enabled = False
            Me.icmb_ServiceKindAD.Enabled = False
            Me.icmb_ServiceKindAF.Enabled = False
        End If
        ' Colours are applied only after the enabled state is set, because SetComboBoxBackColor
        ' picks its colour from the combo's current Enabled value. Enabled combos turn white and
        ' disabled ones get the system control colour.
        SetComboBoxBackColor(Color.White, Me.icmb_ServiceKindA2)
        SetComboBoxBackColor(Color.White, Me.icmb_ServiceKindA3)
        SetComboBoxBackColor(Color.White, Me.icmb_ServiceKindA4)
        SetComboBoxBackColor(Color.White, Me.icmb_ServiceKindA6)
        SetComboBoxBackColor(Color.White, Me.icmb_ServiceKindA7)
        SetComboBoxBackColor(Color.White, Me.icmb_ServiceKindA8)
        SetComboBoxBackColor(Color.White, Me.icmb_ServiceKindAA)
        SetComboBoxBackColor(Color.White, Me.icmb_ServiceKindAC)
        SetComboBoxBackColor(Color.White, Me.icmb_ServiceKindAE)
        SetComboBoxBackColor(Color.White, Me.icmb_ServiceKindA9)
        SetComboBoxBackColor(Color.White, Me.icmb_ServiceKindAB)
        SetComboBoxBackColor(Color.White, Me.icmb_ServiceKindAD)
        SetComboBoxBackColor(Color.White, Me.icmb_ServiceKindAF)

    End Sub


    '名前  ：      SetComboBoxBackColor
    '機能  ：      コンボボックスの背景色を変更します。
    '　
    '備考　：      自動入力で編集した箇所を識別するため
    '修歴  : 　　　2016/11/16 登録ボタン押下可否による背景色変更機能を追加
    Private Sub SetComboBoxBackColor(ByVal color As System.Drawing.Color, ByVal ComboBox As CustomControl.CustomComboBox)
        ' The requested colour applies only to enabled combos. A disabled combo always gets
        ' SystemColors.Control, whatever colour was passed in.
        If ComboBox.Enabled Then
            ComboBox.BackColor = color
        Else
            ComboBox.BackColor = SystemColors.Control
        End If
    End Sub

    Private Sub icmb_ChiikiKubun_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles icmb_ChiikiKubun.KeyDown

        ' Delete is the only key handled here; all other keys pass through to the combo unchanged.
        If e.KeyCode = Keys.Delete Then

            ' The blank item 0 means no region class. Registration then skips rebuilding the price
            ' list.
            Me.icmb_ChiikiKubun.SelectedIndex = 0
        End If

    End Sub

    Private Delegate Sub ThrowExceptionsDelegate(ByVal ex As Exception)

    Private Delegate Sub VoidDelegate()

End Class
End Namespace
