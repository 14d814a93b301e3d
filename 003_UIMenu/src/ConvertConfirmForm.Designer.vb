<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConvertConfirmForm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.btn_Continue = New System.Windows.Forms.Button()
        Me.chk_NonConvert = New System.Windows.Forms.CheckBox()
        Me.lbl_NotificationMessage = New System.Windows.Forms.Label()
        Me.lbl_Notification = New System.Windows.Forms.Label()
        Me.lbl_Message = New System.Windows.Forms.Label()
        Me.lbl_ConfirmMessage = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btn_Cancel
        '
        Me.btn_Cancel.BackColor = System.Drawing.SystemColors.Control
        Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Cancel.Location = New System.Drawing.Point(360, 180)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(80, 25)
        Me.btn_Cancel.TabIndex = 9
        Me.btn_Cancel.Text = "キャンセル"
        Me.btn_Cancel.UseVisualStyleBackColor = False
        '
        'btn_Continue
        '
        Me.btn_Continue.BackColor = System.Drawing.SystemColors.Control
        Me.btn_Continue.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btn_Continue.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Continue.Location = New System.Drawing.Point(276, 180)
        Me.btn_Continue.Name = "btn_Continue"
        Me.btn_Continue.Size = New System.Drawing.Size(80, 25)
        Me.btn_Continue.TabIndex = 11
        Me.btn_Continue.Text = "続行"
        Me.btn_Continue.UseVisualStyleBackColor = False
        '
        'chk_NonConvert
        '
        Me.chk_NonConvert.Checked = True
        Me.chk_NonConvert.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_NonConvert.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chk_NonConvert.Location = New System.Drawing.Point(28, 182)
        Me.chk_NonConvert.Name = "chk_NonConvert"
        Me.chk_NonConvert.Size = New System.Drawing.Size(224, 24)
        Me.chk_NonConvert.TabIndex = 10
        Me.chk_NonConvert.Text = "データの引き継ぎをせずにログイン"
        Me.chk_NonConvert.Visible = False
        '
        'lbl_NotificationMessage
        '
        Me.lbl_NotificationMessage.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_NotificationMessage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_NotificationMessage.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_NotificationMessage.ForeColor = System.Drawing.Color.Red
        Me.lbl_NotificationMessage.Location = New System.Drawing.Point(18, 131)
        Me.lbl_NotificationMessage.Name = "lbl_NotificationMessage"
        Me.lbl_NotificationMessage.Size = New System.Drawing.Size(416, 34)
        Me.lbl_NotificationMessage.TabIndex = 17
        Me.lbl_NotificationMessage.Text = "一度パスワード設定を行うとVer.3からのデータ引き継ぎは行えません。"
        Me.lbl_NotificationMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Notification
        '
        Me.lbl_Notification.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_Notification.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Notification.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_Notification.ForeColor = System.Drawing.Color.Red
        Me.lbl_Notification.Location = New System.Drawing.Point(18, 107)
        Me.lbl_Notification.Name = "lbl_Notification"
        Me.lbl_Notification.Size = New System.Drawing.Size(416, 24)
        Me.lbl_Notification.TabIndex = 16
        Me.lbl_Notification.Text = "注意！"
        Me.lbl_Notification.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Message
        '
        Me.lbl_Message.BackColor = System.Drawing.Color.White
        Me.lbl_Message.Location = New System.Drawing.Point(27, 50)
        Me.lbl_Message.Name = "lbl_Message"
        Me.lbl_Message.Size = New System.Drawing.Size(402, 31)
        Me.lbl_Message.TabIndex = 15
        Me.lbl_Message.Text = "Ver.3から引き継ぐデータがある場合には、インストールマニュアルを参照してからこの処理を続行してください。"
        '
        'lbl_ConfirmMessage
        '
        Me.lbl_ConfirmMessage.BackColor = System.Drawing.Color.White
        Me.lbl_ConfirmMessage.Location = New System.Drawing.Point(27, 26)
        Me.lbl_ConfirmMessage.Name = "lbl_ConfirmMessage"
        Me.lbl_ConfirmMessage.Size = New System.Drawing.Size(394, 24)
        Me.lbl_ConfirmMessage.TabIndex = 14
        Me.lbl_ConfirmMessage.Text = "パスワード設定と同時にVer.3の台帳データを引き継ぎますか？"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(13, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(426, 74)
        Me.Label2.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(10, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(432, 80)
        Me.Label1.TabIndex = 12
        '
        'ConvertConfirmForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.CancelButton = Me.btn_Cancel
        Me.ClientSize = New System.Drawing.Size(452, 216)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_Cancel)
        Me.Controls.Add(Me.btn_Continue)
        Me.Controls.Add(Me.chk_NonConvert)
        Me.Controls.Add(Me.lbl_NotificationMessage)
        Me.Controls.Add(Me.lbl_Notification)
        Me.Controls.Add(Me.lbl_Message)
        Me.Controls.Add(Me.lbl_ConfirmMessage)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ConvertConfirmForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "データ引き継ぎ確認"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents btn_Continue As System.Windows.Forms.Button
    Friend WithEvents chk_NonConvert As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_NotificationMessage As System.Windows.Forms.Label
    Friend WithEvents lbl_Notification As System.Windows.Forms.Label
    Friend WithEvents lbl_Message As System.Windows.Forms.Label
    Friend WithEvents lbl_ConfirmMessage As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
