<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SerialNoForm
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
        Me.lbl_Messege1 = New System.Windows.Forms.Label()
        Me.lbl_Messege2 = New System.Windows.Forms.Label()
        Me.lbl_SeikyuYear = New System.Windows.Forms.Label()
        Me.btn_Set = New System.Windows.Forms.Button()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.ipm_SerialNo = New CustomControl.CustomTextBox()
        Me.SuspendLayout()
        '
        'lbl_Messege1
        '
        Me.lbl_Messege1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Messege1.ForeColor = System.Drawing.Color.Red
        Me.lbl_Messege1.Location = New System.Drawing.Point(10, 15)
        Me.lbl_Messege1.Name = "lbl_Messege1"
        Me.lbl_Messege1.Size = New System.Drawing.Size(341, 53)
        Me.lbl_Messege1.TabIndex = 0
        Me.lbl_Messege1.Text = "介護伝送ソフトインストールCDに同封されている" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "シリアルナンバーを登録してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "介護伝送ソフトヘルプデスクのサポートを受ける" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "には" &
    "シリアルナンバーが必要です。"
        '
        'lbl_Messege2
        '
        Me.lbl_Messege2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.lbl_Messege2.Location = New System.Drawing.Point(10, 77)
        Me.lbl_Messege2.Name = "lbl_Messege2"
        Me.lbl_Messege2.Size = New System.Drawing.Size(341, 32)
        Me.lbl_Messege2.TabIndex = 1
        Me.lbl_Messege2.Text = "なお、シリアルナンバーは後でサポート情報画面のシリアル" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ナンバー登録ボタンから登録することも可能です。"
        '
        'lbl_SeikyuYear
        '
        Me.lbl_SeikyuYear.BackColor = System.Drawing.Color.Lime
        Me.lbl_SeikyuYear.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_SeikyuYear.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_SeikyuYear.ForeColor = System.Drawing.Color.Blue
        Me.lbl_SeikyuYear.Location = New System.Drawing.Point(13, 121)
        Me.lbl_SeikyuYear.Name = "lbl_SeikyuYear"
        Me.lbl_SeikyuYear.Size = New System.Drawing.Size(123, 20)
        Me.lbl_SeikyuYear.TabIndex = 24
        Me.lbl_SeikyuYear.Text = "シリアルナンバー"
        Me.lbl_SeikyuYear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_Set
        '
        Me.btn_Set.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Set.Location = New System.Drawing.Point(119, 155)
        Me.btn_Set.Name = "btn_Set"
        Me.btn_Set.Size = New System.Drawing.Size(100, 30)
        Me.btn_Set.TabIndex = 2
        Me.btn_Set.Text = "登録"
        Me.btn_Set.UseVisualStyleBackColor = True
        '
        'btn_Cancel
        '
        Me.btn_Cancel.Location = New System.Drawing.Point(242, 155)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(100, 30)
        Me.btn_Cancel.TabIndex = 3
        Me.btn_Cancel.Text = "キャンセル"
        Me.btn_Cancel.UseVisualStyleBackColor = True
        '
        'ipm_SerialNo
        '
        Me.ipm_SerialNo.AllowSpace = CustomControl.CustomTextBox.DataType.すべて
        Me.ipm_SerialNo.Canhyphen = False
        Me.ipm_SerialNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ipm_SerialNo.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ipm_SerialNo.Location = New System.Drawing.Point(137, 121)
        Me.ipm_SerialNo.MaxLength = 6
        Me.ipm_SerialNo.Name = "ipm_SerialNo"
        Me.ipm_SerialNo.Size = New System.Drawing.Size(205, 20)
        Me.ipm_SerialNo.TabIndex = 1
        '
        'SerialNoForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(354, 197)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_Cancel)
        Me.Controls.Add(Me.btn_Set)
        Me.Controls.Add(Me.ipm_SerialNo)
        Me.Controls.Add(Me.lbl_SeikyuYear)
        Me.Controls.Add(Me.lbl_Messege2)
        Me.Controls.Add(Me.lbl_Messege1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SerialNoForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "シリアルナンバー登録"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_Messege1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Messege2 As System.Windows.Forms.Label
    Friend WithEvents lbl_SeikyuYear As System.Windows.Forms.Label
    Friend WithEvents ipm_SerialNo As CustomControl.CustomTextBox
    Friend WithEvents btn_Set As Button
    Friend WithEvents btn_Cancel As Button
End Class
