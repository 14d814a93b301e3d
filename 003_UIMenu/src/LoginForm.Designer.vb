<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class LoginForm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LoginForm))
        Me.btn_End = New System.Windows.Forms.Button()
        Me.btn_Login = New System.Windows.Forms.Button()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.lbl_Header = New System.Windows.Forms.Label()
        Me.fra_Password = New System.Windows.Forms.GroupBox()
        Me.ied_Password = New System.Windows.Forms.TextBox()
        Me.lbl_Title2 = New System.Windows.Forms.Label()
        Me.lbl_Title1 = New System.Windows.Forms.Label()
        Me.lbl_Back1 = New System.Windows.Forms.Label()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fra_Password.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_End
        '
        Me.btn_End.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_End.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_End.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.btn_End.ForeColor = System.Drawing.Color.Blue
        Me.btn_End.Location = New System.Drawing.Point(260, 116)
        Me.btn_End.Name = "btn_End"
        Me.btn_End.Size = New System.Drawing.Size(100, 30)
        Me.btn_End.TabIndex = 3
        Me.btn_End.Text = "終了"
        '
        'btn_Login
        '
        Me.btn_Login.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Login.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.btn_Login.ForeColor = System.Drawing.Color.Blue
        Me.btn_Login.Location = New System.Drawing.Point(154, 116)
        Me.btn_Login.Name = "btn_Login"
        Me.btn_Login.Size = New System.Drawing.Size(100, 30)
        Me.btn_Login.TabIndex = 2
        Me.btn_Login.Text = "ログイン"
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.Color.Blue
        Me.Picture1.Image = CType(resources.GetObject("Picture1.Image"), System.Drawing.Image)
        Me.Picture1.Location = New System.Drawing.Point(13, 9)
        Me.Picture1.Margin = New System.Windows.Forms.Padding(0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(32, 32)
        Me.Picture1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Picture1.TabIndex = 22
        Me.Picture1.TabStop = False
        '
        'lbl_Header
        '
        Me.lbl_Header.BackColor = System.Drawing.Color.Lime
        Me.lbl_Header.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Header.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Header.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Header.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Header.Location = New System.Drawing.Point(59, 16)
        Me.lbl_Header.Name = "lbl_Header"
        Me.lbl_Header.Size = New System.Drawing.Size(100, 20)
        Me.lbl_Header.TabIndex = 0
        Me.lbl_Header.Text = "パスワード"
        Me.lbl_Header.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fra_Password
        '
        Me.fra_Password.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.fra_Password.Controls.Add(Me.ied_Password)
        Me.fra_Password.Controls.Add(Me.lbl_Header)
        Me.fra_Password.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fra_Password.Location = New System.Drawing.Point(9, 57)
        Me.fra_Password.Name = "fra_Password"
        Me.fra_Password.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fra_Password.Size = New System.Drawing.Size(351, 47)
        Me.fra_Password.TabIndex = 1
        Me.fra_Password.TabStop = False
        '
        'ied_Password
        '
        Me.ied_Password.Location = New System.Drawing.Point(160, 16)
        Me.ied_Password.MaxLength = 14
        Me.ied_Password.Name = "ied_Password"
        Me.ied_Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.ied_Password.Size = New System.Drawing.Size(142, 20)
        Me.ied_Password.TabIndex = 1
        '
        'lbl_Title2
        '
        Me.lbl_Title2.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.lbl_Title2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Title2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl_Title2.Font = New System.Drawing.Font("ＭＳ ゴシック", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Title2.ForeColor = System.Drawing.Color.White
        Me.lbl_Title2.Location = New System.Drawing.Point(51, 13)
        Me.lbl_Title2.Name = "lbl_Title2"
        Me.lbl_Title2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Title2.Size = New System.Drawing.Size(300, 30)
        Me.lbl_Title2.TabIndex = 20
        Me.lbl_Title2.Text = "簡易入力ソフト Ver.9"
        '
        'lbl_Title1
        '
        Me.lbl_Title1.AutoSize = True
        Me.lbl_Title1.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.lbl_Title1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Title1.Font = New System.Drawing.Font("ＭＳ ゴシック", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Title1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_Title1.Location = New System.Drawing.Point(53, 15)
        Me.lbl_Title1.Name = "lbl_Title1"
        Me.lbl_Title1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Title1.Size = New System.Drawing.Size(215, 27)
        Me.lbl_Title1.TabIndex = 21
        Me.lbl_Title1.Text = "簡易入力ソフト"
        '
        'lbl_Back1
        '
        Me.lbl_Back1.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.lbl_Back1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Back1.Location = New System.Drawing.Point(5, 5)
        Me.lbl_Back1.Name = "lbl_Back1"
        Me.lbl_Back1.Size = New System.Drawing.Size(361, 45)
        Me.lbl_Back1.TabIndex = 19
        '
        'LoginForm
        '
        Me.AcceptButton = Me.btn_Login
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.CancelButton = Me.btn_End
        Me.ClientSize = New System.Drawing.Size(370, 150)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_End)
        Me.Controls.Add(Me.btn_Login)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.fra_Password)
        Me.Controls.Add(Me.lbl_Title2)
        Me.Controls.Add(Me.lbl_Title1)
        Me.Controls.Add(Me.lbl_Back1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LoginForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ログイン"
        Me.TopMost = True
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fra_Password.ResumeLayout(False)
        Me.fra_Password.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_End As Button
    Friend WithEvents btn_Login As Button
    Public WithEvents Picture1 As PictureBox
    Public WithEvents lbl_Header As Label
    Public WithEvents fra_Password As GroupBox
    Public WithEvents lbl_Title2 As Label
    Public WithEvents lbl_Title1 As Label
    Public WithEvents lbl_Back1 As Label
    Friend WithEvents ied_Password As TextBox
End Class
