' Lists manual titles from an XML index in the manual folder in a three-column grid and opens the
' chosen manual at a given page. On load, each title element under the menu element becomes one
' row: its text is split into a numbering prefix and a name, and its key goes in the third column.
' The display button reloads the same XML and looks for manual elements whose key matches the
' selected row. For each match it builds a file path and page number and passes them to
' ManualDao.ManualOpen. A failed result is shown in a dialog whose kind depends on the error code.
Imports System.Xml
Imports Util.Info
Imports KDS_DL_MANUAL

Public Class ManualForm
    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub

#Region "イベント"
    Private Sub ManualForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call SetManualList()
    End Sub
#End Region

#Region "メソッド"
    Private Sub SetManualList()
        Try

            ' Clearing rows first means a failed load leaves an empty grid, not stale rows.
            spr_ManualList.RowCount = 0

            Dim rowIndex As Integer = 0

            Dim xmlDoc As New XmlDocument
            xmlDoc.PreserveWhitespace = False
            xmlDoc.Load(ApplicationInfo.GetInstance().GetManualFilePath() & "kaigo90_l_mk.xml")
            ' SelectSingleNode returns Nothing when there is no menu element, so the chained call
            ' throws and the catch below reports it.
            Dim node As System.Xml.XmlNodeList _
                = xmlDoc.DocumentElement.SelectSingleNode("メニュー").SelectNodes("タイトル")

            spr_ManualList.RowCount = node.Count

            For i As Integer = 0 To node.Count - 1
                ' The split point falls just after the last full-width period: for "1．2．操作",
                ' LastIndexOf gives 3, so index is 4, column 0 gets "1．2．" and column 1 gets "操作".
                ' With no period, index is 0 and the whole text goes to column 1.
                Dim index As Integer = node(i).InnerText.LastIndexOf("．") + 1
                spr_ManualList.Rows(rowIndex).Cells(0).Value = node(i).InnerText.Substring(0, index)
                spr_ManualList.Rows(rowIndex).Cells(1).Value = node(i).InnerText.Substring(index)
                ' The key stored here is what the display button compares against each manual
                ' element.
                spr_ManualList.Rows(rowIndex).Cells(2).Value = node(i).Attributes("キー").Value
                rowIndex = rowIndex + 1
            Next

        Catch ex As Exception
            Call MessageBoxViewer.ShowErrorDialog(ex)
        End Try
    End Sub

    Private Sub spr_ManualList_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles spr_ManualList.CellClick
        ' Header clicks report RowIndex -1 and are ignored.
        If e.RowIndex <> -1 Then
            spr_ManualList.Rows(e.RowIndex).Cells(0).Selected = True
        End If
    End Sub

    Private Sub btn_Back_Click(sender As Object, e As EventArgs) Handles btn_Cancel.Click
        Close()
    End Sub

    Private Sub btn_Hyouji_Click(sender As Object, e As EventArgs) Handles btn_Hyouji.Click
        Try
            'キー選択行
            Dim selectRowIndex As Integer = spr_ManualList.SelectedRows(0).Index
            Dim selectedKey As String = spr_ManualList.Rows(selectRowIndex).Cells(2).Value.ToString()
            Dim pdfPath As String = ""
            Dim pspage As Integer = 0

            Dim xmlDoc As New XmlDocument
            xmlDoc.PreserveWhitespace = False
            xmlDoc.Load(ApplicationInfo.GetInstance().GetManualFilePath() & "kaigo90_l_mk.xml")
            Dim node As System.Xml.XmlNodeList _
                = xmlDoc.DocumentElement.SelectNodes("マニュアル")

            Dim manualDao As New ManualDao

            ' The loop does not stop at the first match, so every manual element with the selected
            ' key is opened in turn.
            For i As Integer = 0 To node.Count - 1
                Dim key As String = node(i).Attributes("キー").Value
                Dim errorMessage As String = String.Empty
                If key.Equals(selectedKey) Then
                    '選択されたマニュアルのパス＆ページ
                    pdfPath = ApplicationInfo.GetInstance().GetManualFilePath() & node(i).SelectNodes("ファイル名")(0).InnerText     '画面に表示するファイルパス
                    ' CInt throws on non-numeric page text, which ends the loop through the catch.
                    pspage = CInt(node(i).SelectNodes("ページ番号")(0).InnerText)                                                  '対象のページ

                    Dim result As KDS_DL_RESULTINFO.DataSourceResultInfoEntity = manualDao.ManualOpen(pdfPath, pspage)
                    If Not result.Result Then 'NG
                        ' The placeholder is replaced after concatenation, so any "{NewLine}"
                        ' inside ErrorMessage also becomes a line break.
                        errorMessage = "[" & result.ErrorCode & "]{NewLine}" & result.ErrorMessage
                        errorMessage = errorMessage.Replace("{NewLine}", System.Environment.NewLine)
                        If result.ErrorCode.StartsWith("W") Then
                            Call MessageBoxViewer.ShowWarningDialog(New Exception(errorMessage))
                        ElseIf result.ErrorCode.StartsWith("Q") Then
                            Call MessageBoxViewer.ShowConfirmDialog(New Exception(errorMessage))
                        ElseIf result.ErrorCode.StartsWith("I") Then
                            Call MessageBoxViewer.ShowInformationDialog(New Exception(errorMessage))
                        ElseIf result.ErrorCode.StartsWith("E") Then
                            Call MessageBoxViewer.ShowErrorDialog(New Exception(errorMessage))
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
            Call MessageBoxViewer.ShowErrorDialog(ex)
            FileClose()
        End Try
    End Sub
#End Region

End Class
