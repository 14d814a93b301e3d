' Shows a support page for the application, lets the user copy or save the environment details,
' and lets them print a support report. On load, and again after the serial-number dialog closes,
' SupportDao supplies a SupportInfoEntity. Its fields feed CreateHTML, which builds the page as
' one string. WriteHTML saves that string next to the executable, and the WebBrowser then
' navigates to the saved file. The same entity and GetMasterCondition supply the text for the
' clipboard and for the 環境情報.txt file in the log archive. Printing runs on a worker thread while
' the preview dialog is shown modally.
Imports System.Threading

Imports Controller.Master
Imports Util.Info
Imports KDS_DL_MANUALDOWNLOAD
Imports KDS_DL_SUPPORT
Imports UI.Ledger

Public Class SupportForm

#Region " 一般 "

    ''' <summary>
    ''' File name of the generated page. It is joined to Application.StartupPath, so every load
    ''' overwrites the same file in the program folder.
    ''' </summary>
    Private Const HtmlFileName As String = "Support.html"
    ''' <summary>
    ''' Shared singleton. Its IsInstalledDenso flag decides whether the extra version row appears,
    ''' and the same check is used in the page, the clipboard text and the environment file, so all
    ''' three list the same rows.
    ''' </summary>
    Private appInfo As Util.Info.ApplicationInfo
    ''' <summary>
    ''' Created once and reused for every print. The print worker thread polls this instance's
    ''' handle and closes it when printing ends.
    ''' </summary>
    Private PrintPreviewForm As PrintPreviewForm

    ''' <summary>
    ''' Gets the shared ApplicationInfo and creates the preview form before the designer controls
    ''' are set up.
    ''' </summary>
    Sub New()
        appInfo = ApplicationInfo.GetInstance
        Me.PrintPreviewForm = New PrintPreviewForm()

        InitializeComponent()
    End Sub
#End Region

    '◆[サポート情報]：問い合わせ票
    Private supportInfoEntity As SupportInfoEntity


    ''' <summary>
    ''' FORMLOAD
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SupportForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The Finally resets the owner's cursor even when loading or writing fails, and any
        ' exception still propagates. This needs the form to be shown with an owner.
        Try
            Dim supportDao As SupportDao = New SupportDao
            supportInfoEntity = New SupportInfoEntity
            ' The entity must be loaded before CreateHTML, because CreateStyleCode and
            ' CreateBodyHTML both read its fields.
            supportInfoEntity = supportDao.SupportInfoGet
            ' Order matters here: build the page, write it to disk, then navigate. WriteHTML
            ' closes its stream before it returns, so the browser reads the complete file.
            Dim html As String = CreateHTML()
            WriteHTML(html)
            'URL
            WebBrowser.Navigate(GetHTMLFilePath())
        Finally
            Me.Owner.Cursor = Cursors.Default
        End Try

    End Sub

    '◆HTML一式生成
    Private Function CreateHTML() As String
        ' Joins the fragments in a fixed order: html tag, head, style block, body, closing tag.
        ' Each fragment ends its lines with Environment.NewLine.
        Dim html As New System.Text.StringBuilder

        html.Append("<html>" + Environment.NewLine)
        html.Append(CreateHeaderHTML)
        html.Append(CreateStyleCode)
        html.Append(CreateBodyHTML)
        html.Append("</html>")
        Return html.ToString
    End Function

    ''' <summary>
    ''' ヘッダーHTML生成
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateHeaderHTML() As String
        Dim html As New System.Text.StringBuilder
        html.Append("    <head>" + Environment.NewLine)
        html.Append("        <title>サポート</title>" + Environment.NewLine)
        html.Append("    </head>" + Environment.NewLine)
        Return html.ToString
    End Function

    ''' <summary>
    ''' スタイルコード生成
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateStyleCode() As String
        Dim html As New System.Text.StringBuilder
        html.Append("    <style type='text/css'>" + Environment.NewLine)
        html.Append("    body {" + Environment.NewLine)
        html.Append("        background-color: #eeeeee;" + Environment.NewLine)
        html.Append("        font-family:      'ＭＳ Ｐゴシック';" + Environment.NewLine)
        html.Append("        font-size:        12px;" + Environment.NewLine)
        html.Append("    }" + Environment.NewLine)
        html.Append("    :link {" + Environment.NewLine)
        html.Append("        color:            #0000FF;" + Environment.NewLine)
        html.Append("    }" + Environment.NewLine)
        html.Append("    :visited {" + Environment.NewLine)
        html.Append("        color:            #0000FF;" + Environment.NewLine)
        html.Append("    }" + Environment.NewLine)
        html.Append("    table {" + Environment.NewLine)
        html.Append("        font-size:        12px;" + Environment.NewLine)
        html.Append("    }" + Environment.NewLine)
        html.Append("    .td-1 {" + Environment.NewLine)
        html.Append("        text-align:       right;" + Environment.NewLine)
        html.Append("        width:            120px;" + Environment.NewLine)
        html.Append("        background-color: #CCCCFF;" + Environment.NewLine)
        html.Append("    }" + Environment.NewLine)
        html.Append("    .td-2 {" + Environment.NewLine)
        html.Append("        text-align:       left;" + Environment.NewLine)
        html.Append("        width:            330px;" + Environment.NewLine)
        html.Append("        background-color: #FFFFFF;" + Environment.NewLine)
        html.Append("    }" + Environment.NewLine)
        'シリアルナンバーが未登録の場合'
        html.Append("    .td-3 {" + Environment.NewLine)
        html.Append("        text-align:       left;" + Environment.NewLine)


        ' Uses the same not-registered test as CreateBodyHTML: Nothing or an empty string. For
        ' example, SerialNo = "" gives td-3 a width of 330px, and "ABC123" gives 340px. td-3 is
        ' the red-text cell class.
        If supportInfoEntity.SerialNo Is Nothing OrElse String.Empty.Equals(supportInfoEntity.SerialNo) Then
            html.Append("        width:            330px;" + Environment.NewLine)
        Else
            html.Append("        width:            340px;" + Environment.NewLine)
        End If


        html.Append("        background-color: #FFFFFF;" + Environment.NewLine)
        html.Append("        color:            #FF0000;" + Environment.NewLine)
        html.Append("    }" + Environment.NewLine)
        html.Append("    .td-hd {" + Environment.NewLine)
        html.Append("        font-size:        15px;" + Environment.NewLine)
        html.Append("        text-align:       center;" + Environment.NewLine)
        html.Append("        width:            430px;" + Environment.NewLine)
        html.Append("        background-color: #335ADC;" + Environment.NewLine)
        html.Append("        color:            #FFFFFF;" + Environment.NewLine)
        html.Append("    }" + Environment.NewLine)
        html.Append("    .td-list {" + Environment.NewLine)
        html.Append("        text-align:       left;" + Environment.NewLine)
        html.Append("        width:            356px;" + Environment.NewLine)
        html.Append("        background-color: #FFFFFF;" + Environment.NewLine)
        html.Append("    }" + Environment.NewLine)
        html.Append("    </style>" + Environment.NewLine)
        Return html.ToString
    End Function

    ''' <summary>
    ''' ボディーHTML生成
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CreateBodyHTML() As String
        Dim html As New System.Text.StringBuilder
        ' The inline handlers return false, which blocks the context menu and text selection
        ' inside the displayed page.
        html.Append("    <body oncontextmenu='return false' onselectstart='return false'>" + Environment.NewLine)
        html.Append("        <div align='center'>" + Environment.NewLine)
        html.Append("        <table border='1'>" + Environment.NewLine)
        'シリアルナンバー'
        html.Append("            <tr>" + Environment.NewLine)
        html.Append("                <td class='td-hd' colspan='2'>シリアルナンバー</td>" + Environment.NewLine)
        html.Append("            </tr>" + Environment.NewLine)
        html.Append("            <tr>" + Environment.NewLine)
        html.Append("                <td class='td-1'>シリアルナンバー</td>" + Environment.NewLine)
        ' When SerialNo is Nothing or empty, a red 未設定 cell (td-3) is shown. Otherwise the serial
        ' value goes into a normal td-2 cell.
        If supportInfoEntity.SerialNo Is Nothing OrElse String.Empty.Equals(supportInfoEntity.SerialNo) Then
            html.Append("                <td class='td-3'>未設定</td>" + Environment.NewLine)
        Else
            html.Append("                <td class='td-2'>" + supportInfoEntity.SerialNo + "</td>" + Environment.NewLine)
        End If

        html.Append("            </tr>" + Environment.NewLine)
        html.Append("        </table>" + Environment.NewLine)
        html.Append("        <br>" + Environment.NewLine)
        'お問い合わせ先
        html.Append("        <table border='1'>" + Environment.NewLine)
        html.Append("            <tr>" + Environment.NewLine)
        html.Append("                <td class='td-hd' colspan='2'>お問い合わせ先</td>" + Environment.NewLine)
        html.Append("            </tr>" + Environment.NewLine)
        html.Append("            <tr>" + Environment.NewLine)
        html.Append("                <td class='td-1'>電話番号</td>" + Environment.NewLine)
        ' Contact values from the entity are joined into the markup exactly as SupportDao returned
        ' them.
        html.Append("                <td class='td-2'>" + supportInfoEntity.Tel + "</td>" + Environment.NewLine)
        html.Append("            </tr>" + Environment.NewLine)
        html.Append("            <tr>" + Environment.NewLine)
        html.Append("                <td class='td-1'>FAX番号</td>" + Environment.NewLine)
        html.Append("                <td class='td-2'>" + supportInfoEntity.Fax + "</td>" + Environment.NewLine)
        html.Append("            </tr>" + Environment.NewLine)
        html.Append("            <tr>" + Environment.NewLine)
        html.Append("                <td class='td-1'>E-Mail</td>" + Environment.NewLine)
        ' The Email value is used twice, as the mailto target and as the visible link text.
        html.Append("                <td class='td-2'><a href='mailto:" + supportInfoEntity.Email + "' target='_blank'>" + supportInfoEntity.Email + "</a></td>" + Environment.NewLine)
        html.Append("            </tr>" + Environment.NewLine)
        html.Append("        </table>" + Environment.NewLine)
        html.Append("        <br>" + Environment.NewLine)
        '環境情報
        html.Append("        <table border='1'>" + Environment.NewLine)
        html.Append("            <tr>" + Environment.NewLine)
        html.Append("                <td class='td-hd' colspan='2'>環境情報</td>" + Environment.NewLine)
        html.Append("            </tr>" + Environment.NewLine)
        html.Append("            <tr>" + Environment.NewLine)
        ' rowspan='2' lets one OS label cover two rows: the OS name in this row and ServicePack in
        ' the next.
        html.Append("                <td class='td-1' rowspan='2'>OS</td>" + Environment.NewLine)
        html.Append("                <td class='td-2'>" + supportInfoEntity.OS + "</td>" + Environment.NewLine)
        html.Append("            </tr>" + Environment.NewLine)
        html.Append("            <tr>" + Environment.NewLine)
        html.Append("                <td class='td-2'>" + supportInfoEntity.ServicePack + "</td>" + Environment.NewLine)
        html.Append("            </tr>" + Environment.NewLine)
        html.Append("            <tr>" + Environment.NewLine)
        html.Append("                <td class='td-1'>Internet Explorer</td>" + Environment.NewLine)
        html.Append("                <td class='td-2'>" + supportInfoEntity.InternetExplorerVersion + "</td>" + Environment.NewLine)
        html.Append("            </tr>" + Environment.NewLine)
        ' This row appears only when IsInstalledDenso is true, matching btn_Copy_Click and
        ' CreateEnvironmentInfoFile.
        If appInfo.IsInstalledDenso Then
            html.Append("            <tr>" + Environment.NewLine)
            html.Append("                <td class='td-1'>伝送通信ソフト</td>" + Environment.NewLine)
            html.Append("                <td class='td-2'>" + supportInfoEntity.Kaigo_D_Version + "</td>" + Environment.NewLine)
            html.Append("            </tr>" + Environment.NewLine)
        End If

        html.Append("            <tr>" + Environment.NewLine)
        html.Append("                <td class='td-1'>簡易入力ソフト</td>" + Environment.NewLine)
        html.Append("                <td class='td-2'>" + supportInfoEntity.Kaigo_L_Version + "</td>" + Environment.NewLine)
        html.Append("            </tr>" + Environment.NewLine)
        html.Append("            <tr>" + Environment.NewLine)
        html.Append("                <td class='td-1'>マスタの利用</td>" + Environment.NewLine)
        ' GetMasterCondition queries ServiceMasterController again on each call. Nothing is
        ' cached, so the page shows the import state at the moment it is built.
        html.Append("                <td class='td-2'>" + GetMasterCondition() + "</td>" + Environment.NewLine)
        html.Append("            </tr>" + Environment.NewLine)
        html.Append("        </table>" + Environment.NewLine)
        html.Append("        <br>" + Environment.NewLine)
        'ホームページ
        html.Append("        <table border='1'>" + Environment.NewLine)
        html.Append("            <tr>" + Environment.NewLine)
        html.Append("                <td class='td-hd' colspan='2'>ホームページ</td>" + Environment.NewLine)
        html.Append("            </tr>" + Environment.NewLine)
        html.Append("            <tr>" + Environment.NewLine)
        html.Append("                <td class='td-1'>介護伝送ソフト<br>ヘルプデスク</td>" + Environment.NewLine)
        ' Each address becomes both the href and the link text, and target='_blank' opens it
        ' outside the embedded page.
        html.Append("                <td class='td-2'><a href='" + supportInfoEntity.SoftwareHPAdress + "' target='_blank'>" + supportInfoEntity.SoftwareHPAdress + "</a></td>" + Environment.NewLine)
        html.Append("            </tr>" + Environment.NewLine)
        html.Append("            <tr>" + Environment.NewLine)
        html.Append("                <td class='td-1'>介護給付費単位数表<br>標準マスタ　ご案内</td>" + Environment.NewLine)
        html.Append("                <td class='td-2'><a href='" + supportInfoEntity.MasterHPAdress + "' target='_blank'>" + supportInfoEntity.MasterHPAdress + "</a></td>" + Environment.NewLine)
        html.Append("            </tr>" + Environment.NewLine)
        html.Append("        </table>" + Environment.NewLine)
        html.Append("        </div>" + Environment.NewLine)
        html.Append("    </body>" + Environment.NewLine)

        Return html.ToString
    End Function


    ''' <summary>
    ''' HTMLファイルの出力
    ''' </summary>
    ''' <param name="html">HTML</param>
    ''' <remarks></remarks>
    Private Sub WriteHTML(ByVal html As String)

        ' Declared outside the Try so the Finally can close it. Closing flushes the text and
        ' releases the file before WebBrowser.Navigate opens it.
        Dim stream As System.IO.StreamWriter = Nothing
        Try
            Dim filePath As String = GetHTMLFilePath()
            ' Deletes any file left from an earlier load, then creates a new one. Encoding.UTF8
            ' makes the StreamWriter write a byte order mark ahead of the text.
            If System.IO.File.Exists(filePath) Then
                System.IO.File.Delete(filePath)
            End If
            stream = New System.IO.StreamWriter(System.IO.File.Create(filePath), System.Text.Encoding.UTF8)
            stream.Write(html)
        Finally
            If stream IsNot Nothing Then
                stream.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' HTMLファイルパスを取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetHTMLFilePath() As String
        ' WriteHTML and both Navigate calls use this one method, so they always point at the same
        ' file.
        Return Application.StartupPath + "\" + HtmlFileName
    End Function

    '閉じる'
    Private Sub btn_Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Ok.Click
        ' Closes the support form.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Describes the master import state. The trial check comes first, so if both checks are true
    ''' the trial message wins. A real import adds its date, and if neither is imported the result
    ''' is "－".
    ''' </summary>
    Private Function GetMasterCondition() As String
        Dim display As String

        Dim masterController As ServiceMasterController = New ServiceMasterController()

        ' Both checks run every time, even though only one result may end up being used.
        Dim installedTry As Boolean = masterController.IsImportedForTry2
        Dim installedReal As Boolean = masterController.IsImported(True)

        If installedTry Then
            display = "試用版単位数マスタを取込み"
        ElseIf installedReal Then
            ' The care-service import date is formatted by DateUtil, wrapped in full-width
            ' parentheses and followed by 版, then appended to the master label.
            Dim importedDate As String = "（" + Util.DateUtil.ToImportJapaneseMonthSupport(masterController.GetImportedDateOfCareService) + "版）"
            display = "介護給付費単位数表標準マスタを取込み" + importedDate
        Else
            display = "－"
        End If

        Return display
    End Function

    Private Sub btn_Copy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Copy.Click

        ' Builds the same lines as CreateEnvironmentInfoFile. The labels are padded with spaces so
        ' the colons line up in a fixed-width font. Unlike the page, an empty serial number is
        ' copied as empty, not as 未設定.
        Dim strTxt As New System.Text.StringBuilder
        strTxt.Append("環境情報" + Environment.NewLine)
        strTxt.Append("シリアルナンバー " + ":" + supportInfoEntity.SerialNo + Environment.NewLine)
        strTxt.Append("OS               " + ":" + supportInfoEntity.OS + " " + supportInfoEntity.ServicePack + Environment.NewLine)
        strTxt.Append("Internet Explorer" + ":" + supportInfoEntity.InternetExplorerVersion + Environment.NewLine)
        If appInfo.IsInstalledDenso Then
            strTxt.Append("伝送通信ソフト   " + ":" + supportInfoEntity.Kaigo_D_Version + Environment.NewLine)
        End If
        strTxt.Append("簡易入力ソフト   " + ":" + supportInfoEntity.Kaigo_L_Version + Environment.NewLine)
        strTxt.Append("マスタの利用     " + ":" + GetMasterCondition() + Environment.NewLine)

        ' Puts the text on the clipboard, then shows the IK0003 message.
        System.Windows.Forms.Clipboard.SetDataObject(strTxt.ToString)
        MessageBoxViewer.ShowDialog("IK0003")
    End Sub

    Private Sub btn_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Print.Click
        ' ShowDialog blocks the UI thread, so the report runs on a worker thread. When the worker
        ' finishes it closes the preview form, and that is what lets ShowDialog return.
        Dim thisThread As New Thread(AddressOf PrintReport)
        thisThread.Start()
        Me.PrintPreviewForm.ShowDialog()
        ' Runs after the preview has closed, to process any window messages still waiting.
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. It waits for the preview form's handle, prints, and then closes
    ''' the preview. If an error occurs while the preview is on another thread, the error is passed
    ''' to the UI thread, and the close is still queued afterwards.
    ''' </summary>
    Private Sub PrintReport()
        ' InvokeRequired is only reliable once ShowDialog has created the preview's window handle.
        Do Until Me.PrintPreviewForm.IsHandleCreated : Thread.Sleep(10) : Loop

        ' Print.SupportReportPrint does the printing. This thread only coordinates what happens
        ' before and after it.
        Try

            Dim supportReportPrint As New Print.SupportReportPrint
            supportReportPrint.Print()

        Catch ex As System.Exception

            ' Throwing on the worker thread would not reach the UI, so the exception is sent with
            ' BeginInvoke to onThrowException on the preview form's thread. If no marshalling is
            ' needed, it is rethrown here, and the close below is skipped.
            If Me.PrintPreviewForm.InvokeRequired Then
                Me.PrintPreviewForm.BeginInvoke(New ThrowExceptionsDelegate(AddressOf onThrowException), New Object() {ex})
            Else
                Throw ex
            End If

        End Try

        ' Closing the preview ends ShowDialog in btn_Print_Click. The close is sent to the form's
        ' own thread because it must not run from the worker.
        If Me.PrintPreviewForm.InvokeRequired Then
            Me.PrintPreviewForm.BeginInvoke(New VoidDelegate(AddressOf PrintPreviewFormClose))
        Else
            Me.PrintPreviewForm.Close()
        End If

    End Sub

    ''' <summary>
    ''' Runs on the UI thread through BeginInvoke. The new exception carries only the original
    ''' message, not its type or stack.
    ''' </summary>
    Public Sub onThrowException(ByVal ex As System.Exception)
        'UI制御クラス側からExceptionを上げる
        Throw New System.Exception(ex.Message)
    End Sub

    ''' <summary>
    ''' Target of VoidDelegate, so the preview form can be closed on its own thread.
    ''' </summary>
    Public Sub PrintPreviewFormClose()
        Me.PrintPreviewForm.Close()
    End Sub

    ''' <summary>
    ''' The signatures match onThrowException and PrintPreviewFormClose, which makes them usable
    ''' with BeginInvoke.
    ''' </summary>
    Private Delegate Sub ThrowExceptionsDelegate(ByVal ex As System.Exception)
    Private Delegate Sub VoidDelegate()

    ''' <summary>
    ''' Opens the serial-number dialog modally. When it closes, the entity is reloaded and the page
    ''' is rebuilt exactly as in Load, so a newly entered serial number appears straight away.
    ''' </summary>
    Private Sub btn_SerialNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_SerialNo.Click
        Try

            '・シリアルナンバー入力画面を表示する.()
            Dim serialNoForm As New SerialNoForm()
            Dim supportDao As SupportDao = New SupportDao
            Dim html As String
            html = String.Empty

            serialNoForm.ShowDialog(True)
            serialNoForm.Dispose()

            '再表示

            supportInfoEntity = New SupportInfoEntity
            ' A new fetch is needed because the dialog may have changed the stored serial number,
            ' and CreateHTML reads it from this field.
            supportInfoEntity = supportDao.SupportInfoGet
            html = CreateHTML()
            WriteHTML(html)

            'URL
            WebBrowser.Navigate(GetHTMLFilePath())


        Finally
            ' As in Load, the owner's cursor is reset whether or not the refresh succeeds.
            Me.Owner.Cursor = Cursors.Default
        End Try

    End Sub



    ''' <summary>
    ''' Builds a zip archive of the logs in the folder the user picks. Order matters: the work
    ''' directory is recreated first, 環境情報.txt is written into it, the log files are copied in, the
    ''' folder is zipped, and then it is deleted. Cancelling the folder dialog does nothing.
    ''' </summary>
    Private Sub btn_LogFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_LogFile.Click
        Dim fbd As New FolderBrowserDialog()
        fbd.SelectedPath = String.Empty
        fbd.ShowNewFolderButton = False
        fbd.Description = "保存先のフォルダを選択して下さい。"

        Dim SaveFilePath As String = String.Empty

        'フォルダ選択ダイアログを表示する
        If fbd.ShowDialog() = DialogResult.OK Then

            ' Adds a trailing backslash so the archive name can be appended. For example,
            ' "D:\logs" becomes "D:\logs\", while a drive root like "C:\" is left unchanged.
            If Not fbd.SelectedPath.EndsWith("\") Then
                SaveFilePath = fbd.SelectedPath + "\"
            Else
                SaveFilePath = fbd.SelectedPath
            End If

            '(1)「ログファイル情報採取用」ディレクトリを削除し、作成する。     
            'ディレクトリ情報作成
            CreateDirectory()

            '(2)「環境情報.txt」を作成する。
            CreateEnvironmentInfoFile()

            '(3)「ログファイル情報採取用」ディレクトリにログの情報をコピーする
            Global.LogArchive.CopyFiles(ApplicationInfo.GetInstance().GetLogDirectory(), Global.LogArchive.GetWorkDirectory(), True)

            ' The work directory now holds the environment file and the copied logs, and it is the
            ' source folder for the zip.
            Dim workDirectory As String = Global.LogArchive.GetWorkDirectory()
            ' ZipFile.CreateFromDirectory throws if the destination file already exists, so an
            ' archive of the same name from an earlier run is deleted first.
            SaveFilePath = SaveFilePath + Global.LogArchive.GetLogArchiveName() + ".zip"
            If System.IO.File.Exists(SaveFilePath) Then
                System.IO.File.Delete(SaveFilePath)
            End If
            ' With includeBaseDirectory True, the entries sit under the work directory's own
            ' folder name. Entry names are stored as Shift_JIS, so Japanese names such as 環境情報.txt
            ' are encoded that way.
            System.IO.Compression.ZipFile.CreateFromDirectory(workDirectory, SaveFilePath, System.IO.Compression.CompressionLevel.Optimal, True, System.Text.Encoding.GetEncoding("Shift_JIS"))

            ' Removes the temporary folder once the archive exists. Only the zip stays in the
            ' chosen folder.
            Global.LogArchive.DeleteWorkDirectory()

            'ダイアログ：IK0005(zipファイル生成終了)
            Dim arysRes(1) As String
            ' The message gets the archive name and the selected folder as the user picked it,
            ' without the backslash added above.
            arysRes(0) = Global.LogArchive.GetLogArchiveName() + ".zip"
            arysRes(1) = fbd.SelectedPath
            MessageBoxViewer.ShowDialog("IK0005", arysRes)

            fbd = Nothing
        End If
    End Sub

#Region " フォルダ作成、更新 "

    ''' <summary>
    ''' Deletes the work directory if it exists, so files from an earlier run are not packed again,
    ''' then creates a new empty one.
    ''' </summary>
    Private Sub CreateDirectory()

        If Global.LogArchive.IsExistWorkDirectory() Then
            Global.LogArchive.DeleteWorkDirectory()
        End If
        Global.LogArchive.CreateWorkOfficeDirectory()
    End Sub

#End Region

#Region " 環境情報ファイルの作成 "

    ''' <summary>
    ''' Writes the same text as the clipboard copy into 環境情報.txt in the work directory. It must run
    ''' after CreateDirectory, which creates that directory.
    ''' </summary>
    Private Sub CreateEnvironmentInfoFile()
        Dim strTxt As New System.Text.StringBuilder
        strTxt.Append("環境情報" + Environment.NewLine)
        strTxt.Append("シリアルナンバー " + ":" + supportInfoEntity.SerialNo + Environment.NewLine)
        strTxt.Append("OS               " + ":" + supportInfoEntity.OS + " " + supportInfoEntity.ServicePack + Environment.NewLine)
        strTxt.Append("Internet Explorer" + ":" + supportInfoEntity.InternetExplorerVersion + Environment.NewLine)
        If appInfo.IsInstalledDenso Then
            strTxt.Append("伝送通信ソフト   " + ":" + supportInfoEntity.Kaigo_D_Version + Environment.NewLine)
        End If
        strTxt.Append("簡易入力ソフト   " + ":" + supportInfoEntity.Kaigo_L_Version + Environment.NewLine)
        strTxt.Append("マスタの利用     " + ":" + GetMasterCondition() + Environment.NewLine)

        Dim SRC_FILE_NAME As String = "環境情報.txt"
        ' The work directory string is joined directly to the file name, so it has to end with a
        ' path separator.
        Dim CreateFilePath As String = Global.LogArchive.GetWorkDirectory() + SRC_FILE_NAME
        If System.IO.File.Exists(CreateFilePath) Then
            System.IO.File.Delete(CreateFilePath)
        End If

        ' LogArchive writes the file from the StringBuilder. Any file already at that path was
        ' deleted just above.
        Global.LogArchive.CreateEnvironmentInfoFile(CreateFilePath, strTxt)
    End Sub

#End Region

End Class
