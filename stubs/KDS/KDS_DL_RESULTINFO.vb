' Stand-in for the maker's KDS_DL_RESULTINFO component: the result of a KDS_DL_* call.
Namespace KDS_DL_RESULTINFO

    ''' <summary>処理結果(失敗時はエラーコードとメッセージ。メッセージ中の {NewLine} は改行)</summary>
    Public Class DataSourceResultInfoEntity
        Public Property Result As Boolean
        Public Property ErrorCode As String
        Public Property ErrorMessage As String
    End Class

End Namespace
