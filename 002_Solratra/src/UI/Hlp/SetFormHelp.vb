Imports System.Xml
Imports Util.Info

Namespace UI.Hlp
    ''' <summary>
    ''' 画面のヘルプ(マニュアル一覧 kaigo90_l_mk.xml のマニュアルを開く)
    ''' </summary>
    Public Class SetFormHelp

        ''' <summary>
        ''' File name of the manual index. It is joined with &amp; directly onto the manual folder
        ''' path from ApplicationInfo, so that path must already end with a separator.
        ''' </summary>
        Private Const MANUAL_INDEX As String = "kaigo90_l_mk.xml"

        ''' <summary>
        ''' Reads the index again on every call, so edits to the XML show up the next time a manual
        ''' or the menu is opened. A missing or malformed file throws to the caller.
        ''' </summary>
        Private Shared Function LoadIndex() As XmlDocument
            Dim doc As New XmlDocument()
            doc.Load(ApplicationInfo.GetInstance().GetManualFilePath() & MANUAL_INDEX)
            Return doc
        End Function

        ''' <summary>F1 キーで画面(Name)のマニュアルを開く。マニュアル一覧がなければヘルプメニューは使えない</summary>
        Public Shared Sub SetFormHelp(ByVal form As Form, ByVal helpMenu As ToolStripMenuItem)
            ' KeyPreview lets the form see F1 before the focused control handles it.
            form.KeyPreview = True
            AddHandler form.KeyDown, Sub(sender As Object, e As KeyEventArgs)
                                         ' The form's Name, not its title, is the key looked up in
                                         ' the index.
                                         If e.KeyCode = Keys.F1 Then DoManual(form.Name)
                                     End Sub
            ' Only the help menu depends on the index existing. The F1 handler is attached either
            ' way, and DoManual shows the load error when the index is missing.
            helpMenu.Enabled = IO.File.Exists(ApplicationInfo.GetInstance().GetManualFilePath() & MANUAL_INDEX)
        End Sub

        ''' <summary>キー(画面名またはメニューのキー)のマニュアルを開く</summary>
        Public Shared Sub DoManual(ByVal key As String)
            Try
                ' Each マニュアル element carries a キー attribute plus ファイル名 and ページ番号 children. The
                ' first element whose key matches is opened and the loop returns, so a key with no
                ' entry does nothing.
                For Each node As XmlNode In LoadIndex().DocumentElement.SelectNodes("マニュアル")
                    If node.Attributes("キー").Value.Equals(key) Then
                        ' The page number must parse as an integer; otherwise CInt throws and the
                        ' catch below shows the error.
                        Dim result = New KDS_DL_MANUAL.ManualDao().ManualOpen(ApplicationInfo.GetInstance().GetManualFilePath() & node.SelectSingleNode("ファイル名").InnerText,
                                                                              CInt(node.SelectSingleNode("ページ番号").InnerText))
                        If Not result.Result Then
                            ' The error message may contain {NewLine} markers, which become real
                            ' line breaks. For example, code E1 with message a{NewLine}b shows as
                            ' [E1], a and b on three lines.
                            MessageBoxViewer.ShowErrorDialog(New Exception("[" & result.ErrorCode & "]" & Environment.NewLine & result.ErrorMessage.Replace("{NewLine}", Environment.NewLine)))
                        End If
                        Return
                    End If
                Next
            Catch ex As Exception
                MessageBoxViewer.ShowErrorDialog(ex)
            End Try
        End Sub

        ''' <summary>マニュアルのメニュー(マニュアル一覧のタイトル)を作る</summary>
        Public Shared Sub SetSubItem(ByVal subItem As ToolStripMenuItem)
            ' Clearing first keeps repeated calls from duplicating the entries.
            subItem.DropDownItems.Clear()
            Try
                For Each node As XmlNode In LoadIndex().DocumentElement.SelectSingleNode("メニュー").SelectNodes("タイトル")
                    Dim item As New ToolStripMenuItem(node.InnerText)
                    ' The item's Name holds the key, so the shared click handler can read it back
                    ' from the sender.
                    item.Name = node.Attributes("キー").Value
                    AddHandler item.Click, Sub(sender As Object, e As EventArgs) DoManual(DirectCast(sender, ToolStripMenuItem).Name)
                    subItem.DropDownItems.Add(item)
                Next
            Catch ex As Exception
                ' If a failure happens partway through, the items added so far stay in the menu.
                MessageBoxViewer.ShowErrorDialog(ex)
            End Try
        End Sub

    End Class
End Namespace
