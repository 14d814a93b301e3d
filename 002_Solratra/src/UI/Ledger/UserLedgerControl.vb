Imports Business.Ledger.MUser
Imports Business.Ledger.MUser.TO

Namespace UI.Ledger
    ''' <summary>
    ''' 利用者台帳(ログイン事業所の利用者の一覧、追加、登録、削除)
    ''' </summary>
    Public Class UserLedgerControl
        Inherits MenuScreenForm

        '一覧の利用者
        Private users As IList
        '表示中の利用者(新規のときNothing)
        Private currentUser As User

        Public Sub New()
            MyBase.New("利用者台帳")
            InitializeComponent()
        End Sub

        Private Sub UserLedgerControl_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
            Try
                ' Fills the list with nothing selected, then clears the editor into new-entry
                ' mode.
                SetUserList(Nothing)
                btn_New_Click(Nothing, Nothing)
            Catch ex As Exception
                MessageBoxViewer.ShowErrorDialog(ex)
            End Try
        End Sub

        ''' <summary>
        ''' 利用者の一覧を作り直し、指定の利用者を選ぶ
        ''' </summary>
        Private Sub SetUserList(ByVal userNo As String)
            lst_User.Items.Clear()
            ' The fetched list is kept in users so that the selection handler can index it by list
            ' position. List rows and users entries share the same order for as long as this list
            ' is current.
            users = UserLedger.GetInstance().GetUsers()
            For Each user As User In users
                ' The number and name are for display only; selection uses the position, not this
                ' text.
                lst_User.Items.Add(user.GetUserNo() & "　" & user.GetUserName())
                If user.GetUserNo().Equals(userNo) Then
                    lst_User.SelectedIndex = lst_User.Items.Count - 1
                End If
            Next
        End Sub

        Private Sub lst_User_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lst_User.SelectedIndexChanged
            ' Clearing the list or its selection leaves the index at -1, and there is nothing to
            ' load then.
            If lst_User.SelectedIndex < 0 Then
                Return
            End If
            ' Looks the user up by position in users. This relies on users being the list that was
            ' last shown.
            currentUser = users(lst_User.SelectedIndex)
            txt_UserNo.Text = currentUser.GetUserNo()
            txt_UserNo.ReadOnly = True
            txt_UserName.Text = currentUser.GetUserName()
            txt_InsuranceNo.Text = currentUser.GetInsuranceNo()
            ' Delete is enabled only after a user has been loaded into currentUser.
            btn_Delete.Enabled = True
        End Sub

        Private Sub btn_New_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_New.Click
            ' A currentUser of Nothing marks new-entry mode. This is the only place the number box
            ' becomes editable.
            currentUser = Nothing
            lst_User.ClearSelected()
            txt_UserNo.Text = String.Empty
            txt_UserNo.ReadOnly = False
            txt_UserName.Text = String.Empty
            txt_InsuranceNo.Text = String.Empty
            btn_Delete.Enabled = False
        End Sub

        ''' <summary>
        ''' 新規なら追加し、表示中の利用者なら画面の内容で置き換える
        ''' </summary>
        Private Sub btn_Regist_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Regist.Click
            Try
                ' All three boxes are required. The first empty one throws InvalidDataException,
                ' which is caught below to show its message and focus that box.
                UIDataValidator.CheckRequire(txt_UserNo)
                UIDataValidator.CheckRequire(txt_UserName)
                UIDataValidator.CheckRequire(txt_InsuranceNo)
                ' For a new user, all three boxes build a new User. For an existing user, only the
                ' name and insurer number change, and the object is updated in place.
                If currentUser Is Nothing Then
                    UserLedger.GetInstance().RegistUser(New User(txt_UserNo.Text, txt_UserName.Text, txt_InsuranceNo.Text))
                Else
                    currentUser.SetUserName(txt_UserName.Text)
                    currentUser.SetInsuranceNo(txt_InsuranceNo.Text)
                    UserLedger.GetInstance().ModifyUser(currentUser)
                End If
                ' Reselects by the number in the box. For an existing user this is the unchanged
                ' read-only number, which reloads the editor.
                SetUserList(txt_UserNo.Text)
            Catch ex As InvalidDataException
                MessageBoxViewer.ShowDialog(ex.GetCode())
                ex.GetControl().Focus()
            Catch ex As Exception
                MessageBoxViewer.ShowErrorDialog(ex)
            End Try
        End Sub

        Private Sub btn_Delete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Delete.Click
            Try
                ' Removes the user only after the user answers Yes to QKC603, then resets the list
                ' and editor.
                If MessageBoxViewer.ShowDialog("QKC603") = DialogResult.Yes Then
                    UserLedger.GetInstance().RemoveUser(currentUser)
                    SetUserList(Nothing)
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
            Me.lst_User = New System.Windows.Forms.ListBox()
            Me.lbl_UserNo = New System.Windows.Forms.Label()
            Me.txt_UserNo = New System.Windows.Forms.TextBox()
            Me.lbl_UserName = New System.Windows.Forms.Label()
            Me.txt_UserName = New System.Windows.Forms.TextBox()
            Me.lbl_InsuranceNo = New System.Windows.Forms.Label()
            Me.txt_InsuranceNo = New System.Windows.Forms.TextBox()
            Me.btn_New = New System.Windows.Forms.Button()
            Me.btn_Regist = New System.Windows.Forms.Button()
            Me.btn_Delete = New System.Windows.Forms.Button()
            Me.btn_Close = New System.Windows.Forms.Button()
            Me.SuspendLayout()
            '
            'lst_User
            '
            Me.lst_User.Location = New System.Drawing.Point(12, 12)
            Me.lst_User.Name = "lst_User"
            Me.lst_User.Size = New System.Drawing.Size(360, 496)
            '
            'lbl_UserNo
            '
            Me.lbl_UserNo.AutoSize = True
            Me.lbl_UserNo.Location = New System.Drawing.Point(390, 15)
            Me.lbl_UserNo.Text = "被保険者番号"
            '
            'txt_UserNo
            '
            Me.txt_UserNo.Location = New System.Drawing.Point(490, 12)
            Me.txt_UserNo.MaxLength = 10
            Me.txt_UserNo.Name = "txt_UserNo"
            Me.txt_UserNo.Size = New System.Drawing.Size(120, 19)
            '
            'lbl_UserName
            '
            Me.lbl_UserName.AutoSize = True
            Me.lbl_UserName.Location = New System.Drawing.Point(390, 43)
            Me.lbl_UserName.Text = "氏名"
            '
            'txt_UserName
            '
            Me.txt_UserName.Location = New System.Drawing.Point(490, 40)
            Me.txt_UserName.Name = "txt_UserName"
            Me.txt_UserName.Size = New System.Drawing.Size(290, 19)
            '
            'lbl_InsuranceNo
            '
            Me.lbl_InsuranceNo.AutoSize = True
            Me.lbl_InsuranceNo.Location = New System.Drawing.Point(390, 71)
            Me.lbl_InsuranceNo.Text = "保険者番号"
            '
            'txt_InsuranceNo
            '
            Me.txt_InsuranceNo.Location = New System.Drawing.Point(490, 68)
            Me.txt_InsuranceNo.MaxLength = 6
            Me.txt_InsuranceNo.Name = "txt_InsuranceNo"
            Me.txt_InsuranceNo.Size = New System.Drawing.Size(120, 19)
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
            'UserLedgerControl
            '
            Me.Controls.AddRange(New Control() {Me.lst_User, Me.lbl_UserNo, Me.txt_UserNo, Me.lbl_UserName, Me.txt_UserName, _
                Me.lbl_InsuranceNo, Me.txt_InsuranceNo, Me.btn_New, Me.btn_Regist, Me.btn_Delete, Me.btn_Close})
            Me.Name = "UserLedgerControl"
            Me.ResumeLayout(False)
            Me.PerformLayout()
        End Sub
        Friend WithEvents lst_User As System.Windows.Forms.ListBox
        Friend WithEvents lbl_UserNo As System.Windows.Forms.Label
        Friend WithEvents txt_UserNo As System.Windows.Forms.TextBox
        Friend WithEvents lbl_UserName As System.Windows.Forms.Label
        Friend WithEvents txt_UserName As System.Windows.Forms.TextBox
        Friend WithEvents lbl_InsuranceNo As System.Windows.Forms.Label
        Friend WithEvents txt_InsuranceNo As System.Windows.Forms.TextBox
        Friend WithEvents btn_New As System.Windows.Forms.Button
        Friend WithEvents btn_Regist As System.Windows.Forms.Button
        Friend WithEvents btn_Delete As System.Windows.Forms.Button
        Friend WithEvents btn_Close As System.Windows.Forms.Button
    End Class
End Namespace
