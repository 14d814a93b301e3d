<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SupportForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SupportForm))
        Me.btn_Ok = New System.Windows.Forms.Button()
        Me.btn_Copy = New System.Windows.Forms.Button()
        Me.btn_Print = New System.Windows.Forms.Button()
        Me.WebBrowser = New AxSHDocVw.AxWebBrowser()
        Me.btn_SerialNo = New System.Windows.Forms.Button()
        Me.btn_LogFile = New System.Windows.Forms.Button()
        CType(Me.WebBrowser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_Ok
        '
        Me.btn_Ok.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Ok.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Ok.ForeColor = System.Drawing.Color.Blue
        Me.btn_Ok.Location = New System.Drawing.Point(554, 408)
        Me.btn_Ok.Name = "btn_Ok"
        Me.btn_Ok.Size = New System.Drawing.Size(138, 30)
        Me.btn_Ok.TabIndex = 11
        Me.btn_Ok.Text = "閉じる"
        '
        'btn_Copy
        '
        Me.btn_Copy.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Copy.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Copy.ForeColor = System.Drawing.Color.Blue
        Me.btn_Copy.Location = New System.Drawing.Point(554, 170)
        Me.btn_Copy.Name = "btn_Copy"
        Me.btn_Copy.Size = New System.Drawing.Size(138, 30)
        Me.btn_Copy.TabIndex = 9
        Me.btn_Copy.Text = "環境情報コピー"
        '
        'btn_Print
        '
        Me.btn_Print.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Print.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Print.ForeColor = System.Drawing.Color.Blue
        Me.btn_Print.Location = New System.Drawing.Point(554, 79)
        Me.btn_Print.Name = "btn_Print"
        Me.btn_Print.Size = New System.Drawing.Size(138, 30)
        Me.btn_Print.TabIndex = 8
        Me.btn_Print.Text = "問い合わせ票印刷"
        '
        'WebBrowser
        '
        Me.WebBrowser.Enabled = True
        Me.WebBrowser.Location = New System.Drawing.Point(8, 7)
        Me.WebBrowser.OcxState = CType(resources.GetObject("WebBrowser.OcxState"), System.Windows.Forms.AxHost.State)
        Me.WebBrowser.Size = New System.Drawing.Size(535, 431)
        Me.WebBrowser.TabIndex = 12
        Me.WebBrowser.TabStop = False
        '
        'btn_SerialNo
        '
        Me.btn_SerialNo.Location = New System.Drawing.Point(554, 23)
        Me.btn_SerialNo.Name = "btn_SerialNo"
        Me.btn_SerialNo.Size = New System.Drawing.Size(138, 30)
        Me.btn_SerialNo.TabIndex = 13
        Me.btn_SerialNo.Text = "シリアルナンバー登録"
        Me.btn_SerialNo.UseVisualStyleBackColor = True
        '
        'btn_LogFile
        '
        Me.btn_LogFile.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_LogFile.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_LogFile.ForeColor = System.Drawing.Color.Blue
        Me.btn_LogFile.Location = New System.Drawing.Point(554, 274)
        Me.btn_LogFile.Name = "btn_LogFile"
        Me.btn_LogFile.Size = New System.Drawing.Size(138, 30)
        Me.btn_LogFile.TabIndex = 10
        Me.btn_LogFile.Text = "ログファイル採取"
        '
        'SupportForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(702, 445)
        Me.ControlBox = False
        Me.Controls.Add(Me.btn_LogFile)
        Me.Controls.Add(Me.btn_SerialNo)
        Me.Controls.Add(Me.btn_Ok)
        Me.Controls.Add(Me.btn_Copy)
        Me.Controls.Add(Me.btn_Print)
        Me.Controls.Add(Me.WebBrowser)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SupportForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "サポート情報"
        CType(Me.WebBrowser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_Ok As System.Windows.Forms.Button
    Friend WithEvents btn_Copy As System.Windows.Forms.Button
    Friend WithEvents btn_Print As System.Windows.Forms.Button
    Friend WithEvents WebBrowser As AxSHDocVw.AxWebBrowser
    Friend WithEvents btn_SerialNo As System.Windows.Forms.Button
    Friend WithEvents btn_LogFile As System.Windows.Forms.Button
End Class
