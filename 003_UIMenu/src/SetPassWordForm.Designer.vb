<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetPassWordForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_Message2 = New System.Windows.Forms.Label()
        Me.lbl_Message3 = New System.Windows.Forms.Label()
        Me._lbl_Header_1 = New System.Windows.Forms.Label()
        Me.lbl_Message4 = New System.Windows.Forms.Label()
        Me.lbl_Message1 = New System.Windows.Forms.Label()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.btn_Action = New System.Windows.Forms.Button()
        Me.grp_Password = New System.Windows.Forms.GroupBox()
        Me.ied_Password2 = New System.Windows.Forms.TextBox()
        Me.ied_Password1 = New System.Windows.Forms.TextBox()
        Me._lbl_Header_0 = New System.Windows.Forms.Label()
        Me.lbl_Back2 = New System.Windows.Forms.Label()
        Me.lbl_Back1 = New System.Windows.Forms.Label()
        Me.grp_Password.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_Message2
        '
        Me.lbl_Message2.AutoSize = True
        Me.lbl_Message2.BackColor = System.Drawing.Color.White
        Me.lbl_Message2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Message2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_Message2.Location = New System.Drawing.Point(16, 33)
        Me.lbl_Message2.Name = "lbl_Message2"
        Me.lbl_Message2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Message2.Size = New System.Drawing.Size(371, 13)
        Me.lbl_Message2.TabIndex = 15
        Me.lbl_Message2.Text = "設定したパスワードは、簡易入力ソフトを起動するたびに"
        '
        'lbl_Message3
        '
        Me.lbl_Message3.BackColor = System.Drawing.Color.White
        Me.lbl_Message3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Message3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_Message3.Location = New System.Drawing.Point(16, 51)
        Me.lbl_Message3.Name = "lbl_Message3"
        Me.lbl_Message3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Message3.Size = New System.Drawing.Size(487, 13)
        Me.lbl_Message3.TabIndex = 16
        Me.lbl_Message3.Text = "パスワードの認証を行いますので、お忘れにならないようご注意ください。"
        '
        '_lbl_Header_1
        '
        Me._lbl_Header_1.BackColor = System.Drawing.Color.Lime
        Me._lbl_Header_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._lbl_Header_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_Header_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me._lbl_Header_1.ForeColor = System.Drawing.Color.Blue
        Me._lbl_Header_1.Location = New System.Drawing.Point(90, 42)
        Me._lbl_Header_1.Name = "_lbl_Header_1"
        Me._lbl_Header_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_Header_1.Size = New System.Drawing.Size(155, 20)
        Me._lbl_Header_1.TabIndex = 0
        Me._lbl_Header_1.Text = "パスワードの確認入力"
        Me._lbl_Header_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Message4
        '
        Me.lbl_Message4.AutoSize = True
        Me.lbl_Message4.BackColor = System.Drawing.Color.White
        Me.lbl_Message4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Message4.ForeColor = System.Drawing.Color.Red
        Me.lbl_Message4.Location = New System.Drawing.Point(16, 69)
        Me.lbl_Message4.Name = "lbl_Message4"
        Me.lbl_Message4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Message4.Size = New System.Drawing.Size(385, 13)
        Me.lbl_Message4.TabIndex = 17
        Me.lbl_Message4.Text = "パスワード入力制限：8～14文字 半角英数小文字(0-9、a-z)"
        '
        'lbl_Message1
        '
        Me.lbl_Message1.AutoSize = True
        Me.lbl_Message1.BackColor = System.Drawing.Color.White
        Me.lbl_Message1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl_Message1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_Message1.Location = New System.Drawing.Point(16, 14)
        Me.lbl_Message1.Name = "lbl_Message1"
        Me.lbl_Message1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_Message1.Size = New System.Drawing.Size(385, 13)
        Me.lbl_Message1.TabIndex = 14
        Me.lbl_Message1.Text = "簡易入力ソフトで認証するパスワードを設定してください。"
        '
        'btn_Cancel
        '
        Me.btn_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btn_Cancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Cancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.btn_Cancel.ForeColor = System.Drawing.Color.Blue
        Me.btn_Cancel.Location = New System.Drawing.Point(362, 188)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btn_Cancel.Size = New System.Drawing.Size(100, 30)
        Me.btn_Cancel.TabIndex = 4
        Me.btn_Cancel.Text = "キャンセル"
        Me.btn_Cancel.UseVisualStyleBackColor = False
        '
        'btn_Action
        '
        Me.btn_Action.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btn_Action.Cursor = System.Windows.Forms.Cursors.Default
        Me.btn_Action.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Action.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.btn_Action.ForeColor = System.Drawing.Color.Blue
        Me.btn_Action.Location = New System.Drawing.Point(241, 188)
        Me.btn_Action.Name = "btn_Action"
        Me.btn_Action.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btn_Action.Size = New System.Drawing.Size(100, 30)
        Me.btn_Action.TabIndex = 3
        Me.btn_Action.Text = "設定"
        Me.btn_Action.UseVisualStyleBackColor = False
        '
        'grp_Password
        '
        Me.grp_Password.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.grp_Password.Controls.Add(Me.ied_Password2)
        Me.grp_Password.Controls.Add(Me.ied_Password1)
        Me.grp_Password.Controls.Add(Me._lbl_Header_0)
        Me.grp_Password.Controls.Add(Me._lbl_Header_1)
        Me.grp_Password.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me.grp_Password.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Password.Location = New System.Drawing.Point(7, 105)
        Me.grp_Password.Name = "grp_Password"
        Me.grp_Password.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.grp_Password.Size = New System.Drawing.Size(499, 77)
        Me.grp_Password.TabIndex = 9
        Me.grp_Password.TabStop = False
        Me.grp_Password.Text = "パスワード設定"
        '
        'ied_Password2
        '
        Me.ied_Password2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.ied_Password2.Location = New System.Drawing.Point(245, 42)
        Me.ied_Password2.MaxLength = 14
        Me.ied_Password2.Name = "ied_Password2"
        Me.ied_Password2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.ied_Password2.Size = New System.Drawing.Size(151, 20)
        Me.ied_Password2.TabIndex = 2
        '
        'ied_Password1
        '
        Me.ied_Password1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.ied_Password1.Location = New System.Drawing.Point(245, 22)
        Me.ied_Password1.MaxLength = 14
        Me.ied_Password1.Name = "ied_Password1"
        Me.ied_Password1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.ied_Password1.Size = New System.Drawing.Size(151, 20)
        Me.ied_Password1.TabIndex = 1
        '
        '_lbl_Header_0
        '
        Me._lbl_Header_0.BackColor = System.Drawing.Color.Lime
        Me._lbl_Header_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._lbl_Header_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_Header_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me._lbl_Header_0.ForeColor = System.Drawing.Color.Blue
        Me._lbl_Header_0.Location = New System.Drawing.Point(90, 22)
        Me._lbl_Header_0.Name = "_lbl_Header_0"
        Me._lbl_Header_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_Header_0.Size = New System.Drawing.Size(155, 20)
        Me._lbl_Header_0.TabIndex = 0
        Me._lbl_Header_0.Text = "パスワードの設定"
        Me._lbl_Header_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Back2
        '
        Me.lbl_Back2.BackColor = System.Drawing.Color.White
        Me.lbl_Back2.Location = New System.Drawing.Point(8, 8)
        Me.lbl_Back2.Name = "lbl_Back2"
        Me.lbl_Back2.Size = New System.Drawing.Size(495, 91)
        Me.lbl_Back2.TabIndex = 13
        '
        'lbl_Back1
        '
        Me.lbl_Back1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Back1.Location = New System.Drawing.Point(6, 6)
        Me.lbl_Back1.Name = "lbl_Back1"
        Me.lbl_Back1.Size = New System.Drawing.Size(499, 95)
        Me.lbl_Back1.TabIndex = 12
        '
        'SetPassWordForm
        '
        Me.AcceptButton = Me.btn_Action
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.CancelButton = Me.btn_Cancel
        Me.ClientSize = New System.Drawing.Size(515, 222)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_Message2)
        Me.Controls.Add(Me.lbl_Message3)
        Me.Controls.Add(Me.lbl_Message4)
        Me.Controls.Add(Me.lbl_Message1)
        Me.Controls.Add(Me.btn_Cancel)
        Me.Controls.Add(Me.btn_Action)
        Me.Controls.Add(Me.grp_Password)
        Me.Controls.Add(Me.lbl_Back2)
        Me.Controls.Add(Me.lbl_Back1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SetPassWordForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "パスワード設定"
        Me.TopMost = True
        Me.grp_Password.ResumeLayout(False)
        Me.grp_Password.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lbl_Message2 As System.Windows.Forms.Label
    Public WithEvents lbl_Message3 As System.Windows.Forms.Label
    Public WithEvents _lbl_Header_1 As System.Windows.Forms.Label
    Public WithEvents lbl_Message4 As System.Windows.Forms.Label
    Public WithEvents lbl_Message1 As System.Windows.Forms.Label
    Public WithEvents btn_Cancel As System.Windows.Forms.Button
    Public WithEvents btn_Action As System.Windows.Forms.Button
    Public WithEvents grp_Password As System.Windows.Forms.GroupBox
    Public WithEvents _lbl_Header_0 As System.Windows.Forms.Label
    Public WithEvents lbl_Back2 As System.Windows.Forms.Label
    Public WithEvents lbl_Back1 As System.Windows.Forms.Label
    Friend WithEvents ied_Password2 As System.Windows.Forms.TextBox
    Friend WithEvents ied_Password1 As System.Windows.Forms.TextBox
End Class
