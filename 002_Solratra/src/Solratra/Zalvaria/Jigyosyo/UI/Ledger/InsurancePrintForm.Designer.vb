Namespace Solratra.Zalvaria.Jigyosyo.UI.Ledger
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InsurancePrintForm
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
        Dim eraYear2 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField
        Dim eraYear3 As GrapeCity.Win.Editors.Fields.DateEraYearField
        Me.btn_Print = New System.Windows.Forms.Button
        Me.btn_Return = New System.Windows.Forms.Button
        Me.lbl_HokensyaNo = New System.Windows.Forms.Label
        Me.lbl_hed_HokensyaName = New System.Windows.Forms.Label
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.idt_TaisyoNengetu = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me.DropDownButton1 = New GrapeCity.Win.Editors.DropDownButton
        Me.lbl_hed_HokensyaNo = New System.Windows.Forms.Label
        Me.lbl_DummyName = New System.Windows.Forms.Label
        Me.grp_HokensyaDaityoSiborikomiZyoken = New System.Windows.Forms.GroupBox
        Me.lbl_HokensyaName = New System.Windows.Forms.Label
        Me.lbl_hed_TaisyoNengetu = New System.Windows.Forms.Label
        Me.GcDateValidator1 = New GrapeCity.Win.Editors.GcDateTimeValidator
        CType(Me.idt_TaisyoNengetu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_HokensyaDaityoSiborikomiZyoken.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_Print
        '
        Me.btn_Print.BackColor = System.Drawing.SystemColors.Control
        Me.btn_Print.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Print.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Print.Location = New System.Drawing.Point(196, 113)
        Me.btn_Print.Name = "btn_Print"
        Me.btn_Print.Size = New System.Drawing.Size(80, 25)
        Me.btn_Print.TabIndex = 20
        Me.btn_Print.Text = "印刷"
        Me.btn_Print.UseVisualStyleBackColor = False
        '
        'btn_Return
        '
        Me.btn_Return.BackColor = System.Drawing.SystemColors.Control
        Me.btn_Return.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Return.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Return.Location = New System.Drawing.Point(284, 113)
        Me.btn_Return.Name = "btn_Return"
        Me.btn_Return.Size = New System.Drawing.Size(80, 25)
        Me.btn_Return.TabIndex = 21
        Me.btn_Return.Text = "戻る"
        Me.btn_Return.UseVisualStyleBackColor = False
        '
        'lbl_HokensyaNo
        '
        Me.lbl_HokensyaNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_HokensyaNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_HokensyaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_HokensyaNo.Location = New System.Drawing.Point(100, 20)
        Me.lbl_HokensyaNo.Name = "lbl_HokensyaNo"
        Me.lbl_HokensyaNo.Size = New System.Drawing.Size(80, 20)
        Me.lbl_HokensyaNo.TabIndex = 15
        Me.lbl_HokensyaNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_hed_HokensyaName
        '
        Me.lbl_hed_HokensyaName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_hed_HokensyaName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_hed_HokensyaName.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_hed_HokensyaName.ForeColor = System.Drawing.Color.Blue
        Me.lbl_hed_HokensyaName.Location = New System.Drawing.Point(16, 42)
        Me.lbl_hed_HokensyaName.Name = "lbl_hed_HokensyaName"
        Me.lbl_hed_HokensyaName.Size = New System.Drawing.Size(82, 20)
        Me.lbl_hed_HokensyaName.TabIndex = 8
        Me.lbl_hed_HokensyaName.Text = "保険者名称"
        Me.lbl_hed_HokensyaName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'idt_TaisyoNengetu
        '
        Me.idt_TaisyoNengetu.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.idt_TaisyoNengetu.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.idt_TaisyoNengetu.DisabledForeColor = System.Drawing.Color.Black
        Dim lit2 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField
        eraYear2 = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField
        eraYear2.ShowLeadingZero = True
        Dim lit8 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField
        lit8.Text = "年"
        Dim month2 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField
        month2.ShowLeadingZero = True
        Dim lit15 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField
        lit15.Text = "月"
        Me.idt_TaisyoNengetu.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {lit2, eraYear2, lit8, month2, lit15})
        Me.idt_TaisyoNengetu.DropDown.AllowDrop = False
        Me.idt_TaisyoNengetu.DropDownCalendar.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Dim lit16 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField
        eraYear3 = New GrapeCity.Win.Editors.Fields.DateEraYearField
        Dim lit18 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField
        lit18.Text = "年"
        Dim month3 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField
        Dim lit19 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField
        lit19.Text = "月"
        Me.idt_TaisyoNengetu.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {lit16, eraYear3, lit18, month3, lit19})
        Me.idt_TaisyoNengetu.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me.idt_TaisyoNengetu.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.idt_TaisyoNengetu.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.idt_TaisyoNengetu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.idt_TaisyoNengetu.Location = New System.Drawing.Point(100, 64)
        Me.idt_TaisyoNengetu.Name = "idt_TaisyoNengetu"
        Me.GcShortcut1.SetShortcuts(Me.idt_TaisyoNengetu, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.idt_TaisyoNengetu}, New String() {"ShortcutClear"}))
        Me.idt_TaisyoNengetu.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton1})
        Me.idt_TaisyoNengetu.Size = New System.Drawing.Size(80, 20)
        Me.idt_TaisyoNengetu.TabIndex = 1
        Dim valueProcess1 As GrapeCity.Win.Editors.ValueProcess = New GrapeCity.Win.Editors.ValueProcess
        valueProcess1.ValueProcessOption = GrapeCity.Win.Editors.ValueProcessOption.AllMonth
        Me.GcDateValidator1.GetValidateActions(Me.idt_TaisyoNengetu).AddRange(New GrapeCity.Win.Editors.ValidateAction() {valueProcess1})
        Dim item1 As GrapeCity.Win.Editors.GcDateTimeValidator.InvalidRange = New GrapeCity.Win.Editors.GcDateTimeValidator.InvalidRange()
        Me.GcDateValidator1.GetValidateItems(Me.idt_TaisyoNengetu).AddRange(New Object() {item1})
        Me.idt_TaisyoNengetu.Value = New Date(2003, 4, 1, 0, 0, 0, 0)
        '
        'DropDownButton1
        '
        Me.DropDownButton1.Name = "DropDownButton1"
        Me.DropDownButton1.Visible = GrapeCity.Win.Editors.ButtonVisibility.NotShown
        '
        'lbl_hed_HokensyaNo
        '
        Me.lbl_hed_HokensyaNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_hed_HokensyaNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_hed_HokensyaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_hed_HokensyaNo.ForeColor = System.Drawing.Color.Blue
        Me.lbl_hed_HokensyaNo.Location = New System.Drawing.Point(16, 20)
        Me.lbl_hed_HokensyaNo.Name = "lbl_hed_HokensyaNo"
        Me.lbl_hed_HokensyaNo.Size = New System.Drawing.Size(82, 20)
        Me.lbl_hed_HokensyaNo.TabIndex = 8
        Me.lbl_hed_HokensyaNo.Text = "保険者番号"
        Me.lbl_hed_HokensyaNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_DummyName
        '
        Me.lbl_DummyName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_DummyName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_DummyName.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.lbl_DummyName.Location = New System.Drawing.Point(100, 42)
        Me.lbl_DummyName.Name = "lbl_DummyName"
        Me.lbl_DummyName.Size = New System.Drawing.Size(232, 20)
        Me.lbl_DummyName.TabIndex = 17
        '
        'grp_HokensyaDaityoSiborikomiZyoken
        '
        Me.grp_HokensyaDaityoSiborikomiZyoken.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.grp_HokensyaDaityoSiborikomiZyoken.Controls.Add(Me.lbl_HokensyaName)
        Me.grp_HokensyaDaityoSiborikomiZyoken.Controls.Add(Me.lbl_DummyName)
        Me.grp_HokensyaDaityoSiborikomiZyoken.Controls.Add(Me.lbl_HokensyaNo)
        Me.grp_HokensyaDaityoSiborikomiZyoken.Controls.Add(Me.lbl_hed_HokensyaName)
        Me.grp_HokensyaDaityoSiborikomiZyoken.Controls.Add(Me.lbl_hed_HokensyaNo)
        Me.grp_HokensyaDaityoSiborikomiZyoken.Controls.Add(Me.idt_TaisyoNengetu)
        Me.grp_HokensyaDaityoSiborikomiZyoken.Controls.Add(Me.lbl_hed_TaisyoNengetu)
        Me.grp_HokensyaDaityoSiborikomiZyoken.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp_HokensyaDaityoSiborikomiZyoken.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_HokensyaDaityoSiborikomiZyoken.Location = New System.Drawing.Point(14, 7)
        Me.grp_HokensyaDaityoSiborikomiZyoken.Name = "grp_HokensyaDaityoSiborikomiZyoken"
        Me.grp_HokensyaDaityoSiborikomiZyoken.Size = New System.Drawing.Size(350, 94)
        Me.grp_HokensyaDaityoSiborikomiZyoken.TabIndex = 19
        Me.grp_HokensyaDaityoSiborikomiZyoken.TabStop = False
        Me.grp_HokensyaDaityoSiborikomiZyoken.Text = "保険者台帳"
        '
        'lbl_HokensyaName
        '
        Me.lbl_HokensyaName.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_HokensyaName.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_HokensyaName.Location = New System.Drawing.Point(101, 45)
        Me.lbl_HokensyaName.Name = "lbl_HokensyaName"
        Me.lbl_HokensyaName.Size = New System.Drawing.Size(230, 15)
        Me.lbl_HokensyaName.TabIndex = 16
        Me.lbl_HokensyaName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_hed_TaisyoNengetu
        '
        Me.lbl_hed_TaisyoNengetu.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_hed_TaisyoNengetu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_hed_TaisyoNengetu.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_hed_TaisyoNengetu.ForeColor = System.Drawing.Color.Blue
        Me.lbl_hed_TaisyoNengetu.Location = New System.Drawing.Point(16, 64)
        Me.lbl_hed_TaisyoNengetu.Name = "lbl_hed_TaisyoNengetu"
        Me.lbl_hed_TaisyoNengetu.Size = New System.Drawing.Size(82, 20)
        Me.lbl_hed_TaisyoNengetu.TabIndex = 10
        Me.lbl_hed_TaisyoNengetu.Text = "対象年月"
        Me.lbl_hed_TaisyoNengetu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'InsurancePrintForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(378, 152)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_Print)
        Me.Controls.Add(Me.btn_Return)
        Me.Controls.Add(Me.grp_HokensyaDaityoSiborikomiZyoken)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InsurancePrintForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "印刷"
        CType(Me.idt_TaisyoNengetu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_HokensyaDaityoSiborikomiZyoken.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_Print As System.Windows.Forms.Button
    Friend WithEvents btn_Return As System.Windows.Forms.Button
    Friend WithEvents lbl_HokensyaNo As System.Windows.Forms.Label
    Friend WithEvents lbl_hed_HokensyaName As System.Windows.Forms.Label
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents idt_TaisyoNengetu As GrapeCity.Win.Editors.GcDateTime
    Friend WithEvents DropDownButton1 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents lbl_hed_HokensyaNo As System.Windows.Forms.Label
    Friend WithEvents lbl_DummyName As System.Windows.Forms.Label
    Friend WithEvents grp_HokensyaDaityoSiborikomiZyoken As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_HokensyaName As System.Windows.Forms.Label
    Friend WithEvents lbl_hed_TaisyoNengetu As System.Windows.Forms.Label
End Class
End Namespace
