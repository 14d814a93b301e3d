Namespace UI.Ledger
Partial Class InsuranceLedgerControl
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InsuranceLedgerControl))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tlb_Menu = New System.Windows.Forms.ToolBar
        Me.tlb_btn_Return = New System.Windows.Forms.ToolBarButton
        Me.tlb_Sep1 = New System.Windows.Forms.ToolBarButton
        Me.tlb_btn_New = New System.Windows.Forms.ToolBarButton
        Me.tlb_Sep5 = New System.Windows.Forms.ToolBarButton
        Me.tlb_btn_Delete = New System.Windows.Forms.ToolBarButton
        Me.tlb_Sep2 = New System.Windows.Forms.ToolBarButton
        Me.tlb_btn_Print = New System.Windows.Forms.ToolBarButton
        Me.tlb_Sep3 = New System.Windows.Forms.ToolBarButton
        Me.tlb_Maryuau = New System.Windows.Forms.ToolBarButton
        Me.tlb_Sep4 = New System.Windows.Forms.ToolBarButton
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.lbl_Title = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbl_Name = New System.Windows.Forms.Label
        Me.lbl_Number = New System.Windows.Forms.Label
        Me.lbl_StartYearMonth = New System.Windows.Forms.Label
        Me.btn_Touroku = New System.Windows.Forms.Button
        Me.btn_Cancel = New System.Windows.Forms.Button
        Me.lbl_ChiikiKubun = New System.Windows.Forms.Label
        Me.lbl_Kubun = New System.Windows.Forms.Label
        Me.grp_LimitMoney = New System.Windows.Forms.GroupBox
        Me.inm_Kaigo5 = New CustomControl.CustomNumber
        Me.lbl_Keika = New System.Windows.Forms.Label
        Me.inm_Kaigo4 = New CustomControl.CustomNumber
        Me.inm_Kaigo3 = New CustomControl.CustomNumber
        Me.lbl_Youshien1 = New System.Windows.Forms.Label
        Me.lbl_Youshien2 = New System.Windows.Forms.Label
        Me.inm_Kaigo2 = New CustomControl.CustomNumber
        Me.inm_Shien2 = New CustomControl.CustomNumber
        Me.inm_Kaigo1 = New CustomControl.CustomNumber
        Me.lbl_Youkaigo1 = New System.Windows.Forms.Label
        Me.lbl_Youkaigo2 = New System.Windows.Forms.Label
        Me.lbl_Kaigo3 = New System.Windows.Forms.Label
        Me.inm_Shien1 = New CustomControl.CustomNumber
        Me.lbl_Kaigo4 = New System.Windows.Forms.Label
        Me.inm_Jigyo = New CustomControl.CustomNumber
        Me.lbl_Kaigo5 = New System.Windows.Forms.Label
        Me.grp_ServiceInfo = New System.Windows.Forms.GroupBox
        Me.btn_Shusei = New System.Windows.Forms.Button
        Me.spr_ServiceList = New System.Windows.Forms.DataGridView
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.grp_Zengaku = New System.Windows.Forms.GroupBox
        Me.icmb_ServiceKindAF = New CustomControl.CustomComboBox
        Me.icmb_ServiceKindAD = New CustomControl.CustomComboBox
        Me.icmb_ServiceKindAB = New CustomControl.CustomComboBox
        Me.icmb_ServiceKindA9 = New CustomControl.CustomComboBox
        Me.icmb_ServiceKindAE = New CustomControl.CustomComboBox
        Me.icmb_ServiceKindAC = New CustomControl.CustomComboBox
        Me.icmb_ServiceKindAA = New CustomControl.CustomComboBox
        Me.icmb_ServiceKindA8 = New CustomControl.CustomComboBox
        Me.icmb_ServiceKindA7 = New CustomControl.CustomComboBox
        Me.icmb_ServiceKindA6 = New CustomControl.CustomComboBox
        Me.icmb_ServiceKindA4 = New CustomControl.CustomComboBox
        Me.icmb_ServiceKindA3 = New CustomControl.CustomComboBox
        Me.icmb_ServiceKindA2 = New CustomControl.CustomComboBox
        Me.lbl_ServiceKindAF = New System.Windows.Forms.Label
        Me.lbl_ServiceKindAA = New System.Windows.Forms.Label
        Me.lbl_ServiceKindAC = New System.Windows.Forms.Label
        Me.lbl_ServiceKindAE = New System.Windows.Forms.Label
        Me.lbl_ServiceKindA9 = New System.Windows.Forms.Label
        Me.lbl_ServiceKindAB = New System.Windows.Forms.Label
        Me.lbl_ServiceKindAD = New System.Windows.Forms.Label
        Me.lbl_ServiceKindA2 = New System.Windows.Forms.Label
        Me.lbl_ServiceKindA8 = New System.Windows.Forms.Label
        Me.lbl_ServiceKindA3 = New System.Windows.Forms.Label
        Me.lbl_ServiceKindA4 = New System.Windows.Forms.Label
        Me.lbl_ServiceKindA6 = New System.Windows.Forms.Label
        Me.lbl_ServiceKindA7 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.rdo_Shichoson = New System.Windows.Forms.RadioButton
        Me.rdo_Hokensya = New System.Windows.Forms.RadioButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl_Remarks = New System.Windows.Forms.Label
        Me.btn_ChiikiList = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnu_Manual = New System.Windows.Forms.ToolStripMenuItem
        Me.lbl_TitleSansyou = New System.Windows.Forms.Label
        Me.icmb_Insurer = New CustomControl.CustomCmbBoxListView
        Me.ied_Meisyo = New CustomControl.CustomTextBox
        Me.ied_No = New CustomControl.CustomTextBox
        Me.icmb_ChiikiKubun = New CustomControl.CustomComboBox
        Me.icmb_NengetsuEra = New CustomControl.CustomDateTime
        Me.grp_LimitMoney.SuspendLayout()
        Me.grp_ServiceInfo.SuspendLayout()
        CType(Me.spr_ServiceList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_Zengaku.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlb_Menu
        '
        Me.tlb_Menu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tlb_Menu.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tlb_Menu.AutoSize = False
        Me.tlb_Menu.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tlb_btn_Return, Me.tlb_Sep1, Me.tlb_btn_New, Me.tlb_Sep5, Me.tlb_btn_Delete, Me.tlb_Sep2, Me.tlb_btn_Print, Me.tlb_Sep3, Me.tlb_Maryuau, Me.tlb_Sep4})
        Me.tlb_Menu.ButtonSize = New System.Drawing.Size(100, 50)
        Me.tlb_Menu.Divider = False
        Me.tlb_Menu.Dock = System.Windows.Forms.DockStyle.None
        Me.tlb_Menu.DropDownArrows = True
        Me.tlb_Menu.ImageList = Me.ImageList1
        Me.tlb_Menu.Location = New System.Drawing.Point(266, 24)
        Me.tlb_Menu.Name = "tlb_Menu"
        Me.tlb_Menu.ShowToolTips = True
        Me.tlb_Menu.Size = New System.Drawing.Size(625, 54)
        Me.tlb_Menu.TabIndex = 0
        Me.tlb_Menu.TabStop = True
        '
        'tlb_btn_Return
        '
        Me.tlb_btn_Return.ImageIndex = 4
        Me.tlb_btn_Return.Name = "tlb_btn_Return"
        Me.tlb_btn_Return.Text = "    閉じる   "
        '
        'tlb_Sep1
        '
        Me.tlb_Sep1.Name = "tlb_Sep1"
        Me.tlb_Sep1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tlb_btn_New
        '
        Me.tlb_btn_New.ImageIndex = 5
        Me.tlb_btn_New.Name = "tlb_btn_New"
        Me.tlb_btn_New.Text = "新規作成"
        '
        'tlb_Sep5
        '
        Me.tlb_Sep5.Name = "tlb_Sep5"
        Me.tlb_Sep5.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tlb_btn_Delete
        '
        Me.tlb_btn_Delete.ImageIndex = 6
        Me.tlb_btn_Delete.Name = "tlb_btn_Delete"
        Me.tlb_btn_Delete.Text = "削除"
        '
        'tlb_Sep2
        '
        Me.tlb_Sep2.Name = "tlb_Sep2"
        Me.tlb_Sep2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tlb_btn_Print
        '
        Me.tlb_btn_Print.ImageIndex = 7
        Me.tlb_btn_Print.Name = "tlb_btn_Print"
        Me.tlb_btn_Print.Text = "印刷"
        '
        'tlb_Sep3
        '
        Me.tlb_Sep3.Name = "tlb_Sep3"
        Me.tlb_Sep3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tlb_Maryuau
        '
        Me.tlb_Maryuau.ImageIndex = 8
        Me.tlb_Maryuau.Name = "tlb_Maryuau"
        Me.tlb_Maryuau.Text = "マニュアル"
        '
        'tlb_Sep4
        '
        Me.tlb_Sep4.Name = "tlb_Sep4"
        Me.tlb_Sep4.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        Me.ImageList1.Images.SetKeyName(6, "")
        Me.ImageList1.Images.SetKeyName(7, "")
        Me.ImageList1.Images.SetKeyName(8, "manyuaru.png")
        '
        'lbl_Title
        '
        Me.lbl_Title.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_Title.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Title.ForeColor = System.Drawing.Color.White
        Me.lbl_Title.Location = New System.Drawing.Point(10, 36)
        Me.lbl_Title.Name = "lbl_Title"
        Me.lbl_Title.Size = New System.Drawing.Size(248, 34)
        Me.lbl_Title.TabIndex = 27
        Me.lbl_Title.Text = "保険者台帳"
        Me.lbl_Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 21)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "保険者一覧"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Name
        '
        Me.lbl_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Name.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Name.Enabled = False
        Me.lbl_Name.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Name.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Name.Location = New System.Drawing.Point(10, 155)
        Me.lbl_Name.Name = "lbl_Name"
        Me.lbl_Name.Size = New System.Drawing.Size(91, 20)
        Me.lbl_Name.TabIndex = 32
        Me.lbl_Name.Text = "保険者名称"
        Me.lbl_Name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Number
        '
        Me.lbl_Number.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Number.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Number.Enabled = False
        Me.lbl_Number.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Number.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Number.Location = New System.Drawing.Point(10, 133)
        Me.lbl_Number.Name = "lbl_Number"
        Me.lbl_Number.Size = New System.Drawing.Size(91, 20)
        Me.lbl_Number.TabIndex = 30
        Me.lbl_Number.Text = "保険者番号"
        Me.lbl_Number.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_StartYearMonth
        '
        Me.lbl_StartYearMonth.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_StartYearMonth.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_StartYearMonth.Enabled = False
        Me.lbl_StartYearMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_StartYearMonth.ForeColor = System.Drawing.Color.Blue
        Me.lbl_StartYearMonth.Location = New System.Drawing.Point(10, 177)
        Me.lbl_StartYearMonth.Name = "lbl_StartYearMonth"
        Me.lbl_StartYearMonth.Size = New System.Drawing.Size(91, 20)
        Me.lbl_StartYearMonth.TabIndex = 34
        Me.lbl_StartYearMonth.Text = "開始年月"
        Me.lbl_StartYearMonth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_Touroku
        '
        Me.btn_Touroku.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_Touroku.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Touroku.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Touroku.Location = New System.Drawing.Point(821, 603)
        Me.btn_Touroku.Name = "btn_Touroku"
        Me.btn_Touroku.Size = New System.Drawing.Size(100, 30)
        Me.btn_Touroku.TabIndex = 35
        Me.btn_Touroku.Text = "保存"
        Me.btn_Touroku.UseVisualStyleBackColor = False
        '
        'btn_Cancel
        '
        Me.btn_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Cancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Cancel.Location = New System.Drawing.Point(950, 603)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(100, 30)
        Me.btn_Cancel.TabIndex = 36
        Me.btn_Cancel.Text = "キャンセル"
        Me.btn_Cancel.UseVisualStyleBackColor = False
        '
        'lbl_ChiikiKubun
        '
        Me.lbl_ChiikiKubun.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ChiikiKubun.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ChiikiKubun.Enabled = False
        Me.lbl_ChiikiKubun.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ChiikiKubun.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ChiikiKubun.Location = New System.Drawing.Point(569, 177)
        Me.lbl_ChiikiKubun.Name = "lbl_ChiikiKubun"
        Me.lbl_ChiikiKubun.Size = New System.Drawing.Size(85, 21)
        Me.lbl_ChiikiKubun.TabIndex = 39
        Me.lbl_ChiikiKubun.Text = "地域区分"
        Me.lbl_ChiikiKubun.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Kubun
        '
        Me.lbl_Kubun.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Kubun.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Kubun.Enabled = False
        Me.lbl_Kubun.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Kubun.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Kubun.Location = New System.Drawing.Point(569, 133)
        Me.lbl_Kubun.Name = "lbl_Kubun"
        Me.lbl_Kubun.Size = New System.Drawing.Size(85, 41)
        Me.lbl_Kubun.TabIndex = 38
        Me.lbl_Kubun.Text = "保険者区分"
        Me.lbl_Kubun.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grp_LimitMoney
        '
        Me.grp_LimitMoney.Controls.Add(Me.inm_Kaigo5)
        Me.grp_LimitMoney.Controls.Add(Me.lbl_Keika)
        Me.grp_LimitMoney.Controls.Add(Me.inm_Kaigo4)
        Me.grp_LimitMoney.Controls.Add(Me.inm_Kaigo3)
        Me.grp_LimitMoney.Controls.Add(Me.lbl_Youshien1)
        Me.grp_LimitMoney.Controls.Add(Me.lbl_Youshien2)
        Me.grp_LimitMoney.Controls.Add(Me.inm_Kaigo2)
        Me.grp_LimitMoney.Controls.Add(Me.inm_Shien2)
        Me.grp_LimitMoney.Controls.Add(Me.inm_Kaigo1)
        Me.grp_LimitMoney.Controls.Add(Me.lbl_Youkaigo1)
        Me.grp_LimitMoney.Controls.Add(Me.lbl_Youkaigo2)
        Me.grp_LimitMoney.Controls.Add(Me.lbl_Kaigo3)
        Me.grp_LimitMoney.Controls.Add(Me.inm_Shien1)
        Me.grp_LimitMoney.Controls.Add(Me.lbl_Kaigo4)
        Me.grp_LimitMoney.Controls.Add(Me.inm_Jigyo)
        Me.grp_LimitMoney.Controls.Add(Me.lbl_Kaigo5)
        Me.grp_LimitMoney.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp_LimitMoney.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_LimitMoney.Location = New System.Drawing.Point(10, 209)
        Me.grp_LimitMoney.Name = "grp_LimitMoney"
        Me.grp_LimitMoney.Size = New System.Drawing.Size(695, 66)
        Me.grp_LimitMoney.TabIndex = 9
        Me.grp_LimitMoney.TabStop = False
        Me.grp_LimitMoney.Text = "区分支給限度"
        '
        'inm_Kaigo5
        '
        Me.inm_Kaigo5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.inm_Kaigo5.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Kaigo5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo5.ForeColor = System.Drawing.Color.Black
        Me.inm_Kaigo5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Kaigo5.IsHyouji = True
        Me.inm_Kaigo5.Location = New System.Drawing.Point(601, 37)
        Me.inm_Kaigo5.MaxLength = 6
        Me.inm_Kaigo5.Name = "inm_Kaigo5"
        Me.inm_Kaigo5.NegativeColor = System.Drawing.Color.Black
        Me.inm_Kaigo5.Size = New System.Drawing.Size(85, 20)
        Me.inm_Kaigo5.TabIndex = 17
        Me.inm_Kaigo5.Text = "0"
        Me.inm_Kaigo5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.inm_Kaigo5.UseNegativeColor = True
        Me.inm_Kaigo5.ValueSign = CustomControl.CustomNumber.DataType.Integer
        '
        'lbl_Keika
        '
        Me.lbl_Keika.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Keika.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Keika.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Keika.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Keika.Location = New System.Drawing.Point(6, 16)
        Me.lbl_Keika.Name = "lbl_Keika"
        Me.lbl_Keika.Size = New System.Drawing.Size(85, 20)
        Me.lbl_Keika.TabIndex = 0
        Me.lbl_Keika.Text = "事業対象者"
        Me.lbl_Keika.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'inm_Kaigo4
        '
        Me.inm_Kaigo4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.inm_Kaigo4.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Kaigo4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo4.ForeColor = System.Drawing.Color.Black
        Me.inm_Kaigo4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Kaigo4.IsHyouji = True
        Me.inm_Kaigo4.Location = New System.Drawing.Point(516, 37)
        Me.inm_Kaigo4.MaxLength = 6
        Me.inm_Kaigo4.Name = "inm_Kaigo4"
        Me.inm_Kaigo4.NegativeColor = System.Drawing.Color.Black
        Me.inm_Kaigo4.Size = New System.Drawing.Size(85, 20)
        Me.inm_Kaigo4.TabIndex = 16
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
        Me.inm_Kaigo3.Location = New System.Drawing.Point(431, 37)
        Me.inm_Kaigo3.MaxLength = 6
        Me.inm_Kaigo3.Name = "inm_Kaigo3"
        Me.inm_Kaigo3.NegativeColor = System.Drawing.Color.Black
        Me.inm_Kaigo3.Size = New System.Drawing.Size(85, 20)
        Me.inm_Kaigo3.TabIndex = 15
        Me.inm_Kaigo3.Text = "0"
        Me.inm_Kaigo3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.inm_Kaigo3.UseNegativeColor = True
        Me.inm_Kaigo3.ValueSign = CustomControl.CustomNumber.DataType.Integer
        '
        'lbl_Youshien1
        '
        Me.lbl_Youshien1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Youshien1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Youshien1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Youshien1.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Youshien1.Location = New System.Drawing.Point(91, 16)
        Me.lbl_Youshien1.Name = "lbl_Youshien1"
        Me.lbl_Youshien1.Size = New System.Drawing.Size(85, 20)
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
        Me.lbl_Youshien2.Location = New System.Drawing.Point(176, 16)
        Me.lbl_Youshien2.Name = "lbl_Youshien2"
        Me.lbl_Youshien2.Size = New System.Drawing.Size(85, 20)
        Me.lbl_Youshien2.TabIndex = 0
        Me.lbl_Youshien2.Text = "要支援2"
        Me.lbl_Youshien2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'inm_Kaigo2
        '
        Me.inm_Kaigo2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.inm_Kaigo2.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Kaigo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo2.ForeColor = System.Drawing.Color.Black
        Me.inm_Kaigo2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Kaigo2.IsHyouji = True
        Me.inm_Kaigo2.Location = New System.Drawing.Point(346, 37)
        Me.inm_Kaigo2.MaxLength = 6
        Me.inm_Kaigo2.Name = "inm_Kaigo2"
        Me.inm_Kaigo2.NegativeColor = System.Drawing.Color.Black
        Me.inm_Kaigo2.Size = New System.Drawing.Size(85, 20)
        Me.inm_Kaigo2.TabIndex = 14
        Me.inm_Kaigo2.Text = "0"
        Me.inm_Kaigo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.inm_Kaigo2.UseNegativeColor = True
        Me.inm_Kaigo2.ValueSign = CustomControl.CustomNumber.DataType.Integer
        '
        'inm_Shien2
        '
        Me.inm_Shien2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.inm_Shien2.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Shien2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Shien2.ForeColor = System.Drawing.Color.Black
        Me.inm_Shien2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Shien2.IsHyouji = True
        Me.inm_Shien2.Location = New System.Drawing.Point(176, 37)
        Me.inm_Shien2.MaxLength = 6
        Me.inm_Shien2.Name = "inm_Shien2"
        Me.inm_Shien2.NegativeColor = System.Drawing.Color.Black
        Me.inm_Shien2.Size = New System.Drawing.Size(85, 20)
        Me.inm_Shien2.TabIndex = 12
        Me.inm_Shien2.Text = "0"
        Me.inm_Shien2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.inm_Shien2.UseNegativeColor = True
        Me.inm_Shien2.ValueSign = CustomControl.CustomNumber.DataType.Integer
        '
        'inm_Kaigo1
        '
        Me.inm_Kaigo1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.inm_Kaigo1.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Kaigo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo1.ForeColor = System.Drawing.Color.Black
        Me.inm_Kaigo1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Kaigo1.IsHyouji = True
        Me.inm_Kaigo1.Location = New System.Drawing.Point(261, 37)
        Me.inm_Kaigo1.MaxLength = 6
        Me.inm_Kaigo1.Name = "inm_Kaigo1"
        Me.inm_Kaigo1.NegativeColor = System.Drawing.Color.Black
        Me.inm_Kaigo1.Size = New System.Drawing.Size(85, 20)
        Me.inm_Kaigo1.TabIndex = 13
        Me.inm_Kaigo1.Text = "0"
        Me.inm_Kaigo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.inm_Kaigo1.UseNegativeColor = True
        Me.inm_Kaigo1.ValueSign = CustomControl.CustomNumber.DataType.Integer
        '
        'lbl_Youkaigo1
        '
        Me.lbl_Youkaigo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Youkaigo1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Youkaigo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Youkaigo1.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Youkaigo1.Location = New System.Drawing.Point(261, 16)
        Me.lbl_Youkaigo1.Name = "lbl_Youkaigo1"
        Me.lbl_Youkaigo1.Size = New System.Drawing.Size(85, 20)
        Me.lbl_Youkaigo1.TabIndex = 0
        Me.lbl_Youkaigo1.Text = "要介護1"
        Me.lbl_Youkaigo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Youkaigo2
        '
        Me.lbl_Youkaigo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Youkaigo2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Youkaigo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Youkaigo2.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Youkaigo2.Location = New System.Drawing.Point(346, 16)
        Me.lbl_Youkaigo2.Name = "lbl_Youkaigo2"
        Me.lbl_Youkaigo2.Size = New System.Drawing.Size(85, 20)
        Me.lbl_Youkaigo2.TabIndex = 0
        Me.lbl_Youkaigo2.Text = "要介護2"
        Me.lbl_Youkaigo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Kaigo3
        '
        Me.lbl_Kaigo3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Kaigo3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Kaigo3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Kaigo3.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Kaigo3.Location = New System.Drawing.Point(431, 16)
        Me.lbl_Kaigo3.Name = "lbl_Kaigo3"
        Me.lbl_Kaigo3.Size = New System.Drawing.Size(85, 20)
        Me.lbl_Kaigo3.TabIndex = 0
        Me.lbl_Kaigo3.Text = "要介護3"
        Me.lbl_Kaigo3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'inm_Shien1
        '
        Me.inm_Shien1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.inm_Shien1.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Shien1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Shien1.ForeColor = System.Drawing.Color.Black
        Me.inm_Shien1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Shien1.IsHyouji = True
        Me.inm_Shien1.Location = New System.Drawing.Point(91, 37)
        Me.inm_Shien1.MaxLength = 6
        Me.inm_Shien1.Name = "inm_Shien1"
        Me.inm_Shien1.NegativeColor = System.Drawing.Color.Black
        Me.inm_Shien1.Size = New System.Drawing.Size(85, 20)
        Me.inm_Shien1.TabIndex = 11
        Me.inm_Shien1.Text = "0"
        Me.inm_Shien1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.inm_Shien1.UseNegativeColor = True
        Me.inm_Shien1.ValueSign = CustomControl.CustomNumber.DataType.Integer
        '
        'lbl_Kaigo4
        '
        Me.lbl_Kaigo4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Kaigo4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Kaigo4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Kaigo4.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Kaigo4.Location = New System.Drawing.Point(516, 16)
        Me.lbl_Kaigo4.Name = "lbl_Kaigo4"
        Me.lbl_Kaigo4.Size = New System.Drawing.Size(85, 20)
        Me.lbl_Kaigo4.TabIndex = 0
        Me.lbl_Kaigo4.Text = "要介護4"
        Me.lbl_Kaigo4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'inm_Jigyo
        '
        Me.inm_Jigyo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.inm_Jigyo.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Jigyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Jigyo.ForeColor = System.Drawing.Color.Black
        Me.inm_Jigyo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Jigyo.IsHyouji = True
        Me.inm_Jigyo.Location = New System.Drawing.Point(6, 37)
        Me.inm_Jigyo.MaxLength = 6
        Me.inm_Jigyo.Name = "inm_Jigyo"
        Me.inm_Jigyo.NegativeColor = System.Drawing.Color.Black
        Me.inm_Jigyo.Size = New System.Drawing.Size(85, 20)
        Me.inm_Jigyo.TabIndex = 10
        Me.inm_Jigyo.Text = "0"
        Me.inm_Jigyo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.inm_Jigyo.UseNegativeColor = True
        Me.inm_Jigyo.ValueSign = CustomControl.CustomNumber.DataType.Integer
        '
        'lbl_Kaigo5
        '
        Me.lbl_Kaigo5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Kaigo5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Kaigo5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Kaigo5.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Kaigo5.Location = New System.Drawing.Point(601, 16)
        Me.lbl_Kaigo5.Name = "lbl_Kaigo5"
        Me.lbl_Kaigo5.Size = New System.Drawing.Size(85, 20)
        Me.lbl_Kaigo5.TabIndex = 0
        Me.lbl_Kaigo5.Text = "要介護5"
        Me.lbl_Kaigo5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grp_ServiceInfo
        '
        Me.grp_ServiceInfo.Controls.Add(Me.btn_Shusei)
        Me.grp_ServiceInfo.Enabled = False
        Me.grp_ServiceInfo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp_ServiceInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_ServiceInfo.Location = New System.Drawing.Point(10, 281)
        Me.grp_ServiceInfo.Name = "grp_ServiceInfo"
        Me.grp_ServiceInfo.Size = New System.Drawing.Size(695, 306)
        Me.grp_ServiceInfo.TabIndex = 18
        Me.grp_ServiceInfo.TabStop = False
        Me.grp_ServiceInfo.Text = "種類支給限度等"
        '
        'btn_Shusei
        '
        Me.btn_Shusei.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_Shusei.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Shusei.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Shusei.Location = New System.Drawing.Point(601, 265)
        Me.btn_Shusei.Name = "btn_Shusei"
        Me.btn_Shusei.Size = New System.Drawing.Size(80, 30)
        Me.btn_Shusei.TabIndex = 20
        Me.btn_Shusei.Text = "修正"
        Me.btn_Shusei.UseVisualStyleBackColor = False
        '
        'spr_ServiceList
        '
        Me.spr_ServiceList.AllowUserToAddRows = False
        Me.spr_ServiceList.AllowUserToDeleteRows = False
        Me.spr_ServiceList.AllowUserToResizeColumns = False
        Me.spr_ServiceList.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spr_ServiceList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.spr_ServiceList.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.spr_ServiceList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.spr_ServiceList.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.spr_ServiceList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.spr_ServiceList.ColumnHeadersHeight = 22
        Me.spr_ServiceList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.spr_ServiceList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9})
        Me.spr_ServiceList.EnableHeadersVisualStyles = False
        Me.spr_ServiceList.Location = New System.Drawing.Point(18, 306)
        Me.spr_ServiceList.MultiSelect = False
        Me.spr_ServiceList.Name = "spr_ServiceList"
        Me.spr_ServiceList.ReadOnly = True
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.spr_ServiceList.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.spr_ServiceList.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(60, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.spr_ServiceList.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.spr_ServiceList.RowTemplate.Height = 21
        Me.spr_ServiceList.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.spr_ServiceList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.spr_ServiceList.Size = New System.Drawing.Size(678, 230)
        Me.spr_ServiceList.StandardTab = True
        Me.spr_ServiceList.TabIndex = 18
        '
        'Column1
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle5
        Me.Column1.HeaderText = "コード"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 60
        '
        'Column2
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = FormatPattern
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle6
        Me.Column2.HeaderText = "要支援1"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 72
        '
        'Column3
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = FormatPattern
        Me.Column3.DefaultCellStyle = DataGridViewCellStyle7
        Me.Column3.HeaderText = "要支援2"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 72
        '
        'Column4
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle8.Format = FormatPattern
        DataGridViewCellStyle8.NullValue = Nothing
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle8
        Me.Column4.HeaderText = "要介護1"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Width = 72
        '
        'Column5
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle9.Format = FormatPattern
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column5.HeaderText = "要介護2"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Width = 72
        '
        'Column6
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = FormatPattern
        Me.Column6.DefaultCellStyle = DataGridViewCellStyle10
        Me.Column6.HeaderText = "要介護3"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Width = 72
        '
        'Column7
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle11.Format = FormatPattern
        Me.Column7.DefaultCellStyle = DataGridViewCellStyle11
        Me.Column7.HeaderText = "要介護4"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column7.Width = 72
        '
        'Column8
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle12.Format = FormatPattern
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle12
        Me.Column8.HeaderText = "要介護5"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column8.Width = 72
        '
        'Column9
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle13
        Me.Column9.HeaderText = "基準該当"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column9.Width = 98
        '
        'grp_Zengaku
        '
        Me.grp_Zengaku.Controls.Add(Me.icmb_ServiceKindAF)
        Me.grp_Zengaku.Controls.Add(Me.icmb_ServiceKindAD)
        Me.grp_Zengaku.Controls.Add(Me.icmb_ServiceKindAB)
        Me.grp_Zengaku.Controls.Add(Me.icmb_ServiceKindA9)
        Me.grp_Zengaku.Controls.Add(Me.icmb_ServiceKindAE)
        Me.grp_Zengaku.Controls.Add(Me.icmb_ServiceKindAC)
        Me.grp_Zengaku.Controls.Add(Me.icmb_ServiceKindAA)
        Me.grp_Zengaku.Controls.Add(Me.icmb_ServiceKindA8)
        Me.grp_Zengaku.Controls.Add(Me.icmb_ServiceKindA7)
        Me.grp_Zengaku.Controls.Add(Me.icmb_ServiceKindA6)
        Me.grp_Zengaku.Controls.Add(Me.icmb_ServiceKindA4)
        Me.grp_Zengaku.Controls.Add(Me.icmb_ServiceKindA3)
        Me.grp_Zengaku.Controls.Add(Me.icmb_ServiceKindA2)
        Me.grp_Zengaku.Controls.Add(Me.lbl_ServiceKindAF)
        Me.grp_Zengaku.Controls.Add(Me.lbl_ServiceKindAA)
        Me.grp_Zengaku.Controls.Add(Me.lbl_ServiceKindAC)
        Me.grp_Zengaku.Controls.Add(Me.lbl_ServiceKindAE)
        Me.grp_Zengaku.Controls.Add(Me.lbl_ServiceKindA9)
        Me.grp_Zengaku.Controls.Add(Me.lbl_ServiceKindAB)
        Me.grp_Zengaku.Controls.Add(Me.lbl_ServiceKindAD)
        Me.grp_Zengaku.Controls.Add(Me.lbl_ServiceKindA2)
        Me.grp_Zengaku.Controls.Add(Me.lbl_ServiceKindA8)
        Me.grp_Zengaku.Controls.Add(Me.lbl_ServiceKindA3)
        Me.grp_Zengaku.Controls.Add(Me.lbl_ServiceKindA4)
        Me.grp_Zengaku.Controls.Add(Me.lbl_ServiceKindA6)
        Me.grp_Zengaku.Controls.Add(Me.lbl_ServiceKindA7)
        Me.grp_Zengaku.Enabled = False
        Me.grp_Zengaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp_Zengaku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Zengaku.Location = New System.Drawing.Point(711, 210)
        Me.grp_Zengaku.Name = "grp_Zengaku"
        Me.grp_Zengaku.Size = New System.Drawing.Size(339, 377)
        Me.grp_Zengaku.TabIndex = 21
        Me.grp_Zengaku.TabStop = False
        Me.grp_Zengaku.Text = "総合事業 単位数単価"
        '
        'icmb_ServiceKindAF
        '
        Me.icmb_ServiceKindAF.AllowSpace = CustomControl.CustomComboBox.DataType.All
        Me.icmb_ServiceKindAF.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.icmb_ServiceKindAF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ServiceKindAF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.icmb_ServiceKindAF.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ServiceKindAF.FormattingEnabled = True
        Me.icmb_ServiceKindAF.IntegralHeight = False
        Me.icmb_ServiceKindAF.Location = New System.Drawing.Point(155, 328)
        Me.icmb_ServiceKindAF.Name = "icmb_ServiceKindAF"
        Me.icmb_ServiceKindAF.Size = New System.Drawing.Size(160, 21)
        Me.icmb_ServiceKindAF.SubItems = CType(resources.GetObject("icmb_ServiceKindAF.SubItems"), System.Collections.Generic.Dictionary(Of Integer, Object))
        Me.icmb_ServiceKindAF.TabIndex = 34
        '
        'icmb_ServiceKindAD
        '
        Me.icmb_ServiceKindAD.AllowSpace = CustomControl.CustomComboBox.DataType.All
        Me.icmb_ServiceKindAD.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.icmb_ServiceKindAD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ServiceKindAD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.icmb_ServiceKindAD.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ServiceKindAD.FormattingEnabled = True
        Me.icmb_ServiceKindAD.IntegralHeight = False
        Me.icmb_ServiceKindAD.Location = New System.Drawing.Point(155, 297)
        Me.icmb_ServiceKindAD.Name = "icmb_ServiceKindAD"
        Me.icmb_ServiceKindAD.Size = New System.Drawing.Size(121, 21)
        Me.icmb_ServiceKindAD.SubItems = CType(resources.GetObject("icmb_ServiceKindAD.SubItems"), System.Collections.Generic.Dictionary(Of Integer, Object))
        Me.icmb_ServiceKindAD.TabIndex = 33
        '
        'icmb_ServiceKindAB
        '
        Me.icmb_ServiceKindAB.AllowSpace = CustomControl.CustomComboBox.DataType.All
        Me.icmb_ServiceKindAB.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.icmb_ServiceKindAB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ServiceKindAB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.icmb_ServiceKindAB.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ServiceKindAB.FormattingEnabled = True
        Me.icmb_ServiceKindAB.IntegralHeight = False
        Me.icmb_ServiceKindAB.Location = New System.Drawing.Point(155, 275)
        Me.icmb_ServiceKindAB.Name = "icmb_ServiceKindAB"
        Me.icmb_ServiceKindAB.Size = New System.Drawing.Size(121, 21)
        Me.icmb_ServiceKindAB.SubItems = CType(resources.GetObject("icmb_ServiceKindAB.SubItems"), System.Collections.Generic.Dictionary(Of Integer, Object))
        Me.icmb_ServiceKindAB.TabIndex = 32
        '
        'icmb_ServiceKindA9
        '
        Me.icmb_ServiceKindA9.AllowSpace = CustomControl.CustomComboBox.DataType.All
        Me.icmb_ServiceKindA9.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.icmb_ServiceKindA9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ServiceKindA9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.icmb_ServiceKindA9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ServiceKindA9.FormattingEnabled = True
        Me.icmb_ServiceKindA9.IntegralHeight = False
        Me.icmb_ServiceKindA9.Location = New System.Drawing.Point(155, 253)
        Me.icmb_ServiceKindA9.Name = "icmb_ServiceKindA9"
        Me.icmb_ServiceKindA9.Size = New System.Drawing.Size(121, 21)
        Me.icmb_ServiceKindA9.SubItems = CType(resources.GetObject("icmb_ServiceKindA9.SubItems"), System.Collections.Generic.Dictionary(Of Integer, Object))
        Me.icmb_ServiceKindA9.TabIndex = 31
        '
        'icmb_ServiceKindAE
        '
        Me.icmb_ServiceKindAE.AllowSpace = CustomControl.CustomComboBox.DataType.All
        Me.icmb_ServiceKindAE.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.icmb_ServiceKindAE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ServiceKindAE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.icmb_ServiceKindAE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ServiceKindAE.FormattingEnabled = True
        Me.icmb_ServiceKindAE.IntegralHeight = False
        Me.icmb_ServiceKindAE.Location = New System.Drawing.Point(155, 219)
        Me.icmb_ServiceKindAE.Name = "icmb_ServiceKindAE"
        Me.icmb_ServiceKindAE.Size = New System.Drawing.Size(121, 21)
        Me.icmb_ServiceKindAE.SubItems = CType(resources.GetObject("icmb_ServiceKindAE.SubItems"), System.Collections.Generic.Dictionary(Of Integer, Object))
        Me.icmb_ServiceKindAE.TabIndex = 30
        '
        'icmb_ServiceKindAC
        '
        Me.icmb_ServiceKindAC.AllowSpace = CustomControl.CustomComboBox.DataType.All
        Me.icmb_ServiceKindAC.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.icmb_ServiceKindAC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ServiceKindAC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.icmb_ServiceKindAC.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ServiceKindAC.FormattingEnabled = True
        Me.icmb_ServiceKindAC.IntegralHeight = False
        Me.icmb_ServiceKindAC.Location = New System.Drawing.Point(155, 197)
        Me.icmb_ServiceKindAC.Name = "icmb_ServiceKindAC"
        Me.icmb_ServiceKindAC.Size = New System.Drawing.Size(121, 21)
        Me.icmb_ServiceKindAC.SubItems = CType(resources.GetObject("icmb_ServiceKindAC.SubItems"), System.Collections.Generic.Dictionary(Of Integer, Object))
        Me.icmb_ServiceKindAC.TabIndex = 29
        '
        'icmb_ServiceKindAA
        '
        Me.icmb_ServiceKindAA.AllowSpace = CustomControl.CustomComboBox.DataType.All
        Me.icmb_ServiceKindAA.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.icmb_ServiceKindAA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ServiceKindAA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.icmb_ServiceKindAA.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ServiceKindAA.FormattingEnabled = True
        Me.icmb_ServiceKindAA.IntegralHeight = False
        Me.icmb_ServiceKindAA.Location = New System.Drawing.Point(155, 175)
        Me.icmb_ServiceKindAA.Name = "icmb_ServiceKindAA"
        Me.icmb_ServiceKindAA.Size = New System.Drawing.Size(121, 21)
        Me.icmb_ServiceKindAA.SubItems = CType(resources.GetObject("icmb_ServiceKindAA.SubItems"), System.Collections.Generic.Dictionary(Of Integer, Object))
        Me.icmb_ServiceKindAA.TabIndex = 28
        '
        'icmb_ServiceKindA8
        '
        Me.icmb_ServiceKindA8.AllowSpace = CustomControl.CustomComboBox.DataType.All
        Me.icmb_ServiceKindA8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.icmb_ServiceKindA8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ServiceKindA8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.icmb_ServiceKindA8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ServiceKindA8.FormattingEnabled = True
        Me.icmb_ServiceKindA8.IntegralHeight = False
        Me.icmb_ServiceKindA8.Location = New System.Drawing.Point(155, 143)
        Me.icmb_ServiceKindA8.Name = "icmb_ServiceKindA8"
        Me.icmb_ServiceKindA8.Size = New System.Drawing.Size(121, 21)
        Me.icmb_ServiceKindA8.SubItems = CType(resources.GetObject("icmb_ServiceKindA8.SubItems"), System.Collections.Generic.Dictionary(Of Integer, Object))
        Me.icmb_ServiceKindA8.TabIndex = 27
        '
        'icmb_ServiceKindA7
        '
        Me.icmb_ServiceKindA7.AllowSpace = CustomControl.CustomComboBox.DataType.All
        Me.icmb_ServiceKindA7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.icmb_ServiceKindA7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ServiceKindA7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.icmb_ServiceKindA7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ServiceKindA7.FormattingEnabled = True
        Me.icmb_ServiceKindA7.IntegralHeight = False
        Me.icmb_ServiceKindA7.Location = New System.Drawing.Point(155, 121)
        Me.icmb_ServiceKindA7.Name = "icmb_ServiceKindA7"
        Me.icmb_ServiceKindA7.Size = New System.Drawing.Size(121, 21)
        Me.icmb_ServiceKindA7.SubItems = CType(resources.GetObject("icmb_ServiceKindA7.SubItems"), System.Collections.Generic.Dictionary(Of Integer, Object))
        Me.icmb_ServiceKindA7.TabIndex = 26
        '
        'icmb_ServiceKindA6
        '
        Me.icmb_ServiceKindA6.AllowSpace = CustomControl.CustomComboBox.DataType.All
        Me.icmb_ServiceKindA6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.icmb_ServiceKindA6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ServiceKindA6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.icmb_ServiceKindA6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ServiceKindA6.FormattingEnabled = True
        Me.icmb_ServiceKindA6.IntegralHeight = False
        Me.icmb_ServiceKindA6.Location = New System.Drawing.Point(155, 99)
        Me.icmb_ServiceKindA6.Name = "icmb_ServiceKindA6"
        Me.icmb_ServiceKindA6.Size = New System.Drawing.Size(121, 21)
        Me.icmb_ServiceKindA6.SubItems = CType(resources.GetObject("icmb_ServiceKindA6.SubItems"), System.Collections.Generic.Dictionary(Of Integer, Object))
        Me.icmb_ServiceKindA6.TabIndex = 25
        '
        'icmb_ServiceKindA4
        '
        Me.icmb_ServiceKindA4.AllowSpace = CustomControl.CustomComboBox.DataType.All
        Me.icmb_ServiceKindA4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.icmb_ServiceKindA4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ServiceKindA4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.icmb_ServiceKindA4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ServiceKindA4.FormattingEnabled = True
        Me.icmb_ServiceKindA4.IntegralHeight = False
        Me.icmb_ServiceKindA4.Location = New System.Drawing.Point(155, 68)
        Me.icmb_ServiceKindA4.Name = "icmb_ServiceKindA4"
        Me.icmb_ServiceKindA4.Size = New System.Drawing.Size(121, 21)
        Me.icmb_ServiceKindA4.SubItems = CType(resources.GetObject("icmb_ServiceKindA4.SubItems"), System.Collections.Generic.Dictionary(Of Integer, Object))
        Me.icmb_ServiceKindA4.TabIndex = 24
        '
        'icmb_ServiceKindA3
        '
        Me.icmb_ServiceKindA3.AllowSpace = CustomControl.CustomComboBox.DataType.All
        Me.icmb_ServiceKindA3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.icmb_ServiceKindA3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ServiceKindA3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.icmb_ServiceKindA3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ServiceKindA3.FormattingEnabled = True
        Me.icmb_ServiceKindA3.IntegralHeight = False
        Me.icmb_ServiceKindA3.Location = New System.Drawing.Point(155, 46)
        Me.icmb_ServiceKindA3.Name = "icmb_ServiceKindA3"
        Me.icmb_ServiceKindA3.Size = New System.Drawing.Size(121, 21)
        Me.icmb_ServiceKindA3.SubItems = CType(resources.GetObject("icmb_ServiceKindA3.SubItems"), System.Collections.Generic.Dictionary(Of Integer, Object))
        Me.icmb_ServiceKindA3.TabIndex = 23
        '
        'icmb_ServiceKindA2
        '
        Me.icmb_ServiceKindA2.AllowSpace = CustomControl.CustomComboBox.DataType.All
        Me.icmb_ServiceKindA2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.icmb_ServiceKindA2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ServiceKindA2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.icmb_ServiceKindA2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ServiceKindA2.FormattingEnabled = True
        Me.icmb_ServiceKindA2.IntegralHeight = False
        Me.icmb_ServiceKindA2.Location = New System.Drawing.Point(155, 24)
        Me.icmb_ServiceKindA2.Name = "icmb_ServiceKindA2"
        Me.icmb_ServiceKindA2.Size = New System.Drawing.Size(121, 21)
        Me.icmb_ServiceKindA2.SubItems = CType(resources.GetObject("icmb_ServiceKindA2.SubItems"), System.Collections.Generic.Dictionary(Of Integer, Object))
        Me.icmb_ServiceKindA2.TabIndex = 22
        '
        'lbl_ServiceKindAF
        '
        Me.lbl_ServiceKindAF.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ServiceKindAF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ServiceKindAF.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ServiceKindAF.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ServiceKindAF.Location = New System.Drawing.Point(19, 328)
        Me.lbl_ServiceKindAF.Name = "lbl_ServiceKindAF"
        Me.lbl_ServiceKindAF.Size = New System.Drawing.Size(136, 21)
        Me.lbl_ServiceKindAF.TabIndex = 21
        Me.lbl_ServiceKindAF.Text = "AF:予防ケアマネ"
        Me.lbl_ServiceKindAF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ServiceKindAA
        '
        Me.lbl_ServiceKindAA.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ServiceKindAA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ServiceKindAA.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ServiceKindAA.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ServiceKindAA.Location = New System.Drawing.Point(19, 175)
        Me.lbl_ServiceKindAA.Name = "lbl_ServiceKindAA"
        Me.lbl_ServiceKindAA.Size = New System.Drawing.Size(136, 21)
        Me.lbl_ServiceKindAA.TabIndex = 20
        Me.lbl_ServiceKindAA.Text = "AA:生活配食定額"
        Me.lbl_ServiceKindAA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ServiceKindAC
        '
        Me.lbl_ServiceKindAC.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ServiceKindAC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ServiceKindAC.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ServiceKindAC.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ServiceKindAC.Location = New System.Drawing.Point(19, 197)
        Me.lbl_ServiceKindAC.Name = "lbl_ServiceKindAC"
        Me.lbl_ServiceKindAC.Size = New System.Drawing.Size(136, 21)
        Me.lbl_ServiceKindAC.TabIndex = 18
        Me.lbl_ServiceKindAC.Text = "AC:生活見守定額"
        Me.lbl_ServiceKindAC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ServiceKindAE
        '
        Me.lbl_ServiceKindAE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ServiceKindAE.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ServiceKindAE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ServiceKindAE.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ServiceKindAE.Location = New System.Drawing.Point(19, 219)
        Me.lbl_ServiceKindAE.Name = "lbl_ServiceKindAE"
        Me.lbl_ServiceKindAE.Size = New System.Drawing.Size(136, 21)
        Me.lbl_ServiceKindAE.TabIndex = 19
        Me.lbl_ServiceKindAE.Text = "AE:生活・他定額"
        Me.lbl_ServiceKindAE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ServiceKindA9
        '
        Me.lbl_ServiceKindA9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ServiceKindA9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ServiceKindA9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ServiceKindA9.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ServiceKindA9.Location = New System.Drawing.Point(19, 253)
        Me.lbl_ServiceKindA9.Name = "lbl_ServiceKindA9"
        Me.lbl_ServiceKindA9.Size = New System.Drawing.Size(136, 21)
        Me.lbl_ServiceKindA9.TabIndex = 17
        Me.lbl_ServiceKindA9.Text = "A9:生活配食定率"
        Me.lbl_ServiceKindA9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ServiceKindAB
        '
        Me.lbl_ServiceKindAB.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ServiceKindAB.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ServiceKindAB.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ServiceKindAB.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ServiceKindAB.Location = New System.Drawing.Point(19, 275)
        Me.lbl_ServiceKindAB.Name = "lbl_ServiceKindAB"
        Me.lbl_ServiceKindAB.Size = New System.Drawing.Size(136, 21)
        Me.lbl_ServiceKindAB.TabIndex = 15
        Me.lbl_ServiceKindAB.Text = "AB:生活見守定率"
        Me.lbl_ServiceKindAB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ServiceKindAD
        '
        Me.lbl_ServiceKindAD.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ServiceKindAD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ServiceKindAD.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ServiceKindAD.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ServiceKindAD.Location = New System.Drawing.Point(19, 297)
        Me.lbl_ServiceKindAD.Name = "lbl_ServiceKindAD"
        Me.lbl_ServiceKindAD.Size = New System.Drawing.Size(136, 21)
        Me.lbl_ServiceKindAD.TabIndex = 16
        Me.lbl_ServiceKindAD.Text = "AD:生活・他定率"
        Me.lbl_ServiceKindAD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ServiceKindA2
        '
        Me.lbl_ServiceKindA2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ServiceKindA2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ServiceKindA2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ServiceKindA2.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ServiceKindA2.Location = New System.Drawing.Point(19, 24)
        Me.lbl_ServiceKindA2.Name = "lbl_ServiceKindA2"
        Me.lbl_ServiceKindA2.Size = New System.Drawing.Size(136, 21)
        Me.lbl_ServiceKindA2.TabIndex = 14
        Me.lbl_ServiceKindA2.Text = "A2:訪問型独自"
        Me.lbl_ServiceKindA2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ServiceKindA8
        '
        Me.lbl_ServiceKindA8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ServiceKindA8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ServiceKindA8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ServiceKindA8.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ServiceKindA8.Location = New System.Drawing.Point(19, 143)
        Me.lbl_ServiceKindA8.Name = "lbl_ServiceKindA8"
        Me.lbl_ServiceKindA8.Size = New System.Drawing.Size(136, 21)
        Me.lbl_ServiceKindA8.TabIndex = 13
        Me.lbl_ServiceKindA8.Text = "A8:通所型定額"
        Me.lbl_ServiceKindA8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ServiceKindA3
        '
        Me.lbl_ServiceKindA3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ServiceKindA3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ServiceKindA3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ServiceKindA3.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ServiceKindA3.Location = New System.Drawing.Point(19, 46)
        Me.lbl_ServiceKindA3.Name = "lbl_ServiceKindA3"
        Me.lbl_ServiceKindA3.Size = New System.Drawing.Size(136, 21)
        Me.lbl_ServiceKindA3.TabIndex = 4
        Me.lbl_ServiceKindA3.Text = "A3:訪問型定率"
        Me.lbl_ServiceKindA3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ServiceKindA4
        '
        Me.lbl_ServiceKindA4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ServiceKindA4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ServiceKindA4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ServiceKindA4.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ServiceKindA4.Location = New System.Drawing.Point(19, 68)
        Me.lbl_ServiceKindA4.Name = "lbl_ServiceKindA4"
        Me.lbl_ServiceKindA4.Size = New System.Drawing.Size(136, 21)
        Me.lbl_ServiceKindA4.TabIndex = 6
        Me.lbl_ServiceKindA4.Text = "A4:訪問型定額"
        Me.lbl_ServiceKindA4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ServiceKindA6
        '
        Me.lbl_ServiceKindA6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ServiceKindA6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ServiceKindA6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ServiceKindA6.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ServiceKindA6.Location = New System.Drawing.Point(19, 99)
        Me.lbl_ServiceKindA6.Name = "lbl_ServiceKindA6"
        Me.lbl_ServiceKindA6.Size = New System.Drawing.Size(136, 21)
        Me.lbl_ServiceKindA6.TabIndex = 10
        Me.lbl_ServiceKindA6.Text = "A6:通所型独自"
        Me.lbl_ServiceKindA6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ServiceKindA7
        '
        Me.lbl_ServiceKindA7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ServiceKindA7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ServiceKindA7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ServiceKindA7.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ServiceKindA7.Location = New System.Drawing.Point(19, 121)
        Me.lbl_ServiceKindA7.Name = "lbl_ServiceKindA7"
        Me.lbl_ServiceKindA7.Size = New System.Drawing.Size(136, 21)
        Me.lbl_ServiceKindA7.TabIndex = 12
        Me.lbl_ServiceKindA7.Text = "A7:通所型定率"
        Me.lbl_ServiceKindA7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Enabled = False
        Me.Label3.Location = New System.Drawing.Point(656, 133)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(373, 41)
        Me.Label3.TabIndex = 41
        '
        'rdo_Shichoson
        '
        Me.rdo_Shichoson.AutoSize = True
        Me.rdo_Shichoson.BackColor = System.Drawing.Color.White
        Me.rdo_Shichoson.Enabled = False
        Me.rdo_Shichoson.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdo_Shichoson.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo_Shichoson.Location = New System.Drawing.Point(660, 155)
        Me.rdo_Shichoson.Name = "rdo_Shichoson"
        Me.rdo_Shichoson.Size = New System.Drawing.Size(353, 18)
        Me.rdo_Shichoson.TabIndex = 6
        Me.rdo_Shichoson.Text = "市町村助成費（社福軽減）の請求先としてのみ使用"
        Me.rdo_Shichoson.UseVisualStyleBackColor = False
        '
        'rdo_Hokensya
        '
        Me.rdo_Hokensya.AutoSize = True
        Me.rdo_Hokensya.BackColor = System.Drawing.Color.White
        Me.rdo_Hokensya.Checked = True
        Me.rdo_Hokensya.Enabled = False
        Me.rdo_Hokensya.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.rdo_Hokensya.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo_Hokensya.Location = New System.Drawing.Point(660, 135)
        Me.rdo_Hokensya.Name = "rdo_Hokensya"
        Me.rdo_Hokensya.Size = New System.Drawing.Size(185, 18)
        Me.rdo_Hokensya.TabIndex = 5
        Me.rdo_Hokensya.TabStop = True
        Me.rdo_Hokensya.Text = "証記載保険者として使用"
        Me.rdo_Hokensya.UseVisualStyleBackColor = False
        '
        'lbl_Remarks
        '
        Me.lbl_Remarks.ForeColor = System.Drawing.Color.Red
        Me.lbl_Remarks.Location = New System.Drawing.Point(703, 25)
        Me.lbl_Remarks.Name = "lbl_Remarks"
        Me.lbl_Remarks.Size = New System.Drawing.Size(361, 53)
        Me.lbl_Remarks.TabIndex = 43
        Me.lbl_Remarks.Text = "参照モードで起動されたため、保存はできません。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "台帳を編集するには、一旦画面を閉じ、メニュー画面から起動し" & _
            "てください。"
        Me.lbl_Remarks.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_Remarks.Visible = False
        '
        'btn_ChiikiList
        '
        Me.btn_ChiikiList.BackColor = System.Drawing.Color.Transparent
        Me.btn_ChiikiList.Enabled = False
        Me.btn_ChiikiList.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.btn_ChiikiList.FlatAppearance.BorderSize = 0
        Me.btn_ChiikiList.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.btn_ChiikiList.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.btn_ChiikiList.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ChiikiList.Image = Global.My.Resources.Resources.sansyou
        Me.btn_ChiikiList.Location = New System.Drawing.Point(777, 175)
        Me.btn_ChiikiList.Name = "btn_ChiikiList"
        Me.btn_ChiikiList.Size = New System.Drawing.Size(64, 25)
        Me.btn_ChiikiList.TabIndex = 8
        Me.btn_ChiikiList.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.BackgroundImage = Global.My.Resources.Resources.MenuStrip_BackImage
        Me.MenuStrip1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1064, 22)
        Me.MenuStrip1.TabIndex = 26
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem
        '
        Me.ToolStripMenuItem.AutoSize = False
        Me.ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_Manual})
        Me.ToolStripMenuItem.Margin = New System.Windows.Forms.Padding(0, -2, 0, 0)
        Me.ToolStripMenuItem.Name = "ToolStripMenuItem"
        Me.ToolStripMenuItem.Padding = New System.Windows.Forms.Padding(0)
        Me.ToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem.Size = New System.Drawing.Size(64, 20)
        Me.ToolStripMenuItem.Text = "ヘルプ(&H)"
        '
        'mnu_Manual
        '
        Me.mnu_Manual.Name = "mnu_Manual"
        Me.mnu_Manual.Size = New System.Drawing.Size(156, 22)
        Me.mnu_Manual.Text = "マニュアル(&M)"
        '
        'lbl_TitleSansyou
        '
        Me.lbl_TitleSansyou.BackColor = System.Drawing.Color.Gray
        Me.lbl_TitleSansyou.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_TitleSansyou.ForeColor = System.Drawing.Color.White
        Me.lbl_TitleSansyou.Image = CType(resources.GetObject("lbl_TitleSansyou.Image"), System.Drawing.Image)
        Me.lbl_TitleSansyou.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl_TitleSansyou.Location = New System.Drawing.Point(10, 36)
        Me.lbl_TitleSansyou.Name = "lbl_TitleSansyou"
        Me.lbl_TitleSansyou.Size = New System.Drawing.Size(248, 34)
        Me.lbl_TitleSansyou.TabIndex = 42
        Me.lbl_TitleSansyou.Text = "保険者台帳"
        Me.lbl_TitleSansyou.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'icmb_Insurer
        '
        Me.icmb_Insurer.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_Insurer.IsNyuuryoku = False
        Me.icmb_Insurer.IsShowColumnHeader = True
        Me.icmb_Insurer.IsShowRowHeader = False
        Me.icmb_Insurer.Location = New System.Drawing.Point(10, 105)
        Me.icmb_Insurer.MaximumSize = New System.Drawing.Size(1080, 680)
        Me.icmb_Insurer.MaxItems = 20
        Me.icmb_Insurer.MaxLength = 35
        Me.icmb_Insurer.MinimumSize = New System.Drawing.Size(40, 23)
        Me.icmb_Insurer.Name = "icmb_Insurer"
        Me.icmb_Insurer.SelectedIndex = -1
        Me.icmb_Insurer.Size = New System.Drawing.Size(353, 23)
        Me.icmb_Insurer.TabIndex = 1
        '
        'ied_Meisyo
        '
        Me.ied_Meisyo.AllowSpace = CustomControl.CustomTextBox.DataType.All
        Me.ied_Meisyo.Canhyphen = False
        Me.ied_Meisyo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ied_Meisyo.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ied_Meisyo.Enabled = False
        Me.ied_Meisyo.Format = "HＺ"
        Me.ied_Meisyo.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ied_Meisyo.Location = New System.Drawing.Point(101, 155)
        Me.ied_Meisyo.MaxLength = 24
        Me.ied_Meisyo.Name = "ied_Meisyo"
        Me.ied_Meisyo.Size = New System.Drawing.Size(340, 20)
        Me.ied_Meisyo.TabIndex = 3
        '
        'ied_No
        '
        Me.ied_No.AllowSpace = CustomControl.CustomTextBox.DataType.Integer
        Me.ied_No.Canhyphen = False
        Me.ied_No.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ied_No.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ied_No.Enabled = False
        Me.ied_No.Format = "9"
        Me.ied_No.Location = New System.Drawing.Point(101, 133)
        Me.ied_No.MaxLength = 6
        Me.ied_No.Name = "ied_No"
        Me.ied_No.Size = New System.Drawing.Size(52, 20)
        Me.ied_No.TabIndex = 2
        '
        'icmb_ChiikiKubun
        '
        Me.icmb_ChiikiKubun.AllowSpace = CustomControl.CustomComboBox.DataType.All
        Me.icmb_ChiikiKubun.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.icmb_ChiikiKubun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ChiikiKubun.Enabled = False
        Me.icmb_ChiikiKubun.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.icmb_ChiikiKubun.FormattingEnabled = True
        Me.icmb_ChiikiKubun.IntegralHeight = False
        Me.icmb_ChiikiKubun.Location = New System.Drawing.Point(656, 177)
        Me.icmb_ChiikiKubun.Name = "icmb_ChiikiKubun"
        Me.icmb_ChiikiKubun.Size = New System.Drawing.Size(121, 21)
        Me.icmb_ChiikiKubun.SubItems = CType(resources.GetObject("icmb_ChiikiKubun.SubItems"), System.Collections.Generic.Dictionary(Of Integer, Object))
        Me.icmb_ChiikiKubun.TabIndex = 7
        '
        'icmb_NengetsuEra
        '
        Me.icmb_NengetsuEra.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.icmb_NengetsuEra.CalendarType = CustomControl.JapaneseCalendarInfo.JapaneseCalendarGetType.Is3000YaerNenGou
        Me.icmb_NengetsuEra.ComboColor = System.Drawing.Color.White
        Me.icmb_NengetsuEra.Enabled = False
        Me.icmb_NengetsuEra.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_NengetsuEra.Format = CustomControl.CustomDateTime.FormatType.YYYYMM
        Me.icmb_NengetsuEra.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.icmb_NengetsuEra.InitialDate = "20000401"
        Me.icmb_NengetsuEra.Location = New System.Drawing.Point(101, 177)
        Me.icmb_NengetsuEra.Name = "icmb_NengetsuEra"
        Me.icmb_NengetsuEra.Size = New System.Drawing.Size(193, 21)
        Me.icmb_NengetsuEra.TabIndex = 4
        '
        'InsuranceLedgerControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1064, 642)
        Me.Controls.Add(Me.lbl_Remarks)
        Me.Controls.Add(Me.tlb_Menu)
        Me.Controls.Add(Me.icmb_Insurer)
        Me.Controls.Add(Me.spr_ServiceList)
        Me.Controls.Add(Me.rdo_Shichoson)
        Me.Controls.Add(Me.rdo_Hokensya)
        Me.Controls.Add(Me.btn_ChiikiList)
        Me.Controls.Add(Me.ied_Meisyo)
        Me.Controls.Add(Me.ied_No)
        Me.Controls.Add(Me.icmb_ChiikiKubun)
        Me.Controls.Add(Me.grp_Zengaku)
        Me.Controls.Add(Me.grp_ServiceInfo)
        Me.Controls.Add(Me.grp_LimitMoney)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_ChiikiKubun)
        Me.Controls.Add(Me.lbl_Kubun)
        Me.Controls.Add(Me.btn_Cancel)
        Me.Controls.Add(Me.btn_Touroku)
        Me.Controls.Add(Me.icmb_NengetsuEra)
        Me.Controls.Add(Me.lbl_StartYearMonth)
        Me.Controls.Add(Me.lbl_Name)
        Me.Controls.Add(Me.lbl_Number)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.lbl_Title)
        Me.Controls.Add(Me.lbl_TitleSansyou)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "InsuranceLedgerControl"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "簡易入力ソフト"
        Me.grp_LimitMoney.ResumeLayout(False)
        Me.grp_LimitMoney.PerformLayout()
        Me.grp_ServiceInfo.ResumeLayout(False)
        CType(Me.spr_ServiceList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_Zengaku.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
