<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangePassWordForm
    Inherits System.Windows.Forms.Form

    'Form は dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Me.btn_Action = New System.Windows.Forms.Button
        Me.btn_Cancel = New System.Windows.Forms.Button
        Me.lbl_Messege_4 = New System.Windows.Forms.Label
        Me.lbl_Messege_3 = New System.Windows.Forms.Label
        Me.lbl_Messege_2 = New System.Windows.Forms.Label
        Me.lbl_Messege_1 = New System.Windows.Forms.Label
        Me.lbl_Back2 = New System.Windows.Forms.Label
        Me.lbl_Back1 = New System.Windows.Forms.Label
        Me.grp_Password = New System.Windows.Forms.GroupBox
        Me.ied_Password3 = New System.Windows.Forms.TextBox
        Me.ied_Password2 = New System.Windows.Forms.TextBox
        Me.ied_Password1 = New System.Windows.Forms.TextBox
        Me.lbl_Header1 = New System.Windows.Forms.Label
        Me.lbl_Header3 = New System.Windows.Forms.Label
        Me.lbl_Header2 = New System.Windows.Forms.Label
        Me.grp_Password.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_Action
        '
        Me.btn_Action.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btn_Action.Cursor = System.Windows.Forms.Cursors.Default
        Me.btn_Action.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btn_Action.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Action.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.btn_Action.ForeColor = System.Drawing.Color.Blue
        Me.btn_Action.Location = New System.Drawing.Point(278, 205)
        Me.btn_Action.Name = "btn_Action"
        Me.btn_Action.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btn_Action.Size = New System.Drawing.Size(100, 30)
        Me.btn_Action.TabIndex = 4
        Me.btn_Action.Text = "設定"
        Me.btn_Action.UseVisualStyleBackColor = False
        '
        'btn_Cancel
        '
        Me.btn_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btn_Cancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Cancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.btn_Cancel.ForeColor = System.Drawing.Color.Blue
        Me.btn_Cancel.Location = New System.Drawing.Point(407, 205)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btn_Cancel.Size = New System.Drawing.Size(100, 30)
        Me.btn_Cancel.TabIndex = 5
        Me.btn_Cancel.Text = "キャンセル"
        Me.btn_Cancel.UseVisualStyleBackColor = False
        '
        'lbl_Messege_4
        '
        Me.lbl_Messege_4.AutoSize = True
        Me.lbl_Messege_4.BackColor = System.Drawing.Color.White
        Me.lbl_Messege_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Messege_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_Messege_4.Location = New System.Drawing.Point(16, 14)
        Me.lbl_Messege_4.Name = "lbl_Messege_4"
        Me.lbl_Messege_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Messege_4.Size = New System.Drawing.Size(371, 13)
        Me.lbl_Messege_4.TabIndex = 14
        Me.lbl_Messege_4.Text = "簡易入力ソフトで認証するパスワードの変更を行います。"
        '
        'lbl_Messege_3
        '
        Me.lbl_Messege_3.AutoSize = True
        Me.lbl_Messege_3.BackColor = System.Drawing.Color.White
        Me.lbl_Messege_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Messege_3.ForeColor = System.Drawing.Color.Red
        Me.lbl_Messege_3.Location = New System.Drawing.Point(16, 72)
        Me.lbl_Messege_3.Name = "lbl_Messege_3"
        Me.lbl_Messege_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Messege_3.Size = New System.Drawing.Size(385, 13)
        Me.lbl_Messege_3.TabIndex = 17
        Me.lbl_Messege_3.Text = "パスワード入力制限：8～14文字 半角英数小文字(0-9、a-z)"
        '
        'lbl_Messege_2
        '
        Me.lbl_Messege_2.AutoSize = True
        Me.lbl_Messege_2.BackColor = System.Drawing.Color.White
        Me.lbl_Messege_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Messege_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_Messege_2.Location = New System.Drawing.Point(16, 51)
        Me.lbl_Messege_2.Name = "lbl_Messege_2"
        Me.lbl_Messege_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Messege_2.Size = New System.Drawing.Size(483, 13)
        Me.lbl_Messege_2.TabIndex = 16
        Me.lbl_Messege_2.Text = "パスワードの認証を行いますので、お忘れにならないようご注意ください。"
        '
        'lbl_Messege_1
        '
        Me.lbl_Messege_1.AutoSize = True
        Me.lbl_Messege_1.BackColor = System.Drawing.Color.White
        Me.lbl_Messege_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Messege_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_Messege_1.Location = New System.Drawing.Point(16, 33)
        Me.lbl_Messege_1.Name = "lbl_Messege_1"
        Me.lbl_Messege_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Messege_1.Size = New System.Drawing.Size(371, 13)
        Me.lbl_Messege_1.TabIndex = 15
        Me.lbl_Messege_1.Text = "設定したパスワードは、簡易入力ソフトを起動するたびに"
        '
        'lbl_Back2
        '
        Me.lbl_Back2.BackColor = System.Drawing.Color.White
        Me.lbl_Back2.Location = New System.Drawing.Point(10, 6)
        Me.lbl_Back2.Name = "lbl_Back2"
        Me.lbl_Back2.Size = New System.Drawing.Size(496, 91)
        Me.lbl_Back2.TabIndex = 13
        '
        'lbl_Back1
        '
        Me.lbl_Back1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Back1.Location = New System.Drawing.Point(8, 4)
        Me.lbl_Back1.Name = "lbl_Back1"
        Me.lbl_Back1.Size = New System.Drawing.Size(500, 95)
        Me.lbl_Back1.TabIndex = 12
        '
        'grp_Password
        '
        Me.grp_Password.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.grp_Password.Controls.Add(Me.ied_Password3)
        Me.grp_Password.Controls.Add(Me.ied_Password2)
        Me.grp_Password.Controls.Add(Me.ied_Password1)
        Me.grp_Password.Controls.Add(Me.lbl_Header1)
        Me.grp_Password.Controls.Add(Me.lbl_Header3)
        Me.grp_Password.Controls.Add(Me.lbl_Header2)
        Me.grp_Password.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me.grp_Password.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Password.Location = New System.Drawing.Point(8, 104)
        Me.grp_Password.Name = "grp_Password"
        Me.grp_Password.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Password.Size = New System.Drawing.Size(499, 93)
        Me.grp_Password.TabIndex = 1
        Me.grp_Password.TabStop = False
        Me.grp_Password.Text = "パスワード設定"
        '
        'ied_Password3
        '
        Me.ied_Password3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.ied_Password3.Location = New System.Drawing.Point(261, 62)
        Me.ied_Password3.MaxLength = 14
        Me.ied_Password3.Name = "ied_Password3"
        Me.ied_Password3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.ied_Password3.Size = New System.Drawing.Size(178, 20)
        Me.ied_Password3.TabIndex = 3
        '
        'ied_Password2
        '
        Me.ied_Password2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.ied_Password2.Location = New System.Drawing.Point(261, 42)
        Me.ied_Password2.MaxLength = 14
        Me.ied_Password2.Name = "ied_Password2"
        Me.ied_Password2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.ied_Password2.Size = New System.Drawing.Size(178, 20)
        Me.ied_Password2.TabIndex = 2
        '
        'ied_Password1
        '
        Me.ied_Password1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.ied_Password1.Location = New System.Drawing.Point(261, 22)
        Me.ied_Password1.MaxLength = 14
        Me.ied_Password1.Name = "ied_Password1"
        Me.ied_Password1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.ied_Password1.Size = New System.Drawing.Size(178, 20)
        Me.ied_Password1.TabIndex = 1
        '
        'lbl_Header1
        '
        Me.lbl_Header1.BackColor = System.Drawing.Color.Lime
        Me.lbl_Header1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Header1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Header1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Header1.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Header1.Location = New System.Drawing.Point(90, 22)
        Me.lbl_Header1.Name = "lbl_Header1"
        Me.lbl_Header1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Header1.Size = New System.Drawing.Size(171, 20)
        Me.lbl_Header1.TabIndex = 0
        Me.lbl_Header1.Text = "現在のパスワード"
        Me.lbl_Header1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Header3
        '
        Me.lbl_Header3.BackColor = System.Drawing.Color.Lime
        Me.lbl_Header3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Header3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Header3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Header3.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Header3.Location = New System.Drawing.Point(90, 62)
        Me.lbl_Header3.Name = "lbl_Header3"
        Me.lbl_Header3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Header3.Size = New System.Drawing.Size(171, 20)
        Me.lbl_Header3.TabIndex = 0
        Me.lbl_Header3.Text = "新しいパスワードの確認"
        Me.lbl_Header3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Header2
        '
        Me.lbl_Header2.BackColor = System.Drawing.Color.Lime
        Me.lbl_Header2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Header2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Header2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Header2.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Header2.Location = New System.Drawing.Point(90, 42)
        Me.lbl_Header2.Name = "lbl_Header2"
        Me.lbl_Header2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Header2.Size = New System.Drawing.Size(171, 20)
        Me.lbl_Header2.TabIndex = 0
        Me.lbl_Header2.Text = "新しいパスワードの設定"
        Me.lbl_Header2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ChangePassWordForm
        '
        Me.AcceptButton = Me.btn_Action
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.CancelButton = Me.btn_Cancel
        Me.ClientSize = New System.Drawing.Size(523, 248)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_Action)
        Me.Controls.Add(Me.btn_Cancel)
        Me.Controls.Add(Me.lbl_Messege_4)
        Me.Controls.Add(Me.lbl_Messege_3)
        Me.Controls.Add(Me.lbl_Messege_2)
        Me.Controls.Add(Me.lbl_Messege_1)
        Me.Controls.Add(Me.lbl_Back2)
        Me.Controls.Add(Me.lbl_Back1)
        Me.Controls.Add(Me.grp_Password)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ChangePassWordForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "パスワード変更"
        Me.grp_Password.ResumeLayout(False)
        Me.grp_Password.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents btn_Action As System.Windows.Forms.Button
    Public WithEvents btn_Cancel As System.Windows.Forms.Button
    Public WithEvents lbl_Messege_4 As System.Windows.Forms.Label
    Public WithEvents lbl_Messege_3 As System.Windows.Forms.Label
    Public WithEvents lbl_Messege_2 As System.Windows.Forms.Label
    Public WithEvents lbl_Messege_1 As System.Windows.Forms.Label
    Public WithEvents lbl_Back2 As System.Windows.Forms.Label
    Public WithEvents lbl_Back1 As System.Windows.Forms.Label
    Public WithEvents grp_Password As System.Windows.Forms.GroupBox
    Public WithEvents lbl_Header1 As System.Windows.Forms.Label
    Public WithEvents lbl_Header3 As System.Windows.Forms.Label
    Public WithEvents lbl_Header2 As System.Windows.Forms.Label
    Friend WithEvents ied_Password1 As System.Windows.Forms.TextBox
    Friend WithEvents ied_Password3 As System.Windows.Forms.TextBox
    Friend WithEvents ied_Password2 As System.Windows.Forms.TextBox
End Class
