<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ManualForm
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.btn_Hyouji = New System.Windows.Forms.Button()
        Me.spr_ManualList = New System.Windows.Forms.DataGridView()
        Me.ManualNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ManualName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.spr_ManualList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_Cancel
        '
        Me.btn_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Cancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Cancel.Location = New System.Drawing.Point(307, 384)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(100, 30)
        Me.btn_Cancel.TabIndex = 11
        Me.btn_Cancel.Text = "キャンセル"
        '
        'btn_Hyouji
        '
        Me.btn_Hyouji.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Hyouji.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.btn_Hyouji.Location = New System.Drawing.Point(185, 384)
        Me.btn_Hyouji.Name = "btn_Hyouji"
        Me.btn_Hyouji.Size = New System.Drawing.Size(100, 30)
        Me.btn_Hyouji.TabIndex = 10
        Me.btn_Hyouji.Text = "表示"
        '
        'spr_ManualList
        '
        Me.spr_ManualList.AllowUserToAddRows = False
        Me.spr_ManualList.AllowUserToDeleteRows = False
        Me.spr_ManualList.AllowUserToResizeColumns = False
        Me.spr_ManualList.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.spr_ManualList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.spr_ManualList.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.spr_ManualList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.spr_ManualList.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.spr_ManualList.ColumnHeadersHeight = 25
        Me.spr_ManualList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.spr_ManualList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ManualNo, Me.ManualName, Me.Column1})
        Me.spr_ManualList.EnableHeadersVisualStyles = False
        Me.spr_ManualList.Location = New System.Drawing.Point(12, 12)
        Me.spr_ManualList.MultiSelect = False
        Me.spr_ManualList.Name = "spr_ManualList"
        Me.spr_ManualList.ReadOnly = True
        Me.spr_ManualList.RowHeadersVisible = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(60, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        Me.spr_ManualList.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.spr_ManualList.RowTemplate.Height = 21
        Me.spr_ManualList.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.spr_ManualList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.spr_ManualList.Size = New System.Drawing.Size(405, 363)
        Me.spr_ManualList.StandardTab = True
        Me.spr_ManualList.TabIndex = 12
        '
        'ManualNo
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ManualNo.DefaultCellStyle = DataGridViewCellStyle3
        Me.ManualNo.HeaderText = "章番号"
        Me.ManualNo.Name = "ManualNo"
        Me.ManualNo.ReadOnly = True
        Me.ManualNo.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ManualNo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ManualNo.Width = 80
        '
        'ManualName
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.ManualName.DefaultCellStyle = DataGridViewCellStyle4
        Me.ManualName.HeaderText = "マニュアル名称"
        Me.ManualName.Name = "ManualName"
        Me.ManualName.ReadOnly = True
        Me.ManualName.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ManualName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ManualName.Width = 325
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Visible = False
        '
        'ManualForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(429, 422)
        Me.ControlBox = False
        Me.Controls.Add(Me.spr_ManualList)
        Me.Controls.Add(Me.btn_Cancel)
        Me.Controls.Add(Me.btn_Hyouji)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ManualForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "マニュアル一覧"
        CType(Me.spr_ManualList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents btn_Hyouji As System.Windows.Forms.Button
    Friend WithEvents spr_ManualList As System.Windows.Forms.DataGridView
    Friend WithEvents ManualNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ManualName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
