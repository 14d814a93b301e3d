Namespace Solratra.Zalvaria.Jigyosyo.UI.Ledger
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InsuranceDistrictCostForm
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
        Me.components = New System.ComponentModel.Container()
        Dim ItemTemplate1 As GrapeCity.Win.Editors.ItemTemplate = New GrapeCity.Win.Editors.ItemTemplate()
        Dim ItemTemplate2 As GrapeCity.Win.Editors.ItemTemplate = New GrapeCity.Win.Editors.ItemTemplate()
        Dim ItemTemplate3 As GrapeCity.Win.Editors.ItemTemplate = New GrapeCity.Win.Editors.ItemTemplate()
        Dim ItemTemplate4 As GrapeCity.Win.Editors.ItemTemplate = New GrapeCity.Win.Editors.ItemTemplate()
        Dim ItemTemplate5 As GrapeCity.Win.Editors.ItemTemplate = New GrapeCity.Win.Editors.ItemTemplate()
        Dim ItemTemplate6 As GrapeCity.Win.Editors.ItemTemplate = New GrapeCity.Win.Editors.ItemTemplate()
        Dim ItemTemplate7 As GrapeCity.Win.Editors.ItemTemplate = New GrapeCity.Win.Editors.ItemTemplate()
        Dim ItemTemplate8 As GrapeCity.Win.Editors.ItemTemplate = New GrapeCity.Win.Editors.ItemTemplate()
        Dim ItemTemplate9 As GrapeCity.Win.Editors.ItemTemplate = New GrapeCity.Win.Editors.ItemTemplate()
        Dim ItemTemplate10 As GrapeCity.Win.Editors.ItemTemplate = New GrapeCity.Win.Editors.ItemTemplate()
        Dim ItemTemplate11 As GrapeCity.Win.Editors.ItemTemplate = New GrapeCity.Win.Editors.ItemTemplate()
        Dim ItemTemplate12 As GrapeCity.Win.Editors.ItemTemplate = New GrapeCity.Win.Editors.ItemTemplate()
        Dim ItemTemplate13 As GrapeCity.Win.Editors.ItemTemplate = New GrapeCity.Win.Editors.ItemTemplate()
        Me.lbl_ServiceKindA6 = New System.Windows.Forms.Label()
        Me.lbl_ServiceKindA7 = New System.Windows.Forms.Label()
        Me.lbl_ChiikiKb = New System.Windows.Forms.Label()
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.GcNumberValidator1 = New GrapeCity.Win.Editors.GcNumberValidator()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.btn_Touroku = New System.Windows.Forms.Button()
        Me.grp_Zengaku = New System.Windows.Forms.GroupBox()
        Me.icmb_ServiceKindAA = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton12 = New GrapeCity.Win.Editors.DropDownButton()
        Me.icmb_ServiceKindAE = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton14 = New GrapeCity.Win.Editors.DropDownButton()
        Me.icmb_ServiceKindAC = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton15 = New GrapeCity.Win.Editors.DropDownButton()
        Me.icmb_ServiceKindA6 = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton8 = New GrapeCity.Win.Editors.DropDownButton()
        Me.icmb_ServiceKindA7 = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton9 = New GrapeCity.Win.Editors.DropDownButton()
        Me.icmb_ServiceKindA8 = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton10 = New GrapeCity.Win.Editors.DropDownButton()
        Me.icmb_ServiceKindA2 = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton7 = New GrapeCity.Win.Editors.DropDownButton()
        Me.icmb_ServiceKindA3 = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton6 = New GrapeCity.Win.Editors.DropDownButton()
        Me.icmb_ServiceKindA4 = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton5 = New GrapeCity.Win.Editors.DropDownButton()
        Me.icmb_ServiceKindA9 = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton4 = New GrapeCity.Win.Editors.DropDownButton()
        Me.icmb_ServiceKindAF = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton3 = New GrapeCity.Win.Editors.DropDownButton()
        Me.icmb_ServiceKindAD = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton2 = New GrapeCity.Win.Editors.DropDownButton()
        Me.icmb_ServiceKindAB = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton1 = New GrapeCity.Win.Editors.DropDownButton()
        Me.lbl_ServiceKindAF = New System.Windows.Forms.Label()
        Me.lbl_ServiceKindAA = New System.Windows.Forms.Label()
        Me.lbl_ServiceKindAC = New System.Windows.Forms.Label()
        Me.lbl_ServiceKindAE = New System.Windows.Forms.Label()
        Me.lbl_ServiceKindA9 = New System.Windows.Forms.Label()
        Me.lbl_ServiceKindAB = New System.Windows.Forms.Label()
        Me.lbl_ServiceKindAD = New System.Windows.Forms.Label()
        Me.lbl_ServiceKindA2 = New System.Windows.Forms.Label()
        Me.lbl_ServiceKindA8 = New System.Windows.Forms.Label()
        Me.lbl_ServiceKindA3 = New System.Windows.Forms.Label()
        Me.lbl_ServiceKindA4 = New System.Windows.Forms.Label()
        Me.lbl_ChiikiKubun = New System.Windows.Forms.Label()
        Me.grp_Zengaku.SuspendLayout()
        CType(Me.icmb_ServiceKindAA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.icmb_ServiceKindAE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.icmb_ServiceKindAC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.icmb_ServiceKindA6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.icmb_ServiceKindA7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.icmb_ServiceKindA8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.icmb_ServiceKindA2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.icmb_ServiceKindA3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.icmb_ServiceKindA4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.icmb_ServiceKindA9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.icmb_ServiceKindAF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.icmb_ServiceKindAD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.icmb_ServiceKindAB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_ServiceKindA6
        '
        Me.lbl_ServiceKindA6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ServiceKindA6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ServiceKindA6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ServiceKindA6.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ServiceKindA6.Location = New System.Drawing.Point(236, 24)
        Me.lbl_ServiceKindA6.Name = "lbl_ServiceKindA6"
        Me.lbl_ServiceKindA6.Size = New System.Drawing.Size(106, 20)
        Me.lbl_ServiceKindA6.TabIndex = 10
        Me.lbl_ServiceKindA6.Text = "A6:通所型独自"
        Me.lbl_ServiceKindA6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ServiceKindA7
        '
        Me.lbl_ServiceKindA7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ServiceKindA7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ServiceKindA7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ServiceKindA7.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ServiceKindA7.Location = New System.Drawing.Point(236, 45)
        Me.lbl_ServiceKindA7.Name = "lbl_ServiceKindA7"
        Me.lbl_ServiceKindA7.Size = New System.Drawing.Size(106, 20)
        Me.lbl_ServiceKindA7.TabIndex = 12
        Me.lbl_ServiceKindA7.Text = "A7:通所型定率"
        Me.lbl_ServiceKindA7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ChiikiKb
        '
        Me.lbl_ChiikiKb.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ChiikiKb.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ChiikiKb.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ChiikiKb.Location = New System.Drawing.Point(18, 15)
        Me.lbl_ChiikiKb.Name = "lbl_ChiikiKb"
        Me.lbl_ChiikiKb.Size = New System.Drawing.Size(82, 20)
        Me.lbl_ChiikiKb.TabIndex = 15
        Me.lbl_ChiikiKb.Text = "地域区分"
        Me.lbl_ChiikiKb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_Cancel
        '
        Me.btn_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Cancel.Location = New System.Drawing.Point(392, 277)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(80, 25)
        Me.btn_Cancel.TabIndex = 17
        Me.btn_Cancel.Text = "キャンセル"
        Me.btn_Cancel.UseVisualStyleBackColor = False
        '
        'btn_Touroku
        '
        Me.btn_Touroku.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_Touroku.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Touroku.Location = New System.Drawing.Point(306, 277)
        Me.btn_Touroku.Name = "btn_Touroku"
        Me.btn_Touroku.Size = New System.Drawing.Size(80, 25)
        Me.btn_Touroku.TabIndex = 16
        Me.btn_Touroku.Text = "確定"
        Me.btn_Touroku.UseVisualStyleBackColor = False
        '
        'grp_Zengaku
        '
        Me.grp_Zengaku.Controls.Add(Me.icmb_ServiceKindAA)
        Me.grp_Zengaku.Controls.Add(Me.icmb_ServiceKindAE)
        Me.grp_Zengaku.Controls.Add(Me.icmb_ServiceKindAC)
        Me.grp_Zengaku.Controls.Add(Me.icmb_ServiceKindA6)
        Me.grp_Zengaku.Controls.Add(Me.icmb_ServiceKindA7)
        Me.grp_Zengaku.Controls.Add(Me.icmb_ServiceKindA8)
        Me.grp_Zengaku.Controls.Add(Me.icmb_ServiceKindA2)
        Me.grp_Zengaku.Controls.Add(Me.icmb_ServiceKindA3)
        Me.grp_Zengaku.Controls.Add(Me.icmb_ServiceKindA4)
        Me.grp_Zengaku.Controls.Add(Me.icmb_ServiceKindA9)
        Me.grp_Zengaku.Controls.Add(Me.icmb_ServiceKindAF)
        Me.grp_Zengaku.Controls.Add(Me.icmb_ServiceKindAD)
        Me.grp_Zengaku.Controls.Add(Me.icmb_ServiceKindAB)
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
        Me.grp_Zengaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp_Zengaku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Zengaku.Location = New System.Drawing.Point(16, 49)
        Me.grp_Zengaku.Name = "grp_Zengaku"
        Me.grp_Zengaku.Size = New System.Drawing.Size(456, 218)
        Me.grp_Zengaku.TabIndex = 9
        Me.grp_Zengaku.TabStop = False
        Me.grp_Zengaku.Text = "総合事業 単位数単価"
        '
        'icmb_ServiceKindAA
        '
        Me.icmb_ServiceKindAA.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.icmb_ServiceKindAA.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ServiceKindAA.DisabledForeColor = System.Drawing.Color.Black
        Me.icmb_ServiceKindAA.DropDown.AllowResize = False
        Me.icmb_ServiceKindAA.DropDownMaxHeight = 98
        Me.icmb_ServiceKindAA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ServiceKindAA.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.System
        Me.icmb_ServiceKindAA.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ServiceKindAA.ListDisabledItemStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ServiceKindAA.ListDisabledItemStyle.ForeColor = System.Drawing.Color.Black
        Me.icmb_ServiceKindAA.ListHeaderPane.Height = 19
        Me.icmb_ServiceKindAA.ListHeaderPane.Visible = False
        ItemTemplate1.AutoItemHeight = False
        ItemTemplate1.Height = 12
        Me.icmb_ServiceKindAA.ListItemTemplates.Add(ItemTemplate1)
        Me.icmb_ServiceKindAA.Location = New System.Drawing.Point(343, 102)
        Me.icmb_ServiceKindAA.Name = "icmb_ServiceKindAA"
        Me.icmb_ServiceKindAA.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton12})
        Me.icmb_ServiceKindAA.Size = New System.Drawing.Size(102, 20)
        Me.icmb_ServiceKindAA.TabIndex = 10
        '
        'DropDownButton12
        '
        Me.DropDownButton12.Name = "DropDownButton12"
        '
        'icmb_ServiceKindAE
        '
        Me.icmb_ServiceKindAE.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.icmb_ServiceKindAE.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ServiceKindAE.DisabledForeColor = System.Drawing.Color.Black
        Me.icmb_ServiceKindAE.DropDown.AllowResize = False
        Me.icmb_ServiceKindAE.DropDownMaxHeight = 98
        Me.icmb_ServiceKindAE.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ServiceKindAE.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.System
        Me.icmb_ServiceKindAE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ServiceKindAE.ListDisabledItemStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ServiceKindAE.ListDisabledItemStyle.ForeColor = System.Drawing.Color.Black
        Me.icmb_ServiceKindAE.ListHeaderPane.Height = 19
        Me.icmb_ServiceKindAE.ListHeaderPane.Visible = False
        ItemTemplate2.AutoItemHeight = False
        ItemTemplate2.Height = 12
        Me.icmb_ServiceKindAE.ListItemTemplates.Add(ItemTemplate2)
        Me.icmb_ServiceKindAE.Location = New System.Drawing.Point(343, 144)
        Me.icmb_ServiceKindAE.Name = "icmb_ServiceKindAE"
        Me.icmb_ServiceKindAE.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton14})
        Me.icmb_ServiceKindAE.Size = New System.Drawing.Size(102, 20)
        Me.icmb_ServiceKindAE.TabIndex = 14
        '
        'DropDownButton14
        '
        Me.DropDownButton14.Name = "DropDownButton14"
        '
        'icmb_ServiceKindAC
        '
        Me.icmb_ServiceKindAC.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.icmb_ServiceKindAC.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ServiceKindAC.DisabledForeColor = System.Drawing.Color.Black
        Me.icmb_ServiceKindAC.DropDown.AllowResize = False
        Me.icmb_ServiceKindAC.DropDownMaxHeight = 98
        Me.icmb_ServiceKindAC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ServiceKindAC.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.System
        Me.icmb_ServiceKindAC.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ServiceKindAC.ListDisabledItemStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ServiceKindAC.ListDisabledItemStyle.ForeColor = System.Drawing.Color.Black
        Me.icmb_ServiceKindAC.ListHeaderPane.Height = 19
        Me.icmb_ServiceKindAC.ListHeaderPane.Visible = False
        ItemTemplate3.AutoItemHeight = False
        ItemTemplate3.Height = 12
        Me.icmb_ServiceKindAC.ListItemTemplates.Add(ItemTemplate3)
        Me.icmb_ServiceKindAC.Location = New System.Drawing.Point(343, 123)
        Me.icmb_ServiceKindAC.Name = "icmb_ServiceKindAC"
        Me.icmb_ServiceKindAC.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton15})
        Me.icmb_ServiceKindAC.Size = New System.Drawing.Size(102, 20)
        Me.icmb_ServiceKindAC.TabIndex = 12
        '
        'DropDownButton15
        '
        Me.DropDownButton15.Name = "DropDownButton15"
        '
        'icmb_ServiceKindA6
        '
        Me.icmb_ServiceKindA6.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.icmb_ServiceKindA6.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ServiceKindA6.DisabledForeColor = System.Drawing.Color.Black
        Me.icmb_ServiceKindA6.DropDown.AllowResize = False
        Me.icmb_ServiceKindA6.DropDownMaxHeight = 98
        Me.icmb_ServiceKindA6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ServiceKindA6.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.System
        Me.icmb_ServiceKindA6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ServiceKindA6.ListDisabledItemStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ServiceKindA6.ListDisabledItemStyle.ForeColor = System.Drawing.Color.Black
        Me.icmb_ServiceKindA6.ListHeaderPane.Height = 19
        Me.icmb_ServiceKindA6.ListHeaderPane.Visible = False
        ItemTemplate4.AutoItemHeight = False
        ItemTemplate4.Height = 12
        Me.icmb_ServiceKindA6.ListItemTemplates.Add(ItemTemplate4)
        Me.icmb_ServiceKindA6.Location = New System.Drawing.Point(343, 24)
        Me.icmb_ServiceKindA6.Name = "icmb_ServiceKindA6"
        Me.icmb_ServiceKindA6.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton8})
        Me.icmb_ServiceKindA6.Size = New System.Drawing.Size(102, 20)
        Me.icmb_ServiceKindA6.TabIndex = 4
        '
        'DropDownButton8
        '
        Me.DropDownButton8.Name = "DropDownButton8"
        '
        'icmb_ServiceKindA7
        '
        Me.icmb_ServiceKindA7.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.icmb_ServiceKindA7.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ServiceKindA7.DisabledForeColor = System.Drawing.Color.Black
        Me.icmb_ServiceKindA7.DropDown.AllowResize = False
        Me.icmb_ServiceKindA7.DropDownMaxHeight = 98
        Me.icmb_ServiceKindA7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ServiceKindA7.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.System
        Me.icmb_ServiceKindA7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ServiceKindA7.ListDisabledItemStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ServiceKindA7.ListDisabledItemStyle.ForeColor = System.Drawing.Color.Black
        Me.icmb_ServiceKindA7.ListHeaderPane.Height = 19
        Me.icmb_ServiceKindA7.ListHeaderPane.Visible = False
        ItemTemplate5.AutoItemHeight = False
        ItemTemplate5.Height = 12
        Me.icmb_ServiceKindA7.ListItemTemplates.Add(ItemTemplate5)
        Me.icmb_ServiceKindA7.Location = New System.Drawing.Point(343, 45)
        Me.icmb_ServiceKindA7.Name = "icmb_ServiceKindA7"
        Me.icmb_ServiceKindA7.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton9})
        Me.icmb_ServiceKindA7.Size = New System.Drawing.Size(102, 20)
        Me.icmb_ServiceKindA7.TabIndex = 6
        '
        'DropDownButton9
        '
        Me.DropDownButton9.Name = "DropDownButton9"
        '
        'icmb_ServiceKindA8
        '
        Me.icmb_ServiceKindA8.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.icmb_ServiceKindA8.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ServiceKindA8.DisabledForeColor = System.Drawing.Color.Black
        Me.icmb_ServiceKindA8.DropDown.AllowResize = False
        Me.icmb_ServiceKindA8.DropDownMaxHeight = 98
        Me.icmb_ServiceKindA8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ServiceKindA8.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.System
        Me.icmb_ServiceKindA8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ServiceKindA8.ListDisabledItemStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ServiceKindA8.ListDisabledItemStyle.ForeColor = System.Drawing.Color.Black
        Me.icmb_ServiceKindA8.ListHeaderPane.Height = 19
        Me.icmb_ServiceKindA8.ListHeaderPane.Visible = False
        ItemTemplate6.AutoItemHeight = False
        ItemTemplate6.Height = 12
        Me.icmb_ServiceKindA8.ListItemTemplates.Add(ItemTemplate6)
        Me.icmb_ServiceKindA8.Location = New System.Drawing.Point(343, 66)
        Me.icmb_ServiceKindA8.Name = "icmb_ServiceKindA8"
        Me.icmb_ServiceKindA8.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton10})
        Me.icmb_ServiceKindA8.Size = New System.Drawing.Size(102, 20)
        Me.icmb_ServiceKindA8.TabIndex = 8
        '
        'DropDownButton10
        '
        Me.DropDownButton10.Name = "DropDownButton10"
        '
        'icmb_ServiceKindA2
        '
        Me.icmb_ServiceKindA2.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.icmb_ServiceKindA2.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ServiceKindA2.DisabledForeColor = System.Drawing.Color.Black
        Me.icmb_ServiceKindA2.DropDown.AllowResize = False
        Me.icmb_ServiceKindA2.DropDownMaxHeight = 98
        Me.icmb_ServiceKindA2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ServiceKindA2.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.System
        Me.icmb_ServiceKindA2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ServiceKindA2.ListDisabledItemStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ServiceKindA2.ListDisabledItemStyle.ForeColor = System.Drawing.Color.Black
        Me.icmb_ServiceKindA2.ListHeaderPane.Height = 19
        Me.icmb_ServiceKindA2.ListHeaderPane.Visible = False
        ItemTemplate7.AutoItemHeight = False
        ItemTemplate7.Height = 12
        Me.icmb_ServiceKindA2.ListItemTemplates.Add(ItemTemplate7)
        Me.icmb_ServiceKindA2.Location = New System.Drawing.Point(126, 24)
        Me.icmb_ServiceKindA2.Name = "icmb_ServiceKindA2"
        Me.icmb_ServiceKindA2.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton7})
        Me.icmb_ServiceKindA2.Size = New System.Drawing.Size(102, 20)
        Me.icmb_ServiceKindA2.TabIndex = 3
        '
        'DropDownButton7
        '
        Me.DropDownButton7.Name = "DropDownButton7"
        '
        'icmb_ServiceKindA3
        '
        Me.icmb_ServiceKindA3.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.icmb_ServiceKindA3.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ServiceKindA3.DisabledForeColor = System.Drawing.Color.Black
        Me.icmb_ServiceKindA3.DropDown.AllowResize = False
        Me.icmb_ServiceKindA3.DropDownMaxHeight = 98
        Me.icmb_ServiceKindA3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ServiceKindA3.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.System
        Me.icmb_ServiceKindA3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ServiceKindA3.ListDisabledItemStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ServiceKindA3.ListDisabledItemStyle.ForeColor = System.Drawing.Color.Black
        Me.icmb_ServiceKindA3.ListHeaderPane.Height = 19
        Me.icmb_ServiceKindA3.ListHeaderPane.Visible = False
        ItemTemplate8.AutoItemHeight = False
        ItemTemplate8.Height = 12
        Me.icmb_ServiceKindA3.ListItemTemplates.Add(ItemTemplate8)
        Me.icmb_ServiceKindA3.Location = New System.Drawing.Point(126, 45)
        Me.icmb_ServiceKindA3.Name = "icmb_ServiceKindA3"
        Me.icmb_ServiceKindA3.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton6})
        Me.icmb_ServiceKindA3.Size = New System.Drawing.Size(102, 20)
        Me.icmb_ServiceKindA3.TabIndex = 5
        '
        'DropDownButton6
        '
        Me.DropDownButton6.Name = "DropDownButton6"
        '
        'icmb_ServiceKindA4
        '
        Me.icmb_ServiceKindA4.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.icmb_ServiceKindA4.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ServiceKindA4.DisabledForeColor = System.Drawing.Color.Black
        Me.icmb_ServiceKindA4.DropDown.AllowResize = False
        Me.icmb_ServiceKindA4.DropDownMaxHeight = 98
        Me.icmb_ServiceKindA4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ServiceKindA4.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.System
        Me.icmb_ServiceKindA4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ServiceKindA4.ListDisabledItemStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ServiceKindA4.ListDisabledItemStyle.ForeColor = System.Drawing.Color.Black
        Me.icmb_ServiceKindA4.ListHeaderPane.Height = 19
        Me.icmb_ServiceKindA4.ListHeaderPane.Visible = False
        ItemTemplate9.AutoItemHeight = False
        ItemTemplate9.Height = 12
        Me.icmb_ServiceKindA4.ListItemTemplates.Add(ItemTemplate9)
        Me.icmb_ServiceKindA4.Location = New System.Drawing.Point(126, 66)
        Me.icmb_ServiceKindA4.Name = "icmb_ServiceKindA4"
        Me.icmb_ServiceKindA4.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton5})
        Me.icmb_ServiceKindA4.Size = New System.Drawing.Size(102, 20)
        Me.icmb_ServiceKindA4.TabIndex = 7
        '
        'DropDownButton5
        '
        Me.DropDownButton5.Name = "DropDownButton5"
        '
        'icmb_ServiceKindA9
        '
        Me.icmb_ServiceKindA9.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.icmb_ServiceKindA9.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ServiceKindA9.DisabledForeColor = System.Drawing.Color.Black
        Me.icmb_ServiceKindA9.DropDown.AllowResize = False
        Me.icmb_ServiceKindA9.DropDownMaxHeight = 98
        Me.icmb_ServiceKindA9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ServiceKindA9.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.System
        Me.icmb_ServiceKindA9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ServiceKindA9.ListDisabledItemStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ServiceKindA9.ListDisabledItemStyle.ForeColor = System.Drawing.Color.Black
        Me.icmb_ServiceKindA9.ListHeaderPane.Height = 19
        Me.icmb_ServiceKindA9.ListHeaderPane.Visible = False
        ItemTemplate10.AutoItemHeight = False
        ItemTemplate10.Height = 12
        Me.icmb_ServiceKindA9.ListItemTemplates.Add(ItemTemplate10)
        Me.icmb_ServiceKindA9.Location = New System.Drawing.Point(126, 102)
        Me.icmb_ServiceKindA9.Name = "icmb_ServiceKindA9"
        Me.icmb_ServiceKindA9.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton4})
        Me.icmb_ServiceKindA9.Size = New System.Drawing.Size(102, 20)
        Me.icmb_ServiceKindA9.TabIndex = 9
        '
        'DropDownButton4
        '
        Me.DropDownButton4.Name = "DropDownButton4"
        '
        'icmb_ServiceKindAF
        '
        Me.icmb_ServiceKindAF.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.icmb_ServiceKindAF.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ServiceKindAF.DisabledForeColor = System.Drawing.Color.Black
        Me.icmb_ServiceKindAF.DropDown.AllowResize = False
        Me.icmb_ServiceKindAF.DropDownMaxHeight = 98
        Me.icmb_ServiceKindAF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ServiceKindAF.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.System
        Me.icmb_ServiceKindAF.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ServiceKindAF.ListDisabledItemStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ServiceKindAF.ListDisabledItemStyle.ForeColor = System.Drawing.Color.Black
        Me.icmb_ServiceKindAF.ListHeaderPane.Height = 19
        Me.icmb_ServiceKindAF.ListHeaderPane.Visible = False
        ItemTemplate11.AutoItemHeight = False
        ItemTemplate11.Height = 12
        Me.icmb_ServiceKindAF.ListItemTemplates.Add(ItemTemplate11)
        Me.icmb_ServiceKindAF.Location = New System.Drawing.Point(126, 184)
        Me.icmb_ServiceKindAF.Name = "icmb_ServiceKindAF"
        Me.icmb_ServiceKindAF.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton3})
        Me.icmb_ServiceKindAF.Size = New System.Drawing.Size(134, 20)
        Me.icmb_ServiceKindAF.TabIndex = 15
        '
        'DropDownButton3
        '
        Me.DropDownButton3.Name = "DropDownButton3"
        '
        'icmb_ServiceKindAD
        '
        Me.icmb_ServiceKindAD.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.icmb_ServiceKindAD.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ServiceKindAD.DisabledForeColor = System.Drawing.Color.Black
        Me.icmb_ServiceKindAD.DropDown.AllowResize = False
        Me.icmb_ServiceKindAD.DropDownMaxHeight = 98
        Me.icmb_ServiceKindAD.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ServiceKindAD.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.System
        Me.icmb_ServiceKindAD.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ServiceKindAD.ListDisabledItemStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ServiceKindAD.ListDisabledItemStyle.ForeColor = System.Drawing.Color.Black
        Me.icmb_ServiceKindAD.ListHeaderPane.Height = 19
        Me.icmb_ServiceKindAD.ListHeaderPane.Visible = False
        ItemTemplate12.AutoItemHeight = False
        ItemTemplate12.Height = 12
        Me.icmb_ServiceKindAD.ListItemTemplates.Add(ItemTemplate12)
        Me.icmb_ServiceKindAD.Location = New System.Drawing.Point(126, 144)
        Me.icmb_ServiceKindAD.Name = "icmb_ServiceKindAD"
        Me.icmb_ServiceKindAD.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton2})
        Me.icmb_ServiceKindAD.Size = New System.Drawing.Size(102, 20)
        Me.icmb_ServiceKindAD.TabIndex = 13
        '
        'DropDownButton2
        '
        Me.DropDownButton2.Name = "DropDownButton2"
        '
        'icmb_ServiceKindAB
        '
        Me.icmb_ServiceKindAB.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.icmb_ServiceKindAB.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ServiceKindAB.DisabledForeColor = System.Drawing.Color.Black
        Me.icmb_ServiceKindAB.DropDown.AllowResize = False
        Me.icmb_ServiceKindAB.DropDownMaxHeight = 98
        Me.icmb_ServiceKindAB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ServiceKindAB.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.System
        Me.icmb_ServiceKindAB.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ServiceKindAB.ListDisabledItemStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ServiceKindAB.ListDisabledItemStyle.ForeColor = System.Drawing.Color.Black
        Me.icmb_ServiceKindAB.ListHeaderPane.Height = 19
        Me.icmb_ServiceKindAB.ListHeaderPane.Visible = False
        ItemTemplate13.AutoItemHeight = False
        ItemTemplate13.Height = 12
        Me.icmb_ServiceKindAB.ListItemTemplates.Add(ItemTemplate13)
        Me.icmb_ServiceKindAB.Location = New System.Drawing.Point(126, 123)
        Me.icmb_ServiceKindAB.Name = "icmb_ServiceKindAB"
        Me.icmb_ServiceKindAB.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton1})
        Me.icmb_ServiceKindAB.Size = New System.Drawing.Size(102, 20)
        Me.icmb_ServiceKindAB.TabIndex = 11
        '
        'DropDownButton1
        '
        Me.DropDownButton1.Name = "DropDownButton1"
        '
        'lbl_ServiceKindAF
        '
        Me.lbl_ServiceKindAF.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ServiceKindAF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ServiceKindAF.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ServiceKindAF.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ServiceKindAF.Location = New System.Drawing.Point(19, 184)
        Me.lbl_ServiceKindAF.Name = "lbl_ServiceKindAF"
        Me.lbl_ServiceKindAF.Size = New System.Drawing.Size(106, 20)
        Me.lbl_ServiceKindAF.TabIndex = 21
        Me.lbl_ServiceKindAF.Text = "AF:予防ケアマネ"
        Me.lbl_ServiceKindAF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ServiceKindAA
        '
        Me.lbl_ServiceKindAA.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ServiceKindAA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ServiceKindAA.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ServiceKindAA.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ServiceKindAA.Location = New System.Drawing.Point(236, 102)
        Me.lbl_ServiceKindAA.Name = "lbl_ServiceKindAA"
        Me.lbl_ServiceKindAA.Size = New System.Drawing.Size(106, 20)
        Me.lbl_ServiceKindAA.TabIndex = 20
        Me.lbl_ServiceKindAA.Text = "AA:生活配食定額"
        Me.lbl_ServiceKindAA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ServiceKindAC
        '
        Me.lbl_ServiceKindAC.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ServiceKindAC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ServiceKindAC.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ServiceKindAC.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ServiceKindAC.Location = New System.Drawing.Point(236, 123)
        Me.lbl_ServiceKindAC.Name = "lbl_ServiceKindAC"
        Me.lbl_ServiceKindAC.Size = New System.Drawing.Size(106, 20)
        Me.lbl_ServiceKindAC.TabIndex = 18
        Me.lbl_ServiceKindAC.Text = "AC:生活見守定額"
        Me.lbl_ServiceKindAC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ServiceKindAE
        '
        Me.lbl_ServiceKindAE.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ServiceKindAE.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ServiceKindAE.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ServiceKindAE.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ServiceKindAE.Location = New System.Drawing.Point(236, 144)
        Me.lbl_ServiceKindAE.Name = "lbl_ServiceKindAE"
        Me.lbl_ServiceKindAE.Size = New System.Drawing.Size(106, 20)
        Me.lbl_ServiceKindAE.TabIndex = 19
        Me.lbl_ServiceKindAE.Text = "AE:生活・他定額"
        Me.lbl_ServiceKindAE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ServiceKindA9
        '
        Me.lbl_ServiceKindA9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ServiceKindA9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ServiceKindA9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ServiceKindA9.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ServiceKindA9.Location = New System.Drawing.Point(19, 102)
        Me.lbl_ServiceKindA9.Name = "lbl_ServiceKindA9"
        Me.lbl_ServiceKindA9.Size = New System.Drawing.Size(106, 20)
        Me.lbl_ServiceKindA9.TabIndex = 17
        Me.lbl_ServiceKindA9.Text = "A9:生活配食定率"
        Me.lbl_ServiceKindA9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ServiceKindAB
        '
        Me.lbl_ServiceKindAB.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ServiceKindAB.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ServiceKindAB.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ServiceKindAB.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ServiceKindAB.Location = New System.Drawing.Point(19, 123)
        Me.lbl_ServiceKindAB.Name = "lbl_ServiceKindAB"
        Me.lbl_ServiceKindAB.Size = New System.Drawing.Size(106, 20)
        Me.lbl_ServiceKindAB.TabIndex = 15
        Me.lbl_ServiceKindAB.Text = "AB:生活見守定率"
        Me.lbl_ServiceKindAB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ServiceKindAD
        '
        Me.lbl_ServiceKindAD.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ServiceKindAD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ServiceKindAD.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ServiceKindAD.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ServiceKindAD.Location = New System.Drawing.Point(19, 144)
        Me.lbl_ServiceKindAD.Name = "lbl_ServiceKindAD"
        Me.lbl_ServiceKindAD.Size = New System.Drawing.Size(106, 20)
        Me.lbl_ServiceKindAD.TabIndex = 16
        Me.lbl_ServiceKindAD.Text = "AD:生活・他定率"
        Me.lbl_ServiceKindAD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ServiceKindA2
        '
        Me.lbl_ServiceKindA2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ServiceKindA2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ServiceKindA2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ServiceKindA2.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ServiceKindA2.Location = New System.Drawing.Point(19, 24)
        Me.lbl_ServiceKindA2.Name = "lbl_ServiceKindA2"
        Me.lbl_ServiceKindA2.Size = New System.Drawing.Size(106, 20)
        Me.lbl_ServiceKindA2.TabIndex = 14
        Me.lbl_ServiceKindA2.Text = "A2:訪問型独自"
        Me.lbl_ServiceKindA2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ServiceKindA8
        '
        Me.lbl_ServiceKindA8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ServiceKindA8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ServiceKindA8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ServiceKindA8.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ServiceKindA8.Location = New System.Drawing.Point(236, 66)
        Me.lbl_ServiceKindA8.Name = "lbl_ServiceKindA8"
        Me.lbl_ServiceKindA8.Size = New System.Drawing.Size(106, 20)
        Me.lbl_ServiceKindA8.TabIndex = 13
        Me.lbl_ServiceKindA8.Text = "A8:通所型定額"
        Me.lbl_ServiceKindA8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ServiceKindA3
        '
        Me.lbl_ServiceKindA3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ServiceKindA3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ServiceKindA3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ServiceKindA3.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ServiceKindA3.Location = New System.Drawing.Point(19, 45)
        Me.lbl_ServiceKindA3.Name = "lbl_ServiceKindA3"
        Me.lbl_ServiceKindA3.Size = New System.Drawing.Size(106, 20)
        Me.lbl_ServiceKindA3.TabIndex = 4
        Me.lbl_ServiceKindA3.Text = "A3:訪問型定率"
        Me.lbl_ServiceKindA3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ServiceKindA4
        '
        Me.lbl_ServiceKindA4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ServiceKindA4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ServiceKindA4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ServiceKindA4.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ServiceKindA4.Location = New System.Drawing.Point(19, 66)
        Me.lbl_ServiceKindA4.Name = "lbl_ServiceKindA4"
        Me.lbl_ServiceKindA4.Size = New System.Drawing.Size(106, 20)
        Me.lbl_ServiceKindA4.TabIndex = 6
        Me.lbl_ServiceKindA4.Text = "A4:訪問型定額"
        Me.lbl_ServiceKindA4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ChiikiKubun
        '
        Me.lbl_ChiikiKubun.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_ChiikiKubun.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ChiikiKubun.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_ChiikiKubun.Location = New System.Drawing.Point(100, 15)
        Me.lbl_ChiikiKubun.Name = "lbl_ChiikiKubun"
        Me.lbl_ChiikiKubun.Size = New System.Drawing.Size(81, 20)
        Me.lbl_ChiikiKubun.TabIndex = 8
        Me.lbl_ChiikiKubun.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'InsuranceDistrictCostForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(500, 312)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_ChiikiKb)
        Me.Controls.Add(Me.btn_Cancel)
        Me.Controls.Add(Me.btn_Touroku)
        Me.Controls.Add(Me.grp_Zengaku)
        Me.Controls.Add(Me.lbl_ChiikiKubun)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InsuranceDistrictCostForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "総合事業 地域単価"
        Me.grp_Zengaku.ResumeLayout(False)
        CType(Me.icmb_ServiceKindAA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icmb_ServiceKindAE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icmb_ServiceKindAC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icmb_ServiceKindA6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icmb_ServiceKindA7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icmb_ServiceKindA8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icmb_ServiceKindA2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icmb_ServiceKindA3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icmb_ServiceKindA4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icmb_ServiceKindA9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icmb_ServiceKindAF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icmb_ServiceKindAD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icmb_ServiceKindAB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents GcNumberValidator1 As GrapeCity.Win.Editors.GcNumberValidator
    Friend WithEvents lbl_ServiceKindA6 As System.Windows.Forms.Label
    Friend WithEvents lbl_ServiceKindA7 As System.Windows.Forms.Label
    Friend WithEvents lbl_ChiikiKb As System.Windows.Forms.Label
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents btn_Touroku As System.Windows.Forms.Button
    Friend WithEvents grp_Zengaku As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_ServiceKindA3 As System.Windows.Forms.Label
    Friend WithEvents lbl_ServiceKindA4 As System.Windows.Forms.Label
    Friend WithEvents lbl_ChiikiKubun As System.Windows.Forms.Label
    Friend WithEvents lbl_ServiceKindA8 As System.Windows.Forms.Label
    Friend WithEvents lbl_ServiceKindA2 As System.Windows.Forms.Label
    Friend WithEvents lbl_ServiceKindAF As System.Windows.Forms.Label
    Friend WithEvents lbl_ServiceKindAA As System.Windows.Forms.Label
    Friend WithEvents lbl_ServiceKindAC As System.Windows.Forms.Label
    Friend WithEvents lbl_ServiceKindAE As System.Windows.Forms.Label
    Friend WithEvents lbl_ServiceKindA9 As System.Windows.Forms.Label
    Friend WithEvents lbl_ServiceKindAB As System.Windows.Forms.Label
    Friend WithEvents lbl_ServiceKindAD As System.Windows.Forms.Label
    Friend WithEvents icmb_ServiceKindAF As GrapeCity.Win.Editors.GcComboBox
    Friend WithEvents DropDownButton3 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents icmb_ServiceKindAD As GrapeCity.Win.Editors.GcComboBox
    Friend WithEvents DropDownButton2 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents icmb_ServiceKindAB As GrapeCity.Win.Editors.GcComboBox
    Friend WithEvents DropDownButton1 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents icmb_ServiceKindA9 As GrapeCity.Win.Editors.GcComboBox
    Friend WithEvents DropDownButton4 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents icmb_ServiceKindA4 As GrapeCity.Win.Editors.GcComboBox
    Friend WithEvents DropDownButton5 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents icmb_ServiceKindA2 As GrapeCity.Win.Editors.GcComboBox
    Friend WithEvents DropDownButton7 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents icmb_ServiceKindA3 As GrapeCity.Win.Editors.GcComboBox
    Friend WithEvents DropDownButton6 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents icmb_ServiceKindA6 As GrapeCity.Win.Editors.GcComboBox
    Friend WithEvents DropDownButton8 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents icmb_ServiceKindA7 As GrapeCity.Win.Editors.GcComboBox
    Friend WithEvents DropDownButton9 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents icmb_ServiceKindA8 As GrapeCity.Win.Editors.GcComboBox
    Friend WithEvents DropDownButton10 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents icmb_ServiceKindAA As GrapeCity.Win.Editors.GcComboBox
    Friend WithEvents DropDownButton12 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents icmb_ServiceKindAE As GrapeCity.Win.Editors.GcComboBox
    Friend WithEvents DropDownButton14 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents icmb_ServiceKindAC As GrapeCity.Win.Editors.GcComboBox
    Friend WithEvents DropDownButton15 As GrapeCity.Win.Editors.DropDownButton
End Class
End Namespace
