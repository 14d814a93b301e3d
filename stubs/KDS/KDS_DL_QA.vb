' Stand-in for the maker's KDS_DL_QA component: opens the Q&A page (KDS_Constant.ini QAURL)
' with the system viewer.
Imports KDS_DL_RESULTINFO

Namespace KDS_DL_QA

    Public Class QADao

        ''' <summary>Q&amp;A を開く(製品区分 kind はこの代替では使わない)</summary>
        Public Function QAOpen(ByVal kind As Integer) As DataSourceResultInfoEntity
            Return OpenWithViewer(ReadConstant("QAURL"))
        End Function

    End Class

End Namespace
