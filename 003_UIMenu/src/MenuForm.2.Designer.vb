Partial Class MenuForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        convertResult = Nothing
        optimizeError = Nothing
        SelectedBtnBackColor = System.Drawing.Color.FromArgb(255, 199, 60)
        currentFormID = MenuForm.FormID.None
        trialMasterDataLimitCautionForm = New Global.UI.Menu.TrialMasterDataLimitCautionForm()
        commInfo = New CommonInfo()
        manuaFlg = True
        InitializeComponent()
    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents WebBrowser As AxSHDocVw.AxWebBrowser
    Friend WithEvents mnu_MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents mnu_Help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Version As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Tool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_ChangeUser As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Kouhi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Joseihi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_CarePlan As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_FileMerge As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_BackUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Sep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_Sep2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_Sep3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_Restore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Sep4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_ProUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_MaryuauUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_DownLoad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Sep5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_MDBUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Sep6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_ChangePassWord As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Sep7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_Term As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_Suport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbl_NetStatus As System.Windows.Forms.Label
    Friend WithEvents mnu_Manual As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_QandA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_HomePage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lbl_SeikyuMeisai_Tip As System.Windows.Forms.ToolTip
    Friend WithEvents lbl_Saishinsa As System.Windows.Forms.Label
    Friend WithEvents lbl_SoshinJyunbi As System.Windows.Forms.Label
    Friend WithEvents lbl_KyufuKanri_Tip As System.Windows.Forms.ToolTip
    Friend WithEvents lbl_Saishinsa_Tip As System.Windows.Forms.ToolTip
    Friend WithEvents lbl_SoshinJyunbi_Tip As System.Windows.Forms.ToolTip
    Friend WithEvents lbl_ShinsaKekka_Tip As System.Windows.Forms.ToolTip
    Friend WithEvents lbl_Denso_Tip As System.Windows.Forms.ToolTip
    Friend WithEvents mnu_MasterHP As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbl_Version As System.Windows.Forms.Label
    Friend WithEvents lbl_Login As System.Windows.Forms.Label
    Friend WithEvents lbl_MenuHyouji As System.Windows.Forms.Label
    Friend WithEvents icmb_MenuHyouji As CustomControl.CustomComboBox
    Friend WithEvents icmb_Login As CustomControl.CustomComboBox
    Friend WithEvents txt_Oshirase As System.Windows.Forms.TextBox
    Friend WithEvents lbl_SeikyuMeisai As System.Windows.Forms.Label
    Friend WithEvents lbl_ShinsaKekka As System.Windows.Forms.Label
    Friend WithEvents btn_Daicho As System.Windows.Forms.Button
    Friend WithEvents lbl_Denso As System.Windows.Forms.Label
    Friend WithEvents btn_Master As System.Windows.Forms.Button
    Friend WithEvents lbl_KyufuKanri As System.Windows.Forms.Label

End Class
