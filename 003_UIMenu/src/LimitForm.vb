''' <summary>
''' 期間限定版案内処理クラス
''' </summary>
''' <remarks></remarks>
Public Class LimitForm

    ''' <summary>
    ''' 初期表示処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
    End Sub

    ''' <summary>
    ''' オーバーライドMethod
    ''' </summary>
    ''' <remarks></remarks>
    Overloads Sub ShowDialog()

        ' 表示処理します
        MyBase.ShowDialog()

    End Sub

    ''' <summary>
    ''' 閉じるボタン
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn_Close_Click(sender As Object, e As EventArgs) Handles btn_Close.Click

        ' 処理を終了します
        MyBase.Dispose()

    End Sub


End Class
