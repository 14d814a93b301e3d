Namespace UI
    ''' <summary>
    ''' 画面間で受け渡す共通情報
    ''' </summary>
    Public Class CommonInfo
        ''' <summary>参照モードで開くか</summary>
        Public Property IsReference As Boolean
        ''' <summary>参照する保険者番号</summary>
        Public Property InsuranceCode As String
        ''' <summary>参照する開始年月</summary>
        Public Property KaisiNengetsu As String
        ''' <summary>画面名</summary>
        Public Property GamenName As String
    End Class

    ''' <summary>画面名</summary>
    Public Class FormName
        Public Const FormName_HKN As String = "保険者台帳"
    End Class

    ''' <summary>
    ''' 入力チェックの誤り(メッセージコード、メッセージの引数、誤りのあるコントロール)
    ''' </summary>
    Public Class InvalidDataException
        Inherits Exception

        ''' <summary>
        ''' Kept apart from Message so a handler can fetch the message text by code and fill in
        ''' params.
        ''' </summary>
        Private code As String
        Private params() As String
        Private control As Control

        Public Sub New(ByVal code As String)
            ' Shorter constructors pass Nothing for the missing params and control.
            Me.New(code, Nothing, Nothing)
        End Sub

        Public Sub New(ByVal code As String, ByVal control As Control)
            Me.New(code, Nothing, control)
        End Sub

        Public Sub New(ByVal code As String, ByVal params() As String, ByVal control As Control)
            ' Message is the code itself, not display text. Readable text comes from
            ' MessageBoxViewer.ShowDialog with GetCode and GetParams.
            MyBase.New(code)
            Me.code = code
            Me.params = params
            Me.control = control
        End Sub

        Public Function GetCode() As String
            Return code
        End Function

        ''' <summary>
        ''' May be Nothing. MessageBoxViewer.ShowDialog skips String.Format for Nothing, so the
        ''' value can be passed straight to it.
        ''' </summary>
        Public Function GetParams() As String()
            Return params
        End Function

        ''' <summary>
        ''' The field that failed, or Nothing. UIDataValidator always passes the field it colored
        ''' pink.
        ''' </summary>
        Public Function GetControl() As Control
            Return control
        End Function
    End Class
End Namespace
