Imports System.Reflection

''' <summary>
''' テスト用: 開いている間、表示されたメッセージボックス(Mono の MessageBoxForm)に、与えた答えを順に返す
''' (答えが尽きたら最後の答え)。表示された文は Messages に残る。
''' </summary>
Public Class DialogAnswerer
    Implements IDisposable

    ''' <summary>
    ''' Each box shown takes one answer; once the queue is empty the last given answer repeats, and
    ''' OK is used when none were given.
    ''' </summary>
    Private ReadOnly answers As New Queue(Of DialogResult)
    Private lastAnswer As DialogResult
    ''' <summary>
    ''' A Forms timer ticks on the UI thread, so it still fires inside a modal box's message loop
    ''' and can close that box.
    ''' </summary>
    Private WithEvents timer As New Timer With {.Interval = 50}
    Public ReadOnly Messages As New List(Of String)

    Public Sub New(ByVal ParamArray answers() As DialogResult)
        For Each answer As DialogResult In answers
            Me.answers.Enqueue(answer)
        Next
        lastAnswer = If(answers.Length = 0, DialogResult.OK, answers(answers.Length - 1))
        timer.Start()
    End Sub

    Private Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timer.Tick
        ' Copied to a list first, since setting DialogResult closes the box and can change
        ' OpenForms during the loop.
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
            If form.GetType().Name = "MessageBoxForm" AndAlso form.Visible Then
                ' Reads the private text field by reflection; where it is absent, the caption is
                ' recorded instead.
                Dim textField As FieldInfo = form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(If(textField Is Nothing, form.Text, CStr(textField.GetValue(form))))
                form.DialogResult = If(answers.Count > 0, answers.Dequeue(), lastAnswer)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Stop()
        timer.Dispose()
    End Sub

End Class
