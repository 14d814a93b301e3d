' Sets up a user control that registers an optional observer at construction and, on load, enables
' the guide, sets a tooltip on the area-list button, runs three setup calls and opens the second
' tab. Any BusinessException raised during load is shown in an error dialog. The fields hold the
' edit, new-record and first-open flags and the price lists used by the rest of the class.
Imports Solratra.Zalvaria.Jigyosyo.Business
Imports Solratra.Zalvaria.Jigyosyo.Common
Imports Solratra.Zalvaria.Jigyosyo.Common.CommonDateUtil
Imports Solratra.Zalvaria.Jigyosyo.Common.MessageBox
Imports Solratra.Zalvaria.Jigyosyo.Const.MasterCommonDictionary.KaipoHikazei
Imports Solratra.Zalvaria.Jigyosyo.Master.Service.TO
Imports Solratra.Zalvaria.Jigyosyo.UI.Support
Imports Solratra.Zalvaria.Jigyosyo.Main.Service.TO
Imports Solratra.Zalvaria.Jigyosyo.Ledger.Service.TO
Imports Solratra.Zalvaria.Jigyosyo.Ledger

Namespace Solratra.Zalvaria.Jigyosyo.UI.Ledger
Partial Public Class InsuranceLedgerControl
    Inherits System.Windows.Forms.UserControl
    Implements IMenuClosingHandler

    Private observable As New UIObservable

    Private editting As Boolean = False
    Private isNew As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal observer As IUIObserver)
        ' Chains to the parameterless constructor so InitializeComponent runs before the observer
        ' is registered.
        Me.New()
        ' The observer is added to this instance's own UIObservable, not one shared between
        ' controls.
        observable.AddObserver(observer)
    End Sub

    Private Sub InsuranceLedgerControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetGuide() 'ガイド使用
            ToolTip1.SetToolTip(btn_ChiikiList, "都道府県別　地域区分適用地域一覧表を参照")
            'マスタの読込
            SetInsuranceList()
            SetInsuranceTypes()
            SetChiikiKubuns()

            ' SelectedIndex is zero-based, so 1 opens the second tab page once the setup calls
            ' have finished.
            tab_List.SelectedIndex = 1

        Catch ex As BusinessException
            ' Only BusinessException is caught here; other exception types thrown during load are
            ' not handled in this method.
            MessageBoxViewer.ShowErrorDialog(ex)
        End Try
    End Sub

    Private printForm As New InsurancePrintForm

    Private chiikiKubunIndex As Integer = 0

    ''' <summary>
    ''' 地域区分毎の単価情報マスタ
    ''' </summary>
    ''' <remarks></remarks>
    Private maxAreaPriceMasterList As ArrayList = New ArrayList
    Private insuranceAreaPriceList As ArrayList = New ArrayList
    Private tmpInsuranceAreaPriceList As ArrayList = New ArrayList

    ''' <summary>
    ''' 初回表示時の判断用
    ''' </summary>
    ''' <remarks></remarks>
    Private firstOpenFlg As Boolean = False

    ''' <summary>
    ''' 過去分用の判断フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private pastFlg As Boolean = False

End Class
End Namespace
