Namespace Controller.Master
    ''' <summary>
    ''' 特定診療マスタ
    ''' </summary>
    Public Class MedicalCareMasterController

        ''' <summary>特定診療マスタを取り込んだか</summary>
        Public Function IsImported() As Boolean
            ' False selects import kind '2' in ServiceMasterController.IsImported. Creating a new
            ' controller is enough, since its only state is shared.
            Return New ServiceMasterController().IsImported(False)
        End Function

    End Class
End Namespace
