' Sets a new password after validating two matching entries, then moves on from this form to the
' menu form. When the action button is clicked, the entries are validated and the password is
' stored through the login controller. The menu form is then checked for an update. If none is
' needed, this form is hidden and the menu is shown. Next, the NoticeFlag and NoticeCheckDate keys
' in the INI file beside the executable decide whether a notice dialog opens over the menu.
' Finally, the menu is initialized.
Imports System.Text
Imports System.Runtime.InteropServices

Public Class SetPassWordForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' INIファイルを取り込むためのDLL関数
    ''' </summary>
    <DllImport("KERNEL32.DLL", CharSet:=CharSet.Auto)> _
    Public Shared Function GetPrivateProfileString( _
        ByVal lpAppName As String, _
        ByVal lpKeyName As String, _
        ByVal lpDefault As String, _
        ByVal lpReturnedString As System.Text.StringBuilder, _
        ByVal nSize As Integer, _
        ByVal lpFileName As String) As Integer

    End Function

    ''' <summary>
    ''' INIファイルを書くためのDLL関数
    ''' </summary>
    <DllImport("KERNEL32.DLL", EntryPoint:="WritePrivateProfileString")> _
    Public Shared Function WritePrivateProfileString(ByVal lpAppName As String, _
        ByVal lpKeyName As String, ByVal lpString As String, _
        ByVal lpFileName As String) As Integer

    End Function

    ''' <summary>
    ''' A single menu form instance is created with this form and used throughout the action
    ''' handler.
    ''' </summary>
    Private menuForm As New MenuForm
    Private Sub btn_Action_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Action.Click
        Try
            ' Validation throws on the first failing check, so the password is never stored for
            ' invalid input.
            Call CheckInputData()
            Dim Controler As New Controller.Menu.LedgerMenuController
            Me.Cursor = Cursors.WaitCursor
            Dim Login As New Controller.Menu.LoginController
            Call Login.SetPassword(Me.ied_Password1.Text)

            ' A result of 1 ends the application before the menu is ever shown.
            If (menuForm.ProUpdateCheck() = 1) Then
                Application.Exit()
                Exit Sub
            End If
            Me.Visible = False
            menuForm.Show()
            menuForm.NewMenuVisibleFalse()
            ' Pending messages are processed so the newly shown menu can paint before the INI
            ' reads and any modal notice.
            Application.DoEvents()

            'INIファイルの絶対パスを取得する
            Dim conFile As String = Me.GetApplicationDirectory() & "kaigo_l_v.ini"
            'INIファイルより全ての情報を取り込み
            Dim iniText As New StringBuilder
            ' The capacity is also passed as nSize, so values longer than this buffer are cut
            ' short.
            iniText.Capacity = 256
            Call GetPrivateProfileString("Setting", "NoticeFlag", "", _
                iniText, iniText.Capacity, conFile)
            Dim result As String = iniText.ToString

            ' A flag of "0" shows the notice on every login.
            If result = "0" Then
                NoticeForm.ShowDialog(menuForm)
                menuForm.Refresh()
            Else
                ' The length is reset so ToString returns only the date read next.
                iniText.Clear()
                Call GetPrivateProfileString("Setting", "NoticeCheckDate", "", _
                    iniText, iniText.Capacity, conFile)
                Dim checkDate As String = iniText.ToString
                Dim currentMonth As String = Util.DateUtil.ToDominicalMonth(DateTime.Now)
                ' For example, if the flag is "1" and the stored date differs from the current
                ' month, the flag is rewritten to "0" and the notice is shown. A missing or empty
                ' flag matches neither branch, so no notice appears.
                If Not (checkDate.Equals(currentMonth)) And result.Equals("1") Then
                    Call WritePrivateProfileString("Setting", "NoticeFlag", "0", _
                         conFile)
                    NoticeForm.ShowDialog(menuForm)
                    menuForm.Refresh()
                End If
            End If

            Call menuForm.InitializeApplication()

        Catch ex As InvalidDataException
            ' Only a mismatch error carries a control to focus. Length errors carry none.
            Call MessageBoxViewer.ShowDialog(ex.GetCode())
            If (ex.GetControl IsNot Nothing) Then
                Call ex.GetControl().Focus()
            End If
        Catch ex As Exception
            Call Util.Logger.LogUtil.WriteLog(ex, Nothing)
            MessageBoxViewer.ShowErrorDialog(ex)
            ' The menu may already be visible here, because errors can occur after it is shown.
            Call menuForm.ExceptionMode()
        Finally
            ' The cursor is restored on success and on both error paths.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        ' Cancel ends the whole application instead of just closing this form.
        Application.Exit()
    End Sub

#Region "入力チェック"
    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    Private Sub CheckInputData()

        '色戻し
        Me.ied_Password1.BackColor = Color.White
        ' Colors are reset first so a highlight left from an earlier failed attempt is cleared.
        Me.ied_Password2.BackColor = Color.White

        Call UIDataValidator.CheckRequire(Me.ied_Password1)
        Call UIDataValidator.CheckRequire(Me.ied_Password2)

        ' 入力文字数チェック
        If Me.ied_Password1.Text.Length < 8 Then
            Me.ied_Password1.BackColor = Color.Pink()
            Throw New InvalidDataException("WKW005")
        End If
        ' A field is turned back to white as soon as it passes, so only the field that failed
        ' stays pink.
        Me.ied_Password1.BackColor = Color.White
        If Me.ied_Password2.Text.Length < 8 Then
            Me.ied_Password2.BackColor = Color.Pink()
            Throw New InvalidDataException("WKW005")
        End If
        Me.ied_Password2.BackColor = Color.White

        '文字チェック(半角英数小文字)
        Call UIDataValidator.CheckNumberSmallLetter(Me.ied_Password1)
        Call UIDataValidator.CheckNumberSmallLetter(Me.ied_Password2)

        ' 入力値と確認入力値の不一致チェック
        If Not Me.ied_Password1.Text.Equals(Me.ied_Password2.Text) Then
            Me.ied_Password1.BackColor = Color.Pink()
            Me.ied_Password2.BackColor = Color.Pink()
            Throw New InvalidDataException("WKW006", Me.ied_Password1)
        End If
        Me.ied_Password1.BackColor = Color.White()
        Me.ied_Password2.BackColor = Color.White()
    End Sub
#End Region

    ''' <summary>
    ''' アプリケーションの格納フォルダーのパスを取得
    ''' </summary>
    Public Function GetApplicationDirectory() As String
        ' The trailing separator lets a file name be appended directly.
        Return Application.StartupPath & "\"

    End Function

    Public Sub New()
        InitializeComponent()
    End Sub


    Private Sub SetPassWordForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The cursor starts in the first password field.
        Me.ActiveControl = Me.ied_Password1
    End Sub
End Class
