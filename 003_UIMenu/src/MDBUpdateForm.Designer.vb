<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDBUpdateForm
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

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl_Message2 = New System.Windows.Forms.Label()
        Me.lbl_Message1 = New System.Windows.Forms.Label()
        Me.btn_Start = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn_Exit = New System.Windows.Forms.Button()
        Me.prg_Count = New System.Windows.Forms.ProgressBar()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_Message2
        '
        Me.lbl_Message2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Message2.Location = New System.Drawing.Point(8, 32)
        Me.lbl_Message2.Name = "lbl_Message2"
        Me.lbl_Message2.Size = New System.Drawing.Size(240, 24)
        Me.lbl_Message2.TabIndex = 1
        Me.lbl_Message2.Text = "開始ボタンを押してください。"
        '
        'lbl_Message1
        '
        Me.lbl_Message1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Message1.Location = New System.Drawing.Point(8, 8)
        Me.lbl_Message1.Name = "lbl_Message1"
        Me.lbl_Message1.Size = New System.Drawing.Size(232, 16)
        Me.lbl_Message1.TabIndex = 0
        Me.lbl_Message1.Text = "ＭＤＢ更新を行います。"
        '
        'btn_Start
        '
        Me.btn_Start.BackColor = System.Drawing.SystemColors.Control
        Me.btn_Start.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Start.Location = New System.Drawing.Point(103, 104)
        Me.btn_Start.Name = "btn_Start"
        Me.btn_Start.Size = New System.Drawing.Size(100, 30)
        Me.btn_Start.TabIndex = 1
        Me.btn_Start.Text = "開始"
        Me.btn_Start.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.lbl_Message2)
        Me.Panel1.Controls.Add(Me.lbl_Message1)
        Me.Panel1.Location = New System.Drawing.Point(22, 22)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(250, 58)
        Me.Panel1.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(15, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(264, 70)
        Me.Label1.TabIndex = 7
        '
        'btn_Exit
        '
        Me.btn_Exit.BackColor = System.Drawing.SystemColors.Control
        Me.btn_Exit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Exit.Location = New System.Drawing.Point(178, 174)
        Me.btn_Exit.Name = "btn_Exit"
        Me.btn_Exit.Size = New System.Drawing.Size(100, 30)
        Me.btn_Exit.TabIndex = 2
        Me.btn_Exit.Text = "終了"
        Me.btn_Exit.UseVisualStyleBackColor = False
        '
        'prg_Count
        '
        Me.prg_Count.Location = New System.Drawing.Point(14, 144)
        Me.prg_Count.Name = "prg_Count"
        Me.prg_Count.Size = New System.Drawing.Size(264, 16)
        Me.prg_Count.Step = 1
        Me.prg_Count.TabIndex = 5
        '
        'MDBUpdateForm
        '
        Me.AllowDrop = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(292, 216)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_Start)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_Exit)
        Me.Controls.Add(Me.prg_Count)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MDBUpdateForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MDB更新"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_Message2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Message1 As System.Windows.Forms.Label
    Friend WithEvents btn_Start As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Exit As System.Windows.Forms.Button
    Friend WithEvents prg_Count As System.Windows.Forms.ProgressBar
End Class
