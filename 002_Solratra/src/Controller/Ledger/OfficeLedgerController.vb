Imports Business.Ledger.MOffice
Imports Business.Ledger.MOffice.TO

Namespace Controller.Ledger
    ''' <summary>
    ''' 事業所台帳
    ''' </summary>
    Public Class OfficeLedgerController

        ''' <summary>事業所番号の事業所</summary>
        Public Function GetOffice(ByVal officeNo As String) As Office
            ' Passes straight through to the shared OfficeLedger instance, which decides what an
            ' unknown office number returns.
            Return OfficeLedger.GetInstance().GetOffice(officeNo)
        End Function

    End Class
End Namespace
