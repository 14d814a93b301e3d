''' <summary>
''' WatingEndForm
''' </summary>
Public Class WatingEndForm

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' フォームロード(表示設定)
    ''' </summary>
    ''' <param name="sender">オブジェクト(暗黙の)</param>
    ''' <param name="e">イベント(暗黙の)</param>
    Private Sub WatingEndForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Made visible during Load itself; together with TopMost the form stays above other
        ' windows.
        Me.Visible = True

    End Sub

End Class
