Namespace Solratra.Zalvaria.Jigyosyo.UI.Ledger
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim InvalidRange1 As GrapeCity.Win.Editors.GcNumberValidator.InvalidRange = New GrapeCity.Win.Editors.GcNumberValidator.InvalidRange
        Dim InvalidRange2 As GrapeCity.Win.Editors.GcNumberValidator.InvalidRange = New GrapeCity.Win.Editors.GcNumberValidator.InvalidRange
        Dim InvalidRange3 As GrapeCity.Win.Editors.GcNumberValidator.InvalidRange = New GrapeCity.Win.Editors.GcNumberValidator.InvalidRange
        Dim InvalidRange4 As GrapeCity.Win.Editors.GcNumberValidator.InvalidRange = New GrapeCity.Win.Editors.GcNumberValidator.InvalidRange
        Dim InvalidRange5 As GrapeCity.Win.Editors.GcNumberValidator.InvalidRange = New GrapeCity.Win.Editors.GcNumberValidator.InvalidRange
        Dim InvalidRange6 As GrapeCity.Win.Editors.GcNumberValidator.InvalidRange = New GrapeCity.Win.Editors.GcNumberValidator.InvalidRange
        Dim InvalidRange7 As GrapeCity.Win.Editors.GcNumberValidator.InvalidRange = New GrapeCity.Win.Editors.GcNumberValidator.InvalidRange
        Dim InvalidRange8 As GrapeCity.Win.Editors.GcNumberValidator.InvalidRange = New GrapeCity.Win.Editors.GcNumberValidator.InvalidRange
        Dim NumberIntegerPartDisplayField1 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField
        Dim NumberSignDisplayField1 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField
        Dim NumberIntegerPartDisplayField2 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField
        Dim NumberSignDisplayField2 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField
        Dim NumberIntegerPartDisplayField3 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField
        Dim NumberSignDisplayField3 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField
        Dim NumberIntegerPartDisplayField4 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField
        Dim NumberSignDisplayField4 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField
        Dim NumberIntegerPartDisplayField5 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField
        Dim NumberSignDisplayField5 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField
        Dim NumberIntegerPartDisplayField6 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField
        Dim NumberSignDisplayField6 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField
        Dim NumberIntegerPartDisplayField7 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField
        Dim NumberSignDisplayField7 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField
        Dim NumberIntegerPartDisplayField8 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField
        Dim ValueProcess1 As GrapeCity.Win.Editors.ValueProcess = New GrapeCity.Win.Editors.ValueProcess
        Dim ValueProcess2 As GrapeCity.Win.Editors.ValueProcess = New GrapeCity.Win.Editors.ValueProcess
        Dim ValueProcess3 As GrapeCity.Win.Editors.ValueProcess = New GrapeCity.Win.Editors.ValueProcess
        Dim ValueProcess4 As GrapeCity.Win.Editors.ValueProcess = New GrapeCity.Win.Editors.ValueProcess
        Dim ValueProcess5 As GrapeCity.Win.Editors.ValueProcess = New GrapeCity.Win.Editors.ValueProcess
        Dim ValueProcess6 As GrapeCity.Win.Editors.ValueProcess = New GrapeCity.Win.Editors.ValueProcess
        Dim ValueProcess7 As GrapeCity.Win.Editors.ValueProcess = New GrapeCity.Win.Editors.ValueProcess
        Dim ValueProcess8 As GrapeCity.Win.Editors.ValueProcess = New GrapeCity.Win.Editors.ValueProcess
        Me.inm_Kaigo4 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton7 = New GrapeCity.Win.Editors.DropDownButton
        Me.DropDownButton6 = New GrapeCity.Win.Editors.DropDownButton
        Me.inm_Kaigo5 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton8 = New GrapeCity.Win.Editors.DropDownButton
        Me.inm_Kaigo3 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.lbl_Kaigo3 = New System.Windows.Forms.Label
        Me.lbl_Kaigo4 = New System.Windows.Forms.Label
        Me.DropDownButton5 = New GrapeCity.Win.Editors.DropDownButton
        Me.lbl_Kaigo5 = New System.Windows.Forms.Label
        Me.lbl_Header = New System.Windows.Forms.Label
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.inm_Shien1 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton2 = New GrapeCity.Win.Editors.DropDownButton
        Me.inm_Shien2 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton3 = New GrapeCity.Win.Editors.DropDownButton
        Me.inm_Kaigo1 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton4 = New GrapeCity.Win.Editors.DropDownButton
        Me.inm_Kaigo2 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.inm_Percent = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton9 = New GrapeCity.Win.Editors.DropDownButton
        Me.GcNumberValidator1 = New GrapeCity.Win.Editors.GcNumberValidator
        Me.btn_Cancel = New System.Windows.Forms.Button
        Me.btn_Touroku = New System.Windows.Forms.Button
        Me.grp_Zengaku = New System.Windows.Forms.GroupBox
        Me.lbl_Youshien1 = New System.Windows.Forms.Label
        Me.lbl_Youshien2 = New System.Windows.Forms.Label
        Me.lbl_Youkaigo1 = New System.Windows.Forms.Label
        Me.lbl_Youkaigo2 = New System.Windows.Forms.Label
        Me.lbl_Kigou = New System.Windows.Forms.Label
        Me.lbl_Hiritsu = New System.Windows.Forms.Label
        Me.lbl_ScreenTitle = New System.Windows.Forms.Label
        CType(Me.inm_Kaigo4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.inm_Kaigo5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.inm_Kaigo3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.inm_Shien1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.inm_Shien2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.inm_Kaigo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.inm_Kaigo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.inm_Percent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_Zengaku.SuspendLayout()
        Me.SuspendLayout()
        '
        'inm_Kaigo4
        '
        Me.inm_Kaigo4.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.inm_Kaigo4.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Kaigo4.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumberIntegerPartDisplayField1.GroupSizes = New Integer() {3, 0}
        Me.inm_Kaigo4.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField1, NumberIntegerPartDisplayField1})
        Me.inm_Kaigo4.DropDown.AllowDrop = False
        Me.inm_Kaigo4.DropDownCalculator.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo4.Fields.DecimalPart.MaxDigits = 0
        Me.inm_Kaigo4.Fields.IntegerPart.GroupSizes = New Integer() {3, 0}
        Me.inm_Kaigo4.Fields.IntegerPart.MaxDigits = 6
        Me.inm_Kaigo4.Fields.IntegerPart.MinDigits = 1
        Me.inm_Kaigo4.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Standard
        Me.inm_Kaigo4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo4.ForeColor = System.Drawing.Color.Black
        Me.inm_Kaigo4.HighlightText = True
        Me.inm_Kaigo4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Kaigo4.Location = New System.Drawing.Point(294, 41)
        Me.inm_Kaigo4.Name = "inm_Kaigo4"
        Me.inm_Kaigo4.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.inm_Kaigo4, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.inm_Kaigo4}, New String() {"SetZero"}))
        Me.inm_Kaigo4.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton7})
        Me.inm_Kaigo4.Size = New System.Drawing.Size(56, 20)
        Me.inm_Kaigo4.TabIndex = 11
        ValueProcess1.ValueProcessOption = GrapeCity.Win.Editors.ValueProcessOption.DisplayText
        Me.GcNumberValidator1.GetValidateActions(Me.inm_Kaigo4).AddRange(New GrapeCity.Win.Editors.ValidateAction() {ValueProcess1})
        InvalidRange1.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        InvalidRange1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberValidator1.GetValidateItems(Me.inm_Kaigo4).AddRange(New Object() {InvalidRange1})
        Me.inm_Kaigo4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'DropDownButton7
        '
        Me.DropDownButton7.Name = "DropDownButton7"
        Me.DropDownButton7.Visible = GrapeCity.Win.Editors.ButtonVisibility.Never
        '
        'DropDownButton6
        '
        Me.DropDownButton6.Name = "DropDownButton6"
        Me.DropDownButton6.Visible = GrapeCity.Win.Editors.ButtonVisibility.Never
        '
        'inm_Kaigo5
        '
        Me.inm_Kaigo5.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.inm_Kaigo5.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Kaigo5.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumberIntegerPartDisplayField2.GroupSizes = New Integer() {3, 0}
        Me.inm_Kaigo5.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField2, NumberIntegerPartDisplayField2})
        Me.inm_Kaigo5.DropDown.AllowDrop = False
        Me.inm_Kaigo5.DropDownCalculator.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo5.Fields.DecimalPart.MaxDigits = 0
        Me.inm_Kaigo5.Fields.IntegerPart.GroupSizes = New Integer() {3, 0}
        Me.inm_Kaigo5.Fields.IntegerPart.MaxDigits = 6
        Me.inm_Kaigo5.Fields.IntegerPart.MinDigits = 1
        Me.inm_Kaigo5.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Standard
        Me.inm_Kaigo5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo5.ForeColor = System.Drawing.Color.Black
        Me.inm_Kaigo5.HighlightText = True
        Me.inm_Kaigo5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Kaigo5.Location = New System.Drawing.Point(350, 41)
        Me.inm_Kaigo5.Name = "inm_Kaigo5"
        Me.inm_Kaigo5.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.inm_Kaigo5, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.inm_Kaigo5}, New String() {"SetZero"}))
        Me.inm_Kaigo5.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton8})
        Me.inm_Kaigo5.Size = New System.Drawing.Size(56, 20)
        Me.inm_Kaigo5.TabIndex = 13
        ValueProcess2.ValueProcessOption = GrapeCity.Win.Editors.ValueProcessOption.DisplayText
        Me.GcNumberValidator1.GetValidateActions(Me.inm_Kaigo5).AddRange(New GrapeCity.Win.Editors.ValidateAction() {ValueProcess2})
        InvalidRange2.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        InvalidRange2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberValidator1.GetValidateItems(Me.inm_Kaigo5).AddRange(New Object() {InvalidRange2})
        Me.inm_Kaigo5.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'DropDownButton8
        '
        Me.DropDownButton8.Name = "DropDownButton8"
        Me.DropDownButton8.Visible = GrapeCity.Win.Editors.ButtonVisibility.Never
        '
        'inm_Kaigo3
        '
        Me.inm_Kaigo3.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.inm_Kaigo3.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Kaigo3.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumberIntegerPartDisplayField3.GroupSizes = New Integer() {3, 0}
        Me.inm_Kaigo3.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField3, NumberIntegerPartDisplayField3})
        Me.inm_Kaigo3.DropDown.AllowDrop = False
        Me.inm_Kaigo3.DropDownCalculator.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo3.Fields.DecimalPart.MaxDigits = 0
        Me.inm_Kaigo3.Fields.IntegerPart.GroupSizes = New Integer() {3, 0}
        Me.inm_Kaigo3.Fields.IntegerPart.MaxDigits = 6
        Me.inm_Kaigo3.Fields.IntegerPart.MinDigits = 1
        Me.inm_Kaigo3.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Standard
        Me.inm_Kaigo3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo3.ForeColor = System.Drawing.Color.Black
        Me.inm_Kaigo3.HighlightText = True
        Me.inm_Kaigo3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Kaigo3.Location = New System.Drawing.Point(238, 41)
        Me.inm_Kaigo3.Name = "inm_Kaigo3"
        Me.inm_Kaigo3.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.inm_Kaigo3, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.inm_Kaigo3}, New String() {"SetZero"}))
        Me.inm_Kaigo3.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton6})
        Me.inm_Kaigo3.Size = New System.Drawing.Size(56, 20)
        Me.inm_Kaigo3.TabIndex = 9
        ValueProcess3.ValueProcessOption = GrapeCity.Win.Editors.ValueProcessOption.DisplayText
        Me.GcNumberValidator1.GetValidateActions(Me.inm_Kaigo3).AddRange(New GrapeCity.Win.Editors.ValidateAction() {ValueProcess3})
        InvalidRange3.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        InvalidRange3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberValidator1.GetValidateItems(Me.inm_Kaigo3).AddRange(New Object() {InvalidRange3})
        Me.inm_Kaigo3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'lbl_Kaigo3
        '
        Me.lbl_Kaigo3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Kaigo3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Kaigo3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Kaigo3.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Kaigo3.Location = New System.Drawing.Point(238, 20)
        Me.lbl_Kaigo3.Name = "lbl_Kaigo3"
        Me.lbl_Kaigo3.Size = New System.Drawing.Size(56, 20)
        Me.lbl_Kaigo3.TabIndex = 8
        Me.lbl_Kaigo3.Text = "要介護3"
        Me.lbl_Kaigo3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Kaigo4
        '
        Me.lbl_Kaigo4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Kaigo4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Kaigo4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Kaigo4.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Kaigo4.Location = New System.Drawing.Point(294, 20)
        Me.lbl_Kaigo4.Name = "lbl_Kaigo4"
        Me.lbl_Kaigo4.Size = New System.Drawing.Size(56, 20)
        Me.lbl_Kaigo4.TabIndex = 10
        Me.lbl_Kaigo4.Text = "要介護4"
        Me.lbl_Kaigo4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DropDownButton5
        '
        Me.DropDownButton5.Name = "DropDownButton5"
        Me.DropDownButton5.Visible = GrapeCity.Win.Editors.ButtonVisibility.Never
        '
        'lbl_Kaigo5
        '
        Me.lbl_Kaigo5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Kaigo5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Kaigo5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Kaigo5.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Kaigo5.Location = New System.Drawing.Point(350, 20)
        Me.lbl_Kaigo5.Name = "lbl_Kaigo5"
        Me.lbl_Kaigo5.Size = New System.Drawing.Size(56, 20)
        Me.lbl_Kaigo5.TabIndex = 12
        Me.lbl_Kaigo5.Text = "要介護5"
        Me.lbl_Kaigo5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Header
        '
        Me.lbl_Header.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Header.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Header.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Header.Location = New System.Drawing.Point(14, 15)
        Me.lbl_Header.Name = "lbl_Header"
        Me.lbl_Header.Size = New System.Drawing.Size(85, 30)
        Me.lbl_Header.TabIndex = 15
        Me.lbl_Header.Text = "サービス種類"
        Me.lbl_Header.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'inm_Shien1
        '
        Me.inm_Shien1.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.inm_Shien1.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Shien1.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumberIntegerPartDisplayField4.GroupSizes = New Integer() {3, 0}
        Me.inm_Shien1.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField4, NumberIntegerPartDisplayField4})
        Me.inm_Shien1.DropDown.AllowDrop = False
        Me.inm_Shien1.DropDownCalculator.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Shien1.Fields.DecimalPart.MaxDigits = 0
        Me.inm_Shien1.Fields.IntegerPart.GroupSizes = New Integer() {3, 0}
        Me.inm_Shien1.Fields.IntegerPart.MaxDigits = 6
        Me.inm_Shien1.Fields.IntegerPart.MinDigits = 1
        Me.inm_Shien1.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Standard
        Me.inm_Shien1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Shien1.ForeColor = System.Drawing.Color.Black
        Me.inm_Shien1.HighlightText = True
        Me.inm_Shien1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Shien1.Location = New System.Drawing.Point(14, 41)
        Me.inm_Shien1.Name = "inm_Shien1"
        Me.inm_Shien1.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.inm_Shien1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.inm_Shien1}, New String() {"SetZero"}))
        Me.inm_Shien1.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton2})
        Me.inm_Shien1.Size = New System.Drawing.Size(56, 20)
        Me.inm_Shien1.TabIndex = 1
        ValueProcess4.ValueProcessOption = GrapeCity.Win.Editors.ValueProcessOption.DisplayText
        Me.GcNumberValidator1.GetValidateActions(Me.inm_Shien1).AddRange(New GrapeCity.Win.Editors.ValidateAction() {ValueProcess4})
        InvalidRange4.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        InvalidRange4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberValidator1.GetValidateItems(Me.inm_Shien1).AddRange(New Object() {InvalidRange4})
        Me.inm_Shien1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'DropDownButton2
        '
        Me.DropDownButton2.Name = "DropDownButton2"
        Me.DropDownButton2.Visible = GrapeCity.Win.Editors.ButtonVisibility.Never
        '
        'inm_Shien2
        '
        Me.inm_Shien2.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.inm_Shien2.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Shien2.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumberIntegerPartDisplayField5.GroupSizes = New Integer() {3, 0}
        Me.inm_Shien2.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField5, NumberIntegerPartDisplayField5})
        Me.inm_Shien2.DropDown.AllowDrop = False
        Me.inm_Shien2.DropDownCalculator.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Shien2.Fields.DecimalPart.MaxDigits = 0
        Me.inm_Shien2.Fields.IntegerPart.GroupSizes = New Integer() {3, 0}
        Me.inm_Shien2.Fields.IntegerPart.MaxDigits = 6
        Me.inm_Shien2.Fields.IntegerPart.MinDigits = 1
        Me.inm_Shien2.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Standard
        Me.inm_Shien2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Shien2.ForeColor = System.Drawing.Color.Black
        Me.inm_Shien2.HighlightText = True
        Me.inm_Shien2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Shien2.Location = New System.Drawing.Point(70, 41)
        Me.inm_Shien2.Name = "inm_Shien2"
        Me.inm_Shien2.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.inm_Shien2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.inm_Shien2}, New String() {"SetZero"}))
        Me.inm_Shien2.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton3})
        Me.inm_Shien2.Size = New System.Drawing.Size(56, 20)
        Me.inm_Shien2.TabIndex = 3
        ValueProcess5.ValueProcessOption = GrapeCity.Win.Editors.ValueProcessOption.DisplayText
        Me.GcNumberValidator1.GetValidateActions(Me.inm_Shien2).AddRange(New GrapeCity.Win.Editors.ValidateAction() {ValueProcess5})
        InvalidRange5.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        InvalidRange5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberValidator1.GetValidateItems(Me.inm_Shien2).AddRange(New Object() {InvalidRange5})
        Me.inm_Shien2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'DropDownButton3
        '
        Me.DropDownButton3.Name = "DropDownButton3"
        Me.DropDownButton3.Visible = GrapeCity.Win.Editors.ButtonVisibility.Never
        '
        'inm_Kaigo1
        '
        Me.inm_Kaigo1.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.inm_Kaigo1.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Kaigo1.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumberIntegerPartDisplayField6.GroupSizes = New Integer() {3, 0}
        Me.inm_Kaigo1.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField6, NumberIntegerPartDisplayField6})
        Me.inm_Kaigo1.DropDown.AllowDrop = False
        Me.inm_Kaigo1.DropDownCalculator.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo1.Fields.DecimalPart.MaxDigits = 0
        Me.inm_Kaigo1.Fields.IntegerPart.GroupSizes = New Integer() {3, 0}
        Me.inm_Kaigo1.Fields.IntegerPart.MaxDigits = 6
        Me.inm_Kaigo1.Fields.IntegerPart.MinDigits = 1
        Me.inm_Kaigo1.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Standard
        Me.inm_Kaigo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo1.ForeColor = System.Drawing.Color.Black
        Me.inm_Kaigo1.HighlightText = True
        Me.inm_Kaigo1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Kaigo1.Location = New System.Drawing.Point(126, 41)
        Me.inm_Kaigo1.Name = "inm_Kaigo1"
        Me.inm_Kaigo1.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.inm_Kaigo1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.inm_Kaigo1}, New String() {"SetZero"}))
        Me.inm_Kaigo1.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton4})
        Me.inm_Kaigo1.Size = New System.Drawing.Size(56, 20)
        Me.inm_Kaigo1.TabIndex = 5
        ValueProcess6.ValueProcessOption = GrapeCity.Win.Editors.ValueProcessOption.DisplayText
        Me.GcNumberValidator1.GetValidateActions(Me.inm_Kaigo1).AddRange(New GrapeCity.Win.Editors.ValidateAction() {ValueProcess6})
        InvalidRange6.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        InvalidRange6.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberValidator1.GetValidateItems(Me.inm_Kaigo1).AddRange(New Object() {InvalidRange6})
        Me.inm_Kaigo1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'DropDownButton4
        '
        Me.DropDownButton4.Name = "DropDownButton4"
        Me.DropDownButton4.Visible = GrapeCity.Win.Editors.ButtonVisibility.Never
        '
        'inm_Kaigo2
        '
        Me.inm_Kaigo2.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.inm_Kaigo2.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Kaigo2.DisabledForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        NumberIntegerPartDisplayField7.GroupSizes = New Integer() {3, 0}
        Me.inm_Kaigo2.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField7, NumberIntegerPartDisplayField7})
        Me.inm_Kaigo2.DropDown.AllowDrop = False
        Me.inm_Kaigo2.DropDownCalculator.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo2.Fields.DecimalPart.MaxDigits = 0
        Me.inm_Kaigo2.Fields.IntegerPart.GroupSizes = New Integer() {3, 0}
        Me.inm_Kaigo2.Fields.IntegerPart.MaxDigits = 6
        Me.inm_Kaigo2.Fields.IntegerPart.MinDigits = 1
        Me.inm_Kaigo2.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Standard
        Me.inm_Kaigo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo2.ForeColor = System.Drawing.Color.Black
        Me.inm_Kaigo2.HighlightText = True
        Me.inm_Kaigo2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Kaigo2.Location = New System.Drawing.Point(182, 41)
        Me.inm_Kaigo2.Name = "inm_Kaigo2"
        Me.inm_Kaigo2.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.inm_Kaigo2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.inm_Kaigo2}, New String() {"SetZero"}))
        Me.inm_Kaigo2.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton5})
        Me.inm_Kaigo2.Size = New System.Drawing.Size(56, 20)
        Me.inm_Kaigo2.TabIndex = 7
        ValueProcess7.ValueProcessOption = GrapeCity.Win.Editors.ValueProcessOption.DisplayText
        Me.GcNumberValidator1.GetValidateActions(Me.inm_Kaigo2).AddRange(New GrapeCity.Win.Editors.ValidateAction() {ValueProcess7})
        InvalidRange7.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        InvalidRange7.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberValidator1.GetValidateItems(Me.inm_Kaigo2).AddRange(New Object() {InvalidRange7})
        Me.inm_Kaigo2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'inm_Percent
        '
        Me.inm_Percent.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.inm_Percent.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Percent.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField8.GroupSizes = New Integer() {0}
        Me.inm_Percent.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberIntegerPartDisplayField8})
        Me.inm_Percent.DropDown.AllowDrop = False
        Me.inm_Percent.DropDownCalculator.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Percent.Fields.DecimalPart.MaxDigits = 0
        Me.inm_Percent.Fields.IntegerPart.GroupSizes = New Integer() {0}
        Me.inm_Percent.Fields.IntegerPart.MaxDigits = 3
        Me.inm_Percent.Fields.IntegerPart.MinDigits = 1
        Me.inm_Percent.Fields.SignPrefix.NegativePattern = ""
        Me.inm_Percent.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Standard
        Me.inm_Percent.HighlightText = True
        Me.inm_Percent.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Percent.Location = New System.Drawing.Point(160, 157)
        Me.inm_Percent.Name = "inm_Percent"
        Me.inm_Percent.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.inm_Percent, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.inm_Percent}, New String() {"SetZero"}))
        Me.inm_Percent.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton9})
        Me.inm_Percent.Size = New System.Drawing.Size(30, 20)
        Me.inm_Percent.TabIndex = 11
        ValueProcess8.ValueProcessOption = GrapeCity.Win.Editors.ValueProcessOption.DisplayText
        Me.GcNumberValidator1.GetValidateActions(Me.inm_Percent).AddRange(New GrapeCity.Win.Editors.ValidateAction() {ValueProcess8})
        InvalidRange8.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        InvalidRange8.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberValidator1.GetValidateItems(Me.inm_Percent).AddRange(New Object() {InvalidRange8})
        Me.inm_Percent.Value = Nothing
        Me.inm_Percent.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'DropDownButton9
        '
        Me.DropDownButton9.Name = "DropDownButton9"
        Me.DropDownButton9.Visible = GrapeCity.Win.Editors.ButtonVisibility.Never
        '
        'btn_Cancel
        '
        Me.btn_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Cancel.Location = New System.Drawing.Point(339, 178)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(80, 25)
        Me.btn_Cancel.TabIndex = 14
        Me.btn_Cancel.Text = "キャンセル"
        Me.btn_Cancel.UseVisualStyleBackColor = False
        '
        'btn_Touroku
        '
        Me.btn_Touroku.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_Touroku.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Touroku.Location = New System.Drawing.Point(253, 178)
        Me.btn_Touroku.Name = "btn_Touroku"
        Me.btn_Touroku.Size = New System.Drawing.Size(80, 25)
        Me.btn_Touroku.TabIndex = 13
        Me.btn_Touroku.Text = "確定"
        Me.btn_Touroku.UseVisualStyleBackColor = False
        '
        'grp_Zengaku
        '
        Me.grp_Zengaku.Controls.Add(Me.inm_Shien1)
        Me.grp_Zengaku.Controls.Add(Me.lbl_Youshien1)
        Me.grp_Zengaku.Controls.Add(Me.lbl_Youshien2)
        Me.grp_Zengaku.Controls.Add(Me.lbl_Youkaigo1)
        Me.grp_Zengaku.Controls.Add(Me.lbl_Youkaigo2)
        Me.grp_Zengaku.Controls.Add(Me.inm_Shien2)
        Me.grp_Zengaku.Controls.Add(Me.inm_Kaigo1)
        Me.grp_Zengaku.Controls.Add(Me.inm_Kaigo2)
        Me.grp_Zengaku.Controls.Add(Me.lbl_Kaigo3)
        Me.grp_Zengaku.Controls.Add(Me.lbl_Kaigo4)
        Me.grp_Zengaku.Controls.Add(Me.lbl_Kaigo5)
        Me.grp_Zengaku.Controls.Add(Me.inm_Kaigo3)
        Me.grp_Zengaku.Controls.Add(Me.inm_Kaigo4)
        Me.grp_Zengaku.Controls.Add(Me.inm_Kaigo5)
        Me.grp_Zengaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp_Zengaku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_Zengaku.Location = New System.Drawing.Point(13, 65)
        Me.grp_Zengaku.Name = "grp_Zengaku"
        Me.grp_Zengaku.Size = New System.Drawing.Size(419, 78)
        Me.grp_Zengaku.TabIndex = 9
        Me.grp_Zengaku.TabStop = False
        Me.grp_Zengaku.Text = "種類支給限度基準額"
        '
        'lbl_Youshien1
        '
        Me.lbl_Youshien1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Youshien1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Youshien1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Youshien1.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Youshien1.Location = New System.Drawing.Point(14, 20)
        Me.lbl_Youshien1.Name = "lbl_Youshien1"
        Me.lbl_Youshien1.Size = New System.Drawing.Size(56, 20)
        Me.lbl_Youshien1.TabIndex = 0
        Me.lbl_Youshien1.Text = "要支援1"
        Me.lbl_Youshien1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Youshien2
        '
        Me.lbl_Youshien2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Youshien2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Youshien2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Youshien2.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Youshien2.Location = New System.Drawing.Point(70, 20)
        Me.lbl_Youshien2.Name = "lbl_Youshien2"
        Me.lbl_Youshien2.Size = New System.Drawing.Size(56, 20)
        Me.lbl_Youshien2.TabIndex = 2
        Me.lbl_Youshien2.Text = "要支援2"
        Me.lbl_Youshien2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Youkaigo1
        '
        Me.lbl_Youkaigo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Youkaigo1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Youkaigo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Youkaigo1.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Youkaigo1.Location = New System.Drawing.Point(126, 20)
        Me.lbl_Youkaigo1.Name = "lbl_Youkaigo1"
        Me.lbl_Youkaigo1.Size = New System.Drawing.Size(56, 20)
        Me.lbl_Youkaigo1.TabIndex = 4
        Me.lbl_Youkaigo1.Text = "要介護1"
        Me.lbl_Youkaigo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Youkaigo2
        '
        Me.lbl_Youkaigo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Youkaigo2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Youkaigo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Youkaigo2.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Youkaigo2.Location = New System.Drawing.Point(182, 20)
        Me.lbl_Youkaigo2.Name = "lbl_Youkaigo2"
        Me.lbl_Youkaigo2.Size = New System.Drawing.Size(56, 20)
        Me.lbl_Youkaigo2.TabIndex = 6
        Me.lbl_Youkaigo2.Text = "要介護2"
        Me.lbl_Youkaigo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Kigou
        '
        Me.lbl_Kigou.Location = New System.Drawing.Point(192, 157)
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
        Me.lbl_Hiritsu.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Hiritsu.Location = New System.Drawing.Point(13, 157)
        Me.lbl_Hiritsu.Name = "lbl_Hiritsu"
        Me.lbl_Hiritsu.Size = New System.Drawing.Size(146, 20)
        Me.lbl_Hiritsu.TabIndex = 10
        Me.lbl_Hiritsu.Text = "基準該当サービス費比率"
        Me.lbl_Hiritsu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ScreenTitle
        '
        Me.lbl_ScreenTitle.BackColor = System.Drawing.Color.NavajoWhite
        Me.lbl_ScreenTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ScreenTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_ScreenTitle.Location = New System.Drawing.Point(100, 15)
        Me.lbl_ScreenTitle.Name = "lbl_ScreenTitle"
        Me.lbl_ScreenTitle.Size = New System.Drawing.Size(330, 30)
        Me.lbl_ScreenTitle.TabIndex = 8
        Me.lbl_ScreenTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'InsuranceServiceInfoForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(448, 218)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl_Header)
        Me.Controls.Add(Me.btn_Cancel)
        Me.Controls.Add(Me.btn_Touroku)
        Me.Controls.Add(Me.grp_Zengaku)
        Me.Controls.Add(Me.lbl_Kigou)
        Me.Controls.Add(Me.inm_Percent)
        Me.Controls.Add(Me.lbl_Hiritsu)
        Me.Controls.Add(Me.lbl_ScreenTitle)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InsuranceServiceInfoForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "種類支給限度等"
        CType(Me.inm_Kaigo4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.inm_Kaigo5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.inm_Kaigo3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.inm_Shien1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.inm_Shien2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.inm_Kaigo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.inm_Kaigo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.inm_Percent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_Zengaku.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents inm_Kaigo4 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents DropDownButton7 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents GcNumberValidator1 As GrapeCity.Win.Editors.GcNumberValidator
    Friend WithEvents DropDownButton6 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents inm_Kaigo5 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents DropDownButton8 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents inm_Kaigo3 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents lbl_Kaigo3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Kaigo4 As System.Windows.Forms.Label
    Friend WithEvents DropDownButton5 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents lbl_Kaigo5 As System.Windows.Forms.Label
    Friend WithEvents lbl_Header As System.Windows.Forms.Label
    Friend WithEvents inm_Shien1 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents DropDownButton2 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents inm_Shien2 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents DropDownButton3 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents inm_Kaigo1 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents DropDownButton4 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents inm_Kaigo2 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents inm_Percent As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents DropDownButton9 As GrapeCity.Win.Editors.DropDownButton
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
End Class
End Namespace
