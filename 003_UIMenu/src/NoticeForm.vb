' Shows a notice text picked by an ID stored in an ini file, and records in that same ini whether
' the user chose to hide notices this month. On load, the ini next to the executable supplies the
' ID, which selects a text file under the folder one level above the startup folder. The checkbox
' handler writes [Setting] keys to that ini. If anything in the load step throws, an error dialog
' is shown and the form closes itself.
Imports Util
Imports System.Text
Imports System.Runtime.InteropServices

Public Class NoticeForm

    'iniファイル読込用
    Declare Auto Function GetPrivateProfileString _
        Lib "KERNEL32.DLL" Alias "GetPrivateProfileString" _
        (ByVal lpAppName As String, _
         ByVal lpKeyName As String, _
         ByVal lpDefault As String, _
         ByVal lpReturnedString As System.Text.StringBuilder, _
         ByVal nSize As Integer, _
         ByVal lpFileName As String) As Integer

    'iniファイル書込み用
    Declare Function WritePrivateProfileString _
        Lib "KERNEL32.DLL" Alias "WritePrivateProfileString" _
        (ByVal lpAppName As String, _
         ByVal lpKeyName As String, _
         ByVal lpString As String, _
         ByVal lpFileName As String) As Integer

    '-------------------------------------------------------------------------------
    ' コンストラクタ
    '-------------------------------------------------------------------------------
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    '-------------------------------------------------------------------------------
    ' フォームロード 
    '-------------------------------------------------------------------------------
    ''' <summary>
    ''' フォームロード 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub NoticeForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            Dim strFile = ""
            Dim id = ""
            ' The ini is looked up in the startup folder, the same file the checkbox handler
            ' writes to.
            Dim filename = GetApplicationDirectory() & "kaigo_l_v.ini"

            ' iniファイルから取得したお知らせIDを使用し、該当する開示文ファイルを読み込む 
            Dim temp As New StringBuilder
            temp.Capacity = 256
            ' An empty default means a missing section or key leaves id empty, so the name becomes
            ' "Notice.txt"; values longer than the 255 characters the buffer allows are cut short.
            GetPrivateProfileString("ZALVARIA_VER", "ID", "", temp, temp.Capacity, filename)
            id = temp.ToString                                                                          'お知らせID
            ' For example, id "12" with the program in C:\Kaigo\Application gives
            ' C:\Kaigo\Guide\Notice\Notice12.txt.
            strFile = GetKaigoPath() & "\Guide\Notice\" & "Notice" & id & ".txt"                        'ファイル名 

            ' Encoding.Default reads the file in the system ANSI code page; a missing file throws
            ' and is handled by the Catch below.
            Using sr As New System.IO.StreamReader(strFile, System.Text.Encoding.Default)

                '該当する開示文ファイルを読み込まれ、"お知らせテキスト"に表示する
                ied_Notice.Text = sr.ReadToEnd()
            End Using
            ' The scroll bar is set only after the text has loaded, so a failed read never reaches
            ' it.
            ied_Notice.ScrollBars = ScrollBars.Vertical

        Catch ex As Exception
            UI.MessageBoxViewer.ShowErrorDialog(ex)
            ' Closing inside Load ends the dialog before it is shown to the user.
            Me.Close()
            Exit Sub
        End Try

    End Sub

    '-------------------------------------------------------------------------------
    ' 閉じるボタン押下処理 
    '-------------------------------------------------------------------------------
    ''' <summary>
    ''' 閉じるボタン押下処理 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub btn_Close_Click(sender As Object, e As EventArgs) Handles btn_Close.Click
        '閉じる
        Me.Close()
    End Sub

    '-------------------------------------------------------------------------------
    ' 指定月非表示チェックボックス（今月表示しない）チェックボックス処理
    '-------------------------------------------------------------------------------
    ''' <summary>
    ''' 指定月非表示チェックボックス処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Chk_NoticeHyoji_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_NoticeHyoji.CheckedChanged

        Dim filename = GetApplicationDirectory() & "kaigo_l_v.ini"

        'ONの場合: iniファイルの[Setting]、NoticeFlag =1を書込み
        If Chk_NoticeHyoji.Checked = True Then
            ' Checking writes both the flag and the current month, while unchecking writes only
            ' the flag, so the last stored month stays in the file.
            WritePrivateProfileString("Setting", "NoticeFlag", "1", filename)
            'iniファイルの[Setting]、NoticeCheckDate = 現在の年月を書込み
            Dim strDominicalMonth As String = DateUtil.ToDominicalMonth(DateTime.Now)
            WritePrivateProfileString("Setting", "NoticeCheckDate", strDominicalMonth, filename)
        Else
            'OFFの場合: iniファイルの[Setting]、NoticeFlag =0を書込み
            WritePrivateProfileString("Setting", "NoticeFlag", "0", filename)
        End If

    End Sub

    '-------------------------------------------------------------------------------
    ' 介護ライトパス取得 
    '-------------------------------------------------------------------------------
    ''' <summary>
    ''' 介護ライトパス取得
    ''' </summary>
    ''' <remarks></remarks>
    Public Function GetKaigoPath() As String

        Dim Path As String

        Path = System.Windows.Forms.Application.StartupPath

        ' Removes as many characters as "\Application" has, 12, from the end, so
        ' C:\Kaigo\Application becomes C:\Kaigo; a startup path shorter than that makes Substring
        ' throw.
        GetKaigoPath = Path.Substring(0, Path.Length - "\Application".Length)

    End Function

    '-------------------------------------------------------------------------------
    ' ディレクトリパス取得 
    '-------------------------------------------------------------------------------
    ''' <summary>
    ''' ディレクトリパス取得
    ''' </summary>
    ''' <remarks></remarks>
    Public Function GetApplicationDirectory() As String

        ' The trailing backslash lets callers append a file name directly.
        GetApplicationDirectory = System.Windows.Forms.Application.StartupPath & "\"

    End Function

End Class
