' Starts the menu application. Main fixes the thread culture, registers a handler for unhandled
' UI-thread exceptions, stops a second instance through a named mutex, and may show support-limit
' forms depending on today's date. It may then replace a library file, and finally opens either
' login or password setup. The handler shows the message code WKW081 as a warning and logs every
' other exception.
Imports UI.Menu
Imports System.IO
Imports System.Text
Imports System.Threading
Imports System.Globalization
Imports Controller.Menu
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.ApplicationServices

Namespace Global.UI.MenuManager
Public Class MenuManager
    Private Shared kaigoMutex As Mutex
    'サポート/有効期限を保持
    Private Const SUPPORT_LIMIT_DATE As String = "2024/4/30"
    ''' <summary>
    ''' This is the notice threshold: from this day up to and including the preceding limit date,
    ''' the notice form may appear, and after the limit the warning form is shown instead.
    ''' </summary>
    Private Const SUPPORT_LIMIT_END_DATE As String = "2024/2/29"
    Private Const SUPPORT_LIMIT_FLG As String = "OFF"

    ''' <summary>
    ''' iniファイル情報取得
    ''' </summary>
    ''' <param name="lpAppName">セクション名</param>
    ''' <param name="lpKeyName">キー名</param>
    ''' <param name="lpDefault">デフォルト文字列</param>
    ''' <param name="lpReturnedString">情報格納先</param>
    ''' <param name="nSize">情報格納先の文字列の長さ</param>
    ''' <param name="lpFileName">iniファイルパス</param>
    ''' <returns>取得文字列長</returns>
    Public Declare Auto Function GetPrivateProfileString Lib "KERNEL32.DLL" Alias "GetPrivateProfileString" ( _
        ByVal lpAppName As String, _
        ByVal lpKeyName As String, _
        ByVal lpDefault As String, _
        ByVal lpReturnedString As StringBuilder, _
        ByVal nSize As Integer, _
        ByVal lpFileName As String _
    ) As Integer

    ''' <summary>
    ''' エントリポイントです
    ''' </summary>
    Public Shared Sub Main()
        '　国際・地域オプション変換(DBから読込むため、アプリ全体の設定)
        '　フレームワークでInvalidCastExceptionエラーを起こす問題の対応
        '　和暦表示の場合、テキスト　メソッドをオーバーライドしても動作が正しくなされない場合
        Dim ci As New CultureInfo("ja-JP", False)
        ' The calendar is fixed to Gregorian, and useUserOverride False ignores the user's
        ' regional settings, so date handling on this thread uses fixed ja-JP formats.
        ci.DateTimeFormat.Calendar = New GregorianCalendar
        System.Threading.Thread.CurrentThread.CurrentCulture = ci

        '集合例外キャッチ処理(未キャッチのエラーをキャッチとして処理)
        AddHandler Application.ThreadException, AddressOf Application_ThreadException

        '*****ｲﾝｸﾞﾗｲﾝ用コード*************************************************************
        Application.EnableVisualStyles()
        Application.DoEvents()
        '********************************************************************************

        ' 多重起動チェック
        kaigoMutex = New Mutex(False, "KaigoL")

        ' WaitOne with a zero timeout returns at once. False means another process holds the named
        ' mutex, so this start shows a warning and exits without opening any form.
        If kaigoMutex.WaitOne(0, False) = False Then
            ' メモリに複数起動されている場合、警告メッセージを表示
            MessageBoxViewer.ShowDialog("WKW013")
            Return
        End If

        'サポート/有効期限チェック(2行）'Ver6.7.8 修正
        Dim dateA As Date = DateTime.Parse(SUPPORT_LIMIT_DATE)
        Dim dateB As Date = DateTime.Parse(SUPPORT_LIMIT_END_DATE)
        Dim dateC As Date = DateTime.Today
        Dim setupPath As String
        Dim supportPath As String

        ' Date.Compare is positive only when today is later than the limit. The day after the
        ' limit takes this branch, while the limit day itself falls to the notice check.
        If (Date.Compare(dateC, dateA) > 0) Then     'サポート期限外の処理

            Dim controller As New MenuController
            controller.UpdateAllOfficeMenuHyouji()

            ' Application.Run blocks until the warning form closes, and startup then continues to
            ' the file copy and the login step.
            Application.Run(New UI.Menu.SupportLimitWarningForm())

        ElseIf (Date.Compare(dateC, dateB) >= 0) Then    'サポート期限通知の処理
            setupPath = Application.StartupPath + "\kaigo_l.ini"
            Dim flg As StringBuilder = New StringBuilder()
            flg.Capacity = 256
            Dim supportEnd As String
            supportPath = Application.StartupPath + "\kaigo_l_v.ini"

            Dim valueSup As StringBuilder = New StringBuilder()
            ' 値取得先の文字列の長さを指定
            valueSup.Capacity = 256

            ' iniファイルから値を取得
            GetPrivateProfileString("Setting", "SupportLimitNoticeFlag", "", valueSup, valueSup.Capacity, supportPath)

            supportEnd = valueSup.ToString()
            Dim checkDate As String
            Dim sysDate As String
            ' The builder is cleared so that the second read does not append to the first value,
            ' and its capacity of 256 is still passed as the buffer size.
            valueSup.Clear()
            GetPrivateProfileString("Setting", "SupportLimitNoticeCheckDate", "", valueSup, valueSup.Capacity, supportPath)
            checkDate = valueSup.ToString()
            sysDate = Util.DateUtil.ToDominicalMonth(DateTime.Now())
            ' The notice is skipped only when the flag is exactly "1" and the stored check date
            ' equals sysDate. Any other flag value, or a different stored date, shows the notice.
            If supportEnd <> "1" OrElse (supportEnd = "1" AndAlso (checkDate.Equals(sysDate) = False)) Then

                Application.Run(New UI.Menu.SupportLimitNoticeForm())
            End If
        End If

        '退避ファイルコピー'Ver6.7.8 追加
        Try
            ' The target sits two folders above the startup folder. It is overwritten only when it
            ' exists and its last-write time equals the fixed timestamp. Any exception from this
            ' step is caught, so startup always continues.
            Dim manualFile As New IO.DirectoryInfo(Application.StartupPath + "\..\..\Kaigo_D\Application\KDS_DL_MANUAL.dll")
            If IO.File.Exists(manualFile.FullName) Then

                Dim compareDate As DateTime = New DateTime(2021, 3, 22, 0, 0, 0)
                Dim fileDate As DateTime = IO.File.GetLastWriteTime(manualFile.FullName)

                If (fileDate.Equals(compareDate)) Then
                    IO.File.Copy(Application.StartupPath + "\KDS_DL_MANUAL.dll", manualFile.FullName, True)
                End If
            End If
        Catch ex As Exception

        End Try

        Dim loginCtrl As New LoginController()
        If loginCtrl.HasPassword() Then
            Application.Run(New UI.Menu.LoginForm())
        Else
            Application.Run(New UI.Menu.SetPassWordForm())
        End If
    End Sub


    ''' <summary>
    ''' ThreadExceptionイベントをキャッチし処理
    ''' </summary>
    ''' <param name="sender">object</param>
    ''' <param name="e">ThreadExceptionEventArgs</param>
    Public Shared Sub Application_ThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)

        ' WKW081 arrives as the exception message and is shown as its own message without logging;
        ' every other exception is logged and then shown as an error.
        If e.Exception.Message = "WKW081" Then
            MessageBoxViewer.ShowDialog("WKW081")
            If TypeOf sender Is Control Then
                DirectCast(sender, Control).Cursor = Cursors.Default
            End If
        Else
            '例外処理をログへ出力
            Util.Logger.LogUtil.WriteLog(e.Exception, Nothing)
            '全てのｴﾗｰ扱いとする
            MessageBoxViewer.ShowErrorDialog(e.Exception)
            '矢印にする(エラーでとまった部分対応)
            If TypeOf sender Is Control Then
                DirectCast(sender, Control).Cursor = Cursors.Default
            End If
        End If

    End Sub


End Class
End Namespace
