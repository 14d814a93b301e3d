Imports System.IO
Imports Util.Info

Namespace UI.Maintenance
    ''' <summary>
    ''' バックアップ(データベースファイルを選んだフォルダへ写す)とリストア(選んだバックアップを戻す)
    ''' </summary>
    Public Class BackupRestoreForm
        Inherits System.Windows.Forms.Form

        'リストアのときTrue
        Private isRestore As Boolean

        Public Sub New()
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' バックアップの画面を表示する
        ''' </summary>
        Public Function ShowBackupDialog(ByVal owner As IWin32Window) As DialogResult
            ' isRestore must be set before ShowDialog, because Browse and OK both branch on it.
            ' The same instance can therefore be shown in either mode.
            Me.isRestore = False
            Me.Text = "バックアップ"
            Me.lbl_Path.Text = "保存先フォルダ"
            Return Me.ShowDialog(owner)
        End Function

        ''' <summary>
        ''' リストアの画面を表示する
        ''' </summary>
        Public Function ShowRestoreDialog(ByVal owner As IWin32Window) As DialogResult
            Me.isRestore = True
            Me.Text = "リストア"
            Me.lbl_Path.Text = "バックアップファイル"
            Return Me.ShowDialog(owner)
        End Function

        ''' <summary>
        ''' Owner is dereferenced here, so the dialog must be opened with an owner through
        ''' ShowBackupDialog or ShowRestoreDialog.
        ''' </summary>
        Private Sub BackupRestoreForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
            'メニューの砂時計を戻す(SupportForm と同じ)
            Me.Owner.Cursor = Cursors.Default
        End Sub

        Private Sub btn_Browse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Browse.Click
            ' Restore picks a file, with *.db as the first filter, while backup picks a folder.
            ' Both put the choice into txt_Path.
            If isRestore Then
                Using dialog As New OpenFileDialog()
                    dialog.Filter = "データファイル (*.db)|*.db|すべてのファイル (*.*)|*.*"
                    If dialog.ShowDialog(Me) = DialogResult.OK Then
                        txt_Path.Text = dialog.FileName
                    End If
                End Using
            Else
                Using dialog As New FolderBrowserDialog()
                    If dialog.ShowDialog(Me) = DialogResult.OK Then
                        txt_Path.Text = dialog.SelectedPath
                    End If
                End Using
            End If
        End Sub

        Private Sub btn_OK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_OK.Click
            Try
                UIDataValidator.CheckRequire(txt_Path)
                ' The live database file is the copy target on restore and the copy source on
                ' backup.
                Dim databaseFile As String = ApplicationInfo.GetInstance().GetDatabaseFilePath()
                If isRestore Then
                    ' A missing file raises WKW601 against the path box.
                    If Not File.Exists(txt_Path.Text) Then
                        Throw New InvalidDataException("WKW601", txt_Path)
                    End If
                    '現在のデータは置き換わるので確認する
                    If MessageBoxViewer.ShowDialog("QKC601") <> DialogResult.Yes Then
                        Return
                    End If
                    ' Overwrites the live database file with the chosen backup.
                    File.Copy(txt_Path.Text, databaseFile, True)
                    MessageBoxViewer.ShowDialog("IKI602")
                Else
                    ' A missing folder raises WKW601 against the path box.
                    If Not Directory.Exists(txt_Path.Text) Then
                        Throw New InvalidDataException("WKW601", txt_Path)
                    End If
                    ' The copy keeps the database file's own name, so a second backup to the same
                    ' folder overwrites the first.
                    File.Copy(databaseFile, Path.Combine(txt_Path.Text, Path.GetFileName(databaseFile)), True)
                    MessageBoxViewer.ShowDialog("IKI601")
                End If
                ' Setting DialogResult closes the modal dialog with OK. After a No answer or any
                ' error, the dialog stays open.
                Me.DialogResult = DialogResult.OK
            Catch ex As InvalidDataException
                MessageBoxViewer.ShowDialog(ex.GetCode())
                ex.GetControl().Focus()
            Catch ex As Exception
                ' Unexpected errors are both logged and shown, while validation errors are only
                ' shown.
                Util.Logger.LogUtil.WriteLog(ex)
                MessageBoxViewer.ShowErrorDialog(ex)
            End Try
        End Sub

        Private Sub InitializeComponent()
            Me.lbl_Path = New System.Windows.Forms.Label()
            Me.txt_Path = New System.Windows.Forms.TextBox()
            Me.btn_Browse = New System.Windows.Forms.Button()
            Me.btn_OK = New System.Windows.Forms.Button()
            Me.btn_Cancel = New System.Windows.Forms.Button()
            Me.SuspendLayout()
            '
            'lbl_Path
            '
            Me.lbl_Path.AutoSize = True
            Me.lbl_Path.Location = New System.Drawing.Point(12, 15)
            Me.lbl_Path.Name = "lbl_Path"
            '
            'txt_Path
            '
            Me.txt_Path.Location = New System.Drawing.Point(12, 34)
            Me.txt_Path.Name = "txt_Path"
            Me.txt_Path.Size = New System.Drawing.Size(380, 19)
            '
            'btn_Browse
            '
            Me.btn_Browse.Location = New System.Drawing.Point(398, 31)
            Me.btn_Browse.Name = "btn_Browse"
            Me.btn_Browse.Size = New System.Drawing.Size(70, 26)
            Me.btn_Browse.Text = "参照..."
            '
            'btn_OK
            '
            Me.btn_OK.Location = New System.Drawing.Point(286, 70)
            Me.btn_OK.Name = "btn_OK"
            Me.btn_OK.Size = New System.Drawing.Size(88, 26)
            Me.btn_OK.Text = "実行"
            '
            'btn_Cancel
            '
            Me.btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.btn_Cancel.Location = New System.Drawing.Point(380, 70)
            Me.btn_Cancel.Name = "btn_Cancel"
            Me.btn_Cancel.Size = New System.Drawing.Size(88, 26)
            Me.btn_Cancel.Text = "キャンセル"
            '
            'BackupRestoreForm
            '
            Me.CancelButton = Me.btn_Cancel
            Me.ClientSize = New System.Drawing.Size(480, 108)
            Me.Controls.Add(Me.lbl_Path)
            Me.Controls.Add(Me.txt_Path)
            Me.Controls.Add(Me.btn_Browse)
            Me.Controls.Add(Me.btn_OK)
            Me.Controls.Add(Me.btn_Cancel)
            Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "BackupRestoreForm"
            Me.ShowInTaskbar = False
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.ResumeLayout(False)
            Me.PerformLayout()
        End Sub
        Friend WithEvents lbl_Path As System.Windows.Forms.Label
        Friend WithEvents txt_Path As System.Windows.Forms.TextBox
        Friend WithEvents btn_Browse As System.Windows.Forms.Button
        Friend WithEvents btn_OK As System.Windows.Forms.Button
        Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    End Class
End Namespace
