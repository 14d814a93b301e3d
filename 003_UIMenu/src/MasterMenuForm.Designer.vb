<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MasterMenuForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MasterMenuForm))
        Me.btn_Back = New System.Windows.Forms.Button()
        Me.btn_TokuteiMaster = New System.Windows.Forms.Button()
        Me.btn_ServiceMaster = New System.Windows.Forms.Button()
        Me.btn_ImportMaster = New System.Windows.Forms.Button()
        Me.btn_ImportMaster_Tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_ServiceMaster_Tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.btn_TokuteiMaster_Tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl_Back4 = New System.Windows.Forms.Label()
        Me.lbl_Back3 = New System.Windows.Forms.Label()
        Me.lbl_Back6 = New System.Windows.Forms.Label()
        Me.lbl_Back5 = New System.Windows.Forms.Label()
        Me.lbl_Back2 = New System.Windows.Forms.Label()
        Me.lbl_Back1 = New System.Windows.Forms.Label()
        Me.btn_ToEnable = New System.Windows.Forms.Button()
        Me.lbl_BgUnitMaster = New System.Windows.Forms.Label()
        Me.lbl_Back7 = New System.Windows.Forms.Label()
        Me.btn_ToDisable = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btn_Back
        '
        Me.btn_Back.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Back.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Back.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Back.ForeColor = System.Drawing.Color.Blue
        Me.btn_Back.Location = New System.Drawing.Point(237, 216)
        Me.btn_Back.Name = "btn_Back"
        Me.btn_Back.Size = New System.Drawing.Size(93, 25)
        Me.btn_Back.TabIndex = 22
        Me.btn_Back.Text = "戻る"
        '
        'btn_TokuteiMaster
        '
        Me.btn_TokuteiMaster.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btn_TokuteiMaster.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_TokuteiMaster.ForeColor = System.Drawing.Color.Blue
        Me.btn_TokuteiMaster.Image = CType(resources.GetObject("btn_TokuteiMaster.Image"), System.Drawing.Image)
        Me.btn_TokuteiMaster.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_TokuteiMaster.Location = New System.Drawing.Point(199, 126)
        Me.btn_TokuteiMaster.Name = "btn_TokuteiMaster"
        Me.btn_TokuteiMaster.Size = New System.Drawing.Size(135, 65)
        Me.btn_TokuteiMaster.TabIndex = 21
        Me.btn_TokuteiMaster.Text = "特定診療マスタ登録"
        Me.btn_TokuteiMaster.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btn_ServiceMaster
        '
        Me.btn_ServiceMaster.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btn_ServiceMaster.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ServiceMaster.ForeColor = System.Drawing.Color.Blue
        Me.btn_ServiceMaster.Image = CType(resources.GetObject("btn_ServiceMaster.Image"), System.Drawing.Image)
        Me.btn_ServiceMaster.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_ServiceMaster.Location = New System.Drawing.Point(32, 126)
        Me.btn_ServiceMaster.Name = "btn_ServiceMaster"
        Me.btn_ServiceMaster.Size = New System.Drawing.Size(135, 65)
        Me.btn_ServiceMaster.TabIndex = 20
        Me.btn_ServiceMaster.Text = "単位数マスタ登録"
        Me.btn_ServiceMaster.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btn_ImportMaster
        '
        Me.btn_ImportMaster.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btn_ImportMaster.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ImportMaster.ForeColor = System.Drawing.Color.Blue
        Me.btn_ImportMaster.Image = CType(resources.GetObject("btn_ImportMaster.Image"), System.Drawing.Image)
        Me.btn_ImportMaster.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_ImportMaster.Location = New System.Drawing.Point(32, 32)
        Me.btn_ImportMaster.Name = "btn_ImportMaster"
        Me.btn_ImportMaster.Size = New System.Drawing.Size(135, 65)
        Me.btn_ImportMaster.TabIndex = 17
        Me.btn_ImportMaster.Text = "単位数マスタ取込み"
        Me.btn_ImportMaster.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btn_ImportMaster_Tip
        '
        Me.btn_ImportMaster_Tip.AutoPopDelay = 5000
        Me.btn_ImportMaster_Tip.InitialDelay = 100
        Me.btn_ImportMaster_Tip.ReshowDelay = 100
        '
        'btn_ServiceMaster_Tip
        '
        Me.btn_ServiceMaster_Tip.AutoPopDelay = 5000
        Me.btn_ServiceMaster_Tip.InitialDelay = 100
        Me.btn_ServiceMaster_Tip.ReshowDelay = 100
        '
        'btn_TokuteiMaster_Tip
        '
        Me.btn_TokuteiMaster_Tip.AutoPopDelay = 5000
        Me.btn_TokuteiMaster_Tip.InitialDelay = 100
        Me.btn_TokuteiMaster_Tip.ReshowDelay = 100
        '
        'lbl_Back4
        '
        Me.lbl_Back4.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.lbl_Back4.Location = New System.Drawing.Point(21, 22)
        Me.lbl_Back4.Name = "lbl_Back4"
        Me.lbl_Back4.Size = New System.Drawing.Size(157, 83)
        Me.lbl_Back4.TabIndex = 22
        '
        'lbl_Back3
        '
        Me.lbl_Back3.BackColor = System.Drawing.Color.Teal
        Me.lbl_Back3.Location = New System.Drawing.Point(19, 20)
        Me.lbl_Back3.Name = "lbl_Back3"
        Me.lbl_Back3.Size = New System.Drawing.Size(161, 87)
        Me.lbl_Back3.TabIndex = 26
        '
        'lbl_Back6
        '
        Me.lbl_Back6.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.lbl_Back6.Location = New System.Drawing.Point(21, 116)
        Me.lbl_Back6.Name = "lbl_Back6"
        Me.lbl_Back6.Size = New System.Drawing.Size(324, 83)
        Me.lbl_Back6.TabIndex = 23
        '
        'lbl_Back5
        '
        Me.lbl_Back5.BackColor = System.Drawing.Color.Teal
        Me.lbl_Back5.Location = New System.Drawing.Point(19, 114)
        Me.lbl_Back5.Name = "lbl_Back5"
        Me.lbl_Back5.Size = New System.Drawing.Size(328, 87)
        Me.lbl_Back5.TabIndex = 25
        '
        'lbl_Back2
        '
        Me.lbl_Back2.BackColor = System.Drawing.Color.White
        Me.lbl_Back2.Location = New System.Drawing.Point(11, 10)
        Me.lbl_Back2.Name = "lbl_Back2"
        Me.lbl_Back2.Size = New System.Drawing.Size(346, 201)
        Me.lbl_Back2.TabIndex = 23
        '
        'lbl_Back1
        '
        Me.lbl_Back1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Back1.Location = New System.Drawing.Point(9, 8)
        Me.lbl_Back1.Name = "lbl_Back1"
        Me.lbl_Back1.Size = New System.Drawing.Size(350, 205)
        Me.lbl_Back1.TabIndex = 24
        '
        'btn_ToEnable
        '
        Me.btn_ToEnable.BackColor = System.Drawing.Color.Transparent
        Me.btn_ToEnable.BackgroundImage = Global.UI.Menu.My.Resources.Resources.enabled
        Me.btn_ToEnable.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btn_ToEnable.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ToEnable.ForeColor = System.Drawing.Color.Black
        Me.btn_ToEnable.Location = New System.Drawing.Point(222, 24)
        Me.btn_ToEnable.Name = "btn_ToEnable"
        Me.btn_ToEnable.Size = New System.Drawing.Size(85, 33)
        Me.btn_ToEnable.TabIndex = 18
        Me.btn_ToEnable.Text = "有効にする"
        Me.btn_ToEnable.UseVisualStyleBackColor = False
        '
        'lbl_BgUnitMaster
        '
        Me.lbl_BgUnitMaster.BackColor = System.Drawing.Color.Pink
        Me.lbl_BgUnitMaster.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_BgUnitMaster.ForeColor = System.Drawing.Color.Blue
        Me.lbl_BgUnitMaster.Location = New System.Drawing.Point(188, 22)
        Me.lbl_BgUnitMaster.Name = "lbl_BgUnitMaster"
        Me.lbl_BgUnitMaster.Size = New System.Drawing.Size(157, 83)
        Me.lbl_BgUnitMaster.TabIndex = 28
        Me.lbl_BgUnitMaster.Text = "試用版単位数マスタ"
        Me.lbl_BgUnitMaster.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lbl_Back7
        '
        Me.lbl_Back7.BackColor = System.Drawing.Color.Teal
        Me.lbl_Back7.Location = New System.Drawing.Point(186, 20)
        Me.lbl_Back7.Name = "lbl_Back7"
        Me.lbl_Back7.Size = New System.Drawing.Size(161, 87)
        Me.lbl_Back7.TabIndex = 29
        '
        'btn_ToDisable
        '
        Me.btn_ToDisable.BackColor = System.Drawing.Color.Transparent
        Me.btn_ToDisable.BackgroundImage = Global.UI.Menu.My.Resources.Resources.enabled
        Me.btn_ToDisable.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ToDisable.ForeColor = System.Drawing.Color.Black
        Me.btn_ToDisable.Location = New System.Drawing.Point(222, 56)
        Me.btn_ToDisable.Name = "btn_ToDisable"
        Me.btn_ToDisable.Size = New System.Drawing.Size(85, 33)
        Me.btn_ToDisable.TabIndex = 19
        Me.btn_ToDisable.Text = "無効にする"
        Me.btn_ToDisable.UseVisualStyleBackColor = False
        '
        'MasterMenuForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(368, 253)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_ToDisable)
        Me.Controls.Add(Me.btn_ToEnable)
        Me.Controls.Add(Me.lbl_BgUnitMaster)
        Me.Controls.Add(Me.lbl_Back7)
        Me.Controls.Add(Me.btn_Back)
        Me.Controls.Add(Me.btn_TokuteiMaster)
        Me.Controls.Add(Me.btn_ServiceMaster)
        Me.Controls.Add(Me.btn_ImportMaster)
        Me.Controls.Add(Me.lbl_Back4)
        Me.Controls.Add(Me.lbl_Back3)
        Me.Controls.Add(Me.lbl_Back6)
        Me.Controls.Add(Me.lbl_Back5)
        Me.Controls.Add(Me.lbl_Back2)
        Me.Controls.Add(Me.lbl_Back1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MasterMenuForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "マスタ＜メニュー＞"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_Back As Windows.Forms.Button
    Friend WithEvents btn_TokuteiMaster As Windows.Forms.Button
    Friend WithEvents btn_ServiceMaster As Windows.Forms.Button
    Friend WithEvents btn_ImportMaster As Windows.Forms.Button
    Friend WithEvents lbl_Back4 As Windows.Forms.Label
    Friend WithEvents lbl_Back3 As Windows.Forms.Label
    Friend WithEvents lbl_Back6 As Windows.Forms.Label
    Friend WithEvents lbl_Back5 As Windows.Forms.Label
    Friend WithEvents lbl_Back2 As Windows.Forms.Label
    Friend WithEvents lbl_Back1 As Windows.Forms.Label
    Friend WithEvents btn_ImportMaster_Tip As ToolTip
    Friend WithEvents btn_ServiceMaster_Tip As ToolTip
    Friend WithEvents btn_TokuteiMaster_Tip As ToolTip
    Friend WithEvents btn_ToEnable As Button
    Friend WithEvents lbl_BgUnitMaster As Label
    Friend WithEvents lbl_Back7 As Label
    Friend WithEvents btn_ToDisable As Button
End Class
