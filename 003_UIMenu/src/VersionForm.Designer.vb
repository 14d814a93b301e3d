<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VersionForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VersionForm))
        Me.btn_Return = New System.Windows.Forms.Button()
        Me.lbl_Disclaimer = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_Company = New System.Windows.Forms.Label()
        Me.lbl_Copyright = New System.Windows.Forms.Label()
        Me.lbl_Version = New System.Windows.Forms.Label()
        Me.lbl_Title = New System.Windows.Forms.Label()
        Me.pic_Icon = New System.Windows.Forms.PictureBox()
        CType(Me.pic_Icon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_Return
        '
        Me.btn_Return.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Return.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.btn_Return.ForeColor = System.Drawing.Color.Blue
        Me.btn_Return.Location = New System.Drawing.Point(310, 176)
        Me.btn_Return.Name = "btn_Return"
        Me.btn_Return.Size = New System.Drawing.Size(100, 30)
        Me.btn_Return.TabIndex = 9
        Me.btn_Return.Text = "戻る"
        '
        'lbl_Disclaimer
        '
        Me.lbl_Disclaimer.Location = New System.Drawing.Point(20, 133)
        Me.lbl_Disclaimer.Name = "lbl_Disclaimer"
        Me.lbl_Disclaimer.Size = New System.Drawing.Size(390, 40)
        Me.lbl_Disclaimer.TabIndex = 15
        Me.lbl_Disclaimer.Text = "lbl_Disclaimer"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(24, 125)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(376, 3)
        Me.Label1.TabIndex = 14
        '
        'lbl_Company
        '
        Me.lbl_Company.AutoSize = True
        Me.lbl_Company.Location = New System.Drawing.Point(20, 104)
        Me.lbl_Company.Name = "lbl_Company"
        Me.lbl_Company.Size = New System.Drawing.Size(84, 13)
        Me.lbl_Company.TabIndex = 13
        Me.lbl_Company.Text = "lbl_Company"
        '
        'lbl_Copyright
        '
        Me.lbl_Copyright.AutoSize = True
        Me.lbl_Copyright.Location = New System.Drawing.Point(20, 80)
        Me.lbl_Copyright.Name = "lbl_Copyright"
        Me.lbl_Copyright.Size = New System.Drawing.Size(98, 13)
        Me.lbl_Copyright.TabIndex = 12
        Me.lbl_Copyright.Text = "lbl_Copyright"
        '
        'lbl_Version
        '
        Me.lbl_Version.AutoSize = True
        Me.lbl_Version.Location = New System.Drawing.Point(64, 48)
        Me.lbl_Version.Name = "lbl_Version"
        Me.lbl_Version.Size = New System.Drawing.Size(84, 13)
        Me.lbl_Version.TabIndex = 11
        Me.lbl_Version.Text = "lbl_Version"
        '
        'lbl_Title
        '
        Me.lbl_Title.AutoSize = True
        Me.lbl_Title.Location = New System.Drawing.Point(64, 24)
        Me.lbl_Title.Name = "lbl_Title"
        Me.lbl_Title.Size = New System.Drawing.Size(70, 13)
        Me.lbl_Title.TabIndex = 10
        Me.lbl_Title.Text = "lbl_Title"
        '
        'pic_Icon
        '
        Me.pic_Icon.Image = CType(resources.GetObject("pic_Icon.Image"), System.Drawing.Image)
        Me.pic_Icon.Location = New System.Drawing.Point(16, 24)
        Me.pic_Icon.Name = "pic_Icon"
        Me.pic_Icon.Size = New System.Drawing.Size(32, 32)
        Me.pic_Icon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pic_Icon.TabIndex = 8
        Me.pic_Icon.TabStop = False
        '
        'VersionForm
        '
        Me.AcceptButton = Me.btn_Return
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(426, 208)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_Return)
        Me.Controls.Add(Me.lbl_Disclaimer)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_Company)
        Me.Controls.Add(Me.lbl_Copyright)
        Me.Controls.Add(Me.lbl_Version)
        Me.Controls.Add(Me.lbl_Title)
        Me.Controls.Add(Me.pic_Icon)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "VersionForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "バージョン情報"
        CType(Me.pic_Icon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_Return As System.Windows.Forms.Button
    Friend WithEvents lbl_Disclaimer As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Company As System.Windows.Forms.Label
    Friend WithEvents lbl_Copyright As System.Windows.Forms.Label
    Friend WithEvents lbl_Version As System.Windows.Forms.Label
    Friend WithEvents lbl_Title As System.Windows.Forms.Label
    Friend WithEvents pic_Icon As System.Windows.Forms.PictureBox
End Class
