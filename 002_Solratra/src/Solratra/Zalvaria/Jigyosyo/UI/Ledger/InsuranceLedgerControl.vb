' Declares the designer-managed half of a Windows Forms user control that also implements
' IMenuClosingHandler. It holds the child control fields (toolbar buttons, Spread grids, GrapeCity
' number, date, text and combo editors, a tab control, an ActiveX web browser, labels and group
' boxes), the currently shown Insurance record, and the number format pattern for on-screen
' amounts. The control fields are declared WithEvents, so methods of this class can attach to
' their events with Handles clauses. Dispose releases the designer's component container first and
' then always hands off to the base UserControl teardown.
Option Strict On
Imports Solratra.Zalvaria.Jigyosyo.Business.Ledger.MInsurance
Imports Solratra.Zalvaria.Jigyosyo.Business.Ledger.MInsurance.TO
Imports U_Info
Imports U_Common
Imports Solratra.Zalvaria.Jigyosyo.Business
Imports Solratra.Zalvaria.Jigyosyo.Business.PMaster.TO
Imports Solratra.Zalvaria.Jigyosyo.UI.Ledger.Common
Imports Solratra.Zalvaria.Jigyosyo.UI.Master
Imports Solratra.Zalvaria.Jigyosyo.Business.PMaster


Namespace Solratra.Zalvaria.Jigyosyo.UI.Ledger

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class InsuranceLedgerControl
    Inherits System.Windows.Forms.UserControl
    Implements IMenuClosingHandler

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend gives code anywhere in the same assembly access to these controls. Because the fields
    ''' are WithEvents, assigning a new instance moves any Handles subscriptions from the old object
    ''' to the new one, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents lbl_Number As System.Windows.Forms.Label
    Friend WithEvents lbl_Name As System.Windows.Forms.Label
    Friend WithEvents DropDownButton2 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents spr_List As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_List_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents tlb_Sep1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tlb_btn_Return As System.Windows.Forms.ToolBarButton
    Friend WithEvents ied_Meisyo As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Friend WithEvents lbl_Kubun As System.Windows.Forms.Label
    Friend WithEvents idt_Nengetsu As GrapeCity.Win.Editors.GcDateTime
    Friend WithEvents DropDownButton3 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents DropDownButton12 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents inm_Kaigo3 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents DropDownButton10 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents GcNumberValidator1 As GrapeCity.Win.Editors.GcNumberValidator
    Friend WithEvents lbl_StartYearMonth As System.Windows.Forms.Label
    Friend WithEvents tab_List As GrapeCity.Win.Containers.GcTabControl
    Friend WithEvents tab_p_Guide As GrapeCity.Win.Containers.GcTabPage
    ''' <summary>
    ''' AxWebBrowser is the interop wrapper around an ActiveX control, so it owns a native control
    ''' instance alongside the managed object.
    ''' </summary>
    Friend WithEvents WebBrowser As AxSHDocVw.AxWebBrowser
    Friend WithEvents tab_p_Riyousya As GrapeCity.Win.Containers.GcTabPage
    Friend WithEvents inm_Kaigo5 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents inm_Jigyo As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents DropDownButton5 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents inm_Shien1 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents DropDownButton6 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents inm_Shien2 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents DropDownButton7 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents inm_Kaigo1 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents DropDownButton8 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents inm_Kaigo2 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents DropDownButton9 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents inm_Kaigo4 As GrapeCity.Win.Editors.GcNumber
    Friend WithEvents DropDownButton11 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents ied_No As GrapeCity.Win.Editors.GcTextBox
    Friend WithEvents DropDownButton1 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents btn_Left As System.Windows.Forms.Button
    Friend WithEvents tlb_Sep2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tlb_btn_Delete As System.Windows.Forms.ToolBarButton
    Friend WithEvents tlb_btn_New As System.Windows.Forms.ToolBarButton
    Friend WithEvents tlb_btn_Print As System.Windows.Forms.ToolBarButton
    Friend WithEvents btn_Right As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents tlb_Sep3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents grp_LimitMoney As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Keika As System.Windows.Forms.Label
    Friend WithEvents lbl_Youshien1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Youshien2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Youkaigo1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Youkaigo2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Kaigo3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Kaigo4 As System.Windows.Forms.Label
    Friend WithEvents lbl_Kaigo5 As System.Windows.Forms.Label
    Friend WithEvents spr_ServiceList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spr_ServiceList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents grp_HokensyaInfo As System.Windows.Forms.GroupBox
    Friend WithEvents icmb_Kubun As GrapeCity.Win.Editors.GcComboBox
    Friend WithEvents DropDownButton4 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents grp_ServiceInfo As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Shusei As System.Windows.Forms.Button
    Friend WithEvents tlb_Menu As System.Windows.Forms.ToolBar
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lbl_hitou As System.Windows.Forms.Label
    Friend WithEvents btn_ChiikiList As System.Windows.Forms.Button
    Friend WithEvents btn_ChiikiTankaUpd As System.Windows.Forms.Button
    Friend WithEvents icmb_ChiikiKubun As GrapeCity.Win.Editors.GcComboBox
    Friend WithEvents DropDownButton13 As GrapeCity.Win.Editors.DropDownButton
    Friend WithEvents lbl_ChiikiKubun As System.Windows.Forms.Label
    Friend WithEvents GcDateValidator1 As GrapeCity.Win.Editors.GcDateTimeValidator

    ''' <summary>現在表示中のデータ(保険者情報データ)</summary>
    Private currentInsurance As Insurance

    ''' <summary>画面項目フォーマットパターン</summary>
    Private Const FormatPattern As String = "###,##0"

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base class teardown still runs even if disposing the
        ' component container throws.
        Try
            ' Managed objects are released only when disposing is True, meaning an explicit
            ' Dispose call. On the finalizer path other managed objects may already have been
            ' finalized, so they must not be touched. components is Nothing when nothing was
            ' placed into the container, so the null check avoids a NullReferenceException.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Control teardown disposes the child controls in the Controls collection and
            ' releases the window handle. It therefore runs on both the explicit Dispose path and
            ' the finalizer path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
End Namespace
