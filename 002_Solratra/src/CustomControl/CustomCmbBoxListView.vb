Namespace CustomControl
    ''' <summary>
    ''' 一覧(ListView)から選ぶコンボボックス。表(DataTable)の列を一覧に出し、選んだ行の列を Separator で
    ''' つないで表示する。利用者が選んだときだけ SelectTextChanged が起きる(SelectedIndex の設定では起きない)
    ''' </summary>
    Public Class CustomCmbBoxListView
        Inherits UserControl

        ''' <summary>利用者が一覧から行を選んだとき</summary>
        Public Event SelectTextChanged As EventHandler

        ''' <summary>
        ''' Read-only box showing the chosen columns of the selected row; clicking it opens the
        ''' list, just like the button.
        ''' </summary>
        Private WithEvents txt_Text As New TextBox With {.ReadOnly = True, .BackColor = SystemColors.Window, .Dock = DockStyle.Fill}
        Private WithEvents btn_DropDown As New Button With {.Text = "▼", .Dock = DockStyle.Right, .Width = 20, .TabStop = False}
        ''' <summary>
        ''' Starts hidden and is not a child of this control. ShowList moves it onto the form so it
        ''' can draw beyond this control's bounds.
        ''' </summary>
        Private WithEvents lst_Items As New ListView With {.View = View.Details, .FullRowSelect = True, .MultiSelect = False, .HideSelection = False, .Visible = False}
        ''' <summary>
        ''' Nothing until BindDataTB; SelectedIndex treats Nothing as no rows, so every index
        ''' becomes -1.
        ''' </summary>
        Private table As DataTable
        ''' <summary>
        ''' Columns of the selected row shown in the box. Empty until SetData, so the box stays
        ''' blank even with a selection.
        ''' </summary>
        Private dataColumns() As Integer = New Integer() {}
        Private selectedIndexValue As Integer = -1
        ''' <summary>
        ''' True while SelectedIndex changes the list's selection itself.
        ''' lst_Items_SelectedIndexChanged then returns early, so no SelectTextChanged is raised.
        ''' </summary>
        Private updating As Boolean

        Public Property Separator As String = " "
        ''' <summary>文字を入力できるか</summary>
        Public Property IsNyuuryoku As Boolean
        Public Property IsShowColumnHeader As Boolean = True
        Public Property IsShowRowHeader As Boolean
        ''' <summary>一覧に一度に出す行数</summary>
        Public Property MaxItems As Integer = 10
        Public Property MaxLength As Integer

        ''' <summary>
        ''' Only the box and the button are children; the list joins the form on first open.
        ''' </summary>
        Public Sub New()
            Controls.Add(txt_Text)
            Controls.Add(btn_DropDown)
        End Sub

        ''' <summary>一覧を空にする</summary>
        Public Sub Clear()
            ' With table cleared, the SelectedIndex set below turns any value into -1 and empties
            ' the box.
            table = Nothing
            lst_Items.Items.Clear()
            lst_Items.Columns.Clear()
            SelectedIndex = -1
        End Sub

        ''' <summary>表の columns の列を一覧に出す</summary>
        Public Sub BindDataTB(ByVal dataTable As DataTable, ByVal columns() As Integer)
            table = dataTable
            lst_Items.Items.Clear()
            lst_Items.Columns.Clear()
            lst_Items.HeaderStyle = If(IsShowColumnHeader, ColumnHeaderStyle.Nonclickable, ColumnHeaderStyle.None)
            For Each column As Integer In columns
                ' The header text is the table column name; each column is 120 pixels wide.
                lst_Items.Columns.Add(dataTable.Columns(column).ColumnName, 120)
            Next
            For Each row As DataRow In dataTable.Rows
                ' The first listed column becomes the item text and the rest become sub-items;
                ' DBNull shows as empty. columns must have at least one entry when the table has
                ' rows.
                Dim item As New ListViewItem(CStr(If(IsDBNull(row(columns(0))), String.Empty, row(columns(0)))))
                For i As Integer = 1 To columns.Length - 1
                    item.SubItems.Add(CStr(If(IsDBNull(row(columns(i))), String.Empty, row(columns(i)))))
                Next
                lst_Items.Items.Add(item)
            Next
        End Sub

        ''' <summary>選んだ行のうち表示する列</summary>
        Public Sub SetData(ByVal columns() As Integer)
            dataColumns = columns
        End Sub

        ''' <summary>選ばれている行(なければ -1)。設定しても SelectTextChanged は起きない</summary>
        Public Property SelectedIndex As Integer
            Get
                Return selectedIndexValue
            End Get
            Set(ByVal value As Integer)
                ' Out-of-range values become -1, as does any value before a table is bound; e.g. 5
                ' with 3 rows gives -1.
                If table Is Nothing OrElse value < 0 OrElse value >= table.Rows.Count Then value = -1
                selectedIndexValue = value
                updating = True
                lst_Items.SelectedIndices.Clear()
                ' Relies on list items matching table rows one to one, as BindDataTB builds them.
                If value >= 0 Then lst_Items.Items(value).Selected = True
                updating = False
                If value < 0 Then
                    txt_Text.Text = String.Empty
                Else
                    Dim texts As New List(Of String)
                    For Each column As Integer In dataColumns
                        ' DBNull shows as empty text. E.g. columns {0, 2} with Separator " " and
                        ' row values A, B, C show "A C".
                        texts.Add(CStr(If(IsDBNull(table.Rows(value)(column)), String.Empty, table.Rows(value)(column))))
                    Next
                    txt_Text.Text = String.Join(Separator, texts)
                End If
            End Set
        End Property

        ''' <summary>一覧を閉じる</summary>
        Public Sub SetListViewDisplay()
            lst_Items.Visible = False
        End Sub

        ''' <summary>欄を押したとき: 画面がクリックで一覧を閉じる処理を終えてから一覧を開閉する</summary>
        Private Sub DropDown_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_DropDown.Click, txt_Text.Click
            ' BeginInvoke queues ShowList until the current click message is handled. Whatever the
            ' form does with the click first does not close the list right after it opens.
            BeginInvoke(New MethodInvoker(AddressOf ShowList))
        End Sub

        ''' <summary>一覧を開く(画面の上で、この欄の下に出す)</summary>
        Private Sub ShowList()
            ' A click while the list is open closes it instead.
            If lst_Items.Visible Then
                SetListViewDisplay()
                Return
            End If
            Dim form As Form = FindForm()
            ' Not yet placed on a form, so there is nowhere to show the list.
            If form Is Nothing Then Return
            ' Adding the list to the form makes the form its parent, so it can overlap other
            ' controls there.
            If lst_Items.Parent IsNot form Then form.Controls.Add(lst_Items)
            Dim rowHeight As Integer = Math.Max(Font.Height + 6, 18)
            lst_Items.Font = Font
            ' Converts this control's bottom-left corner from parent to form coordinates, placing
            ' the list just below the control.
            lst_Items.Location = form.PointToClient(Parent.PointToScreen(New Point(Left, Bottom)))
            ' Height is rowHeight times (visible rows, at least 1 and at most MaxItems, plus one
            ' for the header) plus 4. E.g. rowHeight 18, 25 items and MaxItems 10 give 18*11+4 =
            ' 202. Width is at least 480.
            lst_Items.Size = New Size(Math.Max(Width, 480), rowHeight * (Math.Min(MaxItems, Math.Max(lst_Items.Items.Count, 1)) + 1) + 4)
            lst_Items.Visible = True
            lst_Items.BringToFront()
            lst_Items.Focus()
        End Sub

        ''' <summary>利用者が一覧の行を選んだ</summary>
        Private Sub lst_Items_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lst_Items.SelectedIndexChanged
            ' Skips changes made by SelectedIndex, and the moment with no selection while the
            ' selection moves between rows.
            If updating OrElse lst_Items.SelectedIndices.Count = 0 Then Return
            ' Going through the property updates the box. Its setter sets updating, so reselecting
            ' the item does not re-enter this handler's work.
            SelectedIndex = lst_Items.SelectedIndices(0)
            SetListViewDisplay()
            RaiseEvent SelectTextChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            ' The list may belong to the form rather than this control, so it is disposed here
            ' explicitly along with the control.
            If disposing Then lst_Items.Dispose()
            MyBase.Dispose(disposing)
        End Sub

    End Class
End Namespace
