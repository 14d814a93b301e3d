Imports System.IO

Namespace UI.Sender
    ''' <summary>
    ''' 給付管理票用CSVファイル結合(選んだCSVファイルを並びの順に一つのファイルへつなぐ)
    ''' </summary>
    Public Class SenderFileMergeForm
        Inherits System.Windows.Forms.Form

        Public Sub New()
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' Cancelling the dialog leaves the list unchanged. Paths are not checked against ones
        ''' already listed, so a file picked twice is merged twice.
        ''' </summary>
        Private Sub btn_Add_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Add.Click
            Using dialog As New OpenFileDialog()
                dialog.Filter = "CSVファイル (*.csv)|*.csv"
                dialog.Multiselect = True
                If dialog.ShowDialog(Me) = DialogResult.OK Then
                    ' FileNames is added in the dialog's order, and the list order is the order in
                    ' which btn_Merge_Click concatenates the files.
                    lst_Files.Items.AddRange(dialog.FileNames)
                End If
            End Using
        End Sub

        Private Sub btn_Remove_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Remove.Click
            ' With no row selected SelectedIndex is -1 and the click does nothing. Only one row is
            ' removed per click because the ListBox keeps its default single selection mode.
            If lst_Files.SelectedIndex >= 0 Then
                lst_Files.Items.RemoveAt(lst_Files.SelectedIndex)
            End If
        End Sub

        Private Sub btn_Browse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Browse.Click
            Using dialog As New SaveFileDialog()
                dialog.Filter = "CSVファイル (*.csv)|*.csv"
                If dialog.ShowDialog(Me) = DialogResult.OK Then
                    ' The text box also accepts a typed path, so this dialog is only one way the
                    ' output path gets set.
                    txt_OutputFile.Text = dialog.FileName
                End If
            End Using
        End Sub

        ''' <summary>
        ''' 一覧の順にファイルの中身をつなぐ。改行で終わらないファイルの後には改行を入れる
        ''' </summary>
        Private Sub btn_Merge_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_Merge.Click
            ' Validation runs first, then each file is copied in list order. Validation failures
            ' arrive as InvalidDataException, which carries a message code and the control to
            ' focus. Any other failure is logged and shown as an error.
            Try
                ' Clears the pink left by an earlier failed check.
                txt_OutputFile.BackColor = Color.White
                ' With zero or one file there is nothing to join, so the list box is handed to the
                ' catch below to receive focus.
                If lst_Files.Items.Count < 2 Then
                    Throw New InvalidDataException("WKW602", lst_Files)
                End If
                ' The output path is checked only after the file-count test passes, so with fewer
                ' than two files it is never examined.
                UIDataValidator.CheckRequire(txt_OutputFile)
                ' FileMode.Create replaces an existing output file from its start. Using closes
                ' the stream even when a read throws, which leaves the files copied so far in
                ' place.
                Using output As New FileStream(txt_OutputFile.Text, FileMode.Create)
                    For Each file As String In lst_Files.Items
                        ' Each file is read whole into memory and copied byte for byte, with no
                        ' encoding conversion.
                        Dim data() As Byte = IO.File.ReadAllBytes(file)
                        output.Write(data, 0, data.Length)
                        ' Example: a file ending in CR LF has a last byte of 10, so nothing is
                        ' added. A file ending in "1" gets CR LF, so the next file starts on its
                        ' own line. An empty file writes nothing at all, not even a newline.
                        If data.Length > 0 AndAlso data(data.Length - 1) <> 10 Then
                            output.Write(New Byte() {13, 10}, 0, 2)
                        End If
                    Next
                End Using
                ' Reached only after the Using block has closed the output file.
                MessageBoxViewer.ShowDialog("IKI603")
            Catch ex As InvalidDataException
                MessageBoxViewer.ShowDialog(ex.GetCode())
                ' Moves focus to the control carried by the exception, such as lst_Files for too
                ' few files.
                ex.GetControl().Focus()
            Catch ex As Exception
                ' Covers I/O failures such as an unreadable input file or an unwritable output
                ' path.
                Util.Logger.LogUtil.WriteLog(ex)
                MessageBoxViewer.ShowErrorDialog(ex)
            End Try
        End Sub

        Private Sub InitializeComponent()
            Me.lst_Files = New System.Windows.Forms.ListBox()
            Me.btn_Add = New System.Windows.Forms.Button()
            Me.btn_Remove = New System.Windows.Forms.Button()
            Me.lbl_OutputFile = New System.Windows.Forms.Label()
            Me.txt_OutputFile = New System.Windows.Forms.TextBox()
            Me.btn_Browse = New System.Windows.Forms.Button()
            Me.btn_Merge = New System.Windows.Forms.Button()
            Me.btn_Close = New System.Windows.Forms.Button()
            Me.SuspendLayout()
            '
            'lst_Files
            '
            Me.lst_Files.Location = New System.Drawing.Point(12, 12)
            Me.lst_Files.Name = "lst_Files"
            Me.lst_Files.Size = New System.Drawing.Size(380, 160)
            '
            'btn_Add
            '
            Me.btn_Add.Location = New System.Drawing.Point(398, 12)
            Me.btn_Add.Name = "btn_Add"
            Me.btn_Add.Size = New System.Drawing.Size(70, 26)
            Me.btn_Add.Text = "追加..."
            '
            'btn_Remove
            '
            Me.btn_Remove.Location = New System.Drawing.Point(398, 44)
            Me.btn_Remove.Name = "btn_Remove"
            Me.btn_Remove.Size = New System.Drawing.Size(70, 26)
            Me.btn_Remove.Text = "削除"
            '
            'lbl_OutputFile
            '
            Me.lbl_OutputFile.AutoSize = True
            Me.lbl_OutputFile.Location = New System.Drawing.Point(12, 182)
            Me.lbl_OutputFile.Name = "lbl_OutputFile"
            Me.lbl_OutputFile.Text = "結合後のファイル"
            '
            'txt_OutputFile
            '
            Me.txt_OutputFile.Location = New System.Drawing.Point(12, 200)
            Me.txt_OutputFile.Name = "txt_OutputFile"
            Me.txt_OutputFile.Size = New System.Drawing.Size(380, 19)
            '
            'btn_Browse
            '
            Me.btn_Browse.Location = New System.Drawing.Point(398, 197)
            Me.btn_Browse.Name = "btn_Browse"
            Me.btn_Browse.Size = New System.Drawing.Size(70, 26)
            Me.btn_Browse.Text = "参照..."
            '
            'btn_Merge
            '
            Me.btn_Merge.Location = New System.Drawing.Point(286, 236)
            Me.btn_Merge.Name = "btn_Merge"
            Me.btn_Merge.Size = New System.Drawing.Size(88, 26)
            Me.btn_Merge.Text = "結合"
            '
            'btn_Close
            '
            Me.btn_Close.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.btn_Close.Location = New System.Drawing.Point(380, 236)
            Me.btn_Close.Name = "btn_Close"
            Me.btn_Close.Size = New System.Drawing.Size(88, 26)
            Me.btn_Close.Text = "閉じる"
            '
            'SenderFileMergeForm
            '
            Me.CancelButton = Me.btn_Close
            Me.ClientSize = New System.Drawing.Size(480, 274)
            Me.Controls.Add(Me.lst_Files)
            Me.Controls.Add(Me.btn_Add)
            Me.Controls.Add(Me.btn_Remove)
            Me.Controls.Add(Me.lbl_OutputFile)
            Me.Controls.Add(Me.txt_OutputFile)
            Me.Controls.Add(Me.btn_Browse)
            Me.Controls.Add(Me.btn_Merge)
            Me.Controls.Add(Me.btn_Close)
            Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "SenderFileMergeForm"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "給付管理票用CSVファイル結合"
            Me.ResumeLayout(False)
            Me.PerformLayout()
        End Sub
        ''' <summary>
        ''' Holds full path strings, and the item order is the merge order.
        ''' </summary>
        Friend WithEvents lst_Files As System.Windows.Forms.ListBox
        Friend WithEvents btn_Add As System.Windows.Forms.Button
        Friend WithEvents btn_Remove As System.Windows.Forms.Button
        Friend WithEvents lbl_OutputFile As System.Windows.Forms.Label
        Friend WithEvents txt_OutputFile As System.Windows.Forms.TextBox
        Friend WithEvents btn_Browse As System.Windows.Forms.Button
        Friend WithEvents btn_Merge As System.Windows.Forms.Button
        ''' <summary>
        ''' This button has no Click handler. Esc triggers it as the CancelButton, and its
        ''' DialogResult of Cancel closes the form when it is shown as a dialog.
        ''' </summary>
        Friend WithEvents btn_Close As System.Windows.Forms.Button
    End Class
End Namespace
