''' <summary>
''' サポート終了のお知らせ(サポート期限を過ぎた起動のたびに、ログインの前に表示する)
''' </summary>
Public Class SupportLimitWarningForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Unlike SupportLimitNoticeForm, this form writes no setting when it closes.
    ''' </summary>
    Private Sub btn_Close_Click(sender As Object, e As EventArgs) Handles btn_Close.Click
        '閉じると起動を続ける
        Me.Close()
    End Sub

    Private Sub InitializeComponent()
        Me.lbl_Message = New System.Windows.Forms.Label()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_Message
        '
        Me.lbl_Message.Location = New System.Drawing.Point(20, 20)
        Me.lbl_Message.Name = "lbl_Message"
        Me.lbl_Message.Size = New System.Drawing.Size(440, 80)
        Me.lbl_Message.Text = "本ソフトのサポートは2024年4月30日をもって終了しました。"
        '
        'btn_Close
        '
        Me.btn_Close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Close.Location = New System.Drawing.Point(372, 110)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(88, 26)
        Me.btn_Close.Text = "閉じる"
        '
        'SupportLimitWarningForm
        '
        Me.CancelButton = Me.btn_Close
        Me.ClientSize = New System.Drawing.Size(480, 150)
        Me.Controls.Add(Me.lbl_Message)
        Me.Controls.Add(Me.btn_Close)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SupportLimitWarningForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "サポート終了のお知らせ"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents lbl_Message As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
End Class
