' Runs the login screen. It checks that a password was entered, authenticates it, and then either
' exits when the menu form's update check returns 1 or hides itself and shows the menu form. Once
' the menu is visible, it reads the Setting section of kaigo_l_v.ini beside the executable to
' decide whether to show the notice dialog over the menu, and it may rewrite NoticeFlag to "0". It
' then initializes the menu application. Validation, authentication and unexpected errors each get
' their own handling, and the single menuForm instance is shared by every path.
Imports System.Text
Imports Business.Auth
Imports Controller.Menu.LoginController
Imports UI.Common
Imports Util.Logger
Public Class LoginForm
    ''' <summary>
    ''' Created together with this form and reused for the update check, display, notice ownership
    ''' and error mode.
    ''' </summary>
    Private menuForm As New MenuForm

    '初期処理用に関数追加
    Public Declare Auto Function GetPrivateProfileString Lib "KERNEL32.DLL" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' Pairs with the reader above to update NoticeFlag in the ini file.
    ''' </summary>
    Public Declare Function WritePrivateProfileString Lib "KERNEL32.DLL" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
#Region "処理"

    ''' <summary>
    ''' ログインボタン押下時の処理
    ''' </summary>
    Private Sub btn_Login_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_Login.Click
        Try
            Cursor = Cursors.WaitCursor

            'チェック処理
            CheckData()

            '認証
            Dim authController As New Controller.Menu.LoginController()
            ' An AuthenticationException from here skips the rest of the block; the handler below
            ' highlights the password box.
            authController.Authenticate(ied_Password.Text)

            'ボタン無効化
            btn_Login.Enabled = False
            btn_End.Enabled = False

            ' A result of 1 ends the application without showing the menu; any other value
            ' continues.
            If menuForm.ProUpdateCheck() = 1 Then
                Application.Exit()
            Else
                Visible = False
                menuForm.Show()
                menuForm.NewMenuVisibleFalse()

                ' Processes pending window messages so the newly shown menu can paint before the
                ' ini reads and any modal notice.
                Application.DoEvents()

                Dim strFilePatha As String                      'ファイル名
                Dim strNoticeFlag As StringBuilder              '告知フラグ(0:書込み規制 1:書込み可能)
                Dim strNoticeFlags As String                    '告知フラグ(0:書込み規制 1:書込み可能)
                Dim strNoticeCheckDates As String               'チェック対象月
                Dim strCurrentMonth As String                   '現在の年月
                Dim intRet As Integer

                strFilePatha = GetApplicationDirectory() & "kaigo_l_v.ini"
                strNoticeFlag = New StringBuilder
                ' This capacity is passed as nSize, so longer ini values are truncated to fit the
                ' buffer.
                strNoticeFlag.Capacity = 256

                ' The empty default means a missing key or file yields "", which matches neither
                ' "0" nor "1", so no notice appears.
                intRet = GetPrivateProfileString("Setting", "NoticeFlag", "", strNoticeFlag, strNoticeFlag.Capacity, strFilePatha)
                strNoticeFlags = strNoticeFlag.ToString

                '告知フラグが書込み規制であれば告知を表示する
                If strNoticeFlags = "0" Then
                    NoticeForm.ShowDialog(menuForm)
                    menuForm.Refresh()
                Else
                    '告知フラグが書込み可能かつ、告知期間内じゃなかったら告知を表示する
                    'チェック対象月の情報を取得
                    strNoticeFlag.Clear()

                    intRet = GetPrivateProfileString("Setting", "NoticeCheckDate", "", strNoticeFlag, strNoticeFlag.Capacity, strFilePatha)
                    strNoticeCheckDates = strNoticeFlag.ToString
                    strCurrentMonth = Util.DateUtil.ToDominicalMonth(DateTime.Now)

                    ' Example: the flag is "1" and NoticeCheckDate differs from the current month,
                    ' so the flag becomes "0" and the notice shows; because of that write, every
                    ' later login shows it too, through the "0" branch.
                    If strNoticeCheckDates.Equals(strCurrentMonth) = False And strNoticeFlags.Equals("1") Then
                        WritePrivateProfileString("Setting", "NoticeFlag", "0", strFilePatha)
                        NoticeForm.ShowDialog(menuForm)
                        menuForm.Refresh()
                    End If

                End If

                ' Reached in both flag branches, after any modal notice has closed.
                menuForm.InitializeApplication()

            End If
        Catch ex As InvalidDataException
            MessageBoxViewer.ShowDialog(ex.GetCode())
            ' The exception may carry no control, so focus is moved only when one is attached.
            If ex.GetControl() IsNot Nothing Then
                ex.GetControl().Focus()
            End If
        Catch ex As AuthenticationException
            ied_Password.BackColor = Color.Pink
            ied_Password.Focus()
            MessageBoxViewer.ShowDialog("WKW004")
        Catch ex As Exception
            ' Unexpected errors are logged and shown, then the menu form is switched into its
            ' exception mode.
            LogUtil.WriteLog(ex, Nothing)
            MessageBoxViewer.ShowErrorDialog(ex)
            'ボタン無効化
            menuForm.ExceptionMode()
        Finally
            ' Restores the cursor on every path, including the failure paths.
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' アプリケーション終了ボタン押下
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn_End_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_End.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' パスワードのチェック処理
    ''' </summary>
    Private Sub CheckData()
        '必須チェック
        UIDataValidator.CheckRequire(ied_Password)
    End Sub

#End Region

    Public Function GetApplicationDirectory() As String

        Dim APP_DIR_NAME As String

        ' The trailing backslash lets callers append a file name directly, as the ini path does.
        APP_DIR_NAME = Application.StartupPath & "\"

        GetApplicationDirectory = APP_DIR_NAME

    End Function

End Class
