' Holds the designer-declared controls and the per-instance state of a Windows Forms window that
' also implements IMenuClosingHandler. The controls include a toolbar and menu, text, number and
' date inputs, a region combo, thirteen service-kind combos with labels, and a nine-column grid.
' Private fields hold the insurance records being edited or compared, lists of area prices, flags
' for editing and new-record mode, and a print preview form. Initializers create every list empty
' and the preview form up front, so these exist before the constructor builds the controls.
' Dispose releases the component container and then always calls the base Dispose.
Imports Business.Common.Const
Imports Business.Common.Message
Imports Business.Common.Resources
Imports Business.Ledger.MInsurance.TO
Imports Business.ControlMaster.MInsurer.TO
Imports Business.ControlMaster.MInsurer
Imports Business.Master.MServiceKind.TO
Imports Business.Ledger.MLedger
Imports UI.Common
Imports UI.Common.FormHelper
Imports Business.Ledger.MCalc
Imports Business.Master.MServiceKind.DA
Imports Business.Master.MInsurerPrint.DA
Imports Business.Master.MInsurerPrint.TO
Imports Business.Common

Namespace UI.Ledger
    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Public Class InsuranceLedgerControl
        Inherits System.Windows.Forms.Form

        Implements IMenuClosingHandler

        'Form overrides dispose to clean up the component list.
        <System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            ' Try/Finally makes sure the base Dispose still runs if disposing the component
            ' container throws, so the window handle is released either way.
            Try
                ' When disposing is False the call comes from finalization, and other managed
                ' objects must not be touched. components stays Nothing if nothing was ever added
                ' to a container, so it is checked first.
                If disposing AndAlso components IsNot Nothing Then
                    components.Dispose()
                End If
            Finally
                MyBase.Dispose(disposing)
            End Try
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        ''' <summary>
        ''' WithEvents lets Handles clauses attach to these controls' events. Assigning a new object
        ''' to one of these fields moves those handlers to the new object.
        ''' </summary>
        Friend WithEvents tlb_Menu As System.Windows.Forms.ToolBar
        Friend WithEvents tlb_btn_Return As System.Windows.Forms.ToolBarButton
        Friend WithEvents tlb_Sep1 As System.Windows.Forms.ToolBarButton
        Friend WithEvents tlb_btn_New As System.Windows.Forms.ToolBarButton
        Friend WithEvents tlb_btn_Delete As System.Windows.Forms.ToolBarButton
        Friend WithEvents tlb_Sep2 As System.Windows.Forms.ToolBarButton
        Friend WithEvents tlb_btn_Print As System.Windows.Forms.ToolBarButton
        Friend WithEvents tlb_Sep3 As System.Windows.Forms.ToolBarButton

        Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
        Friend WithEvents ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents lbl_Title As System.Windows.Forms.Label
        Friend WithEvents Label2 As System.Windows.Forms.Label
        Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
        Friend WithEvents lbl_Name As System.Windows.Forms.Label
        Friend WithEvents lbl_Number As System.Windows.Forms.Label
        Friend WithEvents lbl_StartYearMonth As System.Windows.Forms.Label
        Friend WithEvents icmb_NengetsuEra As CustomControl.CustomDateTime
        Friend WithEvents btn_Touroku As System.Windows.Forms.Button
        Friend WithEvents btn_Cancel As System.Windows.Forms.Button
        Friend WithEvents lbl_ChiikiKubun As System.Windows.Forms.Label
        Friend WithEvents lbl_Kubun As System.Windows.Forms.Label
        Friend WithEvents grp_LimitMoney As System.Windows.Forms.GroupBox
        Friend WithEvents lbl_Keika As System.Windows.Forms.Label
        Friend WithEvents lbl_Youshien1 As System.Windows.Forms.Label
        Friend WithEvents lbl_Youshien2 As System.Windows.Forms.Label
        Friend WithEvents lbl_Youkaigo1 As System.Windows.Forms.Label
        Friend WithEvents lbl_Youkaigo2 As System.Windows.Forms.Label
        Friend WithEvents lbl_Kaigo3 As System.Windows.Forms.Label
        Friend WithEvents lbl_Kaigo4 As System.Windows.Forms.Label
        Friend WithEvents lbl_Kaigo5 As System.Windows.Forms.Label
        ''' <summary>
        ''' There are eight numeric inputs, as many as the eight labels declared just above them.
        ''' FormatPattern is the display form for such amounts.
        ''' </summary>
        Friend WithEvents inm_Jigyo As CustomControl.CustomNumber
        Friend WithEvents inm_Shien1 As CustomControl.CustomNumber
        Friend WithEvents inm_Kaigo1 As CustomControl.CustomNumber
        Friend WithEvents inm_Kaigo2 As CustomControl.CustomNumber
        Friend WithEvents inm_Shien2 As CustomControl.CustomNumber
        Friend WithEvents inm_Kaigo4 As CustomControl.CustomNumber
        Friend WithEvents inm_Kaigo3 As CustomControl.CustomNumber
        Friend WithEvents inm_Kaigo5 As CustomControl.CustomNumber
        Friend WithEvents grp_ServiceInfo As System.Windows.Forms.GroupBox
        Friend WithEvents btn_Shusei As System.Windows.Forms.Button
        Friend WithEvents spr_ServiceList As System.Windows.Forms.DataGridView
        Friend WithEvents grp_Zengaku As System.Windows.Forms.GroupBox
        ''' <summary>
        ''' The thirteen suffixes run A2–A4 and A6–AF with no A1 or A5. Codes for those two are held
        ''' only as strings in payrollTypeCodeA1 and payrollTypeCodeA5.
        ''' </summary>
        Friend WithEvents lbl_ServiceKindAF As System.Windows.Forms.Label
        Friend WithEvents lbl_ServiceKindAA As System.Windows.Forms.Label
        Friend WithEvents lbl_ServiceKindAC As System.Windows.Forms.Label
        Friend WithEvents lbl_ServiceKindAE As System.Windows.Forms.Label
        Friend WithEvents lbl_ServiceKindA9 As System.Windows.Forms.Label
        Friend WithEvents lbl_ServiceKindAB As System.Windows.Forms.Label
        Friend WithEvents lbl_ServiceKindAD As System.Windows.Forms.Label
        Friend WithEvents lbl_ServiceKindA2 As System.Windows.Forms.Label
        Friend WithEvents lbl_ServiceKindA8 As System.Windows.Forms.Label
        Friend WithEvents lbl_ServiceKindA3 As System.Windows.Forms.Label
        Friend WithEvents lbl_ServiceKindA4 As System.Windows.Forms.Label
        Friend WithEvents lbl_ServiceKindA6 As System.Windows.Forms.Label
        Friend WithEvents lbl_ServiceKindA7 As System.Windows.Forms.Label
        ''' <summary>
        ''' icmb_ChiikiKubun is a separate combo from the service-kind set. Its position is tracked
        ''' by chiikiKubunIndex below.
        ''' </summary>
        Friend WithEvents icmb_ChiikiKubun As CustomControl.CustomComboBox
        Friend WithEvents icmb_ServiceKindA2 As CustomControl.CustomComboBox
        Friend WithEvents icmb_ServiceKindAF As CustomControl.CustomComboBox
        Friend WithEvents icmb_ServiceKindAD As CustomControl.CustomComboBox
        Friend WithEvents icmb_ServiceKindAB As CustomControl.CustomComboBox
        Friend WithEvents icmb_ServiceKindA9 As CustomControl.CustomComboBox
        Friend WithEvents icmb_ServiceKindAE As CustomControl.CustomComboBox
        Friend WithEvents icmb_ServiceKindAC As CustomControl.CustomComboBox
        Friend WithEvents icmb_ServiceKindAA As CustomControl.CustomComboBox
        Friend WithEvents icmb_ServiceKindA8 As CustomControl.CustomComboBox
        Friend WithEvents icmb_ServiceKindA7 As CustomControl.CustomComboBox
        Friend WithEvents icmb_ServiceKindA6 As CustomControl.CustomComboBox
        Friend WithEvents icmb_ServiceKindA4 As CustomControl.CustomComboBox
        Friend WithEvents icmb_ServiceKindA3 As CustomControl.CustomComboBox
        Friend WithEvents ied_No As CustomControl.CustomTextBox
        Friend WithEvents ied_Meisyo As CustomControl.CustomTextBox
        Friend WithEvents btn_ChiikiList As System.Windows.Forms.Button
        Friend WithEvents Label3 As System.Windows.Forms.Label
        Friend WithEvents rdo_Shichoson As System.Windows.Forms.RadioButton
        Friend WithEvents rdo_Hokensya As System.Windows.Forms.RadioButton
        Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
        Friend WithEvents icmb_Insurer As CustomControl.CustomCmbBoxListView
        Friend WithEvents lbl_TitleSansyou As System.Windows.Forms.Label
        Friend WithEvents lbl_Remarks As System.Windows.Forms.Label
        Friend WithEvents tlb_Maryuau As System.Windows.Forms.ToolBarButton
        Friend WithEvents tlb_Sep4 As System.Windows.Forms.ToolBarButton
        Friend WithEvents tlb_Sep5 As System.Windows.Forms.ToolBarButton
        ''' <summary>
        ''' These are the nine text columns of spr_ServiceList, named by position rather than
        ''' content.
        ''' </summary>
        Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents mnu_Manual As System.Windows.Forms.ToolStripMenuItem

        ''' <summary>
        ''' 2 is the Win32 hit-test code for a window's caption. If WM_NCHITTEST returns it,
        ''' dragging that area moves the window.
        ''' </summary>
        Public Const HTCAPTION As Integer = 2

        ''' <summary>
        ''' Created per form instance, so separate windows never share observers.
        ''' </summary>
        Private observable As New UIObservable()
        ''' <summary>
        ''' Both flags start False, so a freshly built form is neither editing nor creating a new
        ''' record.
        ''' </summary>
        Private editting As Boolean = False
        Private isNew As Boolean = False

        Private currentInsurance As Insurance

        ''' <summary>
        ''' 数値フォーマットパターン
        ''' </summary>
        ''' <remarks></remarks>
        Private Const FormatPattern As String = "###,##0"

        ''' <summary>
        ''' Starts at index 0, not -1 like oldSelectedIndex, so it points at the first entry until
        ''' changed.
        ''' </summary>
        Private chiikiKubunIndex As Integer = 0
        ''' <summary>
        ''' These lists start as empty ArrayLists instead of Nothing. Count is therefore 0 and a
        ''' loop over them does nothing before any data is loaded.
        ''' </summary>
        Private maxAreaPriceMasterList As IList = New ArrayList
        Private insuranceAreaPriceList As IList = New ArrayList
        Private tmpInsuranceAreaPriceList As IList = New ArrayList
        ''' <summary>
        ''' Both flags start False.
        ''' </summary>
        Private firstOpenFlg As Boolean = False
        Private newInsuranceAreaPriceList As IList = New ArrayList
        Private pastFlg As Boolean = False

        ''' <summary>
        ''' The field shares its type's name, and one preview window is created with each form. It
        ''' exists before InitializeComponent runs, because field initializers run before the
        ''' constructor body.
        ''' </summary>
        Private PrintPreviewForm As New PrintPreviewForm

        ''' <summary>更新前保険情報</summary>
        Private oldInsurance As Insurance
        ''' <summary>
        ''' Starts as an empty list, so Count is 0 before anything is loaded.
        ''' </summary>
        Private currentInsurances As IList = New ArrayList
        ''' <summary>
        ''' Both payroll codes start as empty strings, not Nothing, so string comparisons and
        ''' concatenations on them work before they are assigned.
        ''' </summary>
        Private payrollTypeCodeA1 As String = String.Empty
        ''' <summary>
        ''' -1 is the WinForms value for "nothing selected". The first real selection at index 0 or
        ''' higher therefore always differs from the stored one.
        ''' </summary>
        Private oldSelectedIndex As Integer = -1
        Private payrollTypeCodeA5 As String = String.Empty
        ''' <summary>
        ''' Stays Nothing until a table is assigned, so any reader must allow for that.
        ''' </summary>
        Private listViewData As DataTable
        Private strIsuranceCode As String = String.Empty
        Private strStartDate As String = String.Empty
        ''' <summary>
        ''' isReference defaults to False and commInfo to Nothing until something sets them.
        ''' </summary>
        Private isReference As Boolean
        Private commInfo As CommonInfo

        ''' <summary>
        ''' Both start as Nothing; nothing is created for them at construction.
        ''' </summary>
        Private spr_ServiceListVsBar As VScrollBar

        Private perForm As Form

        ''' <summary>
        ''' Field initializers have already run here, after the implicit base constructor. So all
        ''' lists, the observable and the preview form exist while InitializeComponent creates the
        ''' controls.
        ''' </summary>
        Public Sub New()
            InitializeComponent()
        End Sub

    End Class
End Namespace
