Namespace UI.Ledger
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InsuranceServiceInfoForm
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_Kaigo3 = New System.Windows.Forms.Label()
        Me.lbl_Kaigo4 = New System.Windows.Forms.Label()
        Me.lbl_Kaigo5 = New System.Windows.Forms.Label()
        Me.lbl_Header = New System.Windows.Forms.Label()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.btn_Touroku = New System.Windows.Forms.Button()
        Me.grp_Zengaku = New System.Windows.Forms.GroupBox()
        Me.lbl_Youshien1 = New System.Windows.Forms.Label()
        Me.lbl_Youshien2 = New System.Windows.Forms.Label()
        Me.lbl_Youkaigo1 = New System.Windows.Forms.Label()
        Me.lbl_Youkaigo2 = New System.Windows.Forms.Label()
        Me.inm_Shien1 = New CustomControl.CustomNumber()
        Me.inm_Kaigo5 = New CustomControl.CustomNumber()
        Me.inm_Kaigo4 = New CustomControl.CustomNumber()
        Me.inm_Kaigo3 = New CustomControl.CustomNumber()
        Me.inm_Kaigo2 = New CustomControl.CustomNumber()
        Me.inm_Kaigo1 = New CustomControl.CustomNumber()
        Me.inm_Shien2 = New CustomControl.CustomNumber()
        Me.inm_Kaigo_Hid5 = New CustomControl.CustomNumber()
        Me.inm_Kaigo_Hid4 = New CustomControl.CustomNumber()
        Me.inm_Kaigo_Hid3 = New CustomControl.CustomNumber()
        Me.inm_Kaigo_Hid2 = New CustomControl.CustomNumber()
        Me.inm_Kaigo_Hid1 = New CustomControl.CustomNumber()
        Me.inm_Shien_Hid2 = New CustomControl.CustomNumber()
        Me.inm_Shien_Hid1 = New CustomControl.CustomNumber()
        Me.lbl_Kigou = New System.Windows.Forms.Label()
        Me.lbl_Hiritsu = New System.Windows.Forms.Label()
        Me.lbl_ScreenTitle = New System.Windows.Forms.Label()
        Me.inm_Percent = New CustomControl.CustomNumber()
        Me.grp_Zengaku.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_Kaigo3
        '
        Me.lbl_Kaigo3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Kaigo3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Kaigo3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Kaigo3.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Kaigo3.Location = New System.Drawing.Point(259, 20)
        Me.lbl_Kaigo3.Name = "lbl_Kaigo3"
        Me.lbl_Kaigo3.Size = New System.Drawing.Size(62, 20)
        Me.lbl_Kaigo3.TabIndex = 8
        Me.lbl_Kaigo3.Text = "要介護3"
        Me.lbl_Kaigo3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Kaigo4
        '
        Me.lbl_Kaigo4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Kaigo4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Kaigo4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Kaigo4.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Kaigo4.Location = New System.Drawing.Point(321, 20)
        Me.lbl_Kaigo4.Name = "lbl_Kaigo4"
        Me.lbl_Kaigo4.Size = New System.Drawing.Size(62, 20)
        Me.lbl_Kaigo4.TabIndex = 10
        Me.lbl_Kaigo4.Text = "要介護4"
        Me.lbl_Kaigo4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Kaigo5
        '
        Me.lbl_Kaigo5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Kaigo5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Kaigo5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Kaigo5.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Kaigo5.Location = New System.Drawing.Point(383, 20)
        Me.lbl_Kaigo5.Name = "lbl_Kaigo5"
        Me.lbl_Kaigo5.Size = New System.Drawing.Size(62, 20)
        Me.lbl_Kaigo5.TabIndex = 12
        Me.lbl_Kaigo5.Text = "要介護5"
        Me.lbl_Kaigo5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Header
        '
        Me.lbl_Header.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Header.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Header.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Header.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Header.Location = New System.Drawing.Point(14, 15)
        Me.lbl_Header.Name = "lbl_Header"
        Me.lbl_Header.Size = New System.Drawing.Size(105, 30)
        Me.lbl_Header.TabIndex = 15
        Me.lbl_Header.Text = "サービス種類"
        Me.lbl_Header.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_Cancel
        '
        Me.btn_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Cancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Cancel.Location = New System.Drawing.Point(383, 195)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(100, 30)
        Me.btn_Cancel.TabIndex = 9
        Me.btn_Cancel.Text = "キャンセル"
        Me.btn_Cancel.UseVisualStyleBackColor = False
        '
        'btn_Touroku
        '
        Me.btn_Touroku.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_Touroku.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Touroku.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Touroku.Location = New System.Drawing.Point(267, 195)
        Me.btn_Touroku.Name = "btn_Touroku"
        Me.btn_Touroku.Size = New System.Drawing.Size(100, 30)
        Me.btn_Touroku.TabIndex = 8
        Me.btn_Touroku.Text = "確定"
        Me.btn_Touroku.UseVisualStyleBackColor = False
        '
        'grp_Zengaku
        '
        Me.grp_Zengaku.Controls.Add(Me.lbl_Youshien1)
        Me.grp_Zengaku.Controls.Add(Me.lbl_Youshien2)
        Me.grp_Zengaku.Controls.Add(Me.lbl_Youkaigo1)
        Me.grp_Zengaku.Controls.Add(Me.lbl_Youkaigo2)
        Me.grp_Zengaku.Controls.Add(Me.lbl_Kaigo3)
        Me.grp_Zengaku.Controls.Add(Me.lbl_Kaigo4)
        Me.grp_Zengaku.Controls.Add(Me.lbl_Kaigo5)
        Me.grp_Zengaku.Controls.Add(Me.inm_Shien1)
        Me.grp_Zengaku.Controls.Add(Me.inm_Kaigo5)
        Me.grp_Zengaku.Controls.Add(Me.inm_Kaigo4)
        Me.grp_Zengaku.Controls.Add(Me.inm_Kaigo3)
        Me.grp_Zengaku.Controls.Add(Me.inm_Kaigo2)
        Me.grp_Zengaku.Controls.Add(Me.inm_Kaigo1)
        Me.grp_Zengaku.Controls.Add(Me.inm_Shien2)
        Me.grp_Zengaku.Controls.Add(Me.inm_Kaigo_Hid5)
        Me.grp_Zengaku.Controls.Add(Me.inm_Kaigo_Hid4)
        Me.grp_Zengaku.Controls.Add(Me.inm_Kaigo_Hid3)
        Me.grp_Zengaku.Controls.Add(Me.inm_Kaigo_Hid2)
        Me.grp_Zengaku.Controls.Add(Me.inm_Kaigo_Hid1)
        Me.grp_Zengaku.Controls.Add(Me.inm_Shien_Hid2)
        Me.grp_Zengaku.Controls.Add(Me.inm_Shien_Hid1)
        Me.grp_Zengaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp_Zengaku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Zengaku.Location = New System.Drawing.Point(13, 65)
        Me.grp_Zengaku.Name = "grp_Zengaku"
        Me.grp_Zengaku.Size = New System.Drawing.Size(457, 78)
        Me.grp_Zengaku.TabIndex = 0
        Me.grp_Zengaku.TabStop = False
        Me.grp_Zengaku.Text = "種類支給限度基準額"
        '
        'lbl_Youshien1
        '
        Me.lbl_Youshien1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Youshien1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Youshien1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Youshien1.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Youshien1.Location = New System.Drawing.Point(11, 20)
        Me.lbl_Youshien1.Name = "lbl_Youshien1"
        Me.lbl_Youshien1.Size = New System.Drawing.Size(62, 20)
        Me.lbl_Youshien1.TabIndex = 0
        Me.lbl_Youshien1.Text = "要支援1"
        Me.lbl_Youshien1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Youshien2
        '
        Me.lbl_Youshien2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Youshien2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Youshien2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Youshien2.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Youshien2.Location = New System.Drawing.Point(73, 20)
        Me.lbl_Youshien2.Name = "lbl_Youshien2"
        Me.lbl_Youshien2.Size = New System.Drawing.Size(62, 20)
        Me.lbl_Youshien2.TabIndex = 2
        Me.lbl_Youshien2.Text = "要支援2"
        Me.lbl_Youshien2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Youkaigo1
        '
        Me.lbl_Youkaigo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Youkaigo1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Youkaigo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Youkaigo1.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Youkaigo1.Location = New System.Drawing.Point(135, 20)
        Me.lbl_Youkaigo1.Name = "lbl_Youkaigo1"
        Me.lbl_Youkaigo1.Size = New System.Drawing.Size(62, 20)
        Me.lbl_Youkaigo1.TabIndex = 4
        Me.lbl_Youkaigo1.Text = "要介護1"
        Me.lbl_Youkaigo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Youkaigo2
        '
        Me.lbl_Youkaigo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Youkaigo2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Youkaigo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Youkaigo2.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Youkaigo2.Location = New System.Drawing.Point(197, 20)
        Me.lbl_Youkaigo2.Name = "lbl_Youkaigo2"
        Me.lbl_Youkaigo2.Size = New System.Drawing.Size(62, 20)
        Me.lbl_Youkaigo2.TabIndex = 6
        Me.lbl_Youkaigo2.Text = "要介護2"
        Me.lbl_Youkaigo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'inm_Shien1
        '
        Me.inm_Shien1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.inm_Shien1.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Shien1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Shien1.ForeColor = System.Drawing.Color.Black
        Me.inm_Shien1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Shien1.IsHyouji = True
        Me.inm_Shien1.Location = New System.Drawing.Point(11, 41)
        Me.inm_Shien1.MaxLength = 6
        Me.inm_Shien1.Name = "inm_Shien1"
        Me.inm_Shien1.NegativeColor = System.Drawing.Color.Black
        Me.inm_Shien1.ShortcutsEnabled = False
        Me.inm_Shien1.Size = New System.Drawing.Size(62, 20)
        Me.inm_Shien1.TabIndex = 1
        Me.inm_Shien1.Text = "0"
        Me.inm_Shien1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.inm_Shien1.UseNegativeColor = True
        Me.inm_Shien1.ValueSign = CustomControl.CustomNumber.DataType.Integer
        '
        'inm_Kaigo5
        '
        Me.inm_Kaigo5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.inm_Kaigo5.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Kaigo5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo5.ForeColor = System.Drawing.Color.Black
        Me.inm_Kaigo5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Kaigo5.IsHyouji = True
        Me.inm_Kaigo5.Location = New System.Drawing.Point(383, 41)
        Me.inm_Kaigo5.MaxLength = 6
        Me.inm_Kaigo5.Name = "inm_Kaigo5"
        Me.inm_Kaigo5.NegativeColor = System.Drawing.Color.Black
        Me.inm_Kaigo5.ShortcutsEnabled = False
        Me.inm_Kaigo5.Size = New System.Drawing.Size(62, 20)
        Me.inm_Kaigo5.TabIndex = 7
        Me.inm_Kaigo5.Text = "0"
        Me.inm_Kaigo5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.inm_Kaigo5.UseNegativeColor = True
        Me.inm_Kaigo5.ValueSign = CustomControl.CustomNumber.DataType.Integer
        '
        'inm_Kaigo4
        '
        Me.inm_Kaigo4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.inm_Kaigo4.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Kaigo4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo4.ForeColor = System.Drawing.Color.Black
        Me.inm_Kaigo4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Kaigo4.IsHyouji = True
        Me.inm_Kaigo4.Location = New System.Drawing.Point(321, 41)
        Me.inm_Kaigo4.MaxLength = 6
        Me.inm_Kaigo4.Name = "inm_Kaigo4"
        Me.inm_Kaigo4.NegativeColor = System.Drawing.Color.Black
        Me.inm_Kaigo4.ShortcutsEnabled = False
        Me.inm_Kaigo4.Size = New System.Drawing.Size(62, 20)
        Me.inm_Kaigo4.TabIndex = 6
        Me.inm_Kaigo4.Text = "0"
        Me.inm_Kaigo4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.inm_Kaigo4.UseNegativeColor = True
        Me.inm_Kaigo4.ValueSign = CustomControl.CustomNumber.DataType.Integer
        '
        'inm_Kaigo3
        '
        Me.inm_Kaigo3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.inm_Kaigo3.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Kaigo3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo3.ForeColor = System.Drawing.Color.Black
        Me.inm_Kaigo3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Kaigo3.IsHyouji = True
        Me.inm_Kaigo3.Location = New System.Drawing.Point(259, 41)
        Me.inm_Kaigo3.MaxLength = 6
        Me.inm_Kaigo3.Name = "inm_Kaigo3"
        Me.inm_Kaigo3.NegativeColor = System.Drawing.Color.Black
        Me.inm_Kaigo3.ShortcutsEnabled = False
        Me.inm_Kaigo3.Size = New System.Drawing.Size(62, 20)
        Me.inm_Kaigo3.TabIndex = 5
        Me.inm_Kaigo3.Text = "0"
        Me.inm_Kaigo3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.inm_Kaigo3.UseNegativeColor = True
        Me.inm_Kaigo3.ValueSign = CustomControl.CustomNumber.DataType.Integer
        '
        'inm_Kaigo2
        '
        Me.inm_Kaigo2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.inm_Kaigo2.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Kaigo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo2.ForeColor = System.Drawing.Color.Black
        Me.inm_Kaigo2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Kaigo2.IsHyouji = True
        Me.inm_Kaigo2.Location = New System.Drawing.Point(197, 41)
        Me.inm_Kaigo2.MaxLength = 6
        Me.inm_Kaigo2.Name = "inm_Kaigo2"
        Me.inm_Kaigo2.NegativeColor = System.Drawing.Color.Black
        Me.inm_Kaigo2.ShortcutsEnabled = False
        Me.inm_Kaigo2.Size = New System.Drawing.Size(62, 20)
        Me.inm_Kaigo2.TabIndex = 4
        Me.inm_Kaigo2.Text = "0"
        Me.inm_Kaigo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.inm_Kaigo2.UseNegativeColor = True
        Me.inm_Kaigo2.ValueSign = CustomControl.CustomNumber.DataType.Integer
        '
        'inm_Kaigo1
        '
        Me.inm_Kaigo1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.inm_Kaigo1.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Kaigo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo1.ForeColor = System.Drawing.Color.Black
        Me.inm_Kaigo1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Kaigo1.IsHyouji = True
        Me.inm_Kaigo1.Location = New System.Drawing.Point(135, 41)
        Me.inm_Kaigo1.MaxLength = 6
        Me.inm_Kaigo1.Name = "inm_Kaigo1"
        Me.inm_Kaigo1.NegativeColor = System.Drawing.Color.Black
        Me.inm_Kaigo1.ShortcutsEnabled = False
        Me.inm_Kaigo1.Size = New System.Drawing.Size(62, 20)
        Me.inm_Kaigo1.TabIndex = 3
        Me.inm_Kaigo1.Text = "0"
        Me.inm_Kaigo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.inm_Kaigo1.UseNegativeColor = True
        Me.inm_Kaigo1.ValueSign = CustomControl.CustomNumber.DataType.Integer
        '
        'inm_Shien2
        '
        Me.inm_Shien2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.inm_Shien2.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Shien2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Shien2.ForeColor = System.Drawing.Color.Black
        Me.inm_Shien2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Shien2.IsHyouji = True
        Me.inm_Shien2.Location = New System.Drawing.Point(73, 41)
        Me.inm_Shien2.MaxLength = 6
        Me.inm_Shien2.Name = "inm_Shien2"
        Me.inm_Shien2.NegativeColor = System.Drawing.Color.Black
        Me.inm_Shien2.ShortcutsEnabled = False
        Me.inm_Shien2.Size = New System.Drawing.Size(62, 20)
        Me.inm_Shien2.TabIndex = 2
        Me.inm_Shien2.Text = "0"
        Me.inm_Shien2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.inm_Shien2.UseNegativeColor = True
        Me.inm_Shien2.ValueSign = CustomControl.CustomNumber.DataType.Integer
        '
        'inm_Kaigo_Hid5
        '
        Me.inm_Kaigo_Hid5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.inm_Kaigo_Hid5.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Kaigo_Hid5.Enabled = False
        Me.inm_Kaigo_Hid5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo_Hid5.ForeColor = System.Drawing.Color.Black
        Me.inm_Kaigo_Hid5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Kaigo_Hid5.IsHyouji = False
        Me.inm_Kaigo_Hid5.Location = New System.Drawing.Point(383, 41)
        Me.inm_Kaigo_Hid5.MaxLength = 6
        Me.inm_Kaigo_Hid5.Name = "inm_Kaigo_Hid5"
        Me.inm_Kaigo_Hid5.NegativeColor = System.Drawing.Color.Black
        Me.inm_Kaigo_Hid5.ShortcutsEnabled = False
        Me.inm_Kaigo_Hid5.Size = New System.Drawing.Size(62, 20)
        Me.inm_Kaigo_Hid5.TabIndex = 22
        Me.inm_Kaigo_Hid5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.inm_Kaigo_Hid5.UseNegativeColor = True
        Me.inm_Kaigo_Hid5.ValueSign = CustomControl.CustomNumber.DataType.Integer
        '
        'inm_Kaigo_Hid4
        '
        Me.inm_Kaigo_Hid4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.inm_Kaigo_Hid4.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Kaigo_Hid4.Enabled = False
        Me.inm_Kaigo_Hid4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo_Hid4.ForeColor = System.Drawing.Color.Black
        Me.inm_Kaigo_Hid4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Kaigo_Hid4.IsHyouji = False
        Me.inm_Kaigo_Hid4.Location = New System.Drawing.Point(321, 41)
        Me.inm_Kaigo_Hid4.MaxLength = 6
        Me.inm_Kaigo_Hid4.Name = "inm_Kaigo_Hid4"
        Me.inm_Kaigo_Hid4.NegativeColor = System.Drawing.Color.Black
        Me.inm_Kaigo_Hid4.ShortcutsEnabled = False
        Me.inm_Kaigo_Hid4.Size = New System.Drawing.Size(62, 20)
        Me.inm_Kaigo_Hid4.TabIndex = 21
        Me.inm_Kaigo_Hid4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.inm_Kaigo_Hid4.UseNegativeColor = True
        Me.inm_Kaigo_Hid4.ValueSign = CustomControl.CustomNumber.DataType.Integer
        '
        'inm_Kaigo_Hid3
        '
        Me.inm_Kaigo_Hid3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.inm_Kaigo_Hid3.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Kaigo_Hid3.Enabled = False
        Me.inm_Kaigo_Hid3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo_Hid3.ForeColor = System.Drawing.Color.Black
        Me.inm_Kaigo_Hid3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Kaigo_Hid3.IsHyouji = False
        Me.inm_Kaigo_Hid3.Location = New System.Drawing.Point(259, 41)
        Me.inm_Kaigo_Hid3.MaxLength = 6
        Me.inm_Kaigo_Hid3.Name = "inm_Kaigo_Hid3"
        Me.inm_Kaigo_Hid3.NegativeColor = System.Drawing.Color.Black
        Me.inm_Kaigo_Hid3.ShortcutsEnabled = False
        Me.inm_Kaigo_Hid3.Size = New System.Drawing.Size(62, 20)
        Me.inm_Kaigo_Hid3.TabIndex = 20
        Me.inm_Kaigo_Hid3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.inm_Kaigo_Hid3.UseNegativeColor = True
        Me.inm_Kaigo_Hid3.ValueSign = CustomControl.CustomNumber.DataType.Integer
        '
        'inm_Kaigo_Hid2
        '
        Me.inm_Kaigo_Hid2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.inm_Kaigo_Hid2.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Kaigo_Hid2.Enabled = False
        Me.inm_Kaigo_Hid2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo_Hid2.ForeColor = System.Drawing.Color.Black
        Me.inm_Kaigo_Hid2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Kaigo_Hid2.IsHyouji = False
        Me.inm_Kaigo_Hid2.Location = New System.Drawing.Point(197, 41)
        Me.inm_Kaigo_Hid2.MaxLength = 6
        Me.inm_Kaigo_Hid2.Name = "inm_Kaigo_Hid2"
        Me.inm_Kaigo_Hid2.NegativeColor = System.Drawing.Color.Black
        Me.inm_Kaigo_Hid2.ShortcutsEnabled = False
        Me.inm_Kaigo_Hid2.Size = New System.Drawing.Size(62, 20)
        Me.inm_Kaigo_Hid2.TabIndex = 19
        Me.inm_Kaigo_Hid2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.inm_Kaigo_Hid2.UseNegativeColor = True
        Me.inm_Kaigo_Hid2.ValueSign = CustomControl.CustomNumber.DataType.Integer
        '
        'inm_Kaigo_Hid1
        '
        Me.inm_Kaigo_Hid1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.inm_Kaigo_Hid1.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Kaigo_Hid1.Enabled = False
        Me.inm_Kaigo_Hid1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo_Hid1.ForeColor = System.Drawing.Color.Black
        Me.inm_Kaigo_Hid1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Kaigo_Hid1.IsHyouji = False
        Me.inm_Kaigo_Hid1.Location = New System.Drawing.Point(135, 41)
        Me.inm_Kaigo_Hid1.MaxLength = 6
        Me.inm_Kaigo_Hid1.Name = "inm_Kaigo_Hid1"
        Me.inm_Kaigo_Hid1.NegativeColor = System.Drawing.Color.Black
        Me.inm_Kaigo_Hid1.ShortcutsEnabled = False
        Me.inm_Kaigo_Hid1.Size = New System.Drawing.Size(62, 20)
        Me.inm_Kaigo_Hid1.TabIndex = 18
        Me.inm_Kaigo_Hid1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.inm_Kaigo_Hid1.UseNegativeColor = True
        Me.inm_Kaigo_Hid1.ValueSign = CustomControl.CustomNumber.DataType.Integer
        '
        'inm_Shien_Hid2
        '
        Me.inm_Shien_Hid2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.inm_Shien_Hid2.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Shien_Hid2.Enabled = False
        Me.inm_Shien_Hid2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Shien_Hid2.ForeColor = System.Drawing.Color.Black
        Me.inm_Shien_Hid2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Shien_Hid2.IsHyouji = False
        Me.inm_Shien_Hid2.Location = New System.Drawing.Point(73, 41)
        Me.inm_Shien_Hid2.MaxLength = 6
        Me.inm_Shien_Hid2.Name = "inm_Shien_Hid2"
        Me.inm_Shien_Hid2.NegativeColor = System.Drawing.Color.Black
        Me.inm_Shien_Hid2.ShortcutsEnabled = False
        Me.inm_Shien_Hid2.Size = New System.Drawing.Size(62, 20)
        Me.inm_Shien_Hid2.TabIndex = 17
        Me.inm_Shien_Hid2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.inm_Shien_Hid2.UseNegativeColor = True
        Me.inm_Shien_Hid2.ValueSign = CustomControl.CustomNumber.DataType.Integer
        '
        'inm_Shien_Hid1
        '
        Me.inm_Shien_Hid1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.inm_Shien_Hid1.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Shien_Hid1.Enabled = False
        Me.inm_Shien_Hid1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Shien_Hid1.ForeColor = System.Drawing.Color.Black
        Me.inm_Shien_Hid1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Shien_Hid1.IsHyouji = False
        Me.inm_Shien_Hid1.Location = New System.Drawing.Point(11, 41)
        Me.inm_Shien_Hid1.MaxLength = 6
        Me.inm_Shien_Hid1.Name = "inm_Shien_Hid1"
        Me.inm_Shien_Hid1.NegativeColor = System.Drawing.Color.Black
        Me.inm_Shien_Hid1.ShortcutsEnabled = False
        Me.inm_Shien_Hid1.Size = New System.Drawing.Size(62, 20)
        Me.inm_Shien_Hid1.TabIndex = 16
        Me.inm_Shien_Hid1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.inm_Shien_Hid1.UseNegativeColor = True
        Me.inm_Shien_Hid1.ValueSign = CustomControl.CustomNumber.DataType.Integer
        '
        'lbl_Kigou
        '
        Me.lbl_Kigou.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Kigou.Location = New System.Drawing.Point(212, 157)
        Me.lbl_Kigou.Name = "lbl_Kigou"
        Me.lbl_Kigou.Size = New System.Drawing.Size(22, 20)
        Me.lbl_Kigou.TabIndex = 12
        Me.lbl_Kigou.Text = "％"
        Me.lbl_Kigou.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Hiritsu
        '
        Me.lbl_Hiritsu.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Hiritsu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Hiritsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Hiritsu.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Hiritsu.Location = New System.Drawing.Point(13, 157)
        Me.lbl_Hiritsu.Name = "lbl_Hiritsu"
        Me.lbl_Hiritsu.Size = New System.Drawing.Size(166, 20)
        Me.lbl_Hiritsu.TabIndex = 10
        Me.lbl_Hiritsu.Text = "基準該当サービス費比率"
        Me.lbl_Hiritsu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ScreenTitle
        '
        Me.lbl_ScreenTitle.BackColor = System.Drawing.Color.NavajoWhite
        Me.lbl_ScreenTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ScreenTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ScreenTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_ScreenTitle.Location = New System.Drawing.Point(120, 15)
        Me.lbl_ScreenTitle.Name = "lbl_ScreenTitle"
        Me.lbl_ScreenTitle.Size = New System.Drawing.Size(350, 30)
        Me.lbl_ScreenTitle.TabIndex = 8
        Me.lbl_ScreenTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'inm_Percent
        '
        Me.inm_Percent.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.inm_Percent.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Percent.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Percent.ForeColor = System.Drawing.Color.Black
        Me.inm_Percent.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Percent.IsHyouji = True
        Me.inm_Percent.Location = New System.Drawing.Point(180, 157)
        Me.inm_Percent.MaxLength = 3
        Me.inm_Percent.Name = "inm_Percent"
        Me.inm_Percent.NegativeColor = System.Drawing.Color.Black
        Me.inm_Percent.ShortcutsEnabled = False
        Me.inm_Percent.Size = New System.Drawing.Size(30, 20)
        Me.inm_Percent.TabIndex = 8
        Me.inm_Percent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.inm_Percent.UseNegativeColor = True
        Me.inm_Percent.ValueSign = CustomControl.CustomNumber.DataType.Integer
        '
        'InsuranceServiceInfoForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(495, 232)
        Me.ControlBox = False
        Me.Controls.Add(Me.inm_Percent)
        Me.Controls.Add(Me.lbl_Header)
        Me.Controls.Add(Me.btn_Cancel)
        Me.Controls.Add(Me.btn_Touroku)
        Me.Controls.Add(Me.grp_Zengaku)
        Me.Controls.Add(Me.lbl_Kigou)
        Me.Controls.Add(Me.lbl_Hiritsu)
        Me.Controls.Add(Me.lbl_ScreenTitle)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InsuranceServiceInfoForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "種類支給限度等"
        Me.grp_Zengaku.ResumeLayout(False)
        Me.grp_Zengaku.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_Kaigo3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Kaigo4 As System.Windows.Forms.Label
    Friend WithEvents lbl_Kaigo5 As System.Windows.Forms.Label
    Friend WithEvents lbl_Header As System.Windows.Forms.Label
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents btn_Touroku As System.Windows.Forms.Button
    Friend WithEvents grp_Zengaku As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Youshien1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Youshien2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Youkaigo1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Youkaigo2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Kigou As System.Windows.Forms.Label
    Friend WithEvents lbl_Hiritsu As System.Windows.Forms.Label
    Friend WithEvents lbl_ScreenTitle As System.Windows.Forms.Label
    Friend WithEvents inm_Kaigo5 As CustomControl.CustomNumber
    Friend WithEvents inm_Kaigo4 As CustomControl.CustomNumber
    Friend WithEvents inm_Kaigo3 As CustomControl.CustomNumber
    Friend WithEvents inm_Kaigo2 As CustomControl.CustomNumber
    Friend WithEvents inm_Shien2 As CustomControl.CustomNumber
    Friend WithEvents inm_Kaigo1 As CustomControl.CustomNumber
    Friend WithEvents inm_Shien1 As CustomControl.CustomNumber
    Friend WithEvents inm_Percent As CustomControl.CustomNumber
    Friend WithEvents inm_Kaigo_Hid5 As CustomControl.CustomNumber
    Friend WithEvents inm_Kaigo_Hid4 As CustomControl.CustomNumber
    Friend WithEvents inm_Kaigo_Hid3 As CustomControl.CustomNumber
    Friend WithEvents inm_Kaigo_Hid2 As CustomControl.CustomNumber
    Friend WithEvents inm_Kaigo_Hid1 As CustomControl.CustomNumber
    Friend WithEvents inm_Shien_Hid2 As CustomControl.CustomNumber
    Friend WithEvents inm_Shien_Hid1 As CustomControl.CustomNumber

End Class
End Namespace
