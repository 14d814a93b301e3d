' Partial, designer-generated half of the menu form: it releases the designer component container
' on disposal, declares the menu's buttons and labels, and holds form state such as the conversion
' result, the selected button colour and the ID of the screen opened from the menu. It also
' declares the Windows ini read and write functions. The FormID enum defines the values
' currentFormID can take. Control_MouseMove keeps mouse input on a pressed control.
Imports Microsoft.VisualBasic.FileIO

Imports System.Text
Imports System.Runtime.InteropServices
Imports Business.Converter
Imports KdsApplication.Logger.AppLogger
Imports Common = KdsApplication.Common
Imports KdsApplication
Imports Microsoft.Win32

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MenuForm
    Inherits System.Windows.Forms.Form
    Implements IUIObserver

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally means the base form is always disposed, even if releasing the components
        ' throws.
        Try
            ' Components are released only on an explicit dispose (disposing True) and only if the
            ' designer created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs last so the form's own resources are freed after the child components.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles attach to these controls.
    ''' </summary>
    Friend WithEvents lbl_NewSeikyuMeisai_TogetuHizuke_Kassei As System.Windows.Forms.Label
    Friend WithEvents btn_NewSeikyuMeisai_Togetu As System.Windows.Forms.Button
    Friend WithEvents btn_NewShinsaKekka As System.Windows.Forms.Button
    Friend WithEvents btn_NewShinsaKekkaJyusin As System.Windows.Forms.Button
    Friend WithEvents lbl_NewSousin_Denso As System.Windows.Forms.Label
    Friend WithEvents btn_NewNanaSan As System.Windows.Forms.Button

    ''' <summary>
    ''' コンバート結果
    ''' </summary>
    Private convertResult As ConvertResult

    ''' <summary>
    ''' MDB最適化エラー内容をすり替える用変数
    ''' </summary>
    Private optimizeError As Exception

    ''' <summary>
    ''' 選択されたボタンの色
    ''' </summary>
    Private SelectedBtnBackColor As Color

    ''' <summary>
    ''' 選択されている画面ID
    ''' </summary>
    Private currentFormID As FormID

    ''' <summary>
    ''' 体験版期間延長用告知フォーム
    ''' </summary>
    Private trialMasterDataLimitCautionForm As Global.UI.Menu.TrialMasterDataLimitCautionForm

#Region "定数"
    '' 体験版期間延長
    ' サポート終了予定日
    Private Const SUPPORT_LIMIT_DATE As String = "2024/4/30"

#End Region

#Region "関数"
    'iniファイル読込み関数
    Declare Auto Function GetPrivateProfileString Lib "KERNEL32.DLL" ( _
            ByVal lpAppName As String, _
            ByVal lpKeyName As String, _
            ByVal lpDefault As String, _
            ByVal lpReturnedString As StringBuilder, _
            ByVal nSize As Integer, _
            ByVal lpFileName As String) As Integer

    'iniファイル書込み関数
    Declare Function WritePrivateProfileString Lib "KERNEL32.DLL" (ByVal lpAppName As String, _
               ByVal lpKeyName As String, _
               ByVal lpString As String, _
               ByVal lpFileName As String) As Integer

#End Region

#Region "定数宣言"

#Region "iniファイル関連"

    'Common
    Private Const FILE_COMMON As String = "Common"
    'KDS_Constant.ini
    Private Const FILE_KDS_CONSTANT As String = "KDS_Constant.ini"

    'CONST
    Private Const SET_CONST As String = "CONST"

    'KaigoMasterURL
    Private Const SET_MASTERURL As String = "KaigoMasterURL"

#End Region
#End Region

#Region "変数宣言"
    Private commInfo As CommonInfo

    Private manuaFlg As Boolean
#End Region

    ''' <summary>
    ''' メニューから開いている画面のID(None = 開いている画面なし)
    ''' </summary>
    Public Enum FormID
        ''' <summary>
        ''' Zero is the default of a FormID field, so currentFormID means no open screen until it is
        ''' assigned. Later members count up from 1 in order, so Invoice = 1 and CarePlan = 10.
        ''' </summary>
        None = 0
        Invoice
        Benefit
        Reexamination
        PreSender
        Denso
        Print
        Master
        Ledger
        Joseihi
        CarePlan
    End Enum

    ''' <summary>
    ''' ボタンを押したままマウスを動かす間、押したコントロールがマウスを捕捉し続ける
    ''' </summary>
    Private Sub Control_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Capture is set only while a mouse button is held, so later mouse messages go to the
        ' pressed control even after the pointer leaves it. The cast requires the sender to be a
        ' Control.
        If e.Button <> MouseButtons.None Then
            CType(sender, Control).Capture = True
        End If
    End Sub

End Class
