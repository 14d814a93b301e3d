''' <summary>
''' サポート終了予定のお知らせ(サポート期限前の期間に、ログインの前に表示する)
''' </summary>
Public Class SupportLimitNoticeForm
    Inherits System.Windows.Forms.Form

    'iniファイル書込み用
    Declare Function WritePrivateProfileString _
        Lib "KERNEL32.DLL" Alias "WritePrivateProfileString" _
        (ByVal lpAppName As String, _
         ByVal lpKeyName As String, _
         ByVal lpString As String, _
         ByVal lpFileName As String) As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub btn_Close_Click(sender As Object, e As EventArgs) Handles btn_Close.Click
        ' Nothing is written here; the checkbox handler has already saved its state.
        Me.Close()
    End Sub

    ''' <summary>
    ''' 指定月非表示チェックボックス処理(MenuManager が読む kaigo_l_v.ini の [Setting] に書く)
    ''' </summary>
    Private Sub Chk_NoticeHyoji_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_NoticeHyoji.CheckedChanged

        ' Application.StartupPath has no trailing separator, hence the leading backslash. This
        ' file is kaigo_l_v.ini, not the kaigo_l.ini used by ApplicationInfo.
        Dim filename = System.Windows.Forms.Application.StartupPath & "\kaigo_l_v.ini"

        'ON の場合: SupportLimitNoticeFlag = 1 と現在の年月を書込み
        If Chk_NoticeHyoji.Checked = True Then
            WritePrivateProfileString("Setting", "SupportLimitNoticeFlag", "1", filename)
            WritePrivateProfileString("Setting", "SupportLimitNoticeCheckDate", Util.DateUtil.ToDominicalMonth(DateTime.Now), filename)
        Else
            'OFF の場合: SupportLimitNoticeFlag = 0 を書込み
            WritePrivateProfileString("Setting", "SupportLimitNoticeFlag", "0", filename)
        End If

    End Sub

    Private Sub InitializeComponent()
        Me.lbl_Message = New System.Windows.Forms.Label()
        Me.Chk_NoticeHyoji = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_Message
        '
        Me.lbl_Message.Location = New System.Drawing.Point(20, 20)
        Me.lbl_Message.Name = "lbl_Message"
        Me.lbl_Message.Size = New System.Drawing.Size(440, 80)
        Me.lbl_Message.Text = "本ソフトのサポートは2024年4月30日をもって終了いたします。" & vbCrLf & vbCrLf & _
            "サポート終了後は、法令改正への対応やお問い合わせへの回答は行いません。"
        '
        'Chk_NoticeHyoji
        '
        Me.Chk_NoticeHyoji.AutoSize = True
        Me.Chk_NoticeHyoji.Location = New System.Drawing.Point(20, 110)
        Me.Chk_NoticeHyoji.Name = "Chk_NoticeHyoji"
        Me.Chk_NoticeHyoji.Text = "今月はこのメッセージを表示しない"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Enabled = False
        Me.Label5.Location = New System.Drawing.Point(28, 132)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "（チェックをつけても、翌月に再度表示されます）"
        '
        'btn_Close
        '
        Me.btn_Close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Close.Location = New System.Drawing.Point(372, 110)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(88, 26)
        Me.btn_Close.Text = "閉じる"
        '
        'SupportLimitNoticeForm
        '
        Me.CancelButton = Me.btn_Close
        Me.ClientSize = New System.Drawing.Size(480, 160)
        Me.Controls.Add(Me.lbl_Message)
        Me.Controls.Add(Me.Chk_NoticeHyoji)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btn_Close)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SupportLimitNoticeForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "サポート終了のお知らせ"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents lbl_Message As System.Windows.Forms.Label
    ''' <summary>
    ''' Every toggle writes to the ini file at once, not when the form closes.
    ''' </summary>
    Friend WithEvents Chk_NoticeHyoji As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
End Class
