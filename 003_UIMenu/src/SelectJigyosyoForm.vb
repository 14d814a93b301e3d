Imports Business.Ledger.MOffice.TO

''' <summary>
''' 事業所切り替え(ログインできる事業所から一つを選び、ログイン事業所にする)
''' </summary>
Public Class SelectJigyosyoForm
    Inherits System.Windows.Forms.Form

    'ログインできる事業所
    Private offices As IList

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Me.Owner is dereferenced, so the form must be shown with an owner.
    ''' </summary>
    Private Sub SelectJigyosyoForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'メニューの砂時計を戻す(SupportForm と同じ)
        Me.Owner.Cursor = Cursors.Default
        Dim lastLoginNo As String = Util.Info.ApplicationInfo.GetInstance().GetLastLoginNo()
        ' The offices list and lst_Office are filled in the same order, so a list box index is
        ' also an index into offices, as btn_OK_Click relies on.
        offices = New Controller.Menu.MenuController().GetCanLoginOffices()
        For i As Integer = 0 To offices.Count - 1
            Dim office As Office = offices(i)
            lst_Office.Items.Add(office.GetOfficeNo() & "　　" & office.GetOfficeName())
            '今のログイン事業所を選んでおく
            If office.GetOfficeNo().Equals(lastLoginNo) Then
                lst_Office.SelectedIndex = i
            End If
        Next
        btn_OK.Enabled = offices.Count > 0
        ' Falls back to the first office when the last login number is empty or no longer among
        ' the offices. An empty list leaves OK disabled and nothing selected.
        If lst_Office.SelectedIndex < 0 AndAlso offices.Count > 0 Then
            lst_Office.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' 選んだ事業所をログイン事業所にして、次回の起動にも引き継ぐ
    ''' </summary>
    Private Sub btn_OK_Click(sender As Object, e As EventArgs) Handles btn_OK.Click
        ' This depends on Load having selected a row whenever OK is enabled.
        Dim office As Office = offices(lst_Office.SelectedIndex)
        ' The login office is set through the controller first, then recorded in the ini file so
        ' the next start preselects it.
        Call New Controller.Menu.MenuController().SetLoginOffice(office.GetOfficeNo())
        Util.Info.ApplicationInfo.GetInstance().SetLastLoginNo(office.GetOfficeNo())
        ' Setting DialogResult closes the modal form and reports OK to the caller.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub InitializeComponent()
        Me.lst_Office = New System.Windows.Forms.ListBox()
        Me.btn_OK = New System.Windows.Forms.Button()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lst_Office
        '
        Me.lst_Office.Location = New System.Drawing.Point(12, 12)
        Me.lst_Office.Name = "lst_Office"
        Me.lst_Office.Size = New System.Drawing.Size(400, 184)
        '
        'btn_OK
        '
        Me.btn_OK.Location = New System.Drawing.Point(230, 206)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(88, 26)
        Me.btn_OK.Text = "OK"
        '
        'btn_Cancel
        '
        Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Cancel.Location = New System.Drawing.Point(324, 206)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(88, 26)
        Me.btn_Cancel.Text = "キャンセル"
        '
        'SelectJigyosyoForm
        '
        Me.AcceptButton = Me.btn_OK
        Me.CancelButton = Me.btn_Cancel
        Me.ClientSize = New System.Drawing.Size(424, 244)
        Me.Controls.Add(Me.lst_Office)
        Me.Controls.Add(Me.btn_OK)
        Me.Controls.Add(Me.btn_Cancel)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SelectJigyosyoForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "事業所切り替え"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents lst_Office As System.Windows.Forms.ListBox
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
End Class
