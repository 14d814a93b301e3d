Partial Class MenuForm
    Inherits System.Windows.Forms.Form
	Friend WithEvents btn_ShinsaKekka As System.Windows.Forms.Button
	Friend WithEvents btn_Denso As System.Windows.Forms.Button
	Friend WithEvents btn_SoshinJyunbi As System.Windows.Forms.Button
	Friend WithEvents btn_Saishinsa As System.Windows.Forms.Button
	Friend WithEvents btn_KyufuKanri As System.Windows.Forms.Button
	Friend WithEvents btn_SeikyuMeisai As System.Windows.Forms.Button
	Friend WithEvents icmb_LoginOffice As CustomControl.CustomComboBox
    Friend WithEvents lbl_NewYokaigoHatena As System.Windows.Forms.Label
    Friend WithEvents lbl_NewHenreiHatena As System.Windows.Forms.Label
    Friend WithEvents lbl_NewRiyousha As System.Windows.Forms.Label
    Friend WithEvents lbl_Chousei As System.Windows.Forms.Label
    Friend WithEvents lbl_NewNanaSan As System.Windows.Forms.Label
    Friend WithEvents lbl_NewSoshinJyunbi As System.Windows.Forms.Label
    Friend WithEvents lbl_NewDenso As System.Windows.Forms.Label
    Friend WithEvents lbl_NewShinsaKekka As System.Windows.Forms.Label
    Friend WithEvents lbl_NewSeikyuMeisai_TogetuHizuke As System.Windows.Forms.Label
    Friend WithEvents btn_NewRiyousha As System.Windows.Forms.Button
    Friend WithEvents btn_NewSoshinJyunbi As System.Windows.Forms.Button
    Friend WithEvents btn_NewDenso As System.Windows.Forms.Button
    Friend WithEvents btn_NewSeikyuMeisai_Henrei As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pal_MdbLoad As System.Windows.Forms.Panel
    Friend WithEvents btn_NewMaster As System.Windows.Forms.Button
    Friend WithEvents btn_NewDaicho As System.Windows.Forms.Button
    Friend WithEvents btn_NewManual As System.Windows.Forms.Button
    Friend WithEvents btn_NewDensoHP As System.Windows.Forms.Button
    Friend WithEvents btn_NewSupport As System.Windows.Forms.Button
    Friend WithEvents btn_NewBackup As System.Windows.Forms.Button
    Friend WithEvents btn_NewRestore As System.Windows.Forms.Button
    Friend WithEvents lbl_NewNana As System.Windows.Forms.Label
    Friend WithEvents lbl_NewSeikyuMeisai_Henrei As System.Windows.Forms.Label
    Friend WithEvents lbl_NewSeikyuMeisai_Togetu As System.Windows.Forms.Label
    Friend WithEvents btn_NewNana As System.Windows.Forms.Button
    Friend WithEvents lbl_NewRiyousha_Tip As System.Windows.Forms.ToolTip
    Friend WithEvents lbl_NewSeikyuMeisai_Togetu_Tip As System.Windows.Forms.ToolTip
    Friend WithEvents lbl_NewYokaigoHatena_Tip As System.Windows.Forms.ToolTip
    Friend WithEvents lbl_NewSeikyuMeisai_Henrei_Tip As System.Windows.Forms.ToolTip
    Friend WithEvents lbl_NewKyufu_Tip As System.Windows.Forms.ToolTip
    Friend WithEvents lbl_NewNana_Tip As System.Windows.Forms.ToolTip
    Friend WithEvents lbl_NewNanaSan_Tip As System.Windows.Forms.ToolTip
    Friend WithEvents lbl_NewSoshinJyunbi_Tip As System.Windows.Forms.ToolTip
    Friend WithEvents lbl_NewDenso_Tip As System.Windows.Forms.ToolTip
    Friend WithEvents lbl_NewShinsaKekkaJyusin_Tip As System.Windows.Forms.ToolTip
    Friend WithEvents lbl_NewShinsaKekka_Tip As System.Windows.Forms.ToolTip

    Friend WithEvents lbl_NewHenreiHatena_Tip As System.Windows.Forms.ToolTip
    Friend WithEvents lbl_NewSeikyuMeisai_TogetuHizuke_Tip As System.Windows.Forms.ToolTip
    Friend WithEvents mnu_Saishinsa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pic_Menu As PictureBox
    Friend WithEvents lbl_NewShinsaKekkaJyusin As Label

    Friend WithEvents lbl_newSinsa_Denso As Label
    Friend WithEvents lbl_NewSinsa_Henrei As Label
    Friend WithEvents lbl_NewKyufu As Label
    Friend WithEvents btn_NewKyufu As Button
End Class
