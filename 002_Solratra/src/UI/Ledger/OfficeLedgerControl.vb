Imports Business.Ledger.MOffice
Imports Business.Ledger.MOffice.TO
Imports Business.Master.TO

Namespace UI.Ledger
    ''' <summary>
    ''' 事業所台帳(事業所の一覧、表示、追加、登録、削除)
    ''' </summary>
    Public Class OfficeLedgerControl
        Inherits MenuScreenForm

        '表示中の事業所(新規のときNothing)
        Private currentOffice As Office

        Public Sub New()
            MyBase.New("事業所台帳")
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' Fills the list with nothing selected, then clears the editor into new-entry mode.
        ''' </summary>
        Private Sub OfficeLedgerControl_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
            Try
                SetOfficeList(Nothing)
                btn_New_Click(Nothing, Nothing)
            Catch ex As Exception
                MessageBoxViewer.ShowErrorDialog(ex)
            End Try
        End Sub

        ''' <summary>
        ''' 事業所の一覧を作り直し、指定の事業所を選ぶ
        ''' </summary>
        Private Sub SetOfficeList(ByVal officeNo As String)
            ' Rebuilds from the ledger each time. Setting the selection while adding fires
            ' SelectedIndexChanged, which loads that office into the editor. Passing Nothing
            ' selects no row, because no number equals Nothing.
            lst_Office.Items.Clear()
            For Each office As Office In OfficeLedger.GetInstance().GetOffices()
                ' Each entry is the number, a full-width space, then the name. The selection
                ' handler splits on that full-width space to recover the number, so the format
                ' must stay in step with it.
                lst_Office.Items.Add(office.GetOfficeNo() & "　" & office.GetOfficeName())
                If office.GetOfficeNo().Equals(officeNo) Then
                    lst_Office.SelectedIndex = lst_Office.Items.Count - 1
                End If
            Next
        End Sub

        Private Sub lst_Office_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lst_Office.SelectedIndexChanged
            ' Clearing the list or its selection leaves the index at -1, and there is nothing to
            ' load then.
            If lst_Office.SelectedIndex < 0 Then
                Return
            End If
            Try
                ' Fetches the office from the ledger again by its number, not by its list
                ' position.
                currentOffice = OfficeLedger.GetInstance().GetOffice(lst_Office.SelectedItem.ToString().Split("　"c)(0))
                txt_OfficeNo.Text = currentOffice.GetOfficeNo()
                txt_OfficeNo.ReadOnly = True
                txt_OfficeName.Text = currentOffice.GetOfficeName()
                ' Kind codes 1 to 3 map to combo indexes 0 to 2; for example, kind "2" selects
                ' 2:職業紹介. A kind that is not numeric makes CInt throw, and the catch below shows
                ' the error.
                cmb_OfficeKind.SelectedIndex = CInt(currentOffice.GetOfficeKind()) - 1
                chk_SocialWelfareReduction.Checked = currentOffice.IsSocialWelfareReduction()
                grd_Service.Rows.Clear()
                ' The grid columns are service kind code, start month, end month and 処遇改善 code, in
                ' the same order that btn_Regist_Click reads them back.
                For Each service As OfficeService In currentOffice.GetOfficeServices()
                    grd_Service.Rows.Add(service.GetServiceKindCode(), service.GetStartMonth(), service.GetEndMonth(), service.GetSyogukaizen())
                Next
                ' Delete is enabled only after an office has been loaded into currentOffice.
                btn_Delete.Enabled = True
            Catch ex As Exception
                MessageBoxViewer.ShowErrorDialog(ex)
            End Try
        End Sub

        Private Sub btn_New_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_New.Click
            ' A currentOffice of Nothing marks new-entry mode for btn_Regist_Click. This is the
            ' only place the number box becomes editable.
            currentOffice = Nothing
            lst_Office.ClearSelected()
            txt_OfficeNo.Text = String.Empty
            txt_OfficeNo.ReadOnly = False
            txt_OfficeName.Text = String.Empty
            ' Starts at kind 1 (1:自社).
            cmb_OfficeKind.SelectedIndex = 0
            chk_SocialWelfareReduction.Checked = False
            grd_Service.Rows.Clear()
            btn_Delete.Enabled = False
        End Sub

        ''' <summary>
        ''' 新規なら追加し、表示中の事業所なら画面の内容で置き換える(担当ケアマネ等の画面にない項目はそのまま)
        ''' </summary>
        Private Sub btn_Regist_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Regist.Click
            Try
                ' CheckRequire throws InvalidDataException when a box is empty. The handler below
                ' shows its message and focuses that box.
                UIDataValidator.CheckRequire(txt_OfficeNo)
                UIDataValidator.CheckRequire(txt_OfficeName)
                ' Turns the combo index 0 to 2 into the kind string "1" to "3".
                Dim kind As String = CStr(cmb_OfficeKind.SelectedIndex + 1)
                ' An existing office is edited in place and only its service list is emptied, so
                ' fields not shown on this screen keep their values. The number box is read-only
                ' then, so its value is not applied.
                Dim office As Office = currentOffice
                If office Is Nothing Then
                    office = New Office(txt_OfficeNo.Text, txt_OfficeName.Text, kind)
                Else
                    office.SetOfficeName(txt_OfficeName.Text)
                    office.SetOfficeKind(kind)
                    office.GetOfficeServices().Clear()
                End If
                office.SetSocialWelfareReduction(chk_SocialWelfareReduction.Checked)
                For Each row As DataGridViewRow In grd_Service.Rows
                    Dim code As String = Convert.ToString(row.Cells(0).Value)
                    ' Skips the grid's blank new-entry row and any row without a service kind
                    ' code.
                    If row.IsNewRow OrElse code = String.Empty Then
                        Continue For
                    End If
                    Dim endMonth As String = Convert.ToString(row.Cells(2).Value)
                    ' An empty end month is saved as 999999. For example, a row with code 11 and a
                    ' blank end month is stored with end month 999999.
                    If endMonth = String.Empty Then
                        endMonth = "999999"
                    End If
                    ' Only the code comes from the grid, and the ServiceKind name is left empty.
                    ' Every row is added with buttonModule.OFFICE_NEW, whether the office is new
                    ' or being edited.
                    office.AddOfficeService(New OfficeService(office.GetOfficeNo(), New ServiceKind(code, String.Empty), _
                        Convert.ToString(row.Cells(1).Value), endMonth, Convert.ToString(row.Cells(3).Value)), Office.buttonModule.OFFICE_NEW)
                Next
                ' currentOffice, not the local variable, chooses between register and modify,
                ' because the local is always set by this point.
                If currentOffice Is Nothing Then
                    OfficeLedger.GetInstance().RegistOffice(office)
                Else
                    OfficeLedger.GetInstance().ModifyOffice(office)
                End If
                ' Rebuilding the list and reselecting the saved office reloads the editor from the
                ' ledger.
                SetOfficeList(office.GetOfficeNo())
            Catch ex As InvalidDataException
                ' Shows the validation message and moves focus to the box that failed.
                MessageBoxViewer.ShowDialog(ex.GetCode())
                ex.GetControl().Focus()
            Catch ex As Exception
                MessageBoxViewer.ShowErrorDialog(ex)
            End Try
        End Sub

        Private Sub btn_Delete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Delete.Click
            Try
                ' Removes the office only after the user answers Yes to QKC602. The list and
                ' editor are then reset to new-entry mode.
                If MessageBoxViewer.ShowDialog("QKC602") = DialogResult.Yes Then
                    OfficeLedger.GetInstance().RemoveOffice(currentOffice)
                    SetOfficeList(Nothing)
                    btn_New_Click(Nothing, Nothing)
                End If
            Catch ex As Exception
                MessageBoxViewer.ShowErrorDialog(ex)
            End Try
        End Sub

        Private Sub btn_Close_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Close.Click
            Me.Close()
        End Sub

        Private Sub InitializeComponent()
            Me.lst_Office = New System.Windows.Forms.ListBox()
            Me.lbl_OfficeNo = New System.Windows.Forms.Label()
            Me.txt_OfficeNo = New System.Windows.Forms.TextBox()
            Me.lbl_OfficeName = New System.Windows.Forms.Label()
            Me.txt_OfficeName = New System.Windows.Forms.TextBox()
            Me.lbl_OfficeKind = New System.Windows.Forms.Label()
            Me.cmb_OfficeKind = New System.Windows.Forms.ComboBox()
            Me.chk_SocialWelfareReduction = New System.Windows.Forms.CheckBox()
            Me.grd_Service = New System.Windows.Forms.DataGridView()
            Me.btn_New = New System.Windows.Forms.Button()
            Me.btn_Regist = New System.Windows.Forms.Button()
            Me.btn_Delete = New System.Windows.Forms.Button()
            Me.btn_Close = New System.Windows.Forms.Button()
            Me.SuspendLayout()
            '
            'lst_Office
            '
            Me.lst_Office.Location = New System.Drawing.Point(12, 12)
            Me.lst_Office.Name = "lst_Office"
            Me.lst_Office.Size = New System.Drawing.Size(260, 496)
            '
            'lbl_OfficeNo
            '
            Me.lbl_OfficeNo.AutoSize = True
            Me.lbl_OfficeNo.Location = New System.Drawing.Point(290, 15)
            Me.lbl_OfficeNo.Text = "事業所番号"
            '
            'txt_OfficeNo
            '
            Me.txt_OfficeNo.Location = New System.Drawing.Point(390, 12)
            Me.txt_OfficeNo.MaxLength = 10
            Me.txt_OfficeNo.Name = "txt_OfficeNo"
            Me.txt_OfficeNo.Size = New System.Drawing.Size(120, 19)
            '
            'lbl_OfficeName
            '
            Me.lbl_OfficeName.AutoSize = True
            Me.lbl_OfficeName.Location = New System.Drawing.Point(290, 43)
            Me.lbl_OfficeName.Text = "事業所名"
            '
            'txt_OfficeName
            '
            Me.txt_OfficeName.Location = New System.Drawing.Point(390, 40)
            Me.txt_OfficeName.Name = "txt_OfficeName"
            Me.txt_OfficeName.Size = New System.Drawing.Size(390, 19)
            '
            'lbl_OfficeKind
            '
            Me.lbl_OfficeKind.AutoSize = True
            Me.lbl_OfficeKind.Location = New System.Drawing.Point(290, 71)
            Me.lbl_OfficeKind.Text = "事業所種別"
            '
            'cmb_OfficeKind
            '
            Me.cmb_OfficeKind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmb_OfficeKind.Items.AddRange(New Object() {"1:自社", "2:職業紹介", "3:他社"})
            Me.cmb_OfficeKind.Location = New System.Drawing.Point(390, 68)
            Me.cmb_OfficeKind.Name = "cmb_OfficeKind"
            Me.cmb_OfficeKind.Size = New System.Drawing.Size(120, 20)
            '
            'chk_SocialWelfareReduction
            '
            Me.chk_SocialWelfareReduction.AutoSize = True
            Me.chk_SocialWelfareReduction.Location = New System.Drawing.Point(530, 70)
            Me.chk_SocialWelfareReduction.Name = "chk_SocialWelfareReduction"
            Me.chk_SocialWelfareReduction.Text = "社会福祉法人軽減"
            '
            'grd_Service(サービス種類コード、開始年月、終了年月、処遇改善加算コード)
            '
            Me.grd_Service.Columns.Add("ServiceKindCode", "サービス種類")
            Me.grd_Service.Columns.Add("StartMonth", "開始年月")
            Me.grd_Service.Columns.Add("EndMonth", "終了年月")
            Me.grd_Service.Columns.Add("Syogukaizen", "処遇改善")
            Me.grd_Service.Location = New System.Drawing.Point(290, 100)
            Me.grd_Service.Name = "grd_Service"
            Me.grd_Service.Size = New System.Drawing.Size(490, 408)
            '
            'btn_New
            '
            Me.btn_New.Location = New System.Drawing.Point(410, 522)
            Me.btn_New.Name = "btn_New"
            Me.btn_New.Size = New System.Drawing.Size(88, 26)
            Me.btn_New.Text = "新規"
            '
            'btn_Regist
            '
            Me.btn_Regist.Location = New System.Drawing.Point(504, 522)
            Me.btn_Regist.Name = "btn_Regist"
            Me.btn_Regist.Size = New System.Drawing.Size(88, 26)
            Me.btn_Regist.Text = "登録"
            '
            'btn_Delete
            '
            Me.btn_Delete.Location = New System.Drawing.Point(598, 522)
            Me.btn_Delete.Name = "btn_Delete"
            Me.btn_Delete.Size = New System.Drawing.Size(88, 26)
            Me.btn_Delete.Text = "削除"
            '
            'btn_Close
            '
            Me.btn_Close.Location = New System.Drawing.Point(692, 522)
            Me.btn_Close.Name = "btn_Close"
            Me.btn_Close.Size = New System.Drawing.Size(88, 26)
            Me.btn_Close.Text = "閉じる"
            '
            'OfficeLedgerControl
            '
            Me.Controls.AddRange(New Control() {Me.lst_Office, Me.lbl_OfficeNo, Me.txt_OfficeNo, Me.lbl_OfficeName, Me.txt_OfficeName, _
                Me.lbl_OfficeKind, Me.cmb_OfficeKind, Me.chk_SocialWelfareReduction, Me.grd_Service, Me.btn_New, Me.btn_Regist, Me.btn_Delete, Me.btn_Close})
            Me.Name = "OfficeLedgerControl"
            Me.ResumeLayout(False)
            Me.PerformLayout()
        End Sub
        ''' <summary>
        ''' WithEvents lets the Handles clauses above bind to these controls.
        ''' </summary>
        Friend WithEvents lst_Office As System.Windows.Forms.ListBox
        Friend WithEvents lbl_OfficeNo As System.Windows.Forms.Label
        Friend WithEvents txt_OfficeNo As System.Windows.Forms.TextBox
        Friend WithEvents lbl_OfficeName As System.Windows.Forms.Label
        Friend WithEvents txt_OfficeName As System.Windows.Forms.TextBox
        Friend WithEvents lbl_OfficeKind As System.Windows.Forms.Label
        Friend WithEvents cmb_OfficeKind As System.Windows.Forms.ComboBox
        Friend WithEvents chk_SocialWelfareReduction As System.Windows.Forms.CheckBox
        Friend WithEvents grd_Service As System.Windows.Forms.DataGridView
        Friend WithEvents btn_New As System.Windows.Forms.Button
        Friend WithEvents btn_Regist As System.Windows.Forms.Button
        Friend WithEvents btn_Delete As System.Windows.Forms.Button
        Friend WithEvents btn_Close As System.Windows.Forms.Button
    End Class
End Namespace
