' Shows a benefit menu whose invoice buttons are enabled according to the services of the
' logged-in office, which is fetched through MenuController on load. Each launch button follows
' the same sequence: disable every menu button, show its user-list screen owned by this menu's
' owner, close this menu, then hide the owner. The back button only closes the menu.
Imports UI.Benefit

Public Class BenefitMenuForm

    '****************************************************
    '*              デクラレーションセクション
    '****************************************************

#Region "APIs"
    ' INIファイル読み込み処理
    Public Declare Auto Function GetPrivateProfileString Lib "KERNEL32.DLL" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    ' INIファイル書き込み処理
    Public Declare Function WritePrivateProfileString Lib "KERNEL32.DLL" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
#End Region

    '****************************************************
    '*              イベントプロシージャセクション
    '****************************************************

#Region "コンストラクタ"
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

#Region " フォームイベント "

    ''' <summary>
    ''' フォームロード処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub BenefitMenuForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim control As New Controller.Menu.MenuController
        ' The office is used without a Nothing check, so GetCurrentLoginOffice must return an
        ' office for the load to finish.
        Dim office As Business.Ledger.MOffice.TO.Office = control.GetCurrentLoginOffice()

        ' 法令改正対応
        ' 事業所に応じてメニューの使用状況を切り分ける
        If office.HasOfficeService("43") OrElse office.HasOfficeService("46") Then
            ' Either service code "43" or "46" enables this button. An office holding only "AF"
            ' gets just the Form 7-3 button.
            Me.btn_InvoiceSevenTwo.Enabled = True
        Else
            Me.btn_InvoiceSevenTwo.Enabled = False
        End If

        ' 総合事業に伴う帳票追加
        If office.HasOfficeService("AF") Then
            Me.btn_InvoiceSevenThree.Enabled = True
        Else
            Me.btn_InvoiceSevenThree.Enabled = False

        End If

    End Sub

#End Region

#Region " ボタンクリックイベント "

    Private Sub btn_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Back.Click
        '自画面を閉じる
        Me.Close()

    End Sub

    ''' <summary>
    ''' Disabling every button before anything else stops a second click from creating another list
    ''' screen while this one opens.
    ''' </summary>
    Private Sub btn_Benefit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Benefit.Click

        'ボタン押下不可
        Call SetButtonMode(False)

        Me.Cursor = Cursors.WaitCursor

        'モード設定
        Dim BenefitUserListControl As New UI.Benefit.BenefitUserListControl
        ' The list screen is owned by this menu's owner rather than by this form, so closing this
        ' menu does not also close it. Owner must be set when this menu is shown, because it is
        ' dereferenced here and again by Hide below.
        BenefitUserListControl.Show(Owner)

        Me.Cursor = Cursors.Default

        '自画面を閉じる
        Me.Close()

        '親画面を閉じる
        Owner.Hide()

    End Sub

    Private Sub btn_InvoiceSevenTwo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_InvoiceSevenTwo.Click

        'ボタン押下不可
        Call SetButtonMode(False)

        Me.Cursor = Cursors.WaitCursor

        'モード設定
        Dim invoiceSevenUserListControl As New UI.Benefit.InvoiceSevenUserListControl

        invoiceSevenUserListControl.Show(Owner)

        Me.Cursor = Cursors.Default

        '自画面を閉じる
        Me.Close()

        '親画面を閉じる
        Owner.Hide()

    End Sub

#End Region

#Region " 様式第七の三 "

    ''' <summary>
    ''' アプリケーションディレクトリ取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetApplicationDirectory() As String

        ' The trailing backslash lets callers append a file name directly. For example, a startup
        ' path of C:\App becomes C:\App\.
        Return Application.StartupPath + "\"

    End Function

    ''' <summary>
    ''' This handler repeats the benefit handler's disable, show, close and hide order for the Form
    ''' 7-3 user list.
    ''' </summary>
    Private Sub btn_InvoiceSevenThree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_InvoiceSevenThree.Click

        'ボタン押下不可
        Call SetButtonMode(False)

        Me.Cursor = Cursors.WaitCursor

        'モード設定
        Dim invoiceSevenSOUserListControl As New UI.Benefit.InvoiceSevenSOUserListControl

        invoiceSevenSOUserListControl.Show(Owner)

        Me.Cursor = Cursors.Default

        '自画面を閉じる
        Me.Close()

        '親画面を閉じる
        Owner.Hide()

    End Sub

#End Region

    '****************************************************
    '*              プライベートメソッドセクション
    '****************************************************

#Region " ボタン使用可否設定 "

    ''' <summary>
    ''' ボタン使用可否設定
    ''' </summary>
    ''' <param name="mode">使用可否</param>
    ''' <remarks></remarks>
    Private Sub SetButtonMode(ByVal mode As Boolean)

        ' メニューボタン
        btn_Benefit.Enabled = mode
        ' Nothing in this form passes True, because each caller closes the form right after
        ' disabling the buttons.
        btn_InvoiceSevenTwo.Enabled = mode
        btn_InvoiceSevenThree.Enabled = mode

        btn_Back.Enabled = mode
    End Sub

#End Region


End Class
