Namespace Solratra.Zalvaria.Jigyosyo.UI.Ledger
Partial Class InsuranceLedgerControl
    Inherits System.Windows.Forms.UserControl

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ColumnHeaderRenderer1 As FarPoint.Win.Spread.CellType.ColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.ColumnHeaderRenderer
        Dim RowHeaderRenderer1 As FarPoint.Win.Spread.CellType.RowHeaderRenderer = New FarPoint.Win.Spread.CellType.RowHeaderRenderer
        Dim ColumnHeaderRenderer2 As FarPoint.Win.Spread.CellType.ColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.ColumnHeaderRenderer
        Dim RowHeaderRenderer2 As FarPoint.Win.Spread.CellType.RowHeaderRenderer = New FarPoint.Win.Spread.CellType.RowHeaderRenderer
        Dim ColumnHeaderRenderer3 As FarPoint.Win.Spread.CellType.ColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.ColumnHeaderRenderer
        Dim RowHeaderRenderer3 As FarPoint.Win.Spread.CellType.RowHeaderRenderer = New FarPoint.Win.Spread.CellType.RowHeaderRenderer
        Dim EnhancedColumnHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer
        Dim EnhancedColumnHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim ColumnHeaderRenderer4 As FarPoint.Win.Spread.CellType.ColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.ColumnHeaderRenderer
        Dim RowHeaderRenderer4 As FarPoint.Win.Spread.CellType.RowHeaderRenderer = New FarPoint.Win.Spread.CellType.RowHeaderRenderer
        Dim EnhancedColumnHeaderRenderer6 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer
        Dim EnhancedColumnHeaderRenderer5 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer
        Dim EnhancedRowHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim EnhancedColumnHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer
        Dim EnhancedColumnHeaderRenderer4 As FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedColumnHeaderRenderer
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer
        Dim DefaultFocusIndicatorRenderer1 As FarPoint.Win.Spread.DefaultFocusIndicatorRenderer = New FarPoint.Win.Spread.DefaultFocusIndicatorRenderer
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("HeaderDefault")
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderDefault")
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerDefault")
        Dim CornerRenderer1 As FarPoint.Win.Spread.CellType.CornerRenderer = New FarPoint.Win.Spread.CellType.CornerRenderer
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderEnhanced")
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderEnhanced")
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerEnhanced")
        Dim EnhancedCornerRenderer1 As FarPoint.Win.Spread.CellType.EnhancedCornerRenderer = New FarPoint.Win.Spread.CellType.EnhancedCornerRenderer
        Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType1 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType
        Dim SpreadSkin1 As FarPoint.Win.Spread.SpreadSkin = New FarPoint.Win.Spread.SpreadSkin
        Dim EnhancedInterfaceRenderer1 As FarPoint.Win.Spread.EnhancedInterfaceRenderer = New FarPoint.Win.Spread.EnhancedInterfaceRenderer
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer
        Dim DateEraDisplayField1 As GrapeCity.Win.Editors.Fields.DateEraDisplayField = New GrapeCity.Win.Editors.Fields.DateEraDisplayField
        Dim DateEraYearDisplayField1 As GrapeCity.Win.Editors.Fields.DateEraYearDisplayField = New GrapeCity.Win.Editors.Fields.DateEraYearDisplayField
        Dim DateLiteralDisplayField2 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField
        Dim DateMonthDisplayField1 As GrapeCity.Win.Editors.Fields.DateMonthDisplayField = New GrapeCity.Win.Editors.Fields.DateMonthDisplayField
        Dim DateLiteralDisplayField3 As GrapeCity.Win.Editors.Fields.DateLiteralDisplayField = New GrapeCity.Win.Editors.Fields.DateLiteralDisplayField
        Dim DateEraField1 As GrapeCity.Win.Editors.Fields.DateEraField = New GrapeCity.Win.Editors.Fields.DateEraField
        Dim DateEraYearField1 As GrapeCity.Win.Editors.Fields.DateEraYearField = New GrapeCity.Win.Editors.Fields.DateEraYearField
        Dim DateLiteralField2 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField
        Dim DateMonthField1 As GrapeCity.Win.Editors.Fields.DateMonthField = New GrapeCity.Win.Editors.Fields.DateMonthField
        Dim DateLiteralField3 As GrapeCity.Win.Editors.Fields.DateLiteralField = New GrapeCity.Win.Editors.Fields.DateLiteralField
        Dim ValueProcess1 As GrapeCity.Win.Editors.ValueProcess = New GrapeCity.Win.Editors.ValueProcess
        Dim InvalidRange1 As GrapeCity.Win.Editors.GcDateTimeValidator.InvalidRange = New GrapeCity.Win.Editors.GcDateTimeValidator.InvalidRange
        Dim NumberSignDisplayField1 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField
        Dim NumberIntegerPartDisplayField1 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField
        Dim ValueProcess2 As GrapeCity.Win.Editors.ValueProcess = New GrapeCity.Win.Editors.ValueProcess
        Dim InvalidRange2 As GrapeCity.Win.Editors.GcNumberValidator.InvalidRange = New GrapeCity.Win.Editors.GcNumberValidator.InvalidRange
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InsuranceLedgerControl))
        Dim NumberSignDisplayField2 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField
        Dim NumberIntegerPartDisplayField2 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField
        Dim ValueProcess3 As GrapeCity.Win.Editors.ValueProcess = New GrapeCity.Win.Editors.ValueProcess
        Dim InvalidRange3 As GrapeCity.Win.Editors.GcNumberValidator.InvalidRange = New GrapeCity.Win.Editors.GcNumberValidator.InvalidRange
        Dim NumberSignDisplayField3 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField
        Dim NumberIntegerPartDisplayField3 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField
        Dim ValueProcess4 As GrapeCity.Win.Editors.ValueProcess = New GrapeCity.Win.Editors.ValueProcess
        Dim InvalidRange4 As GrapeCity.Win.Editors.GcNumberValidator.InvalidRange = New GrapeCity.Win.Editors.GcNumberValidator.InvalidRange
        Dim NumberSignDisplayField4 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField
        Dim NumberIntegerPartDisplayField4 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField
        Dim ValueProcess5 As GrapeCity.Win.Editors.ValueProcess = New GrapeCity.Win.Editors.ValueProcess
        Dim InvalidRange5 As GrapeCity.Win.Editors.GcNumberValidator.InvalidRange = New GrapeCity.Win.Editors.GcNumberValidator.InvalidRange
        Dim NumberSignDisplayField5 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField
        Dim NumberIntegerPartDisplayField5 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField
        Dim ValueProcess6 As GrapeCity.Win.Editors.ValueProcess = New GrapeCity.Win.Editors.ValueProcess
        Dim InvalidRange6 As GrapeCity.Win.Editors.GcNumberValidator.InvalidRange = New GrapeCity.Win.Editors.GcNumberValidator.InvalidRange
        Dim NumberSignDisplayField6 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField
        Dim NumberIntegerPartDisplayField6 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField
        Dim ValueProcess7 As GrapeCity.Win.Editors.ValueProcess = New GrapeCity.Win.Editors.ValueProcess
        Dim InvalidRange7 As GrapeCity.Win.Editors.GcNumberValidator.InvalidRange = New GrapeCity.Win.Editors.GcNumberValidator.InvalidRange
        Dim NumberSignDisplayField7 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField
        Dim NumberIntegerPartDisplayField7 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField
        Dim ValueProcess8 As GrapeCity.Win.Editors.ValueProcess = New GrapeCity.Win.Editors.ValueProcess
        Dim InvalidRange8 As GrapeCity.Win.Editors.GcNumberValidator.InvalidRange = New GrapeCity.Win.Editors.GcNumberValidator.InvalidRange
        Dim NumberSignDisplayField8 As GrapeCity.Win.Editors.Fields.NumberSignDisplayField = New GrapeCity.Win.Editors.Fields.NumberSignDisplayField
        Dim NumberIntegerPartDisplayField8 As GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField = New GrapeCity.Win.Editors.Fields.NumberIntegerPartDisplayField
        Dim ValueProcess9 As GrapeCity.Win.Editors.ValueProcess = New GrapeCity.Win.Editors.ValueProcess
        Dim InvalidRange9 As GrapeCity.Win.Editors.GcNumberValidator.InvalidRange = New GrapeCity.Win.Editors.GcNumberValidator.InvalidRange
        Dim DefaultFocusIndicatorRenderer2 As FarPoint.Win.Spread.DefaultFocusIndicatorRenderer = New FarPoint.Win.Spread.DefaultFocusIndicatorRenderer
        Dim NamedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("HeaderDefault")
        Dim NamedStyle10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderDefault")
        Dim NamedStyle11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerDefault")
        Dim CornerRenderer2 As FarPoint.Win.Spread.CellType.CornerRenderer = New FarPoint.Win.Spread.CellType.CornerRenderer
        Dim NamedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderEnhanced")
        Dim NamedStyle13 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterEnhanced")
        Dim NamedStyle14 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderEnhanced")
        Dim NamedStyle15 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerEnhanced")
        Dim EnhancedCornerRenderer2 As FarPoint.Win.Spread.CellType.EnhancedCornerRenderer = New FarPoint.Win.Spread.CellType.EnhancedCornerRenderer
        Dim NamedStyle16 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType2 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType
        Dim SpreadSkin2 As FarPoint.Win.Spread.SpreadSkin = New FarPoint.Win.Spread.SpreadSkin
        Dim EnhancedInterfaceRenderer2 As FarPoint.Win.Spread.EnhancedInterfaceRenderer = New FarPoint.Win.Spread.EnhancedInterfaceRenderer
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer
        Dim ItemTemplate1 As GrapeCity.Win.Editors.ItemTemplate = New GrapeCity.Win.Editors.ItemTemplate
        Dim ItemTemplate2 As GrapeCity.Win.Editors.ItemTemplate = New GrapeCity.Win.Editors.ItemTemplate
        Me.lbl_Number = New System.Windows.Forms.Label
        Me.lbl_Name = New System.Windows.Forms.Label
        Me.DropDownButton2 = New GrapeCity.Win.Editors.DropDownButton
        Me.spr_List = New FarPoint.Win.Spread.FpSpread
        Me.spr_List_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.tlb_Sep1 = New System.Windows.Forms.ToolBarButton
        Me.tlb_btn_Return = New System.Windows.Forms.ToolBarButton
        Me.ied_Meisyo = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.lbl_Kubun = New System.Windows.Forms.Label
        Me.idt_Nengetsu = New GrapeCity.Win.Editors.GcDateTime(Me.components)
        Me.DropDownButton3 = New GrapeCity.Win.Editors.DropDownButton
        Me.DropDownButton12 = New GrapeCity.Win.Editors.DropDownButton
        Me.inm_Kaigo3 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton10 = New GrapeCity.Win.Editors.DropDownButton
        Me.lbl_StartYearMonth = New System.Windows.Forms.Label
        Me.tab_List = New GrapeCity.Win.Containers.GcTabControl
        Me.tab_p_Guide = New GrapeCity.Win.Containers.GcTabPage
        Me.WebBrowser = New AxSHDocVw.AxWebBrowser
        Me.tab_p_Riyousya = New GrapeCity.Win.Containers.GcTabPage
        Me.GcNumberValidator1 = New GrapeCity.Win.Editors.GcNumberValidator
        Me.inm_Kaigo5 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.inm_Jigyo = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton5 = New GrapeCity.Win.Editors.DropDownButton
        Me.inm_Shien1 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton6 = New GrapeCity.Win.Editors.DropDownButton
        Me.inm_Shien2 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton7 = New GrapeCity.Win.Editors.DropDownButton
        Me.inm_Kaigo1 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton8 = New GrapeCity.Win.Editors.DropDownButton
        Me.inm_Kaigo2 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton9 = New GrapeCity.Win.Editors.DropDownButton
        Me.inm_Kaigo4 = New GrapeCity.Win.Editors.GcNumber(Me.components)
        Me.DropDownButton11 = New GrapeCity.Win.Editors.DropDownButton
        Me.GcShortcut1 = New GrapeCity.Win.Editors.GcShortcut(Me.components)
        Me.ied_No = New GrapeCity.Win.Editors.GcTextBox(Me.components)
        Me.DropDownButton1 = New GrapeCity.Win.Editors.DropDownButton
        Me.btn_Left = New System.Windows.Forms.Button
        Me.tlb_Sep2 = New System.Windows.Forms.ToolBarButton
        Me.tlb_btn_Delete = New System.Windows.Forms.ToolBarButton
        Me.tlb_btn_New = New System.Windows.Forms.ToolBarButton
        Me.tlb_btn_Print = New System.Windows.Forms.ToolBarButton
        Me.btn_Right = New System.Windows.Forms.Button
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.tlb_Sep3 = New System.Windows.Forms.ToolBarButton
        Me.grp_LimitMoney = New System.Windows.Forms.GroupBox
        Me.lbl_Keika = New System.Windows.Forms.Label
        Me.lbl_Youshien1 = New System.Windows.Forms.Label
        Me.lbl_Youshien2 = New System.Windows.Forms.Label
        Me.lbl_Youkaigo1 = New System.Windows.Forms.Label
        Me.lbl_Youkaigo2 = New System.Windows.Forms.Label
        Me.lbl_Kaigo3 = New System.Windows.Forms.Label
        Me.lbl_Kaigo4 = New System.Windows.Forms.Label
        Me.lbl_Kaigo5 = New System.Windows.Forms.Label
        Me.spr_ServiceList_Sheet1 = New FarPoint.Win.Spread.SheetView
        Me.spr_ServiceList = New FarPoint.Win.Spread.FpSpread
        Me.grp_HokensyaInfo = New System.Windows.Forms.GroupBox
        Me.lbl_hitou = New System.Windows.Forms.Label
        Me.icmb_ChiikiKubun = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton13 = New GrapeCity.Win.Editors.DropDownButton
        Me.btn_ChiikiTankaUpd = New System.Windows.Forms.Button
        Me.btn_ChiikiList = New System.Windows.Forms.Button
        Me.lbl_ChiikiKubun = New System.Windows.Forms.Label
        Me.icmb_Kubun = New GrapeCity.Win.Editors.GcComboBox(Me.components)
        Me.DropDownButton4 = New GrapeCity.Win.Editors.DropDownButton
        Me.grp_ServiceInfo = New System.Windows.Forms.GroupBox
        Me.btn_Shusei = New System.Windows.Forms.Button
        Me.tlb_Menu = New System.Windows.Forms.ToolBar
        Me.GcDateValidator1 = New GrapeCity.Win.Editors.GcDateTimeValidator
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.spr_List, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_List_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ied_Meisyo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.idt_Nengetsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.inm_Kaigo3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tab_List, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_List.SuspendLayout()
        Me.tab_p_Guide.SuspendLayout()
        CType(Me.WebBrowser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_p_Riyousya.SuspendLayout()
        CType(Me.inm_Kaigo5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.inm_Jigyo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.inm_Shien1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.inm_Shien2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.inm_Kaigo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.inm_Kaigo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.inm_Kaigo4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ied_No, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_LimitMoney.SuspendLayout()
        CType(Me.spr_ServiceList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_ServiceList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_HokensyaInfo.SuspendLayout()
        CType(Me.icmb_ChiikiKubun, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.icmb_Kubun, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_ServiceInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'ColumnHeaderRenderer1
        '
        ColumnHeaderRenderer1.Name = "ColumnHeaderRenderer1"
        ColumnHeaderRenderer1.TextRotationAngle = 0
        '
        'RowHeaderRenderer1
        '
        RowHeaderRenderer1.Name = "RowHeaderRenderer1"
        RowHeaderRenderer1.TextRotationAngle = 0
        '
        'ColumnHeaderRenderer2
        '
        ColumnHeaderRenderer2.Name = "ColumnHeaderRenderer2"
        ColumnHeaderRenderer2.TextRotationAngle = 0
        '
        'RowHeaderRenderer2
        '
        RowHeaderRenderer2.Name = "RowHeaderRenderer2"
        RowHeaderRenderer2.TextRotationAngle = 0
        '
        'ColumnHeaderRenderer3
        '
        ColumnHeaderRenderer3.Name = "ColumnHeaderRenderer3"
        ColumnHeaderRenderer3.TextRotationAngle = 0
        '
        'RowHeaderRenderer3
        '
        RowHeaderRenderer3.Name = "RowHeaderRenderer3"
        RowHeaderRenderer3.TextRotationAngle = 0
        '
        'EnhancedColumnHeaderRenderer1
        '
        EnhancedColumnHeaderRenderer1.Name = "EnhancedColumnHeaderRenderer1"
        EnhancedColumnHeaderRenderer1.TextRotationAngle = 0
        '
        'EnhancedColumnHeaderRenderer2
        '
        EnhancedColumnHeaderRenderer2.Name = "EnhancedColumnHeaderRenderer2"
        EnhancedColumnHeaderRenderer2.TextRotationAngle = 0
        '
        'EnhancedRowHeaderRenderer1
        '
        EnhancedRowHeaderRenderer1.Name = "EnhancedRowHeaderRenderer1"
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0
        '
        'ColumnHeaderRenderer4
        '
        ColumnHeaderRenderer4.BackColor = System.Drawing.SystemColors.Control
        ColumnHeaderRenderer4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        ColumnHeaderRenderer4.ForeColor = System.Drawing.SystemColors.ControlText
        ColumnHeaderRenderer4.Name = "ColumnHeaderRenderer4"
        ColumnHeaderRenderer4.RightToLeft = System.Windows.Forms.RightToLeft.No
        ColumnHeaderRenderer4.TextRotationAngle = 0
        '
        'RowHeaderRenderer4
        '
        RowHeaderRenderer4.BackColor = System.Drawing.SystemColors.Control
        RowHeaderRenderer4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        RowHeaderRenderer4.ForeColor = System.Drawing.SystemColors.ControlText
        RowHeaderRenderer4.Name = "RowHeaderRenderer4"
        RowHeaderRenderer4.RightToLeft = System.Windows.Forms.RightToLeft.No
        RowHeaderRenderer4.TextRotationAngle = 0
        '
        'EnhancedColumnHeaderRenderer6
        '
        EnhancedColumnHeaderRenderer6.Name = "EnhancedColumnHeaderRenderer6"
        EnhancedColumnHeaderRenderer6.TextRotationAngle = 0
        '
        'EnhancedColumnHeaderRenderer5
        '
        EnhancedColumnHeaderRenderer5.Name = "EnhancedColumnHeaderRenderer5"
        EnhancedColumnHeaderRenderer5.TextRotationAngle = 0
        '
        'EnhancedRowHeaderRenderer3
        '
        EnhancedRowHeaderRenderer3.Name = "EnhancedRowHeaderRenderer3"
        EnhancedRowHeaderRenderer3.TextRotationAngle = 0
        '
        'EnhancedColumnHeaderRenderer3
        '
        EnhancedColumnHeaderRenderer3.BackColor = System.Drawing.SystemColors.Control
        EnhancedColumnHeaderRenderer3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        EnhancedColumnHeaderRenderer3.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedColumnHeaderRenderer3.Name = "EnhancedColumnHeaderRenderer3"
        EnhancedColumnHeaderRenderer3.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedColumnHeaderRenderer3.TextRotationAngle = 0
        '
        'EnhancedColumnHeaderRenderer4
        '
        EnhancedColumnHeaderRenderer4.BackColor = System.Drawing.SystemColors.Control
        EnhancedColumnHeaderRenderer4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        EnhancedColumnHeaderRenderer4.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedColumnHeaderRenderer4.Name = "EnhancedColumnHeaderRenderer4"
        EnhancedColumnHeaderRenderer4.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedColumnHeaderRenderer4.TextRotationAngle = 0
        '
        'EnhancedRowHeaderRenderer2
        '
        EnhancedRowHeaderRenderer2.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        EnhancedRowHeaderRenderer2.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer2.Name = "EnhancedRowHeaderRenderer2"
        EnhancedRowHeaderRenderer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0
        '
        'lbl_Number
        '
        Me.lbl_Number.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Number.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Number.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Number.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Number.Location = New System.Drawing.Point(8, 20)
        Me.lbl_Number.Name = "lbl_Number"
        Me.lbl_Number.Size = New System.Drawing.Size(68, 20)
        Me.lbl_Number.TabIndex = 0
        Me.lbl_Number.Text = "保険者番号"
        Me.lbl_Number.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Name
        '
        Me.lbl_Name.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Name.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Name.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Name.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Name.Location = New System.Drawing.Point(8, 41)
        Me.lbl_Name.Name = "lbl_Name"
        Me.lbl_Name.Size = New System.Drawing.Size(68, 20)
        Me.lbl_Name.TabIndex = 2
        Me.lbl_Name.Text = "保険者名称"
        Me.lbl_Name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DropDownButton2
        '
        Me.DropDownButton2.Name = "DropDownButton2"
        Me.DropDownButton2.Visible = GrapeCity.Win.Editors.ButtonVisibility.NotShown
        '
        'spr_List
        '
        Me.spr_List.AccessibleDescription = "spr_List, Sheet1, Row 0, Column 0, "
        Me.spr_List.AllowUserZoom = False
        Me.spr_List.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.spr_List.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Always
        Me.spr_List.FocusRenderer = DefaultFocusIndicatorRenderer1
        Me.spr_List.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spr_List.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.spr_List.Location = New System.Drawing.Point(3, 3)
        Me.spr_List.Name = "spr_List"
        NamedStyle1.BackColor = System.Drawing.SystemColors.Control
        NamedStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle1.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle1.Renderer = ColumnHeaderRenderer3
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle2.BackColor = System.Drawing.SystemColors.Control
        NamedStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle2.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle2.Renderer = RowHeaderRenderer3
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle3.BackColor = System.Drawing.SystemColors.Control
        NamedStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle3.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle3.Renderer = CornerRenderer1
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle4.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle4.Renderer = EnhancedColumnHeaderRenderer2
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle5.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle5.Renderer = EnhancedColumnHeaderRenderer1
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        NamedStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle6.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle6.Renderer = EnhancedRowHeaderRenderer1
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle7.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle7.Renderer = EnhancedCornerRenderer1
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle8.BackColor = System.Drawing.SystemColors.Window
        NamedStyle8.CellType = GeneralCellType1
        NamedStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle8.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle8.Renderer = GeneralCellType1
        Me.spr_List.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4, NamedStyle5, NamedStyle6, NamedStyle7, NamedStyle8})
        Me.spr_List.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spr_List.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Always
        Me.spr_List.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Both
        Me.spr_List.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_List_Sheet1})
        Me.spr_List.Size = New System.Drawing.Size(256, 526)
        SpreadSkin1.ColumnFooterDefaultStyle = NamedStyle5
        SpreadSkin1.ColumnHeaderDefaultStyle = NamedStyle4
        SpreadSkin1.CornerDefaultStyle = NamedStyle7
        SpreadSkin1.DefaultStyle = NamedStyle8
        SpreadSkin1.FocusRenderer = DefaultFocusIndicatorRenderer1
        EnhancedInterfaceRenderer1.GrayAreaColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        EnhancedInterfaceRenderer1.ScrollBoxBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabLowerActiveColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(244, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabLowerNormalColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(249, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabUpperActiveColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        EnhancedInterfaceRenderer1.SheetTabUpperNormalColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(249, Byte), Integer))
        EnhancedInterfaceRenderer1.TabStripBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        SpreadSkin1.InterfaceRenderer = EnhancedInterfaceRenderer1
        SpreadSkin1.Name = "CustomSkin1"
        SpreadSkin1.RowHeaderDefaultStyle = NamedStyle6
        SpreadSkin1.ScrollBarRenderer = EnhancedScrollBarRenderer1
        SpreadSkin1.SelectionRenderer = New FarPoint.Win.Spread.DefaultSelectionRenderer
        Me.spr_List.Skin = SpreadSkin1
        Me.spr_List.TabIndex = 1
        Me.spr_List.SetActiveViewport(0, -1, -1)
        '
        'spr_List_Sheet1
        '
        Me.spr_List_Sheet1.Reset()
        Me.spr_List_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spr_List_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_List_Sheet1.ColumnCount = 3
        Me.spr_List_Sheet1.RowCount = 0
        Me.spr_List_Sheet1.ActiveColumnIndex = -1
        Me.spr_List_Sheet1.ActiveRowIndex = -1
        Me.spr_List_Sheet1.AlternatingRows.Get(1).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "保険者番号"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "開始年月"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "保険者名称"
        Me.spr_List_Sheet1.Columns.Get(0).ForeColor = System.Drawing.Color.Black
        Me.spr_List_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(0).Label = "保険者番号"
        Me.spr_List_Sheet1.Columns.Get(0).Resizable = False
        Me.spr_List_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(0).Width = 68.0!
        Me.spr_List_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(1).Label = "開始年月"
        Me.spr_List_Sheet1.Columns.Get(1).Resizable = False
        Me.spr_List_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(1).Width = 79.0!
        Me.spr_List_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_List_Sheet1.Columns.Get(2).Label = "保険者名称"
        Me.spr_List_Sheet1.Columns.Get(2).Resizable = False
        Me.spr_List_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(2).Width = 150.0!
        Me.spr_List_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_List_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.spr_List_Sheet1.RowHeader.Columns.Default.Resizable = True
        Me.spr_List_Sheet1.RowHeader.Columns.Get(0).Width = 28.0!
        Me.spr_List_Sheet1.RowHeader.Visible = False
        Me.spr_List_Sheet1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.spr_List_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
        Me.spr_List_Sheet1.SelectionStyle = FarPoint.Win.Spread.SelectionStyles.SelectionColors
        Me.spr_List_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.spr_List_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'tlb_Sep1
        '
        Me.tlb_Sep1.Name = "tlb_Sep1"
        Me.tlb_Sep1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tlb_btn_Return
        '
        Me.tlb_btn_Return.ImageIndex = 4
        Me.tlb_btn_Return.Name = "tlb_btn_Return"
        Me.tlb_btn_Return.Text = "      戻る      "
        '
        'ied_Meisyo
        '
        Me.ied_Meisyo.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.ied_Meisyo.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ied_Meisyo.DisabledForeColor = System.Drawing.Color.Black
        Me.ied_Meisyo.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me.ied_Meisyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ied_Meisyo.Format = "HＺ"
        Me.ied_Meisyo.HighlightText = True
        Me.ied_Meisyo.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.ied_Meisyo.Location = New System.Drawing.Point(77, 41)
        Me.ied_Meisyo.MaxLength = 24
        Me.ied_Meisyo.Name = "ied_Meisyo"
        Me.GcShortcut1.SetShortcuts(Me.ied_Meisyo, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.ied_Meisyo}, New String() {"ShortcutClear"}))
        Me.ied_Meisyo.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton2})
        Me.ied_Meisyo.Size = New System.Drawing.Size(248, 20)
        Me.ied_Meisyo.TabIndex = 3
        '
        'lbl_Kubun
        '
        Me.lbl_Kubun.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Kubun.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Kubun.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Kubun.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Kubun.Location = New System.Drawing.Point(8, 83)
        Me.lbl_Kubun.Name = "lbl_Kubun"
        Me.lbl_Kubun.Size = New System.Drawing.Size(68, 20)
        Me.lbl_Kubun.TabIndex = 6
        Me.lbl_Kubun.Text = "保険者区分"
        Me.lbl_Kubun.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'idt_Nengetsu
        '
        Me.idt_Nengetsu.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.idt_Nengetsu.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.idt_Nengetsu.DisabledForeColor = System.Drawing.Color.Black
        DateEraYearDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField2.Text = "年"
        DateMonthDisplayField1.ShowLeadingZero = True
        DateLiteralDisplayField3.Text = "月"
        '
        'idt_Nengetsu.DisplayFields
        '
        Me.idt_Nengetsu.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.DateDisplayField() {DateEraDisplayField1, DateEraYearDisplayField1, DateLiteralDisplayField2, DateMonthDisplayField1, DateLiteralDisplayField3})
        '
        'idt_Nengetsu.DropDown
        '
        Me.idt_Nengetsu.DropDown.AllowDrop = False
        '
        'idt_Nengetsu.DropDownCalendar
        '
        Me.idt_Nengetsu.DropDownCalendar.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DateLiteralField2.Text = "年"
        DateLiteralField3.Text = "月"
        '
        'idt_Nengetsu.Fields
        '
        Me.idt_Nengetsu.Fields.AddRange(New GrapeCity.Win.Editors.Fields.DateField() {DateEraField1, DateEraYearField1, DateLiteralField2, DateMonthField1, DateLiteralField3})
        Me.idt_Nengetsu.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me.idt_Nengetsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.idt_Nengetsu.HighlightText = GrapeCity.Win.Editors.HighlightText.All
        Me.idt_Nengetsu.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.idt_Nengetsu.Location = New System.Drawing.Point(77, 62)
        Me.idt_Nengetsu.Name = "idt_Nengetsu"
        Me.GcShortcut1.SetShortcuts(Me.idt_Nengetsu, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.idt_Nengetsu}, New String() {"ShortcutClear"}))
        Me.idt_Nengetsu.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton3})
        Me.idt_Nengetsu.Size = New System.Drawing.Size(82, 20)
        Me.idt_Nengetsu.TabIndex = 5
        ValueProcess1.ValueProcessOption = GrapeCity.Win.Editors.ValueProcessOption.Round
        Me.GcDateValidator1.GetValidateActions(Me.idt_Nengetsu).AddRange(New GrapeCity.Win.Editors.ValidateAction() {ValueProcess1})
        Me.GcDateValidator1.GetValidateItems(Me.idt_Nengetsu).AddRange(New Object() {InvalidRange1})
        Me.idt_Nengetsu.Value = New Date(2012, 4, 1, 0, 0, 0, 0)
        '
        'DropDownButton3
        '
        Me.DropDownButton3.Name = "DropDownButton3"
        Me.DropDownButton3.Visible = GrapeCity.Win.Editors.ButtonVisibility.NotShown
        '
        'DropDownButton12
        '
        Me.DropDownButton12.Name = "DropDownButton12"
        Me.DropDownButton12.Visible = GrapeCity.Win.Editors.ButtonVisibility.NotShown
        '
        'inm_Kaigo3
        '
        Me.inm_Kaigo3.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.inm_Kaigo3.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Kaigo3.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField1.GroupSizes = New Integer() {3, 0}
        '
        'inm_Kaigo3.DisplayFields
        '
        Me.inm_Kaigo3.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField1, NumberIntegerPartDisplayField1})
        '
        'inm_Kaigo3.DropDown
        '
        Me.inm_Kaigo3.DropDown.AllowDrop = False
        '
        'inm_Kaigo3.DropDownCalculator
        '
        Me.inm_Kaigo3.DropDownCalculator.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo3.Fields.DecimalPart.MaxDigits = 0
        Me.inm_Kaigo3.Fields.IntegerPart.GroupSizes = New Integer() {3, 0}
        Me.inm_Kaigo3.Fields.IntegerPart.MaxDigits = 6
        Me.inm_Kaigo3.Fields.IntegerPart.MinDigits = 1
        Me.inm_Kaigo3.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me.inm_Kaigo3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo3.HighlightText = True
        Me.inm_Kaigo3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Kaigo3.Location = New System.Drawing.Point(300, 37)
        Me.inm_Kaigo3.Name = "inm_Kaigo3"
        Me.inm_Kaigo3.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.inm_Kaigo3, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.inm_Kaigo3}, New String() {"SetZero"}))
        Me.inm_Kaigo3.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton10})
        Me.inm_Kaigo3.Size = New System.Drawing.Size(56, 20)
        Me.inm_Kaigo3.TabIndex = 18
        ValueProcess2.ValueProcessOption = GrapeCity.Win.Editors.ValueProcessOption.Round
        Me.GcNumberValidator1.GetValidateActions(Me.inm_Kaigo3).AddRange(New GrapeCity.Win.Editors.ValidateAction() {ValueProcess2})
        InvalidRange2.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        InvalidRange2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberValidator1.GetValidateItems(Me.inm_Kaigo3).AddRange(New Object() {InvalidRange2})
        Me.inm_Kaigo3.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'DropDownButton10
        '
        Me.DropDownButton10.Name = "DropDownButton10"
        Me.DropDownButton10.Visible = GrapeCity.Win.Editors.ButtonVisibility.NotShown
        '
        'lbl_StartYearMonth
        '
        Me.lbl_StartYearMonth.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_StartYearMonth.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_StartYearMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_StartYearMonth.ForeColor = System.Drawing.Color.Blue
        Me.lbl_StartYearMonth.Location = New System.Drawing.Point(8, 62)
        Me.lbl_StartYearMonth.Name = "lbl_StartYearMonth"
        Me.lbl_StartYearMonth.Size = New System.Drawing.Size(68, 20)
        Me.lbl_StartYearMonth.TabIndex = 4
        Me.lbl_StartYearMonth.Text = "開始年月"
        Me.lbl_StartYearMonth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tab_List
        '
        Me.tab_List.Cursor = System.Windows.Forms.Cursors.Default
        Me.tab_List.Location = New System.Drawing.Point(0, 67)
        Me.tab_List.Name = "tab_List"
        Me.tab_List.NavigatorStyle = New GrapeCity.Win.Containers.NavigatorStyle(System.Drawing.Color.Empty, System.Drawing.Color.Empty, GrapeCity.Win.Containers.VisualStyle.Normal, CType((GrapeCity.Win.Containers.TabNavigatorType.ImageOnly Or GrapeCity.Win.Containers.TabNavigatorType.Up), GrapeCity.Win.Containers.TabNavigatorType), New System.Drawing.Size(0, 0), "", "", "", "")
        Me.tab_List.Size = New System.Drawing.Size(270, 558)
        Me.tab_List.SizeMode = GrapeCity.Win.Containers.TabSizeMode.FillToRight
        Me.tab_List.TabIndex = 25
        Me.tab_List.TabPages.Add(Me.tab_p_Guide)
        Me.tab_List.TabPages.Add(Me.tab_p_Riyousya)
        Me.tab_List.TabStyle = New GrapeCity.Win.Containers.TabStyle(System.Drawing.Color.Empty, System.Drawing.Color.Empty, System.Drawing.Color.Empty, Nothing, GrapeCity.Win.Common.TextEffect.None, GrapeCity.Win.Common.TextHAlign.Near, GrapeCity.Win.Common.TextVAlign.Near, GrapeCity.Win.Common.ImageAlign.Near, GrapeCity.Win.Common.TextWrapMode.Word, GrapeCity.Win.Common.EllipsisMode.None, Nothing, Nothing, New GrapeCity.Win.Common.Margins(0, 0, 0, 0), New System.Drawing.Size(125, 18))
        Me.tab_List.TransparentBackground = True
        '
        'tab_p_Guide
        '
        Me.tab_p_Guide.Controls.Add(Me.WebBrowser)
        Me.tab_p_Guide.Location = New System.Drawing.Point(4, 22)
        Me.tab_p_Guide.Name = "tab_p_Guide"
        Me.tab_p_Guide.Size = New System.Drawing.Size(262, 532)
        Me.tab_p_Guide.TabIndex = 0
        Me.tab_p_Guide.Text = "入力のヒント"
        '
        'WebBrowser
        '
        Me.WebBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser.Enabled = True
        Me.WebBrowser.Location = New System.Drawing.Point(3, 3)
        Me.WebBrowser.OcxState = CType(resources.GetObject("WebBrowser.OcxState"), System.Windows.Forms.AxHost.State)
        Me.WebBrowser.Size = New System.Drawing.Size(256, 526)
        Me.WebBrowser.TabIndex = 0
        Me.WebBrowser.TabStop = False
        '
        'tab_p_Riyousya
        '
        Me.tab_p_Riyousya.Controls.Add(Me.spr_List)
        Me.tab_p_Riyousya.Location = New System.Drawing.Point(4, 22)
        Me.tab_p_Riyousya.Name = "tab_p_Riyousya"
        Me.tab_p_Riyousya.Size = New System.Drawing.Size(262, 532)
        Me.tab_p_Riyousya.TabIndex = 1
        Me.tab_p_Riyousya.Text = "保険者一覧"
        '
        'inm_Kaigo5
        '
        Me.inm_Kaigo5.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.inm_Kaigo5.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Kaigo5.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField2.GroupSizes = New Integer() {3, 0}
        '
        'inm_Kaigo5.DisplayFields
        '
        Me.inm_Kaigo5.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField2, NumberIntegerPartDisplayField2})
        '
        'inm_Kaigo5.DropDown
        '
        Me.inm_Kaigo5.DropDown.AllowDrop = False
        '
        'inm_Kaigo5.DropDownCalculator
        '
        Me.inm_Kaigo5.DropDownCalculator.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo5.Fields.DecimalPart.MaxDigits = 0
        Me.inm_Kaigo5.Fields.IntegerPart.GroupSizes = New Integer() {3, 0}
        Me.inm_Kaigo5.Fields.IntegerPart.MaxDigits = 6
        Me.inm_Kaigo5.Fields.IntegerPart.MinDigits = 1
        Me.inm_Kaigo5.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me.inm_Kaigo5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo5.HighlightText = True
        Me.inm_Kaigo5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Kaigo5.Location = New System.Drawing.Point(412, 37)
        Me.inm_Kaigo5.Name = "inm_Kaigo5"
        Me.inm_Kaigo5.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.inm_Kaigo5, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.inm_Kaigo5}, New String() {"SetZero"}))
        Me.inm_Kaigo5.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton12})
        Me.inm_Kaigo5.Size = New System.Drawing.Size(56, 20)
        Me.inm_Kaigo5.TabIndex = 20
        ValueProcess3.ValueProcessOption = GrapeCity.Win.Editors.ValueProcessOption.Round
        Me.GcNumberValidator1.GetValidateActions(Me.inm_Kaigo5).AddRange(New GrapeCity.Win.Editors.ValidateAction() {ValueProcess3})
        InvalidRange3.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        InvalidRange3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberValidator1.GetValidateItems(Me.inm_Kaigo5).AddRange(New Object() {InvalidRange3})
        Me.inm_Kaigo5.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'inm_Jigyo
        '
        Me.inm_Jigyo.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.inm_Jigyo.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Jigyo.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField3.GroupSizes = New Integer() {3, 0}
        '
        'inm_Jigyo.DisplayFields
        '
        Me.inm_Jigyo.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField3, NumberIntegerPartDisplayField3})
        '
        'inm_Jigyo.DropDown
        '
        Me.inm_Jigyo.DropDown.AllowDrop = False
        '
        'inm_Jigyo.DropDownCalculator
        '
        Me.inm_Jigyo.DropDownCalculator.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Jigyo.Fields.DecimalPart.MaxDigits = 0
        Me.inm_Jigyo.Fields.IntegerPart.GroupSizes = New Integer() {3, 0}
        Me.inm_Jigyo.Fields.IntegerPart.MaxDigits = 6
        Me.inm_Jigyo.Fields.IntegerPart.MinDigits = 1
        Me.inm_Jigyo.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me.inm_Jigyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Jigyo.HighlightText = True
        Me.inm_Jigyo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Jigyo.Location = New System.Drawing.Point(6, 37)
        Me.inm_Jigyo.Name = "inm_Jigyo"
        Me.inm_Jigyo.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.inm_Jigyo, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.inm_Jigyo}, New String() {"SetZero"}))
        Me.inm_Jigyo.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton5})
        Me.inm_Jigyo.Size = New System.Drawing.Size(70, 20)
        Me.inm_Jigyo.TabIndex = 13
        ValueProcess4.ValueProcessOption = GrapeCity.Win.Editors.ValueProcessOption.Round
        Me.GcNumberValidator1.GetValidateActions(Me.inm_Jigyo).AddRange(New GrapeCity.Win.Editors.ValidateAction() {ValueProcess4})
        InvalidRange4.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        InvalidRange4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberValidator1.GetValidateItems(Me.inm_Jigyo).AddRange(New Object() {InvalidRange4})
        Me.inm_Jigyo.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'DropDownButton5
        '
        Me.DropDownButton5.Name = "DropDownButton5"
        Me.DropDownButton5.Visible = GrapeCity.Win.Editors.ButtonVisibility.NotShown
        '
        'inm_Shien1
        '
        Me.inm_Shien1.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.inm_Shien1.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Shien1.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField4.GroupSizes = New Integer() {3, 0}
        '
        'inm_Shien1.DisplayFields
        '
        Me.inm_Shien1.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField4, NumberIntegerPartDisplayField4})
        '
        'inm_Shien1.DropDown
        '
        Me.inm_Shien1.DropDown.AllowDrop = False
        '
        'inm_Shien1.DropDownCalculator
        '
        Me.inm_Shien1.DropDownCalculator.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Shien1.Fields.DecimalPart.MaxDigits = 0
        Me.inm_Shien1.Fields.IntegerPart.GroupSizes = New Integer() {3, 0}
        Me.inm_Shien1.Fields.IntegerPart.MaxDigits = 6
        Me.inm_Shien1.Fields.IntegerPart.MinDigits = 1
        Me.inm_Shien1.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me.inm_Shien1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Shien1.HighlightText = True
        Me.inm_Shien1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Shien1.Location = New System.Drawing.Point(76, 37)
        Me.inm_Shien1.Name = "inm_Shien1"
        Me.inm_Shien1.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.inm_Shien1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.inm_Shien1}, New String() {"SetZero"}))
        Me.inm_Shien1.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton6})
        Me.inm_Shien1.Size = New System.Drawing.Size(56, 20)
        Me.inm_Shien1.TabIndex = 14
        ValueProcess5.ValueProcessOption = GrapeCity.Win.Editors.ValueProcessOption.Round
        Me.GcNumberValidator1.GetValidateActions(Me.inm_Shien1).AddRange(New GrapeCity.Win.Editors.ValidateAction() {ValueProcess5})
        InvalidRange5.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        InvalidRange5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberValidator1.GetValidateItems(Me.inm_Shien1).AddRange(New Object() {InvalidRange5})
        Me.inm_Shien1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'DropDownButton6
        '
        Me.DropDownButton6.Name = "DropDownButton6"
        Me.DropDownButton6.Visible = GrapeCity.Win.Editors.ButtonVisibility.NotShown
        '
        'inm_Shien2
        '
        Me.inm_Shien2.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.inm_Shien2.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Shien2.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField5.GroupSizes = New Integer() {3, 0}
        '
        'inm_Shien2.DisplayFields
        '
        Me.inm_Shien2.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField5, NumberIntegerPartDisplayField5})
        '
        'inm_Shien2.DropDown
        '
        Me.inm_Shien2.DropDown.AllowDrop = False
        '
        'inm_Shien2.DropDownCalculator
        '
        Me.inm_Shien2.DropDownCalculator.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Shien2.Fields.DecimalPart.MaxDigits = 0
        Me.inm_Shien2.Fields.IntegerPart.GroupSizes = New Integer() {3, 0}
        Me.inm_Shien2.Fields.IntegerPart.MaxDigits = 6
        Me.inm_Shien2.Fields.IntegerPart.MinDigits = 1
        Me.inm_Shien2.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me.inm_Shien2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Shien2.HighlightText = True
        Me.inm_Shien2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Shien2.Location = New System.Drawing.Point(132, 37)
        Me.inm_Shien2.Name = "inm_Shien2"
        Me.inm_Shien2.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.inm_Shien2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.inm_Shien2}, New String() {"SetZero"}))
        Me.inm_Shien2.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton7})
        Me.inm_Shien2.Size = New System.Drawing.Size(56, 20)
        Me.inm_Shien2.TabIndex = 15
        ValueProcess6.ValueProcessOption = GrapeCity.Win.Editors.ValueProcessOption.Round
        Me.GcNumberValidator1.GetValidateActions(Me.inm_Shien2).AddRange(New GrapeCity.Win.Editors.ValidateAction() {ValueProcess6})
        InvalidRange6.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        InvalidRange6.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberValidator1.GetValidateItems(Me.inm_Shien2).AddRange(New Object() {InvalidRange6})
        Me.inm_Shien2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'DropDownButton7
        '
        Me.DropDownButton7.Name = "DropDownButton7"
        Me.DropDownButton7.Visible = GrapeCity.Win.Editors.ButtonVisibility.NotShown
        '
        'inm_Kaigo1
        '
        Me.inm_Kaigo1.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.inm_Kaigo1.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Kaigo1.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField6.GroupSizes = New Integer() {3, 0}
        '
        'inm_Kaigo1.DisplayFields
        '
        Me.inm_Kaigo1.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField6, NumberIntegerPartDisplayField6})
        '
        'inm_Kaigo1.DropDown
        '
        Me.inm_Kaigo1.DropDown.AllowDrop = False
        '
        'inm_Kaigo1.DropDownCalculator
        '
        Me.inm_Kaigo1.DropDownCalculator.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo1.Fields.DecimalPart.MaxDigits = 0
        Me.inm_Kaigo1.Fields.IntegerPart.GroupSizes = New Integer() {3, 0}
        Me.inm_Kaigo1.Fields.IntegerPart.MaxDigits = 6
        Me.inm_Kaigo1.Fields.IntegerPart.MinDigits = 1
        Me.inm_Kaigo1.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me.inm_Kaigo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo1.HighlightText = True
        Me.inm_Kaigo1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Kaigo1.Location = New System.Drawing.Point(188, 37)
        Me.inm_Kaigo1.Name = "inm_Kaigo1"
        Me.inm_Kaigo1.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.inm_Kaigo1, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.inm_Kaigo1}, New String() {"SetZero"}))
        Me.inm_Kaigo1.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton8})
        Me.inm_Kaigo1.Size = New System.Drawing.Size(56, 20)
        Me.inm_Kaigo1.TabIndex = 16
        ValueProcess7.ValueProcessOption = GrapeCity.Win.Editors.ValueProcessOption.Round
        Me.GcNumberValidator1.GetValidateActions(Me.inm_Kaigo1).AddRange(New GrapeCity.Win.Editors.ValidateAction() {ValueProcess7})
        InvalidRange7.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        InvalidRange7.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberValidator1.GetValidateItems(Me.inm_Kaigo1).AddRange(New Object() {InvalidRange7})
        Me.inm_Kaigo1.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'DropDownButton8
        '
        Me.DropDownButton8.Name = "DropDownButton8"
        Me.DropDownButton8.Visible = GrapeCity.Win.Editors.ButtonVisibility.NotShown
        '
        'inm_Kaigo2
        '
        Me.inm_Kaigo2.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.inm_Kaigo2.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Kaigo2.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField7.GroupSizes = New Integer() {3, 0}
        '
        'inm_Kaigo2.DisplayFields
        '
        Me.inm_Kaigo2.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField7, NumberIntegerPartDisplayField7})
        '
        'inm_Kaigo2.DropDown
        '
        Me.inm_Kaigo2.DropDown.AllowDrop = False
        '
        'inm_Kaigo2.DropDownCalculator
        '
        Me.inm_Kaigo2.DropDownCalculator.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo2.Fields.DecimalPart.MaxDigits = 0
        Me.inm_Kaigo2.Fields.IntegerPart.GroupSizes = New Integer() {3, 0}
        Me.inm_Kaigo2.Fields.IntegerPart.MaxDigits = 6
        Me.inm_Kaigo2.Fields.IntegerPart.MinDigits = 1
        Me.inm_Kaigo2.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me.inm_Kaigo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo2.HighlightText = True
        Me.inm_Kaigo2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Kaigo2.Location = New System.Drawing.Point(244, 37)
        Me.inm_Kaigo2.Name = "inm_Kaigo2"
        Me.inm_Kaigo2.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.inm_Kaigo2, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.inm_Kaigo2}, New String() {"SetZero"}))
        Me.inm_Kaigo2.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton9})
        Me.inm_Kaigo2.Size = New System.Drawing.Size(56, 20)
        Me.inm_Kaigo2.TabIndex = 17
        ValueProcess8.ValueProcessOption = GrapeCity.Win.Editors.ValueProcessOption.Round
        Me.GcNumberValidator1.GetValidateActions(Me.inm_Kaigo2).AddRange(New GrapeCity.Win.Editors.ValidateAction() {ValueProcess8})
        InvalidRange8.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        InvalidRange8.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberValidator1.GetValidateItems(Me.inm_Kaigo2).AddRange(New Object() {InvalidRange8})
        Me.inm_Kaigo2.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'DropDownButton9
        '
        Me.DropDownButton9.Name = "DropDownButton9"
        Me.DropDownButton9.Visible = GrapeCity.Win.Editors.ButtonVisibility.NotShown
        '
        'inm_Kaigo4
        '
        Me.inm_Kaigo4.ContentAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.inm_Kaigo4.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.inm_Kaigo4.DisabledForeColor = System.Drawing.Color.Black
        NumberIntegerPartDisplayField8.GroupSizes = New Integer() {3, 0}
        '
        'inm_Kaigo4.DisplayFields
        '
        Me.inm_Kaigo4.DisplayFields.AddRange(New GrapeCity.Win.Editors.Fields.NumberDisplayField() {NumberSignDisplayField8, NumberIntegerPartDisplayField8})
        '
        'inm_Kaigo4.DropDown
        '
        Me.inm_Kaigo4.DropDown.AllowDrop = False
        '
        'inm_Kaigo4.DropDownCalculator
        '
        Me.inm_Kaigo4.DropDownCalculator.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo4.Fields.DecimalPart.MaxDigits = 0
        Me.inm_Kaigo4.Fields.IntegerPart.GroupSizes = New Integer() {3, 0}
        Me.inm_Kaigo4.Fields.IntegerPart.MaxDigits = 6
        Me.inm_Kaigo4.Fields.IntegerPart.MinDigits = 1
        Me.inm_Kaigo4.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me.inm_Kaigo4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.inm_Kaigo4.HighlightText = True
        Me.inm_Kaigo4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.inm_Kaigo4.Location = New System.Drawing.Point(356, 37)
        Me.inm_Kaigo4.Name = "inm_Kaigo4"
        Me.inm_Kaigo4.NegativeColor = System.Drawing.Color.Black
        Me.GcShortcut1.SetShortcuts(Me.inm_Kaigo4, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.inm_Kaigo4}, New String() {"SetZero"}))
        Me.inm_Kaigo4.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton11})
        Me.inm_Kaigo4.Size = New System.Drawing.Size(56, 20)
        Me.inm_Kaigo4.TabIndex = 19
        ValueProcess9.ValueProcessOption = GrapeCity.Win.Editors.ValueProcessOption.Round
        Me.GcNumberValidator1.GetValidateActions(Me.inm_Kaigo4).AddRange(New GrapeCity.Win.Editors.ValidateAction() {ValueProcess9})
        InvalidRange9.MaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        InvalidRange9.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.GcNumberValidator1.GetValidateItems(Me.inm_Kaigo4).AddRange(New Object() {InvalidRange9})
        Me.inm_Kaigo4.ValueSign = GrapeCity.Win.Editors.ValueSignControl.Positive
        '
        'DropDownButton11
        '
        Me.DropDownButton11.Name = "DropDownButton11"
        Me.DropDownButton11.Visible = GrapeCity.Win.Editors.ButtonVisibility.NotShown
        '
        'ied_No
        '
        Me.ied_No.AllowSpace = GrapeCity.Win.Editors.AllowSpace.None
        Me.ied_No.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.ied_No.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ied_No.DisabledForeColor = System.Drawing.Color.Black
        Me.ied_No.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.Flat
        Me.ied_No.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ied_No.Format = "9"
        Me.ied_No.HighlightText = True
        Me.ied_No.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.ied_No.Location = New System.Drawing.Point(77, 20)
        Me.ied_No.MaxLength = 6
        Me.ied_No.Name = "ied_No"
        Me.GcShortcut1.SetShortcuts(Me.ied_No, New GrapeCity.Win.Editors.ShortcutCollection(New System.Windows.Forms.Keys() {System.Windows.Forms.Keys.F2}, New Object() {Me.ied_No}, New String() {"ShortcutClear"}))
        Me.ied_No.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton1})
        Me.ied_No.Size = New System.Drawing.Size(43, 20)
        Me.ied_No.TabIndex = 1
        '
        'DropDownButton1
        '
        Me.DropDownButton1.Name = "DropDownButton1"
        Me.DropDownButton1.Visible = GrapeCity.Win.Editors.ButtonVisibility.NotShown
        '
        'btn_Left
        '
        Me.btn_Left.Image = CType(resources.GetObject("btn_Left.Image"), System.Drawing.Image)
        Me.btn_Left.Location = New System.Drawing.Point(278, 288)
        Me.btn_Left.Name = "btn_Left"
        Me.btn_Left.Size = New System.Drawing.Size(33, 33)
        Me.btn_Left.TabIndex = 23
        '
        'tlb_Sep2
        '
        Me.tlb_Sep2.Name = "tlb_Sep2"
        Me.tlb_Sep2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'tlb_btn_Delete
        '
        Me.tlb_btn_Delete.ImageIndex = 6
        Me.tlb_btn_Delete.Name = "tlb_btn_Delete"
        Me.tlb_btn_Delete.Text = "削除"
        '
        'tlb_btn_New
        '
        Me.tlb_btn_New.ImageIndex = 5
        Me.tlb_btn_New.Name = "tlb_btn_New"
        Me.tlb_btn_New.Text = "新規作成"
        '
        'tlb_btn_Print
        '
        Me.tlb_btn_Print.ImageIndex = 7
        Me.tlb_btn_Print.Name = "tlb_btn_Print"
        Me.tlb_btn_Print.Text = "印刷"
        '
        'btn_Right
        '
        Me.btn_Right.Image = CType(resources.GetObject("btn_Right.Image"), System.Drawing.Image)
        Me.btn_Right.Location = New System.Drawing.Point(278, 174)
        Me.btn_Right.Name = "btn_Right"
        Me.btn_Right.Size = New System.Drawing.Size(33, 33)
        Me.btn_Right.TabIndex = 26
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        Me.ImageList1.Images.SetKeyName(5, "")
        Me.ImageList1.Images.SetKeyName(6, "")
        Me.ImageList1.Images.SetKeyName(7, "")
        '
        'tlb_Sep3
        '
        Me.tlb_Sep3.Name = "tlb_Sep3"
        Me.tlb_Sep3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'grp_LimitMoney
        '
        Me.grp_LimitMoney.Controls.Add(Me.inm_Jigyo)
        Me.grp_LimitMoney.Controls.Add(Me.lbl_Keika)
        Me.grp_LimitMoney.Controls.Add(Me.inm_Shien1)
        Me.grp_LimitMoney.Controls.Add(Me.lbl_Youshien1)
        Me.grp_LimitMoney.Controls.Add(Me.lbl_Youshien2)
        Me.grp_LimitMoney.Controls.Add(Me.lbl_Youkaigo1)
        Me.grp_LimitMoney.Controls.Add(Me.lbl_Youkaigo2)
        Me.grp_LimitMoney.Controls.Add(Me.inm_Shien2)
        Me.grp_LimitMoney.Controls.Add(Me.inm_Kaigo1)
        Me.grp_LimitMoney.Controls.Add(Me.inm_Kaigo2)
        Me.grp_LimitMoney.Controls.Add(Me.lbl_Kaigo3)
        Me.grp_LimitMoney.Controls.Add(Me.lbl_Kaigo4)
        Me.grp_LimitMoney.Controls.Add(Me.lbl_Kaigo5)
        Me.grp_LimitMoney.Controls.Add(Me.inm_Kaigo4)
        Me.grp_LimitMoney.Controls.Add(Me.inm_Kaigo5)
        Me.grp_LimitMoney.Controls.Add(Me.inm_Kaigo3)
        Me.grp_LimitMoney.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_LimitMoney.Location = New System.Drawing.Point(6, 134)
        Me.grp_LimitMoney.Name = "grp_LimitMoney"
        Me.grp_LimitMoney.Size = New System.Drawing.Size(474, 66)
        Me.grp_LimitMoney.TabIndex = 12
        Me.grp_LimitMoney.TabStop = False
        Me.grp_LimitMoney.Text = "区分支給限度"
        '
        'lbl_Keika
        '
        Me.lbl_Keika.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Keika.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Keika.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Keika.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Keika.Location = New System.Drawing.Point(6, 16)
        Me.lbl_Keika.Name = "lbl_Keika"
        Me.lbl_Keika.Size = New System.Drawing.Size(70, 20)
        Me.lbl_Keika.TabIndex = 0
        Me.lbl_Keika.Text = "事業対象者"
        Me.lbl_Keika.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Youshien1
        '
        Me.lbl_Youshien1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Youshien1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Youshien1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Youshien1.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Youshien1.Location = New System.Drawing.Point(76, 16)
        Me.lbl_Youshien1.Name = "lbl_Youshien1"
        Me.lbl_Youshien1.Size = New System.Drawing.Size(56, 20)
        Me.lbl_Youshien1.TabIndex = 0
        Me.lbl_Youshien1.Text = "要支援1"
        Me.lbl_Youshien1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Youshien2
        '
        Me.lbl_Youshien2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Youshien2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Youshien2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Youshien2.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Youshien2.Location = New System.Drawing.Point(132, 16)
        Me.lbl_Youshien2.Name = "lbl_Youshien2"
        Me.lbl_Youshien2.Size = New System.Drawing.Size(56, 20)
        Me.lbl_Youshien2.TabIndex = 0
        Me.lbl_Youshien2.Text = "要支援2"
        Me.lbl_Youshien2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Youkaigo1
        '
        Me.lbl_Youkaigo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Youkaigo1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Youkaigo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Youkaigo1.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Youkaigo1.Location = New System.Drawing.Point(188, 16)
        Me.lbl_Youkaigo1.Name = "lbl_Youkaigo1"
        Me.lbl_Youkaigo1.Size = New System.Drawing.Size(56, 20)
        Me.lbl_Youkaigo1.TabIndex = 0
        Me.lbl_Youkaigo1.Text = "要介護1"
        Me.lbl_Youkaigo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Youkaigo2
        '
        Me.lbl_Youkaigo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Youkaigo2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Youkaigo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Youkaigo2.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Youkaigo2.Location = New System.Drawing.Point(244, 16)
        Me.lbl_Youkaigo2.Name = "lbl_Youkaigo2"
        Me.lbl_Youkaigo2.Size = New System.Drawing.Size(56, 20)
        Me.lbl_Youkaigo2.TabIndex = 0
        Me.lbl_Youkaigo2.Text = "要介護2"
        Me.lbl_Youkaigo2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Kaigo3
        '
        Me.lbl_Kaigo3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Kaigo3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Kaigo3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Kaigo3.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Kaigo3.Location = New System.Drawing.Point(300, 16)
        Me.lbl_Kaigo3.Name = "lbl_Kaigo3"
        Me.lbl_Kaigo3.Size = New System.Drawing.Size(56, 20)
        Me.lbl_Kaigo3.TabIndex = 0
        Me.lbl_Kaigo3.Text = "要介護3"
        Me.lbl_Kaigo3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Kaigo4
        '
        Me.lbl_Kaigo4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Kaigo4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Kaigo4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Kaigo4.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Kaigo4.Location = New System.Drawing.Point(356, 16)
        Me.lbl_Kaigo4.Name = "lbl_Kaigo4"
        Me.lbl_Kaigo4.Size = New System.Drawing.Size(56, 20)
        Me.lbl_Kaigo4.TabIndex = 0
        Me.lbl_Kaigo4.Text = "要介護4"
        Me.lbl_Kaigo4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Kaigo5
        '
        Me.lbl_Kaigo5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_Kaigo5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Kaigo5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_Kaigo5.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Kaigo5.Location = New System.Drawing.Point(412, 16)
        Me.lbl_Kaigo5.Name = "lbl_Kaigo5"
        Me.lbl_Kaigo5.Size = New System.Drawing.Size(56, 20)
        Me.lbl_Kaigo5.TabIndex = 0
        Me.lbl_Kaigo5.Text = "要介護5"
        Me.lbl_Kaigo5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'spr_ServiceList_Sheet1
        '
        Me.spr_ServiceList_Sheet1.Reset()
        Me.spr_ServiceList_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spr_ServiceList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_ServiceList_Sheet1.ColumnCount = 9
        Me.spr_ServiceList_Sheet1.RowCount = 0
        Me.spr_ServiceList_Sheet1.ActiveColumnIndex = -1
        Me.spr_ServiceList_Sheet1.ActiveRowIndex = -1
        Me.spr_ServiceList_Sheet1.AlternatingRows.Get(1).BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.spr_ServiceList_Sheet1.ColumnFooter.Columns.Default.Resizable = False
        Me.spr_ServiceList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "ｺｰﾄﾞ"
        Me.spr_ServiceList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "要支援1"
        Me.spr_ServiceList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "要支援2"
        Me.spr_ServiceList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "要介護1"
        Me.spr_ServiceList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "要介護2"
        Me.spr_ServiceList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "要介護3"
        Me.spr_ServiceList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "要介護4"
        Me.spr_ServiceList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "要介護5"
        Me.spr_ServiceList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "基準該当"
        Me.spr_ServiceList_Sheet1.ColumnHeader.Columns.Default.Resizable = False
        Me.spr_ServiceList_Sheet1.ColumnHeader.Rows.Get(0).Height = 18.0!
        Me.spr_ServiceList_Sheet1.Columns.Default.Resizable = False
        Me.spr_ServiceList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ServiceList_Sheet1.Columns.Get(0).Label = "ｺｰﾄﾞ"
        Me.spr_ServiceList_Sheet1.Columns.Get(0).Locked = False
        Me.spr_ServiceList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ServiceList_Sheet1.Columns.Get(0).Width = 47.0!
        Me.spr_ServiceList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_ServiceList_Sheet1.Columns.Get(1).Label = "要支援1"
        Me.spr_ServiceList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ServiceList_Sheet1.Columns.Get(1).Width = 56.0!
        Me.spr_ServiceList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_ServiceList_Sheet1.Columns.Get(2).Label = "要支援2"
        Me.spr_ServiceList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ServiceList_Sheet1.Columns.Get(2).Width = 56.0!
        Me.spr_ServiceList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_ServiceList_Sheet1.Columns.Get(3).Label = "要介護1"
        Me.spr_ServiceList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ServiceList_Sheet1.Columns.Get(3).Width = 56.0!
        Me.spr_ServiceList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_ServiceList_Sheet1.Columns.Get(4).Label = "要介護2"
        Me.spr_ServiceList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ServiceList_Sheet1.Columns.Get(4).Width = 56.0!
        Me.spr_ServiceList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_ServiceList_Sheet1.Columns.Get(5).Label = "要介護3"
        Me.spr_ServiceList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ServiceList_Sheet1.Columns.Get(5).Width = 56.0!
        Me.spr_ServiceList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_ServiceList_Sheet1.Columns.Get(6).Label = "要介護4"
        Me.spr_ServiceList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ServiceList_Sheet1.Columns.Get(6).Width = 56.0!
        Me.spr_ServiceList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_ServiceList_Sheet1.Columns.Get(7).Label = "要介護5"
        Me.spr_ServiceList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ServiceList_Sheet1.Columns.Get(7).Width = 56.0!
        Me.spr_ServiceList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_ServiceList_Sheet1.Columns.Get(8).Label = "基準該当"
        Me.spr_ServiceList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ServiceList_Sheet1.Columns.Get(8).Width = 56.0!
        Me.spr_ServiceList_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_ServiceList_Sheet1.FrozenColumnCount = 1
        Me.spr_ServiceList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.spr_ServiceList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_ServiceList_Sheet1.RowHeader.Rows.Default.Resizable = False
        Me.spr_ServiceList_Sheet1.RowHeader.Visible = False
        Me.spr_ServiceList_Sheet1.Rows.Default.Resizable = False
        Me.spr_ServiceList_Sheet1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(60, Byte), Integer))
        Me.spr_ServiceList_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.Single
        Me.spr_ServiceList_Sheet1.SelectionStyle = FarPoint.Win.Spread.SelectionStyles.SelectionColors
        Me.spr_ServiceList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.spr_ServiceList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'spr_ServiceList
        '
        Me.spr_ServiceList.AccessibleDescription = "spr_ServiceList, Sheet1, Row 0, Column 0, "
        Me.spr_ServiceList.AllowUserZoom = False
        Me.spr_ServiceList.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.spr_ServiceList.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Always
        Me.spr_ServiceList.FocusRenderer = DefaultFocusIndicatorRenderer2
        Me.spr_ServiceList.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.spr_ServiceList.Location = New System.Drawing.Point(8, 18)
        Me.spr_ServiceList.Name = "spr_ServiceList"
        NamedStyle9.BackColor = System.Drawing.SystemColors.Control
        NamedStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle9.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle9.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle9.Renderer = ColumnHeaderRenderer4
        NamedStyle9.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle10.BackColor = System.Drawing.SystemColors.Control
        NamedStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle10.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle10.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle10.Renderer = RowHeaderRenderer4
        NamedStyle10.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle11.BackColor = System.Drawing.SystemColors.Control
        NamedStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle11.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle11.Renderer = CornerRenderer2
        NamedStyle11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle12.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle12.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle12.Renderer = EnhancedColumnHeaderRenderer6
        NamedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle13.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle13.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle13.Renderer = EnhancedColumnHeaderRenderer5
        NamedStyle13.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        NamedStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle14.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle14.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle14.Renderer = EnhancedRowHeaderRenderer3
        NamedStyle14.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle15.BackColor = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(233, Byte), Integer))
        NamedStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle15.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle15.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle15.Renderer = EnhancedCornerRenderer2
        NamedStyle15.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle16.BackColor = System.Drawing.SystemColors.Window
        NamedStyle16.CellType = GeneralCellType2
        NamedStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle16.NoteIndicatorColor = System.Drawing.Color.Red
        NamedStyle16.Renderer = GeneralCellType2
        Me.spr_ServiceList.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle9, NamedStyle10, NamedStyle11, NamedStyle12, NamedStyle13, NamedStyle14, NamedStyle15, NamedStyle16})
        Me.spr_ServiceList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.spr_ServiceList.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Always
        Me.spr_ServiceList.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Both
        Me.spr_ServiceList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_ServiceList_Sheet1})
        Me.spr_ServiceList.Size = New System.Drawing.Size(460, 274)
        SpreadSkin2.ColumnFooterDefaultStyle = NamedStyle13
        SpreadSkin2.ColumnHeaderDefaultStyle = NamedStyle12
        SpreadSkin2.CornerDefaultStyle = NamedStyle15
        SpreadSkin2.DefaultStyle = NamedStyle16
        SpreadSkin2.FocusRenderer = DefaultFocusIndicatorRenderer2
        EnhancedInterfaceRenderer2.GrayAreaColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        EnhancedInterfaceRenderer2.ScrollBoxBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        EnhancedInterfaceRenderer2.SheetTabLowerActiveColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(244, Byte), Integer))
        EnhancedInterfaceRenderer2.SheetTabLowerNormalColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(249, Byte), Integer))
        EnhancedInterfaceRenderer2.SheetTabUpperActiveColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(244, Byte), Integer))
        EnhancedInterfaceRenderer2.SheetTabUpperNormalColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(249, Byte), Integer))
        EnhancedInterfaceRenderer2.TabStripBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(161, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(221, Byte), Integer))
        SpreadSkin2.InterfaceRenderer = EnhancedInterfaceRenderer2
        SpreadSkin2.Name = "CustomSkin1"
        SpreadSkin2.RowHeaderDefaultStyle = NamedStyle14
        SpreadSkin2.ScrollBarRenderer = EnhancedScrollBarRenderer2
        SpreadSkin2.SelectionRenderer = New FarPoint.Win.Spread.DefaultSelectionRenderer
        Me.spr_ServiceList.Skin = SpreadSkin2
        Me.spr_ServiceList.TabIndex = 0
        Me.spr_ServiceList.SetViewportLeftColumn(0, 0, 1)
        Me.spr_ServiceList.SetActiveViewport(0, -1, -1)
        '
        'grp_HokensyaInfo
        '
        Me.grp_HokensyaInfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.grp_HokensyaInfo.Controls.Add(Me.lbl_hitou)
        Me.grp_HokensyaInfo.Controls.Add(Me.icmb_ChiikiKubun)
        Me.grp_HokensyaInfo.Controls.Add(Me.btn_ChiikiTankaUpd)
        Me.grp_HokensyaInfo.Controls.Add(Me.btn_ChiikiList)
        Me.grp_HokensyaInfo.Controls.Add(Me.lbl_ChiikiKubun)
        Me.grp_HokensyaInfo.Controls.Add(Me.ied_No)
        Me.grp_HokensyaInfo.Controls.Add(Me.icmb_Kubun)
        Me.grp_HokensyaInfo.Controls.Add(Me.grp_ServiceInfo)
        Me.grp_HokensyaInfo.Controls.Add(Me.grp_LimitMoney)
        Me.grp_HokensyaInfo.Controls.Add(Me.lbl_Kubun)
        Me.grp_HokensyaInfo.Controls.Add(Me.idt_Nengetsu)
        Me.grp_HokensyaInfo.Controls.Add(Me.lbl_StartYearMonth)
        Me.grp_HokensyaInfo.Controls.Add(Me.ied_Meisyo)
        Me.grp_HokensyaInfo.Controls.Add(Me.lbl_Name)
        Me.grp_HokensyaInfo.Controls.Add(Me.lbl_Number)
        Me.grp_HokensyaInfo.Enabled = False
        Me.grp_HokensyaInfo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grp_HokensyaInfo.Location = New System.Drawing.Point(320, 68)
        Me.grp_HokensyaInfo.Name = "grp_HokensyaInfo"
        Me.grp_HokensyaInfo.Size = New System.Drawing.Size(488, 558)
        Me.grp_HokensyaInfo.TabIndex = 8
        Me.grp_HokensyaInfo.TabStop = False
        '
        'lbl_hitou
        '
        Me.lbl_hitou.BackColor = System.Drawing.Color.Transparent
        Me.lbl_hitou.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_hitou.ForeColor = System.Drawing.Color.Blue
        Me.lbl_hitou.Location = New System.Drawing.Point(158, 62)
        Me.lbl_hitou.Name = "lbl_hitou"
        Me.lbl_hitou.Size = New System.Drawing.Size(309, 20)
        Me.lbl_hitou.TabIndex = 22
        Me.lbl_hitou.Text = "（年月ごとの管理の仕方は「入力のヒント」を参照）"
        Me.lbl_hitou.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'icmb_ChiikiKubun
        '
        Me.icmb_ChiikiKubun.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.icmb_ChiikiKubun.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ChiikiKubun.DisabledForeColor = System.Drawing.Color.Black
        '
        'icmb_ChiikiKubun.DropDown
        '
        Me.icmb_ChiikiKubun.DropDown.AllowResize = False
        Me.icmb_ChiikiKubun.DropDownMaxHeight = 98
        Me.icmb_ChiikiKubun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_ChiikiKubun.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.System
        Me.icmb_ChiikiKubun.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_ChiikiKubun.ListDisabledItemStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_ChiikiKubun.ListDisabledItemStyle.ForeColor = System.Drawing.Color.Black
        Me.icmb_ChiikiKubun.ListHeaderPane.Height = 19
        Me.icmb_ChiikiKubun.ListHeaderPane.Visible = False
        ItemTemplate1.AutoItemHeight = False
        ItemTemplate1.Height = 12
        Me.icmb_ChiikiKubun.ListItemTemplates.Add(ItemTemplate1)
        Me.icmb_ChiikiKubun.Location = New System.Drawing.Point(77, 104)
        Me.icmb_ChiikiKubun.Name = "icmb_ChiikiKubun"
        Me.icmb_ChiikiKubun.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton13})
        Me.icmb_ChiikiKubun.Size = New System.Drawing.Size(120, 20)
        Me.icmb_ChiikiKubun.TabIndex = 9
        '
        'DropDownButton13
        '
        Me.DropDownButton13.Name = "DropDownButton13"
        '
        'btn_ChiikiTankaUpd
        '
        Me.btn_ChiikiTankaUpd.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_ChiikiTankaUpd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_ChiikiTankaUpd.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ChiikiTankaUpd.Location = New System.Drawing.Point(284, 102)
        Me.btn_ChiikiTankaUpd.Name = "btn_ChiikiTankaUpd"
        Me.btn_ChiikiTankaUpd.Size = New System.Drawing.Size(149, 25)
        Me.btn_ChiikiTankaUpd.TabIndex = 11
        Me.btn_ChiikiTankaUpd.Text = "総合事業地域単価 修正"
        Me.btn_ChiikiTankaUpd.UseVisualStyleBackColor = False
        '
        'btn_ChiikiList
        '
        Me.btn_ChiikiList.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.btn_ChiikiList.FlatAppearance.BorderSize = 0
        Me.btn_ChiikiList.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.btn_ChiikiList.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.btn_ChiikiList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_ChiikiList.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_ChiikiList.Image = CType(resources.GetObject("btn_ChiikiList.Image"), System.Drawing.Image)
        Me.btn_ChiikiList.Location = New System.Drawing.Point(196, 101)
        Me.btn_ChiikiList.Name = "btn_ChiikiList"
        Me.btn_ChiikiList.Size = New System.Drawing.Size(64, 25)
        Me.btn_ChiikiList.TabIndex = 10
        '
        'lbl_ChiikiKubun
        '
        Me.lbl_ChiikiKubun.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_ChiikiKubun.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_ChiikiKubun.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl_ChiikiKubun.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ChiikiKubun.Location = New System.Drawing.Point(8, 104)
        Me.lbl_ChiikiKubun.Name = "lbl_ChiikiKubun"
        Me.lbl_ChiikiKubun.Size = New System.Drawing.Size(68, 20)
        Me.lbl_ChiikiKubun.TabIndex = 8
        Me.lbl_ChiikiKubun.Text = "地域区分"
        Me.lbl_ChiikiKubun.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'icmb_Kubun
        '
        Me.icmb_Kubun.ContentAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.icmb_Kubun.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_Kubun.DisabledForeColor = System.Drawing.Color.Black
        '
        'icmb_Kubun.DropDown
        '
        Me.icmb_Kubun.DropDown.AllowResize = False
        Me.icmb_Kubun.DropDownMaxHeight = 98
        Me.icmb_Kubun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.icmb_Kubun.FlatStyle = GrapeCity.Win.Editors.FlatStyleEx.System
        Me.icmb_Kubun.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.icmb_Kubun.ListDisabledItemStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.icmb_Kubun.ListDisabledItemStyle.ForeColor = System.Drawing.Color.Black
        Me.icmb_Kubun.ListHeaderPane.Height = 19
        Me.icmb_Kubun.ListHeaderPane.Visible = False
        ItemTemplate2.AutoItemHeight = False
        ItemTemplate2.Height = 12
        Me.icmb_Kubun.ListItemTemplates.Add(ItemTemplate2)
        Me.icmb_Kubun.Location = New System.Drawing.Point(77, 83)
        Me.icmb_Kubun.Name = "icmb_Kubun"
        Me.icmb_Kubun.SideButtons.AddRange(New GrapeCity.Win.Editors.SideButtonBase() {Me.DropDownButton4})
        Me.icmb_Kubun.Size = New System.Drawing.Size(120, 20)
        Me.icmb_Kubun.TabIndex = 7
        '
        'DropDownButton4
        '
        Me.DropDownButton4.Name = "DropDownButton4"
        '
        'grp_ServiceInfo
        '
        Me.grp_ServiceInfo.Controls.Add(Me.btn_Shusei)
        Me.grp_ServiceInfo.Controls.Add(Me.spr_ServiceList)
        Me.grp_ServiceInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grp_ServiceInfo.Location = New System.Drawing.Point(6, 215)
        Me.grp_ServiceInfo.Name = "grp_ServiceInfo"
        Me.grp_ServiceInfo.Size = New System.Drawing.Size(474, 332)
        Me.grp_ServiceInfo.TabIndex = 21
        Me.grp_ServiceInfo.TabStop = False
        Me.grp_ServiceInfo.Text = "種類支給限度等"
        '
        'btn_Shusei
        '
        Me.btn_Shusei.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btn_Shusei.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btn_Shusei.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn_Shusei.Location = New System.Drawing.Point(388, 298)
        Me.btn_Shusei.Name = "btn_Shusei"
        Me.btn_Shusei.Size = New System.Drawing.Size(80, 25)
        Me.btn_Shusei.TabIndex = 22
        Me.btn_Shusei.Text = "修正"
        Me.btn_Shusei.UseVisualStyleBackColor = False
        '
        'tlb_Menu
        '
        Me.tlb_Menu.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.tlb_Menu.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.tlb_btn_Return, Me.tlb_Sep1, Me.tlb_btn_New, Me.tlb_btn_Delete, Me.tlb_Sep2, Me.tlb_btn_Print, Me.tlb_Sep3})
        Me.tlb_Menu.ButtonSize = New System.Drawing.Size(100, 50)
        Me.tlb_Menu.DropDownArrows = True
        Me.tlb_Menu.ImageList = Me.ImageList1
        Me.tlb_Menu.Location = New System.Drawing.Point(0, 0)
        Me.tlb_Menu.Name = "tlb_Menu"
        Me.tlb_Menu.ShowToolTips = True
        Me.tlb_Menu.Size = New System.Drawing.Size(814, 56)
        Me.tlb_Menu.TabIndex = 24
        Me.tlb_Menu.TabStop = True
        '
        'InsuranceLedgerControl
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.Controls.Add(Me.tab_List)
        Me.Controls.Add(Me.btn_Left)
        Me.Controls.Add(Me.btn_Right)
        Me.Controls.Add(Me.grp_HokensyaInfo)
        Me.Controls.Add(Me.tlb_Menu)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Location = New System.Drawing.Point(105, 0)
        Me.Name = "InsuranceLedgerControl"
        Me.Size = New System.Drawing.Size(814, 628)
        CType(Me.spr_List, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_List_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ied_Meisyo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.idt_Nengetsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.inm_Kaigo3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tab_List, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_List.ResumeLayout(False)
        Me.tab_p_Guide.ResumeLayout(False)
        CType(Me.WebBrowser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_p_Riyousya.ResumeLayout(False)
        CType(Me.inm_Kaigo5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.inm_Jigyo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.inm_Shien1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.inm_Shien2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.inm_Kaigo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.inm_Kaigo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.inm_Kaigo4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ied_No, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_LimitMoney.ResumeLayout(False)
        CType(Me.spr_ServiceList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_ServiceList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_HokensyaInfo.ResumeLayout(False)
        CType(Me.icmb_ChiikiKubun, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icmb_Kubun, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_ServiceInfo.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
