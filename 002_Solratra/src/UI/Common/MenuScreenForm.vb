Namespace UI
    ''' <summary>
    ''' メニューから開く画面の共通部分(UI.Ledger.InsuranceLedgerControl と同じ流れ)。
    ''' Show で変更の通知先(メニュー)を登録して表示し、閉じるときにメニューへ知らせる。
    ''' Show は Form の Show を隠すので、メニューが自分自身を渡す Show(Me) もこちらに結び付く。
    ''' </summary>
    Public Class MenuScreenForm
        Inherits Form

        ''' <summary>
        ''' Collects an observer on each Show, so showing the same form again registers the menu
        ''' again and closing then notifies it twice.
        ''' </summary>
        Protected observable As New UIObservable()
        '共通情報
        Protected commInfo As CommonInfo
        '遷移元の画面
        Protected perForm As Form

        Public Sub New()
            Me.New(String.Empty)
        End Sub

        ''' <param name="title">画面名(メニューの名前)</param>
        Public Sub New(ByVal title As String)
            Me.Text = title
            ' Child controls that set no font of their own take this 9-point font from the form.
            Me.Font = New Font("ＭＳ ゴシック", 9.0!)
            Me.ClientSize = New Size(800, 560)
            Me.StartPosition = FormStartPosition.CenterScreen
        End Sub

        ''' <summary>
        ''' メニューから遷移用
        ''' </summary>
        Public Shadows Sub Show(ByVal observer As IUIObserver)
            ' Shown without shared info or a previous screen, so commInfo and perForm both become
            ' Nothing.
            Show(observer, Nothing, Nothing)
        End Sub

        ''' <summary>
        ''' 前の画面から遷移用
        ''' </summary>
        Public Shadows Sub Show(ByVal observer As IUIObserver, ByVal commInfo As CommonInfo, ByVal form As Form)
            '変更を受け取る
            Me.observable.AddObserver(observer)
            ' Both fields are replaced on every Show and are set before the form appears.
            Me.commInfo = commInfo
            Me.perForm = form
            ' Calls Form.Show, which the Shadows declarations hide from callers of this class.
            MyBase.Show()
        End Sub

        ''' <summary>
        ''' Notifies on every close attempt without looking at e.Cancel, so the menu is told even if
        ''' another handler cancels the close.
        ''' </summary>
        Private Sub MenuScreenForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
            'mnuにフォームの終了が実行された事を通知
            observable.NotifyMenu()
        End Sub

    End Class
End Namespace
