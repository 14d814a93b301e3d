Imports System.Drawing
Imports System.IO
Imports DAO
Imports UI

''' <summary>
''' メニューから開く画面(メニューと同じ開き方で開き、画面のコントロールを操作する)
''' </summary>
Public Class MenuScreensTest

    ''' <summary>メニューの代わり(MenuForm と同じく Form で IUIObserver)</summary>
    Public Class MenuStandIn
        Inherits Form
        Implements IUIObserver
        ''' <summary>
        ''' Counts UpdateMenu calls so tests can check how often a screen notified the menu. The
        ''' other observer members do nothing.
        ''' </summary>
        Public UpdateCount As Integer
        Public Sub UpdateMenu() Implements IUIObserver.UpdateMenu
            UpdateCount += 1
        End Sub
        Public Sub UpdateControlBox(ByVal enable As Boolean) Implements IUIObserver.UpdateControlBox
        End Sub
        Public Sub UpdateLoginOffice() Implements IUIObserver.UpdateLoginOffice
        End Sub
        Public Sub ConvertMDB() Implements IUIObserver.ConvertMDB
        End Sub
        Public Sub ExceptionMode() Implements IUIObserver.ExceptionMode
        End Sub
    End Class

    Public Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        ' Searches all nested controls and takes the first match. A missing name fails on the
        ' index, and a control of another type fails the cast.
        Return DirectCast(form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>モーダルの画面を開き、表示されたら操作を行い、開いたままなら閉じるボタンで閉じる</summary>
    Private Shared Sub ShowDialogAndDo(ByVal form As Form, ByVal closeButton As String, ByVal show As Action, ByVal actions As Action)
        ' The handler is attached before show runs because a modal show does not return until the
        ' form closes. Shown fires once the form is displayed, inside the modal loop.
        AddHandler form.Shown, Sub()
                                   actions()
                                   ' If the actions left the form open, pressing its close button
                                   ' ends the modal loop so that show returns.
                                   If form.Visible Then Find(Of Button)(form, closeButton).PerformClick()
                               End Sub
        show()
    End Sub

    Public Shared Function Message(ByVal code As String, ByVal ParamArray args() As String) As String
        Dim text As String = Util.Resource.UIMessageResource.GetInstance().GetUIMessage(code).GetMessage()
        ' String.Format is used only when arguments are given, so a message without arguments is
        ' returned as stored.
        Return If(args.Length = 0, text, String.Format(text, args))
    End Function

    Private Shared Function CountOffices() As Long
        Using connection As IDbConnection = ConnectionFactory.GetOpenConnection()
            ' COUNT(*) comes back as an Object and is converted to Long on return.
            Return DbCommandUtil.CreateCommand(connection, "SELECT COUNT(*) FROM Office").ExecuteScalar()
        End Using
    End Function

    <Fact>
    Public Sub BackupAndRestoreTheDatabase()
        Dim folder As String = TestDatabase.CreateNew()
        Dim backupFolder As String = Path.Combine(folder, "backup")
        Directory.CreateDirectory(backupFolder)
        ' The new database starts with no offices, which the restore checks below rely on.
        Assert.Equal(0L, CountOffices())
        Dim menu As New MenuStandIn()

        ' バックアップ: 選んだフォルダへデータベースファイルを写す
        Dim form As New UI.Maintenance.BackupRestoreForm()
        ' The answerer replies OK to any message box raised during the backup.
        Using answerer As New DialogAnswerer(DialogResult.OK)
            ShowDialogAndDo(form, "btn_Cancel", Sub() form.ShowBackupDialog(menu),
                            Sub()
                                Find(Of TextBox)(form, "txt_Path").Text = backupFolder
                                Find(Of Button)(form, "btn_OK").PerformClick()
                            End Sub)
        End Using
        ' The backup keeps the database file name Kaigo_L.db.
        Dim backupFile As String = Path.Combine(backupFolder, "Kaigo_L.db")
        Assert.True(File.Exists(backupFile))

        Using connection As IDbConnection = ConnectionFactory.GetOpenConnection()
            ' This office is added after the backup, so restoring the backup must remove it.
            DbCommandUtil.CreateCommand(connection, "INSERT INTO Office (OfficeNo, OfficeName, OfficeKind) VALUES (?, ?, ?)", "1300000001", "後から", "1").ExecuteNonQuery()
        End Using

        ' リストア: 確認に「いいえ」なら戻さず、「はい」でバックアップの内容に戻る
        For Each answer As DialogResult In New DialogResult() {DialogResult.No, DialogResult.Yes}
            Dim restoreForm As New UI.Maintenance.BackupRestoreForm()
            ' The answerer is given the confirmation answer followed by OK.
            Using answerer As New DialogAnswerer(answer, DialogResult.OK)
                ShowDialogAndDo(restoreForm, "btn_Cancel", Sub() restoreForm.ShowRestoreDialog(menu),
                                Sub()
                                    Find(Of TextBox)(restoreForm, "txt_Path").Text = backupFile
                                    Find(Of Button)(restoreForm, "btn_OK").PerformClick()
                                End Sub)
            End Using
            ' After No, the added office is still there (1). After Yes, the backup's empty Office
            ' table is back (0).
            Assert.Equal(If(answer = DialogResult.Yes, 0L, 1L), CountOffices())
        Next
    End Sub

    <Fact>
    Public Sub JoinCsvFilesInTheirOrder()
        Dim folder As String = TestDatabase.CreateNew()
        ' b.csv goes into the list first and a.csv second, so the join order follows the list, not
        ' the file names. b.csv has no trailing newline.
        Dim first As String = Path.Combine(folder, "b.csv")
        Dim second As String = Path.Combine(folder, "a.csv")
        Dim output As String = Path.Combine(folder, "out.csv")
        File.WriteAllText(first, "2,B")
        File.WriteAllText(second, "1,A" & vbCrLf)

        Dim form As New UI.Sender.SenderFileMergeForm()
        Dim joinedOne As Boolean
        Dim colors As New List(Of Color)
        ' Declared outside the Using block so that its Messages can still be read after it is
        ' disposed.
        Dim answerer As New DialogAnswerer(DialogResult.OK)
        Using answerer
            ShowDialogAndDo(form, "btn_Close", Sub() form.ShowDialog(),
                            Sub()
                                ' 1つだけでは結合しない。出力先がなければ欄が赤くなり、結合できれば戻る
                                Dim outputFile As TextBox = Find(Of TextBox)(form, "txt_OutputFile")
                                Find(Of ListBox)(form, "lst_Files").Items.Add(first)
                                outputFile.Text = output
                                Find(Of Button)(form, "btn_Merge").PerformClick()
                                ' With only one file in the list, no output file is written.
                                joinedOne = File.Exists(output)
                                Find(Of ListBox)(form, "lst_Files").Items.Add(second)
                                outputFile.Text = ""
                                Find(Of Button)(form, "btn_Merge").PerformClick()
                                colors.Add(outputFile.BackColor)
                                outputFile.Text = output
                                Find(Of Button)(form, "btn_Merge").PerformClick()
                                colors.Add(outputFile.BackColor)
                            End Sub)
        End Using
        Assert.False(joinedOne)
        ' Three messages come in order: one for the single file, WKN301 for the empty output path
        ' and IKI603 after the join.
        Assert.Equal({Message("WKW602"), Message("WKN301"), Message("IKI603")}, answerer.Messages)
        ' The output box turns pink after the empty path and white again after the successful
        ' join.
        Assert.Equal({Color.Pink, Color.White}, colors)
        ' 一覧の順につなぎ、改行で終わらないファイルの後には改行を入れる
        Assert.Equal("2,B" & vbCrLf & "1,A" & vbCrLf, File.ReadAllText(output))
    End Sub

End Class
