Partial Class MenuForm
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuForm))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbl_SeikyuMeisai = New System.Windows.Forms.Label()
        Me.lbl_ShinsaKekka = New System.Windows.Forms.Label()
        Me.btn_Daicho = New System.Windows.Forms.Button()
        Me.lbl_Denso = New System.Windows.Forms.Label()
        Me.btn_Master = New System.Windows.Forms.Button()
        Me.lbl_KyufuKanri = New System.Windows.Forms.Label()
        Me.btn_ShinsaKekka = New System.Windows.Forms.Button()
        Me.lbl_SoshinJyunbi = New System.Windows.Forms.Label()
        Me.btn_Denso = New System.Windows.Forms.Button()
        Me.lbl_Saishinsa = New System.Windows.Forms.Label()
        Me.btn_SoshinJyunbi = New System.Windows.Forms.Button()
        Me.btn_Saishinsa = New System.Windows.Forms.Button()
        Me.btn_KyufuKanri = New System.Windows.Forms.Button()
        Me.btn_SeikyuMeisai = New System.Windows.Forms.Button()
        Me.icmb_LoginOffice = New CustomControl.CustomComboBox()
        Me.lbl_NetStatus = New System.Windows.Forms.Label()
        Me.lbl_SeikyuMeisai_Tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl_KyufuKanri_Tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl_Saishinsa_Tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl_SoshinJyunbi_Tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl_ShinsaKekka_Tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl_Denso_Tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.WebBrowser = New AxSHDocVw.AxWebBrowser()
        Me.lbl_Version = New System.Windows.Forms.Label()
        Me.lbl_Login = New System.Windows.Forms.Label()
        Me.lbl_MenuHyouji = New System.Windows.Forms.Label()
        Me.txt_Oshirase = New System.Windows.Forms.TextBox()
        Me.icmb_Login = New CustomControl.CustomComboBox()
        Me.icmb_MenuHyouji = New CustomControl.CustomComboBox()
        Me.lbl_Chousei = New System.Windows.Forms.Label()
        Me.lbl_NewSeikyuMeisai_TogetuHizuke = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pal_MdbLoad = New System.Windows.Forms.Panel()
        Me.lbl_NewRiyousha_Tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl_NewSeikyuMeisai_Togetu_Tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl_NewYokaigoHatena_Tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl_NewSeikyuMeisai_Henrei_Tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl_NewKyufu_Tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl_NewNana_Tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl_NewNanaSan_Tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl_NewSoshinJyunbi_Tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl_NewDenso_Tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl_NewShinsaKekkaJyusin_Tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl_NewShinsaKekka_Tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl_NewHenreiHatena_Tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl_NewSeikyuMeisai_TogetuHizuke_Tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lbl_newSinsa_Denso = New System.Windows.Forms.Label()
        Me.lbl_NewSinsa_Henrei = New System.Windows.Forms.Label()
        Me.lbl_NewSeikyuMeisai_TogetuHizuke_Kassei = New System.Windows.Forms.Label()
        Me.lbl_NewSousin_Denso = New System.Windows.Forms.Label()
        Me.mnu_MainMenu = New System.Windows.Forms.MenuStrip()
        Me.mnu_Tool = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_ChangeUser = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_Sep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu_CarePlan = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_Saishinsa = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_Joseihi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_Kouhi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_Sep2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu_FileMerge = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_Sep3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu_BackUp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_Restore = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_Sep4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu_ProUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_MaryuauUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_DownLoad = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_Sep5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu_MDBUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_Sep6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu_ChangePassWord = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_Sep7 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu_Term = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_Manual = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_QandA = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_HomePage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_MasterHP = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu_Version = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_Suport = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_NewSeikyuMeisai_Henrei = New System.Windows.Forms.Button()
        Me.btn_NewNanaSan = New System.Windows.Forms.Button()
        Me.btn_NewSeikyuMeisai_Togetu = New System.Windows.Forms.Button()
        Me.btn_NewRestore = New System.Windows.Forms.Button()
        Me.btn_NewBackup = New System.Windows.Forms.Button()
        Me.btn_NewDensoHP = New System.Windows.Forms.Button()
        Me.btn_NewManual = New System.Windows.Forms.Button()
        Me.btn_NewDaicho = New System.Windows.Forms.Button()
        Me.btn_NewMaster = New System.Windows.Forms.Button()
        Me.btn_NewShinsaKekka = New System.Windows.Forms.Button()
        Me.btn_NewShinsaKekkaJyusin = New System.Windows.Forms.Button()
        Me.btn_NewDenso = New System.Windows.Forms.Button()
        Me.btn_NewSoshinJyunbi = New System.Windows.Forms.Button()
        Me.btn_NewRiyousha = New System.Windows.Forms.Button()
        Me.lbl_NewHenreiHatena = New System.Windows.Forms.Label()
        Me.lbl_NewYokaigoHatena = New System.Windows.Forms.Label()
        Me.btn_NewNana = New System.Windows.Forms.Button()
        Me.btn_NewKyufu = New System.Windows.Forms.Button()
        Me.lbl_NewSeikyuMeisai_Henrei = New System.Windows.Forms.Label()
        Me.lbl_NewShinsaKekka = New System.Windows.Forms.Label()
        Me.lbl_NewShinsaKekkaJyusin = New System.Windows.Forms.Label()
        Me.lbl_NewDenso = New System.Windows.Forms.Label()
        Me.lbl_NewSoshinJyunbi = New System.Windows.Forms.Label()
        Me.lbl_NewRiyousha = New System.Windows.Forms.Label()
        Me.lbl_NewSeikyuMeisai_Togetu = New System.Windows.Forms.Label()
        Me.lbl_NewNanaSan = New System.Windows.Forms.Label()
        Me.lbl_NewKyufu = New System.Windows.Forms.Label()
        Me.lbl_NewNana = New System.Windows.Forms.Label()
        Me.btn_NewSupport = New System.Windows.Forms.Button()
        Me.pic_Menu = New System.Windows.Forms.PictureBox()
        Me.Panel1.SuspendLayout()
        CType(Me.WebBrowser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pal_MdbLoad.SuspendLayout()
        Me.mnu_MainMenu.SuspendLayout()
        CType(Me.pic_Menu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Panel1.Controls.Add(Me.lbl_SeikyuMeisai)
        Me.Panel1.Controls.Add(Me.lbl_ShinsaKekka)
        Me.Panel1.Controls.Add(Me.btn_Daicho)
        Me.Panel1.Controls.Add(Me.lbl_Denso)
        Me.Panel1.Controls.Add(Me.btn_Master)
        Me.Panel1.Controls.Add(Me.lbl_KyufuKanri)
        Me.Panel1.Controls.Add(Me.btn_ShinsaKekka)
        Me.Panel1.Controls.Add(Me.lbl_SoshinJyunbi)
        Me.Panel1.Controls.Add(Me.btn_Denso)
        Me.Panel1.Controls.Add(Me.lbl_Saishinsa)
        Me.Panel1.Controls.Add(Me.btn_SoshinJyunbi)
        Me.Panel1.Controls.Add(Me.btn_Saishinsa)
        Me.Panel1.Controls.Add(Me.btn_KyufuKanri)
        Me.Panel1.Controls.Add(Me.btn_SeikyuMeisai)
        Me.Panel1.Controls.Add(Me.icmb_LoginOffice)
        Me.Panel1.Location = New System.Drawing.Point(0, 23)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(105, 614)
        Me.Panel1.TabIndex = 26
        '
        'lbl_SeikyuMeisai
        '
        Me.lbl_SeikyuMeisai.BackColor = System.Drawing.Color.White
        Me.lbl_SeikyuMeisai.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_SeikyuMeisai.Image = Global.UI.Menu.My.Resources.Resources.SeikyuMeisai
        Me.lbl_SeikyuMeisai.Location = New System.Drawing.Point(0, 20)
        Me.lbl_SeikyuMeisai.Name = "lbl_SeikyuMeisai"
        Me.lbl_SeikyuMeisai.Size = New System.Drawing.Size(105, 60)
        Me.lbl_SeikyuMeisai.TabIndex = 29
        Me.lbl_SeikyuMeisai.Visible = False
        '
        'lbl_ShinsaKekka
        '
        Me.lbl_ShinsaKekka.BackColor = System.Drawing.Color.White
        Me.lbl_ShinsaKekka.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_ShinsaKekka.Image = Global.UI.Menu.My.Resources.Resources.ShinsaKekka
        Me.lbl_ShinsaKekka.Location = New System.Drawing.Point(0, 320)
        Me.lbl_ShinsaKekka.Name = "lbl_ShinsaKekka"
        Me.lbl_ShinsaKekka.Size = New System.Drawing.Size(105, 60)
        Me.lbl_ShinsaKekka.TabIndex = 34
        Me.lbl_ShinsaKekka.Visible = False
        '
        'btn_Daicho
        '
        Me.btn_Daicho.BackColor = System.Drawing.Color.White
        Me.btn_Daicho.Dock = System.Windows.Forms.DockStyle.Top
        Me.btn_Daicho.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_Daicho.Image = CType(resources.GetObject("btn_Daicho.Image"), System.Drawing.Image)
        Me.btn_Daicho.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Daicho.Location = New System.Drawing.Point(0, 440)
        Me.btn_Daicho.Name = "btn_Daicho"
        Me.btn_Daicho.Size = New System.Drawing.Size(105, 60)
        Me.btn_Daicho.TabIndex = 9
        Me.btn_Daicho.Text = "台帳"
        Me.btn_Daicho.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Daicho.UseVisualStyleBackColor = False
        '
        'lbl_Denso
        '
        Me.lbl_Denso.BackColor = System.Drawing.Color.White
        Me.lbl_Denso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Denso.Image = Global.UI.Menu.My.Resources.Resources.Denso
        Me.lbl_Denso.Location = New System.Drawing.Point(0, 260)
        Me.lbl_Denso.Name = "lbl_Denso"
        Me.lbl_Denso.Size = New System.Drawing.Size(105, 60)
        Me.lbl_Denso.TabIndex = 33
        Me.lbl_Denso.Visible = False
        '
        'btn_Master
        '
        Me.btn_Master.BackColor = System.Drawing.Color.White
        Me.btn_Master.Dock = System.Windows.Forms.DockStyle.Top
        Me.btn_Master.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_Master.Image = CType(resources.GetObject("btn_Master.Image"), System.Drawing.Image)
        Me.btn_Master.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Master.Location = New System.Drawing.Point(0, 380)
        Me.btn_Master.Name = "btn_Master"
        Me.btn_Master.Size = New System.Drawing.Size(105, 60)
        Me.btn_Master.TabIndex = 8
        Me.btn_Master.Text = "マスタ"
        Me.btn_Master.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Master.UseVisualStyleBackColor = False
        '
        'lbl_KyufuKanri
        '
        Me.lbl_KyufuKanri.BackColor = System.Drawing.Color.White
        Me.lbl_KyufuKanri.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_KyufuKanri.Image = Global.UI.Menu.My.Resources.Resources.KyufuKanri
        Me.lbl_KyufuKanri.Location = New System.Drawing.Point(0, 80)
        Me.lbl_KyufuKanri.Name = "lbl_KyufuKanri"
        Me.lbl_KyufuKanri.Size = New System.Drawing.Size(105, 60)
        Me.lbl_KyufuKanri.TabIndex = 30
        Me.lbl_KyufuKanri.Visible = False
        '
        'btn_ShinsaKekka
        '
        Me.btn_ShinsaKekka.BackColor = System.Drawing.Color.White
        Me.btn_ShinsaKekka.Dock = System.Windows.Forms.DockStyle.Top
        Me.btn_ShinsaKekka.Enabled = False
        Me.btn_ShinsaKekka.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_ShinsaKekka.Image = CType(resources.GetObject("btn_ShinsaKekka.Image"), System.Drawing.Image)
        Me.btn_ShinsaKekka.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_ShinsaKekka.Location = New System.Drawing.Point(0, 320)
        Me.btn_ShinsaKekka.Name = "btn_ShinsaKekka"
        Me.btn_ShinsaKekka.Size = New System.Drawing.Size(105, 60)
        Me.btn_ShinsaKekka.TabIndex = 7
        Me.btn_ShinsaKekka.Text = "審査結果印刷"
        Me.btn_ShinsaKekka.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_ShinsaKekka.UseVisualStyleBackColor = False
        '
        'lbl_SoshinJyunbi
        '
        Me.lbl_SoshinJyunbi.BackColor = System.Drawing.Color.White
        Me.lbl_SoshinJyunbi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_SoshinJyunbi.Image = Global.UI.Menu.My.Resources.Resources.SoshinJyunbi
        Me.lbl_SoshinJyunbi.Location = New System.Drawing.Point(0, 200)
        Me.lbl_SoshinJyunbi.Name = "lbl_SoshinJyunbi"
        Me.lbl_SoshinJyunbi.Size = New System.Drawing.Size(105, 60)
        Me.lbl_SoshinJyunbi.TabIndex = 32
        Me.lbl_SoshinJyunbi.Visible = False
        '
        'btn_Denso
        '
        Me.btn_Denso.BackColor = System.Drawing.Color.White
        Me.btn_Denso.Dock = System.Windows.Forms.DockStyle.Top
        Me.btn_Denso.Enabled = False
        Me.btn_Denso.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_Denso.Image = CType(resources.GetObject("btn_Denso.Image"), System.Drawing.Image)
        Me.btn_Denso.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Denso.Location = New System.Drawing.Point(0, 260)
        Me.btn_Denso.Name = "btn_Denso"
        Me.btn_Denso.Size = New System.Drawing.Size(105, 60)
        Me.btn_Denso.TabIndex = 6
        Me.btn_Denso.Text = "伝送通信ソフト"
        Me.btn_Denso.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Denso.UseVisualStyleBackColor = False
        '
        'lbl_Saishinsa
        '
        Me.lbl_Saishinsa.BackColor = System.Drawing.Color.White
        Me.lbl_Saishinsa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Saishinsa.Image = Global.UI.Menu.My.Resources.Resources.Saishinsa
        Me.lbl_Saishinsa.Location = New System.Drawing.Point(0, 140)
        Me.lbl_Saishinsa.Name = "lbl_Saishinsa"
        Me.lbl_Saishinsa.Size = New System.Drawing.Size(105, 60)
        Me.lbl_Saishinsa.TabIndex = 31
        Me.lbl_Saishinsa.Visible = False
        '
        'btn_SoshinJyunbi
        '
        Me.btn_SoshinJyunbi.BackColor = System.Drawing.Color.White
        Me.btn_SoshinJyunbi.Dock = System.Windows.Forms.DockStyle.Top
        Me.btn_SoshinJyunbi.Enabled = False
        Me.btn_SoshinJyunbi.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_SoshinJyunbi.Image = CType(resources.GetObject("btn_SoshinJyunbi.Image"), System.Drawing.Image)
        Me.btn_SoshinJyunbi.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_SoshinJyunbi.Location = New System.Drawing.Point(0, 200)
        Me.btn_SoshinJyunbi.Name = "btn_SoshinJyunbi"
        Me.btn_SoshinJyunbi.Size = New System.Drawing.Size(105, 60)
        Me.btn_SoshinJyunbi.TabIndex = 5
        Me.btn_SoshinJyunbi.Text = "送付ﾌｧｲﾙ作成"
        Me.btn_SoshinJyunbi.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_SoshinJyunbi.UseVisualStyleBackColor = False
        '
        'btn_Saishinsa
        '
        Me.btn_Saishinsa.BackColor = System.Drawing.Color.White
        Me.btn_Saishinsa.Dock = System.Windows.Forms.DockStyle.Top
        Me.btn_Saishinsa.Enabled = False
        Me.btn_Saishinsa.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_Saishinsa.Image = CType(resources.GetObject("btn_Saishinsa.Image"), System.Drawing.Image)
        Me.btn_Saishinsa.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Saishinsa.Location = New System.Drawing.Point(0, 140)
        Me.btn_Saishinsa.Name = "btn_Saishinsa"
        Me.btn_Saishinsa.Size = New System.Drawing.Size(105, 60)
        Me.btn_Saishinsa.TabIndex = 4
        Me.btn_Saishinsa.Text = "再審査申立書"
        Me.btn_Saishinsa.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Saishinsa.UseVisualStyleBackColor = False
        '
        'btn_KyufuKanri
        '
        Me.btn_KyufuKanri.BackColor = System.Drawing.Color.White
        Me.btn_KyufuKanri.Dock = System.Windows.Forms.DockStyle.Top
        Me.btn_KyufuKanri.Enabled = False
        Me.btn_KyufuKanri.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_KyufuKanri.Image = CType(resources.GetObject("btn_KyufuKanri.Image"), System.Drawing.Image)
        Me.btn_KyufuKanri.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_KyufuKanri.Location = New System.Drawing.Point(0, 80)
        Me.btn_KyufuKanri.Name = "btn_KyufuKanri"
        Me.btn_KyufuKanri.Size = New System.Drawing.Size(105, 60)
        Me.btn_KyufuKanri.TabIndex = 3
        Me.btn_KyufuKanri.Text = "給付管理票"
        Me.btn_KyufuKanri.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_KyufuKanri.UseVisualStyleBackColor = False
        '
        'btn_SeikyuMeisai
        '
        Me.btn_SeikyuMeisai.BackColor = System.Drawing.Color.White
        Me.btn_SeikyuMeisai.Dock = System.Windows.Forms.DockStyle.Top
        Me.btn_SeikyuMeisai.Enabled = False
        Me.btn_SeikyuMeisai.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_SeikyuMeisai.Image = CType(resources.GetObject("btn_SeikyuMeisai.Image"), System.Drawing.Image)
        Me.btn_SeikyuMeisai.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_SeikyuMeisai.Location = New System.Drawing.Point(0, 20)
        Me.btn_SeikyuMeisai.Name = "btn_SeikyuMeisai"
        Me.btn_SeikyuMeisai.Size = New System.Drawing.Size(105, 60)
        Me.btn_SeikyuMeisai.TabIndex = 2
        Me.btn_SeikyuMeisai.Text = "請求明細書"
        Me.btn_SeikyuMeisai.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_SeikyuMeisai.UseVisualStyleBackColor = False
        '
        'icmb_LoginOffice
        '
        Me.icmb_LoginOffice.AllowSpace = CustomControl.CustomComboBox.DataType.All
        Me.icmb_LoginOffice.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.icmb_LoginOffice.Dock = System.Windows.Forms.DockStyle.Top
        Me.icmb_LoginOffice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_LoginOffice.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.icmb_LoginOffice.FormattingEnabled = True
        Me.icmb_LoginOffice.IntegralHeight = False
        Me.icmb_LoginOffice.Location = New System.Drawing.Point(0, 0)
        Me.icmb_LoginOffice.Name = "icmb_LoginOffice"
        Me.icmb_LoginOffice.Size = New System.Drawing.Size(105, 20)
        Me.icmb_LoginOffice.SubItems = CType(resources.GetObject("icmb_LoginOffice.SubItems"), System.Collections.Generic.Dictionary(Of Integer, Object))
        Me.icmb_LoginOffice.TabIndex = 1
        '
        'lbl_NetStatus
        '
        Me.lbl_NetStatus.BackColor = System.Drawing.Color.Transparent
        Me.lbl_NetStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_NetStatus.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.lbl_NetStatus.ForeColor = System.Drawing.Color.Black
        Me.lbl_NetStatus.Location = New System.Drawing.Point(509, 28)
        Me.lbl_NetStatus.Name = "lbl_NetStatus"
        Me.lbl_NetStatus.Padding = New System.Windows.Forms.Padding(0, 1, 0, 0)
        Me.lbl_NetStatus.Size = New System.Drawing.Size(525, 28)
        Me.lbl_NetStatus.TabIndex = 10
        Me.lbl_NetStatus.Visible = False
        '
        'lbl_SeikyuMeisai_Tip
        '
        Me.lbl_SeikyuMeisai_Tip.AutoPopDelay = 30000
        Me.lbl_SeikyuMeisai_Tip.InitialDelay = 100
        Me.lbl_SeikyuMeisai_Tip.IsBalloon = True
        Me.lbl_SeikyuMeisai_Tip.ReshowDelay = 100
        Me.lbl_SeikyuMeisai_Tip.ShowAlways = True
        Me.lbl_SeikyuMeisai_Tip.ToolTipTitle = "請求明細書の作成が必要だがクリックできない場合、下記①～④をご確認ください。"
        '
        'lbl_KyufuKanri_Tip
        '
        Me.lbl_KyufuKanri_Tip.AutoPopDelay = 30000
        Me.lbl_KyufuKanri_Tip.InitialDelay = 100
        Me.lbl_KyufuKanri_Tip.IsBalloon = True
        Me.lbl_KyufuKanri_Tip.ReshowDelay = 100
        Me.lbl_KyufuKanri_Tip.ShowAlways = True
        Me.lbl_KyufuKanri_Tip.ToolTipTitle = "給付管理票の作成が必要だがクリックできない場合、下記①～④をご確認ください。"
        '
        'lbl_Saishinsa_Tip
        '
        Me.lbl_Saishinsa_Tip.AutoPopDelay = 30000
        Me.lbl_Saishinsa_Tip.InitialDelay = 100
        Me.lbl_Saishinsa_Tip.IsBalloon = True
        Me.lbl_Saishinsa_Tip.ReshowDelay = 100
        Me.lbl_Saishinsa_Tip.ShowAlways = True
        Me.lbl_Saishinsa_Tip.ToolTipTitle = "再審査申立書の作成が必要だがクリックできない場合、下記①～③をご確認ください。"
        '
        'lbl_SoshinJyunbi_Tip
        '
        Me.lbl_SoshinJyunbi_Tip.AutoPopDelay = 30000
        Me.lbl_SoshinJyunbi_Tip.InitialDelay = 100
        Me.lbl_SoshinJyunbi_Tip.IsBalloon = True
        Me.lbl_SoshinJyunbi_Tip.ReshowDelay = 100
        Me.lbl_SoshinJyunbi_Tip.ShowAlways = True
        Me.lbl_SoshinJyunbi_Tip.ToolTipTitle = "送付ファイルの作成が必要だがクリックできない場合、下記①～③をご確認ください。"
        '
        'lbl_ShinsaKekka_Tip
        '
        Me.lbl_ShinsaKekka_Tip.AutoPopDelay = 30000
        Me.lbl_ShinsaKekka_Tip.InitialDelay = 100
        Me.lbl_ShinsaKekka_Tip.IsBalloon = True
        Me.lbl_ShinsaKekka_Tip.ReshowDelay = 100
        Me.lbl_ShinsaKekka_Tip.ShowAlways = True
        Me.lbl_ShinsaKekka_Tip.ToolTipTitle = "審査結果印刷がクリックできない場合"
        '
        'lbl_Denso_Tip
        '
        Me.lbl_Denso_Tip.AutoPopDelay = 30000
        Me.lbl_Denso_Tip.InitialDelay = 100
        Me.lbl_Denso_Tip.IsBalloon = True
        Me.lbl_Denso_Tip.ReshowDelay = 100
        Me.lbl_Denso_Tip.ShowAlways = True
        Me.lbl_Denso_Tip.ToolTipTitle = "伝送通信ソフトがクリックできない場合"
        '
        'WebBrowser
        '
        Me.WebBrowser.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.WebBrowser.Enabled = True
        Me.WebBrowser.Location = New System.Drawing.Point(105, 23)
        Me.WebBrowser.OcxState = CType(resources.GetObject("WebBrowser.OcxState"), System.Windows.Forms.AxHost.State)
        Me.WebBrowser.Size = New System.Drawing.Size(955, 621)
        Me.WebBrowser.TabIndex = 4
        Me.WebBrowser.TabStop = False
        '
        'lbl_Version
        '
        Me.lbl_Version.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.lbl_Version.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Version.ForeColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_Version.Location = New System.Drawing.Point(592, 28)
        Me.lbl_Version.Name = "lbl_Version"
        Me.lbl_Version.Size = New System.Drawing.Size(402, 46)
        Me.lbl_Version.TabIndex = 34
        Me.lbl_Version.Text = "簡易入力ソフト"
        Me.lbl_Version.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Login
        '
        Me.lbl_Login.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Login.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Login.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.lbl_Login.Location = New System.Drawing.Point(12, 77)
        Me.lbl_Login.Name = "lbl_Login"
        Me.lbl_Login.Size = New System.Drawing.Size(118, 21)
        Me.lbl_Login.TabIndex = 31
        Me.lbl_Login.Text = "ログイン事業所"
        Me.lbl_Login.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_MenuHyouji
        '
        Me.lbl_MenuHyouji.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_MenuHyouji.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_MenuHyouji.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.lbl_MenuHyouji.Location = New System.Drawing.Point(650, 77)
        Me.lbl_MenuHyouji.Name = "lbl_MenuHyouji"
        Me.lbl_MenuHyouji.Size = New System.Drawing.Size(124, 21)
        Me.lbl_MenuHyouji.TabIndex = 29
        Me.lbl_MenuHyouji.Text = "メニュー表示方法"
        Me.lbl_MenuHyouji.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_Oshirase
        '
        Me.txt_Oshirase.BackColor = System.Drawing.SystemColors.Window
        Me.txt_Oshirase.Location = New System.Drawing.Point(534, 401)
        Me.txt_Oshirase.Multiline = True
        Me.txt_Oshirase.Name = "txt_Oshirase"
        Me.txt_Oshirase.ReadOnly = True
        Me.txt_Oshirase.Size = New System.Drawing.Size(502, 226)
        Me.txt_Oshirase.TabIndex = 19
        '
        'icmb_Login
        '
        Me.icmb_Login.AllowSpace = CustomControl.CustomComboBox.DataType.All
        Me.icmb_Login.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.icmb_Login.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_Login.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.icmb_Login.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.icmb_Login.FormattingEnabled = True
        Me.icmb_Login.IntegralHeight = False
        Me.icmb_Login.Location = New System.Drawing.Point(132, 77)
        Me.icmb_Login.Name = "icmb_Login"
        Me.icmb_Login.Size = New System.Drawing.Size(437, 21)
        Me.icmb_Login.SubItems = CType(resources.GetObject("icmb_Login.SubItems"), System.Collections.Generic.Dictionary(Of Integer, Object))
        Me.icmb_Login.TabIndex = 1
        '
        'icmb_MenuHyouji
        '
        Me.icmb_MenuHyouji.AllowSpace = CustomControl.CustomComboBox.DataType.All
        Me.icmb_MenuHyouji.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.icmb_MenuHyouji.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_MenuHyouji.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.icmb_MenuHyouji.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.icmb_MenuHyouji.FormattingEnabled = True
        Me.icmb_MenuHyouji.IntegralHeight = False
        Me.icmb_MenuHyouji.Location = New System.Drawing.Point(776, 77)
        Me.icmb_MenuHyouji.Name = "icmb_MenuHyouji"
        Me.icmb_MenuHyouji.Size = New System.Drawing.Size(260, 21)
        Me.icmb_MenuHyouji.SubItems = CType(resources.GetObject("icmb_MenuHyouji.SubItems"), System.Collections.Generic.Dictionary(Of Integer, Object))
        Me.icmb_MenuHyouji.TabIndex = 20
        '
        'lbl_Chousei
        '
        Me.lbl_Chousei.BackColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        Me.lbl_Chousei.Location = New System.Drawing.Point(0, 23)
        Me.lbl_Chousei.Name = "lbl_Chousei"
        Me.lbl_Chousei.Size = New System.Drawing.Size(1060, 2)
        Me.lbl_Chousei.TabIndex = 39
        '
        'lbl_NewSeikyuMeisai_TogetuHizuke
        '
        Me.lbl_NewSeikyuMeisai_TogetuHizuke.BackColor = System.Drawing.SystemColors.Window
        Me.lbl_NewSeikyuMeisai_TogetuHizuke.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_NewSeikyuMeisai_TogetuHizuke.ForeColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(127, Byte), Integer), CType(CType(127, Byte), Integer))
        Me.lbl_NewSeikyuMeisai_TogetuHizuke.Location = New System.Drawing.Point(324, 266)
        Me.lbl_NewSeikyuMeisai_TogetuHizuke.Name = "lbl_NewSeikyuMeisai_TogetuHizuke"
        Me.lbl_NewSeikyuMeisai_TogetuHizuke.Size = New System.Drawing.Size(100, 19)
        Me.lbl_NewSeikyuMeisai_TogetuHizuke.TabIndex = 49
        Me.lbl_NewSeikyuMeisai_TogetuHizuke.Text = "(令和99年99月)"
        Me.lbl_NewSeikyuMeisai_TogetuHizuke.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_NewSeikyuMeisai_TogetuHizuke.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(220, 60)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "データ読込み中です。"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pal_MdbLoad
        '
        Me.pal_MdbLoad.BackColor = System.Drawing.Color.Blue
        Me.pal_MdbLoad.Controls.Add(Me.Label2)
        Me.pal_MdbLoad.Location = New System.Drawing.Point(410, 288)
        Me.pal_MdbLoad.Name = "pal_MdbLoad"
        Me.pal_MdbLoad.Size = New System.Drawing.Size(239, 77)
        Me.pal_MdbLoad.TabIndex = 5
        Me.pal_MdbLoad.Visible = False
        '
        'lbl_NewRiyousha_Tip
        '
        Me.lbl_NewRiyousha_Tip.AutoPopDelay = 30000
        Me.lbl_NewRiyousha_Tip.InitialDelay = 100
        Me.lbl_NewRiyousha_Tip.IsBalloon = True
        Me.lbl_NewRiyousha_Tip.ReshowDelay = 100
        Me.lbl_NewRiyousha_Tip.ShowAlways = True
        Me.lbl_NewRiyousha_Tip.ToolTipTitle = "利用者台帳がクリックできない場合、下記①～②をご確認ください。"
        '
        'lbl_NewSeikyuMeisai_Togetu_Tip
        '
        Me.lbl_NewSeikyuMeisai_Togetu_Tip.AutoPopDelay = 30000
        Me.lbl_NewSeikyuMeisai_Togetu_Tip.InitialDelay = 100
        Me.lbl_NewSeikyuMeisai_Togetu_Tip.IsBalloon = True
        Me.lbl_NewSeikyuMeisai_Togetu_Tip.ReshowDelay = 100
        Me.lbl_NewSeikyuMeisai_Togetu_Tip.ShowAlways = True
        Me.lbl_NewSeikyuMeisai_Togetu_Tip.ToolTipTitle = "請求明細書の作成が必要だがクリックできない場合、下記①～④をご確認ください。"
        '
        'lbl_NewYokaigoHatena_Tip
        '
        Me.lbl_NewYokaigoHatena_Tip.AutoPopDelay = 30000
        Me.lbl_NewYokaigoHatena_Tip.InitialDelay = 100
        Me.lbl_NewYokaigoHatena_Tip.IsBalloon = True
        Me.lbl_NewYokaigoHatena_Tip.ReshowDelay = 100
        Me.lbl_NewYokaigoHatena_Tip.ShowAlways = True
        Me.lbl_NewYokaigoHatena_Tip.ToolTipTitle = "月途中での要介護状態変更方法"
        '
        'lbl_NewSeikyuMeisai_Henrei_Tip
        '
        Me.lbl_NewSeikyuMeisai_Henrei_Tip.AutoPopDelay = 30000
        Me.lbl_NewSeikyuMeisai_Henrei_Tip.InitialDelay = 100
        Me.lbl_NewSeikyuMeisai_Henrei_Tip.IsBalloon = True
        Me.lbl_NewSeikyuMeisai_Henrei_Tip.ReshowDelay = 100
        Me.lbl_NewSeikyuMeisai_Henrei_Tip.ShowAlways = True
        Me.lbl_NewSeikyuMeisai_Henrei_Tip.ToolTipTitle = "請求明細書の作成が必要だがクリックできない場合、下記①～④をご確認ください。"
        '
        'lbl_NewKyufu_Tip
        '
        Me.lbl_NewKyufu_Tip.AutoPopDelay = 30000
        Me.lbl_NewKyufu_Tip.InitialDelay = 100
        Me.lbl_NewKyufu_Tip.IsBalloon = True
        Me.lbl_NewKyufu_Tip.ReshowDelay = 100
        Me.lbl_NewKyufu_Tip.ShowAlways = True
        Me.lbl_NewKyufu_Tip.ToolTipTitle = "給付管理票の作成が必要だがクリックできない場合、下記①～④をご確認ください。"
        '
        'lbl_NewNana_Tip
        '
        Me.lbl_NewNana_Tip.AutoPopDelay = 30000
        Me.lbl_NewNana_Tip.InitialDelay = 100
        Me.lbl_NewNana_Tip.IsBalloon = True
        Me.lbl_NewNana_Tip.ReshowDelay = 100
        Me.lbl_NewNana_Tip.ShowAlways = True
        Me.lbl_NewNana_Tip.ToolTipTitle = "様式第七、七の二の作成が必要だがクリックできない場合、下記①～④をご確認ください。"
        '
        'lbl_NewNanaSan_Tip
        '
        Me.lbl_NewNanaSan_Tip.AutoPopDelay = 30000
        Me.lbl_NewNanaSan_Tip.InitialDelay = 100
        Me.lbl_NewNanaSan_Tip.IsBalloon = True
        Me.lbl_NewNanaSan_Tip.ReshowDelay = 100
        Me.lbl_NewNanaSan_Tip.ShowAlways = True
        Me.lbl_NewNanaSan_Tip.ToolTipTitle = "様式第七の三の作成が必要だがクリックできない場合、下記①～④をご確認ください。"
        '
        'lbl_NewSoshinJyunbi_Tip
        '
        Me.lbl_NewSoshinJyunbi_Tip.AutoPopDelay = 30000
        Me.lbl_NewSoshinJyunbi_Tip.InitialDelay = 100
        Me.lbl_NewSoshinJyunbi_Tip.IsBalloon = True
        Me.lbl_NewSoshinJyunbi_Tip.ReshowDelay = 100
        Me.lbl_NewSoshinJyunbi_Tip.ShowAlways = True
        Me.lbl_NewSoshinJyunbi_Tip.ToolTipTitle = "送付ファイルの作成が必要だがクリックできない場合、下記①～③をご確認ください。"
        '
        'lbl_NewDenso_Tip
        '
        Me.lbl_NewDenso_Tip.AutoPopDelay = 30000
        Me.lbl_NewDenso_Tip.InitialDelay = 100
        Me.lbl_NewDenso_Tip.IsBalloon = True
        Me.lbl_NewDenso_Tip.ReshowDelay = 100
        Me.lbl_NewDenso_Tip.ShowAlways = True
        Me.lbl_NewDenso_Tip.ToolTipTitle = "送付ファイル送信（伝送通信ソフト起動）がクリックできない場合"
        '
        'lbl_NewShinsaKekkaJyusin_Tip
        '
        Me.lbl_NewShinsaKekkaJyusin_Tip.AutoPopDelay = 30000
        Me.lbl_NewShinsaKekkaJyusin_Tip.InitialDelay = 100
        Me.lbl_NewShinsaKekkaJyusin_Tip.IsBalloon = True
        Me.lbl_NewShinsaKekkaJyusin_Tip.ReshowDelay = 100
        Me.lbl_NewShinsaKekkaJyusin_Tip.ShowAlways = True
        Me.lbl_NewShinsaKekkaJyusin_Tip.ToolTipTitle = "審査結果受信（伝送通信ソフト起動）がクリックできない場合"
        '
        'lbl_NewShinsaKekka_Tip
        '
        Me.lbl_NewShinsaKekka_Tip.AutoPopDelay = 30000
        Me.lbl_NewShinsaKekka_Tip.InitialDelay = 100
        Me.lbl_NewShinsaKekka_Tip.IsBalloon = True
        Me.lbl_NewShinsaKekka_Tip.ReshowDelay = 100
        Me.lbl_NewShinsaKekka_Tip.ShowAlways = True
        Me.lbl_NewShinsaKekka_Tip.ToolTipTitle = "審査結果印刷（返戻通知、支払通知）がクリックできない場合"
        '
        'lbl_NewHenreiHatena_Tip
        '
        Me.lbl_NewHenreiHatena_Tip.AutoPopDelay = 30000
        Me.lbl_NewHenreiHatena_Tip.InitialDelay = 100
        Me.lbl_NewHenreiHatena_Tip.IsBalloon = True
        Me.lbl_NewHenreiHatena_Tip.ReshowDelay = 100
        Me.lbl_NewHenreiHatena_Tip.ShowAlways = True
        Me.lbl_NewHenreiHatena_Tip.ToolTipTitle = "返戻の場合の再請求方法"
        '
        'lbl_NewSeikyuMeisai_TogetuHizuke_Tip
        '
        Me.lbl_NewSeikyuMeisai_TogetuHizuke_Tip.AutoPopDelay = 30000
        Me.lbl_NewSeikyuMeisai_TogetuHizuke_Tip.InitialDelay = 100
        Me.lbl_NewSeikyuMeisai_TogetuHizuke_Tip.IsBalloon = True
        Me.lbl_NewSeikyuMeisai_TogetuHizuke_Tip.ReshowDelay = 100
        Me.lbl_NewSeikyuMeisai_TogetuHizuke_Tip.ShowAlways = True
        Me.lbl_NewSeikyuMeisai_TogetuHizuke_Tip.ToolTipTitle = "請求明細書の作成が必要だがクリックできない場合、下記①～④をご確認ください。"
        '
        'lbl_newSinsa_Denso
        '
        Me.lbl_newSinsa_Denso.BackColor = System.Drawing.Color.White
        Me.lbl_newSinsa_Denso.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_newSinsa_Denso.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_newSinsa_Denso.Location = New System.Drawing.Point(858, 181)
        Me.lbl_newSinsa_Denso.Name = "lbl_newSinsa_Denso"
        Me.lbl_newSinsa_Denso.Size = New System.Drawing.Size(150, 19)
        Me.lbl_newSinsa_Denso.TabIndex = 68
        Me.lbl_newSinsa_Denso.Text = "(伝送通信ソフト起動)"
        Me.lbl_newSinsa_Denso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_NewSinsa_Henrei
        '
        Me.lbl_NewSinsa_Henrei.BackColor = System.Drawing.Color.White
        Me.lbl_NewSinsa_Henrei.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_NewSinsa_Henrei.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_NewSinsa_Henrei.Location = New System.Drawing.Point(859, 249)
        Me.lbl_NewSinsa_Henrei.Name = "lbl_NewSinsa_Henrei"
        Me.lbl_NewSinsa_Henrei.Size = New System.Drawing.Size(148, 19)
        Me.lbl_NewSinsa_Henrei.TabIndex = 69
        Me.lbl_NewSinsa_Henrei.Text = "(返戻通知、支払通知)"
        Me.lbl_NewSinsa_Henrei.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_NewSeikyuMeisai_TogetuHizuke_Kassei
        '
        Me.lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.BackColor = System.Drawing.SystemColors.Window
        Me.lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Location = New System.Drawing.Point(335, 179)
        Me.lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Name = "lbl_NewSeikyuMeisai_TogetuHizuke_Kassei"
        Me.lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Size = New System.Drawing.Size(129, 19)
        Me.lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.TabIndex = 67
        Me.lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Text = "(令和99年99月)"
        Me.lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_NewSeikyuMeisai_TogetuHizuke_Kassei.Visible = False
        '
        'lbl_NewSousin_Denso
        '
        Me.lbl_NewSousin_Denso.BackColor = System.Drawing.Color.White
        Me.lbl_NewSousin_Denso.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_NewSousin_Denso.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl_NewSousin_Denso.Location = New System.Drawing.Point(605, 250)
        Me.lbl_NewSousin_Denso.Name = "lbl_NewSousin_Denso"
        Me.lbl_NewSousin_Denso.Size = New System.Drawing.Size(148, 19)
        Me.lbl_NewSousin_Denso.TabIndex = 70
        Me.lbl_NewSousin_Denso.Text = "(伝送通信ソフト起動)"
        Me.lbl_NewSousin_Denso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnu_MainMenu
        '
        Me.mnu_MainMenu.AutoSize = False
        Me.mnu_MainMenu.BackgroundImage = Global.UI.Menu.My.Resources.Resources.MenuStrip_BackImage
        Me.mnu_MainMenu.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mnu_MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_Tool, Me.mnu_Help})
        Me.mnu_MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.mnu_MainMenu.Name = "mnu_MainMenu"
        Me.mnu_MainMenu.Size = New System.Drawing.Size(1060, 23)
        Me.mnu_MainMenu.TabIndex = 28
        Me.mnu_MainMenu.Text = "MenuStrip1"
        '
        'mnu_Tool
        '
        Me.mnu_Tool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_ChangeUser, Me.mnu_Sep1, Me.mnu_CarePlan, Me.mnu_Saishinsa, Me.mnu_Joseihi, Me.mnu_Kouhi, Me.mnu_Sep2, Me.mnu_FileMerge, Me.mnu_Sep3, Me.mnu_BackUp, Me.mnu_Restore, Me.mnu_Sep4, Me.mnu_ProUpdate, Me.mnu_MaryuauUpdate, Me.mnu_DownLoad, Me.mnu_Sep5, Me.mnu_MDBUpdate, Me.mnu_Sep6, Me.mnu_ChangePassWord, Me.mnu_Sep7, Me.mnu_Term})
        Me.mnu_Tool.Name = "mnu_Tool"
        Me.mnu_Tool.Size = New System.Drawing.Size(74, 19)
        Me.mnu_Tool.Text = "ツール(&T)"
        '
        'mnu_ChangeUser
        '
        Me.mnu_ChangeUser.Name = "mnu_ChangeUser"
        Me.mnu_ChangeUser.Size = New System.Drawing.Size(240, 22)
        Me.mnu_ChangeUser.Text = "事業所切り替え(&C)"
        '
        'mnu_Sep1
        '
        Me.mnu_Sep1.Name = "mnu_Sep1"
        Me.mnu_Sep1.Size = New System.Drawing.Size(237, 6)
        '
        'mnu_CarePlan
        '
        Me.mnu_CarePlan.Enabled = False
        Me.mnu_CarePlan.Name = "mnu_CarePlan"
        Me.mnu_CarePlan.Size = New System.Drawing.Size(240, 22)
        Me.mnu_CarePlan.Text = "サービス提供終了確認(&T)"
        '
        'mnu_Saishinsa
        '
        Me.mnu_Saishinsa.Name = "mnu_Saishinsa"
        Me.mnu_Saishinsa.Size = New System.Drawing.Size(240, 22)
        Me.mnu_Saishinsa.Text = "再審査申立書(&S)"
        '
        'mnu_Joseihi
        '
        Me.mnu_Joseihi.Enabled = False
        Me.mnu_Joseihi.Name = "mnu_Joseihi"
        Me.mnu_Joseihi.Size = New System.Drawing.Size(240, 22)
        Me.mnu_Joseihi.Text = "市町村助成費請求書(&J)"
        '
        'mnu_Kouhi
        '
        Me.mnu_Kouhi.Name = "mnu_Kouhi"
        Me.mnu_Kouhi.Size = New System.Drawing.Size(240, 22)
        Me.mnu_Kouhi.Text = "公費マスタ登録(&K)"
        '
        'mnu_Sep2
        '
        Me.mnu_Sep2.Name = "mnu_Sep2"
        Me.mnu_Sep2.Size = New System.Drawing.Size(237, 6)
        '
        'mnu_FileMerge
        '
        Me.mnu_FileMerge.Enabled = False
        Me.mnu_FileMerge.Name = "mnu_FileMerge"
        Me.mnu_FileMerge.Size = New System.Drawing.Size(240, 22)
        Me.mnu_FileMerge.Text = "給付管理票用CSVﾌｧｲﾙ結合(&M)"
        '
        'mnu_Sep3
        '
        Me.mnu_Sep3.Name = "mnu_Sep3"
        Me.mnu_Sep3.Size = New System.Drawing.Size(237, 6)
        '
        'mnu_BackUp
        '
        Me.mnu_BackUp.Name = "mnu_BackUp"
        Me.mnu_BackUp.Size = New System.Drawing.Size(240, 22)
        Me.mnu_BackUp.Text = "バックアップ(&B)"
        '
        'mnu_Restore
        '
        Me.mnu_Restore.Name = "mnu_Restore"
        Me.mnu_Restore.Size = New System.Drawing.Size(240, 22)
        Me.mnu_Restore.Text = "リストア(&R)"
        '
        'mnu_Sep4
        '
        Me.mnu_Sep4.Name = "mnu_Sep4"
        Me.mnu_Sep4.Size = New System.Drawing.Size(237, 6)
        '
        'mnu_ProUpdate
        '
        Me.mnu_ProUpdate.Name = "mnu_ProUpdate"
        Me.mnu_ProUpdate.Size = New System.Drawing.Size(240, 22)
        Me.mnu_ProUpdate.Text = "プログラム更新(&G)"
        '
        'mnu_MaryuauUpdate
        '
        Me.mnu_MaryuauUpdate.Name = "mnu_MaryuauUpdate"
        Me.mnu_MaryuauUpdate.Size = New System.Drawing.Size(240, 22)
        Me.mnu_MaryuauUpdate.Text = "マニュアル更新(&A)"
        '
        'mnu_DownLoad
        '
        Me.mnu_DownLoad.Name = "mnu_DownLoad"
        Me.mnu_DownLoad.Size = New System.Drawing.Size(240, 22)
        Me.mnu_DownLoad.Text = "自動ダウンロードをする"
        '
        'mnu_Sep5
        '
        Me.mnu_Sep5.Name = "mnu_Sep5"
        Me.mnu_Sep5.Size = New System.Drawing.Size(237, 6)
        '
        'mnu_MDBUpdate
        '
        Me.mnu_MDBUpdate.Enabled = False
        Me.mnu_MDBUpdate.Name = "mnu_MDBUpdate"
        Me.mnu_MDBUpdate.Size = New System.Drawing.Size(240, 22)
        Me.mnu_MDBUpdate.Text = "MDB更新(&U)"
        '
        'mnu_Sep6
        '
        Me.mnu_Sep6.Name = "mnu_Sep6"
        Me.mnu_Sep6.Size = New System.Drawing.Size(237, 6)
        '
        'mnu_ChangePassWord
        '
        Me.mnu_ChangePassWord.Name = "mnu_ChangePassWord"
        Me.mnu_ChangePassWord.Size = New System.Drawing.Size(240, 22)
        Me.mnu_ChangePassWord.Text = "パスワード変更(&P)"
        '
        'mnu_Sep7
        '
        Me.mnu_Sep7.Name = "mnu_Sep7"
        Me.mnu_Sep7.Size = New System.Drawing.Size(237, 6)
        '
        'mnu_Term
        '
        Me.mnu_Term.Name = "mnu_Term"
        Me.mnu_Term.Size = New System.Drawing.Size(240, 22)
        Me.mnu_Term.Text = "終了(&X)"
        '
        'mnu_Help
        '
        Me.mnu_Help.AutoSize = False
        Me.mnu_Help.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_Manual, Me.mnu_QandA, Me.mnu_HomePage, Me.mnu_MasterHP, Me.ToolStripMenuItem1, Me.mnu_Version, Me.mnu_Suport})
        Me.mnu_Help.Margin = New System.Windows.Forms.Padding(0, -2, 0, 0)
        Me.mnu_Help.Name = "mnu_Help"
        Me.mnu_Help.Padding = New System.Windows.Forms.Padding(0)
        Me.mnu_Help.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.mnu_Help.Size = New System.Drawing.Size(94, 20)
        Me.mnu_Help.Text = "ヘルプ(&H)"
        '
        'mnu_Manual
        '
        Me.mnu_Manual.Name = "mnu_Manual"
        Me.mnu_Manual.Size = New System.Drawing.Size(263, 22)
        Me.mnu_Manual.Text = "マニュアル(&M)"
        '
        'mnu_QandA
        '
        Me.mnu_QandA.Name = "mnu_QandA"
        Me.mnu_QandA.Size = New System.Drawing.Size(263, 22)
        Me.mnu_QandA.Text = "Ｑ＆Ａ(&Q)"
        '
        'mnu_HomePage
        '
        Me.mnu_HomePage.Name = "mnu_HomePage"
        Me.mnu_HomePage.Size = New System.Drawing.Size(263, 22)
        Me.mnu_HomePage.Text = "介護伝送ソフトホームページ(&I)"
        '
        'mnu_MasterHP
        '
        Me.mnu_MasterHP.Name = "mnu_MasterHP"
        Me.mnu_MasterHP.Size = New System.Drawing.Size(263, 22)
        Me.mnu_MasterHP.Text = "介護給付費単位数表標準マスタ(&H)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(260, 6)
        '
        'mnu_Version
        '
        Me.mnu_Version.Name = "mnu_Version"
        Me.mnu_Version.Size = New System.Drawing.Size(263, 22)
        Me.mnu_Version.Text = "バージョン情報(&A)"
        '
        'mnu_Suport
        '
        Me.mnu_Suport.Name = "mnu_Suport"
        Me.mnu_Suport.Size = New System.Drawing.Size(263, 22)
        Me.mnu_Suport.Text = "サポート情報(&S)"
        '
        'btn_NewSeikyuMeisai_Henrei
        '
        Me.btn_NewSeikyuMeisai_Henrei.BackColor = System.Drawing.Color.White
        Me.btn_NewSeikyuMeisai_Henrei.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btn_NewSeikyuMeisai_Henrei.FlatAppearance.BorderSize = 2
        Me.btn_NewSeikyuMeisai_Henrei.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btn_NewSeikyuMeisai_Henrei.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btn_NewSeikyuMeisai_Henrei.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NewSeikyuMeisai_Henrei.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_NewSeikyuMeisai_Henrei.Image = Global.UI.Menu.My.Resources.Resources.btn_NewSeikyuMeisai_Henrei
        Me.btn_NewSeikyuMeisai_Henrei.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewSeikyuMeisai_Henrei.Location = New System.Drawing.Point(281, 222)
        Me.btn_NewSeikyuMeisai_Henrei.Name = "btn_NewSeikyuMeisai_Henrei"
        Me.btn_NewSeikyuMeisai_Henrei.Size = New System.Drawing.Size(216, 54)
        Me.btn_NewSeikyuMeisai_Henrei.TabIndex = 4
        Me.btn_NewSeikyuMeisai_Henrei.Text = "　　　 　　月遅れ請求、返戻再請求"
        Me.btn_NewSeikyuMeisai_Henrei.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewSeikyuMeisai_Henrei.UseVisualStyleBackColor = False
        Me.btn_NewSeikyuMeisai_Henrei.Visible = False
        '
        'btn_NewNanaSan
        '
        Me.btn_NewNanaSan.BackColor = System.Drawing.Color.White
        Me.btn_NewNanaSan.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btn_NewNanaSan.FlatAppearance.BorderSize = 2
        Me.btn_NewNanaSan.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btn_NewNanaSan.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btn_NewNanaSan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NewNanaSan.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_NewNanaSan.Image = Global.UI.Menu.My.Resources.Resources.btn_NewNanaSan
        Me.btn_NewNanaSan.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewNanaSan.Location = New System.Drawing.Point(281, 304)
        Me.btn_NewNanaSan.Name = "btn_NewNanaSan"
        Me.btn_NewNanaSan.Size = New System.Drawing.Size(216, 54)
        Me.btn_NewNanaSan.TabIndex = 7
        Me.btn_NewNanaSan.Text = "　 　　様式第七の三"
        Me.btn_NewNanaSan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewNanaSan.UseVisualStyleBackColor = False
        Me.btn_NewNanaSan.Visible = False
        '
        'btn_NewSeikyuMeisai_Togetu
        '
        Me.btn_NewSeikyuMeisai_Togetu.BackColor = System.Drawing.Color.White
        Me.btn_NewSeikyuMeisai_Togetu.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btn_NewSeikyuMeisai_Togetu.FlatAppearance.BorderSize = 2
        Me.btn_NewSeikyuMeisai_Togetu.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btn_NewSeikyuMeisai_Togetu.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btn_NewSeikyuMeisai_Togetu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NewSeikyuMeisai_Togetu.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_NewSeikyuMeisai_Togetu.Image = Global.UI.Menu.My.Resources.Resources.btn_NewSeikyuMeisai_Togetu
        Me.btn_NewSeikyuMeisai_Togetu.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewSeikyuMeisai_Togetu.Location = New System.Drawing.Point(281, 150)
        Me.btn_NewSeikyuMeisai_Togetu.Name = "btn_NewSeikyuMeisai_Togetu"
        Me.btn_NewSeikyuMeisai_Togetu.Size = New System.Drawing.Size(216, 54)
        Me.btn_NewSeikyuMeisai_Togetu.TabIndex = 3
        Me.btn_NewSeikyuMeisai_Togetu.Text = "　　   当月提供分" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "       "
        Me.btn_NewSeikyuMeisai_Togetu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewSeikyuMeisai_Togetu.UseVisualStyleBackColor = False
        Me.btn_NewSeikyuMeisai_Togetu.Visible = False
        '
        'btn_NewRestore
        '
        Me.btn_NewRestore.BackColor = System.Drawing.Color.White
        Me.btn_NewRestore.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.btn_NewRestore.FlatAppearance.BorderSize = 2
        Me.btn_NewRestore.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.btn_NewRestore.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.btn_NewRestore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NewRestore.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_NewRestore.Image = Global.UI.Menu.My.Resources.Resources.btn_NewRestore
        Me.btn_NewRestore.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewRestore.Location = New System.Drawing.Point(397, 485)
        Me.btn_NewRestore.Name = "btn_NewRestore"
        Me.btn_NewRestore.Size = New System.Drawing.Size(117, 54)
        Me.btn_NewRestore.TabIndex = 18
        Me.btn_NewRestore.Text = "　　　　リストア"
        Me.btn_NewRestore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewRestore.UseVisualStyleBackColor = False
        '
        'btn_NewBackup
        '
        Me.btn_NewBackup.BackColor = System.Drawing.Color.White
        Me.btn_NewBackup.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.btn_NewBackup.FlatAppearance.BorderSize = 2
        Me.btn_NewBackup.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.btn_NewBackup.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.btn_NewBackup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NewBackup.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_NewBackup.Image = Global.UI.Menu.My.Resources.Resources.btn_NewBackup
        Me.btn_NewBackup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewBackup.Location = New System.Drawing.Point(397, 417)
        Me.btn_NewBackup.Name = "btn_NewBackup"
        Me.btn_NewBackup.Size = New System.Drawing.Size(117, 54)
        Me.btn_NewBackup.TabIndex = 17
        Me.btn_NewBackup.Text = "　　　　バックアップ"
        Me.btn_NewBackup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewBackup.UseVisualStyleBackColor = False
        '
        'btn_NewDensoHP
        '
        Me.btn_NewDensoHP.BackColor = System.Drawing.Color.White
        Me.btn_NewDensoHP.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.btn_NewDensoHP.FlatAppearance.BorderSize = 2
        Me.btn_NewDensoHP.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.btn_NewDensoHP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.btn_NewDensoHP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NewDensoHP.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.75!)
        Me.btn_NewDensoHP.Image = Global.UI.Menu.My.Resources.Resources.btn_NewDensoHP
        Me.btn_NewDensoHP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewDensoHP.Location = New System.Drawing.Point(270, 485)
        Me.btn_NewDensoHP.Name = "btn_NewDensoHP"
        Me.btn_NewDensoHP.Size = New System.Drawing.Size(121, 54)
        Me.btn_NewDensoHP.TabIndex = 15
        Me.btn_NewDensoHP.Text = "　　 　介護伝送ソフト" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　 ホームページ"
        Me.btn_NewDensoHP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewDensoHP.UseVisualStyleBackColor = False
        '
        'btn_NewManual
        '
        Me.btn_NewManual.BackColor = System.Drawing.Color.White
        Me.btn_NewManual.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.btn_NewManual.FlatAppearance.BorderSize = 2
        Me.btn_NewManual.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.btn_NewManual.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.btn_NewManual.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NewManual.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_NewManual.Image = Global.UI.Menu.My.Resources.Resources.btn_NewManual
        Me.btn_NewManual.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewManual.Location = New System.Drawing.Point(270, 417)
        Me.btn_NewManual.Name = "btn_NewManual"
        Me.btn_NewManual.Size = New System.Drawing.Size(121, 54)
        Me.btn_NewManual.TabIndex = 14
        Me.btn_NewManual.Text = "　　　　マニュアル"
        Me.btn_NewManual.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewManual.UseVisualStyleBackColor = False
        '
        'btn_NewDaicho
        '
        Me.btn_NewDaicho.BackColor = System.Drawing.Color.White
        Me.btn_NewDaicho.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_NewDaicho.FlatAppearance.BorderSize = 2
        Me.btn_NewDaicho.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btn_NewDaicho.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btn_NewDaicho.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NewDaicho.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_NewDaicho.Image = Global.UI.Menu.My.Resources.Resources.btn_NewDaicho
        Me.btn_NewDaicho.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewDaicho.Location = New System.Drawing.Point(24, 484)
        Me.btn_NewDaicho.Name = "btn_NewDaicho"
        Me.btn_NewDaicho.Size = New System.Drawing.Size(212, 53)
        Me.btn_NewDaicho.TabIndex = 13
        Me.btn_NewDaicho.Text = "　　　台帳登録、更新"
        Me.btn_NewDaicho.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewDaicho.UseVisualStyleBackColor = False
        '
        'btn_NewMaster
        '
        Me.btn_NewMaster.BackColor = System.Drawing.Color.White
        Me.btn_NewMaster.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_NewMaster.FlatAppearance.BorderSize = 2
        Me.btn_NewMaster.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btn_NewMaster.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btn_NewMaster.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NewMaster.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_NewMaster.Image = Global.UI.Menu.My.Resources.Resources.btn_NewMaster
        Me.btn_NewMaster.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewMaster.Location = New System.Drawing.Point(24, 416)
        Me.btn_NewMaster.Name = "btn_NewMaster"
        Me.btn_NewMaster.Size = New System.Drawing.Size(212, 53)
        Me.btn_NewMaster.TabIndex = 12
        Me.btn_NewMaster.Text = "　　 　　マスタ取込、登録、更新"
        Me.btn_NewMaster.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewMaster.UseVisualStyleBackColor = False
        '
        'btn_NewShinsaKekka
        '
        Me.btn_NewShinsaKekka.BackColor = System.Drawing.Color.White
        Me.btn_NewShinsaKekka.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.btn_NewShinsaKekka.FlatAppearance.BorderSize = 2
        Me.btn_NewShinsaKekka.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btn_NewShinsaKekka.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btn_NewShinsaKekka.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NewShinsaKekka.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_NewShinsaKekka.Image = Global.UI.Menu.My.Resources.Resources.btn_NewShinsaKekka
        Me.btn_NewShinsaKekka.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewShinsaKekka.Location = New System.Drawing.Point(807, 223)
        Me.btn_NewShinsaKekka.Name = "btn_NewShinsaKekka"
        Me.btn_NewShinsaKekka.Size = New System.Drawing.Size(212, 53)
        Me.btn_NewShinsaKekka.TabIndex = 11
        Me.btn_NewShinsaKekka.Text = "　　 　審査結果印刷" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "       "
        Me.btn_NewShinsaKekka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewShinsaKekka.UseVisualStyleBackColor = False
        '
        'btn_NewShinsaKekkaJyusin
        '
        Me.btn_NewShinsaKekkaJyusin.BackColor = System.Drawing.Color.White
        Me.btn_NewShinsaKekkaJyusin.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(78, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.btn_NewShinsaKekkaJyusin.FlatAppearance.BorderSize = 2
        Me.btn_NewShinsaKekkaJyusin.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btn_NewShinsaKekkaJyusin.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btn_NewShinsaKekkaJyusin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NewShinsaKekkaJyusin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_NewShinsaKekkaJyusin.Image = Global.UI.Menu.My.Resources.Resources.btn_NewShinsaKekkaJyusin
        Me.btn_NewShinsaKekkaJyusin.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewShinsaKekkaJyusin.Location = New System.Drawing.Point(807, 156)
        Me.btn_NewShinsaKekkaJyusin.Name = "btn_NewShinsaKekkaJyusin"
        Me.btn_NewShinsaKekkaJyusin.Size = New System.Drawing.Size(212, 53)
        Me.btn_NewShinsaKekkaJyusin.TabIndex = 10
        Me.btn_NewShinsaKekkaJyusin.Text = "　　 　審査結果受信" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　 　"
        Me.btn_NewShinsaKekkaJyusin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewShinsaKekkaJyusin.UseVisualStyleBackColor = False
        '
        'btn_NewDenso
        '
        Me.btn_NewDenso.BackColor = System.Drawing.Color.White
        Me.btn_NewDenso.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.btn_NewDenso.FlatAppearance.BorderSize = 2
        Me.btn_NewDenso.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.btn_NewDenso.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.btn_NewDenso.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NewDenso.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_NewDenso.Image = Global.UI.Menu.My.Resources.Resources.btn_NewDenso
        Me.btn_NewDenso.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewDenso.Location = New System.Drawing.Point(552, 223)
        Me.btn_NewDenso.Name = "btn_NewDenso"
        Me.btn_NewDenso.Size = New System.Drawing.Size(212, 53)
        Me.btn_NewDenso.TabIndex = 9
        Me.btn_NewDenso.Text = "　　 　送付ファイル送信　" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " "
        Me.btn_NewDenso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewDenso.UseVisualStyleBackColor = False
        '
        'btn_NewSoshinJyunbi
        '
        Me.btn_NewSoshinJyunbi.BackColor = System.Drawing.Color.White
        Me.btn_NewSoshinJyunbi.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(162, Byte), Integer))
        Me.btn_NewSoshinJyunbi.FlatAppearance.BorderSize = 2
        Me.btn_NewSoshinJyunbi.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.btn_NewSoshinJyunbi.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.btn_NewSoshinJyunbi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NewSoshinJyunbi.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_NewSoshinJyunbi.Image = Global.UI.Menu.My.Resources.Resources.btn_NewSoshinJyunbi
        Me.btn_NewSoshinJyunbi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewSoshinJyunbi.Location = New System.Drawing.Point(552, 156)
        Me.btn_NewSoshinJyunbi.Name = "btn_NewSoshinJyunbi"
        Me.btn_NewSoshinJyunbi.Size = New System.Drawing.Size(212, 53)
        Me.btn_NewSoshinJyunbi.TabIndex = 8
        Me.btn_NewSoshinJyunbi.Text = "　　 　送付ファイル作成"
        Me.btn_NewSoshinJyunbi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewSoshinJyunbi.UseVisualStyleBackColor = False
        '
        'btn_NewRiyousha
        '
        Me.btn_NewRiyousha.BackColor = System.Drawing.Color.White
        Me.btn_NewRiyousha.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(70, Byte), Integer))
        Me.btn_NewRiyousha.FlatAppearance.BorderSize = 2
        Me.btn_NewRiyousha.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btn_NewRiyousha.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.btn_NewRiyousha.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NewRiyousha.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_NewRiyousha.Image = Global.UI.Menu.My.Resources.Resources.btn_NewRiyousha
        Me.btn_NewRiyousha.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewRiyousha.Location = New System.Drawing.Point(24, 153)
        Me.btn_NewRiyousha.Name = "btn_NewRiyousha"
        Me.btn_NewRiyousha.Size = New System.Drawing.Size(212, 53)
        Me.btn_NewRiyousha.TabIndex = 2
        Me.btn_NewRiyousha.Text = "　　　利用者台帳"
        Me.btn_NewRiyousha.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewRiyousha.UseVisualStyleBackColor = False
        '
        'lbl_NewHenreiHatena
        '
        Me.lbl_NewHenreiHatena.BackColor = System.Drawing.Color.LightYellow
        Me.lbl_NewHenreiHatena.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.lbl_NewHenreiHatena.Image = Global.UI.Menu.My.Resources.Resources.hatena
        Me.lbl_NewHenreiHatena.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_NewHenreiHatena.Location = New System.Drawing.Point(822, 283)
        Me.lbl_NewHenreiHatena.Name = "lbl_NewHenreiHatena"
        Me.lbl_NewHenreiHatena.Size = New System.Drawing.Size(178, 19)
        Me.lbl_NewHenreiHatena.TabIndex = 37
        Me.lbl_NewHenreiHatena.Text = "返戻の場合の再請求方法"
        Me.lbl_NewHenreiHatena.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_NewYokaigoHatena
        '
        Me.lbl_NewYokaigoHatena.BackColor = System.Drawing.Color.LightYellow
        Me.lbl_NewYokaigoHatena.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.lbl_NewYokaigoHatena.Image = Global.UI.Menu.My.Resources.Resources.hatena
        Me.lbl_NewYokaigoHatena.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_NewYokaigoHatena.Location = New System.Drawing.Point(22, 220)
        Me.lbl_NewYokaigoHatena.Name = "lbl_NewYokaigoHatena"
        Me.lbl_NewYokaigoHatena.Size = New System.Drawing.Size(212, 19)
        Me.lbl_NewYokaigoHatena.TabIndex = 35
        Me.lbl_NewYokaigoHatena.Text = "月途中での要介護状態変更方法"
        Me.lbl_NewYokaigoHatena.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn_NewNana
        '
        Me.btn_NewNana.BackColor = System.Drawing.Color.White
        Me.btn_NewNana.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btn_NewNana.FlatAppearance.BorderSize = 2
        Me.btn_NewNana.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btn_NewNana.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btn_NewNana.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NewNana.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_NewNana.Image = Global.UI.Menu.My.Resources.Resources.btn_NewNana
        Me.btn_NewNana.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewNana.Location = New System.Drawing.Point(281, 241)
        Me.btn_NewNana.Name = "btn_NewNana"
        Me.btn_NewNana.Size = New System.Drawing.Size(216, 54)
        Me.btn_NewNana.TabIndex = 6
        Me.btn_NewNana.Text = "　 　　様式第七、七の二"
        Me.btn_NewNana.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewNana.UseVisualStyleBackColor = False
        Me.btn_NewNana.Visible = False
        '
        'btn_NewKyufu
        '
        Me.btn_NewKyufu.BackColor = System.Drawing.Color.White
        Me.btn_NewKyufu.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.btn_NewKyufu.FlatAppearance.BorderSize = 2
        Me.btn_NewKyufu.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btn_NewKyufu.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.btn_NewKyufu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NewKyufu.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_NewKyufu.Image = Global.UI.Menu.My.Resources.Resources.btn_NewKyufu
        Me.btn_NewKyufu.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewKyufu.Location = New System.Drawing.Point(281, 151)
        Me.btn_NewKyufu.Name = "btn_NewKyufu"
        Me.btn_NewKyufu.Size = New System.Drawing.Size(216, 54)
        Me.btn_NewKyufu.TabIndex = 5
        Me.btn_NewKyufu.Text = "　 　　給付管理票"
        Me.btn_NewKyufu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewKyufu.UseVisualStyleBackColor = False
        Me.btn_NewKyufu.Visible = False
        '
        'lbl_NewSeikyuMeisai_Henrei
        '
        Me.lbl_NewSeikyuMeisai_Henrei.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.lbl_NewSeikyuMeisai_Henrei.Image = Global.UI.Menu.My.Resources.Resources.lbl_NewSeikyuMeisai_Henrei
        Me.lbl_NewSeikyuMeisai_Henrei.Location = New System.Drawing.Point(281, 304)
        Me.lbl_NewSeikyuMeisai_Henrei.Name = "lbl_NewSeikyuMeisai_Henrei"
        Me.lbl_NewSeikyuMeisai_Henrei.Size = New System.Drawing.Size(217, 52)
        Me.lbl_NewSeikyuMeisai_Henrei.TabIndex = 48
        Me.lbl_NewSeikyuMeisai_Henrei.Visible = False
        '
        'lbl_NewShinsaKekka
        '
        Me.lbl_NewShinsaKekka.BackColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.lbl_NewShinsaKekka.Image = Global.UI.Menu.My.Resources.Resources.lbl_NewShinsaKekka
        Me.lbl_NewShinsaKekka.Location = New System.Drawing.Point(807, 224)
        Me.lbl_NewShinsaKekka.Name = "lbl_NewShinsaKekka"
        Me.lbl_NewShinsaKekka.Size = New System.Drawing.Size(211, 53)
        Me.lbl_NewShinsaKekka.TabIndex = 46
        '
        'lbl_NewShinsaKekkaJyusin
        '
        Me.lbl_NewShinsaKekkaJyusin.BackColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(205, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.lbl_NewShinsaKekkaJyusin.Image = Global.UI.Menu.My.Resources.Resources.lbl_NewShinsaKekkaJyusin
        Me.lbl_NewShinsaKekkaJyusin.Location = New System.Drawing.Point(808, 156)
        Me.lbl_NewShinsaKekkaJyusin.Name = "lbl_NewShinsaKekkaJyusin"
        Me.lbl_NewShinsaKekkaJyusin.Size = New System.Drawing.Size(211, 53)
        Me.lbl_NewShinsaKekkaJyusin.TabIndex = 45
        '
        'lbl_NewDenso
        '
        Me.lbl_NewDenso.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.lbl_NewDenso.Image = Global.UI.Menu.My.Resources.Resources.lbl_NewDenso
        Me.lbl_NewDenso.Location = New System.Drawing.Point(552, 223)
        Me.lbl_NewDenso.Name = "lbl_NewDenso"
        Me.lbl_NewDenso.Size = New System.Drawing.Size(211, 53)
        Me.lbl_NewDenso.TabIndex = 44
        '
        'lbl_NewSoshinJyunbi
        '
        Me.lbl_NewSoshinJyunbi.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.lbl_NewSoshinJyunbi.Image = Global.UI.Menu.My.Resources.Resources.lbl_NewSoshinJyunbi
        Me.lbl_NewSoshinJyunbi.Location = New System.Drawing.Point(552, 156)
        Me.lbl_NewSoshinJyunbi.Name = "lbl_NewSoshinJyunbi"
        Me.lbl_NewSoshinJyunbi.Size = New System.Drawing.Size(211, 53)
        Me.lbl_NewSoshinJyunbi.TabIndex = 43
        '
        'lbl_NewRiyousha
        '
        Me.lbl_NewRiyousha.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.lbl_NewRiyousha.Image = Global.UI.Menu.My.Resources.Resources.lbl_NewRiyousha
        Me.lbl_NewRiyousha.Location = New System.Drawing.Point(25, 154)
        Me.lbl_NewRiyousha.Name = "lbl_NewRiyousha"
        Me.lbl_NewRiyousha.Size = New System.Drawing.Size(211, 53)
        Me.lbl_NewRiyousha.TabIndex = 38
        '
        'lbl_NewSeikyuMeisai_Togetu
        '
        Me.lbl_NewSeikyuMeisai_Togetu.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.lbl_NewSeikyuMeisai_Togetu.Image = Global.UI.Menu.My.Resources.Resources.lbl_NewSeikyuMeisai_Togetu
        Me.lbl_NewSeikyuMeisai_Togetu.Location = New System.Drawing.Point(281, 242)
        Me.lbl_NewSeikyuMeisai_Togetu.Name = "lbl_NewSeikyuMeisai_Togetu"
        Me.lbl_NewSeikyuMeisai_Togetu.Size = New System.Drawing.Size(217, 52)
        Me.lbl_NewSeikyuMeisai_Togetu.TabIndex = 47
        Me.lbl_NewSeikyuMeisai_Togetu.Visible = False
        '
        'lbl_NewNanaSan
        '
        Me.lbl_NewNanaSan.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.lbl_NewNanaSan.Image = Global.UI.Menu.My.Resources.Resources.lbl_NewNanaSan
        Me.lbl_NewNanaSan.Location = New System.Drawing.Point(281, 304)
        Me.lbl_NewNanaSan.Name = "lbl_NewNanaSan"
        Me.lbl_NewNanaSan.Size = New System.Drawing.Size(217, 52)
        Me.lbl_NewNanaSan.TabIndex = 42
        Me.lbl_NewNanaSan.Visible = False
        '
        'lbl_NewKyufu
        '
        Me.lbl_NewKyufu.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.lbl_NewKyufu.Image = Global.UI.Menu.My.Resources.Resources.lbl_NewKyufu
        Me.lbl_NewKyufu.Location = New System.Drawing.Point(281, 151)
        Me.lbl_NewKyufu.Name = "lbl_NewKyufu"
        Me.lbl_NewKyufu.Size = New System.Drawing.Size(216, 52)
        Me.lbl_NewKyufu.TabIndex = 40
        Me.lbl_NewKyufu.Visible = False
        '
        'lbl_NewNana
        '
        Me.lbl_NewNana.BackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.lbl_NewNana.Image = Global.UI.Menu.My.Resources.Resources.lbl_NewNana
        Me.lbl_NewNana.Location = New System.Drawing.Point(281, 242)
        Me.lbl_NewNana.Name = "lbl_NewNana"
        Me.lbl_NewNana.Size = New System.Drawing.Size(217, 52)
        Me.lbl_NewNana.TabIndex = 41
        Me.lbl_NewNana.Visible = False
        '
        'btn_NewSupport
        '
        Me.btn_NewSupport.BackColor = System.Drawing.Color.White
        Me.btn_NewSupport.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.btn_NewSupport.FlatAppearance.BorderSize = 2
        Me.btn_NewSupport.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.btn_NewSupport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.btn_NewSupport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_NewSupport.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_NewSupport.Image = Global.UI.Menu.My.Resources.Resources.btn_NewSupport
        Me.btn_NewSupport.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewSupport.Location = New System.Drawing.Point(270, 552)
        Me.btn_NewSupport.Name = "btn_NewSupport"
        Me.btn_NewSupport.Size = New System.Drawing.Size(121, 54)
        Me.btn_NewSupport.TabIndex = 16
        Me.btn_NewSupport.Text = "　　　　サポート情報"
        Me.btn_NewSupport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_NewSupport.UseVisualStyleBackColor = False
        '
        'pic_Menu
        '
        Me.pic_Menu.Image = Global.UI.Menu.My.Resources.Resources.Menu_Service
        Me.pic_Menu.Location = New System.Drawing.Point(0, 25)
        Me.pic_Menu.Name = "pic_Menu"
        Me.pic_Menu.Size = New System.Drawing.Size(1042, 614)
        Me.pic_Menu.TabIndex = 29
        Me.pic_Menu.TabStop = False
        '
        'MenuForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(1060, 637)
        Me.Controls.Add(Me.lbl_NewSousin_Denso)
        Me.Controls.Add(Me.lbl_NewSinsa_Henrei)
        Me.Controls.Add(Me.lbl_newSinsa_Denso)
        Me.Controls.Add(Me.txt_Oshirase)
        Me.Controls.Add(Me.pal_MdbLoad)
        Me.Controls.Add(Me.lbl_Chousei)
        Me.Controls.Add(Me.lbl_NetStatus)
        Me.Controls.Add(Me.icmb_MenuHyouji)
        Me.Controls.Add(Me.lbl_MenuHyouji)
        Me.Controls.Add(Me.mnu_MainMenu)
        Me.Controls.Add(Me.lbl_NewSeikyuMeisai_TogetuHizuke_Kassei)
        Me.Controls.Add(Me.btn_NewSeikyuMeisai_Henrei)
        Me.Controls.Add(Me.btn_NewNanaSan)
        Me.Controls.Add(Me.btn_NewSeikyuMeisai_Togetu)
        Me.Controls.Add(Me.btn_NewRestore)
        Me.Controls.Add(Me.btn_NewBackup)
        Me.Controls.Add(Me.btn_NewDensoHP)
        Me.Controls.Add(Me.btn_NewManual)
        Me.Controls.Add(Me.btn_NewDaicho)
        Me.Controls.Add(Me.btn_NewMaster)
        Me.Controls.Add(Me.btn_NewShinsaKekka)
        Me.Controls.Add(Me.btn_NewShinsaKekkaJyusin)
        Me.Controls.Add(Me.btn_NewDenso)
        Me.Controls.Add(Me.btn_NewSoshinJyunbi)
        Me.Controls.Add(Me.btn_NewRiyousha)
        Me.Controls.Add(Me.lbl_NewHenreiHatena)
        Me.Controls.Add(Me.lbl_NewYokaigoHatena)
        Me.Controls.Add(Me.icmb_Login)
        Me.Controls.Add(Me.lbl_Login)
        Me.Controls.Add(Me.lbl_Version)
        Me.Controls.Add(Me.btn_NewNana)
        Me.Controls.Add(Me.btn_NewKyufu)
        Me.Controls.Add(Me.lbl_NewSeikyuMeisai_Henrei)
        Me.Controls.Add(Me.lbl_NewShinsaKekka)
        Me.Controls.Add(Me.lbl_NewShinsaKekkaJyusin)
        Me.Controls.Add(Me.lbl_NewDenso)
        Me.Controls.Add(Me.lbl_NewSoshinJyunbi)
        Me.Controls.Add(Me.lbl_NewRiyousha)
        Me.Controls.Add(Me.lbl_NewSeikyuMeisai_TogetuHizuke)
        Me.Controls.Add(Me.lbl_NewSeikyuMeisai_Togetu)
        Me.Controls.Add(Me.lbl_NewNanaSan)
        Me.Controls.Add(Me.lbl_NewKyufu)
        Me.Controls.Add(Me.lbl_NewNana)
        Me.Controls.Add(Me.btn_NewSupport)
        Me.Controls.Add(Me.pic_Menu)
        Me.Controls.Add(Me.WebBrowser)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1080, 680)
        Me.MinimumSize = New System.Drawing.Size(1080, 680)
        Me.Name = "MenuForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "簡易入力ソフト　　<事業所が設定されていません>"
        Me.Panel1.ResumeLayout(False)
        CType(Me.WebBrowser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pal_MdbLoad.ResumeLayout(False)
        Me.mnu_MainMenu.ResumeLayout(False)
        Me.mnu_MainMenu.PerformLayout()
        CType(Me.pic_Menu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
