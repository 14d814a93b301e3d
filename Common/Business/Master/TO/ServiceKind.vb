Namespace Business.Master.TO
    ''' <summary>
    ''' サービス種類
    ''' </summary>
    Public Class ServiceKind

        Private serviceKindCode As String
        Private serviceKindName As String
        ''' <summary>
        ''' Objects built with the two-argument constructor keep this value, so they count as
        ''' decided by service kind code.
        ''' </summary>
        Private serviceType As ServiceType = ServiceType.NEED_OF_CARE_1_5
        ''' <summary>
        ''' Stays False unless the four-argument constructor sets it.
        ''' </summary>
        Private canSetBseRate As Boolean = False

        Public Sub New(ByVal serviceKindCode As String, ByVal serviceKindName As String)
            Me.serviceKindCode = serviceKindCode
            Me.serviceKindName = serviceKindName
        End Sub

        ''' <param name="serviceType">給付制限額を持つ区分</param>
        ''' <param name="canSetBseRate">基準該当サービス費比率を設定できるか</param>
        Public Sub New(ByVal serviceKindCode As String, ByVal serviceKindName As String, ByVal serviceType As ServiceType, ByVal canSetBseRate As Boolean)
            ' Chains to the two-argument constructor, then overwrites the defaults set by the
            ' field initializers.
            Me.New(serviceKindCode, serviceKindName)
            Me.serviceType = serviceType
            Me.canSetBseRate = canSetBseRate
        End Sub

        Public Function GetServiceKindCode() As String
            Return serviceKindCode
        End Function

        Public Function GetServiceKindName() As String
            Return serviceKindName
        End Function

        Public Function GetServiceType() As ServiceType
            Return serviceType
        End Function

        ''' <summary>
        ''' Returns the flag fixed at construction, which is False for the two-argument constructor.
        ''' </summary>
        Public Function CanSetBseServiceExpenseRate() As Boolean
            Return canSetBseRate
        End Function

    End Class

    ''' <summary>
    ''' サービス種類の区分(給付制限額を持つ要介護度)。画面により二つの名前で呼ばれる
    ''' </summary>
    Public Enum ServiceType
        ''' <summary>要介護1～5のみ</summary>
        NEED_OF_CARE_1 = 1
        ''' <summary>要支援1～2のみ</summary>
        NEED_OF_SUPPORT = 2
        ''' <summary>サービス種類コードによる</summary>
        NEED_OF_CARE_1_5 = 3
        ''' <summary>
        ''' These aliases share values with the names above (CARE = 1, SUUPORT = 2, GENERAL = 3).
        ''' Comparisons treat both names of a pair as equal, and ToString may return either name.
        ''' </summary>
        CARE = NEED_OF_CARE_1
        SUUPORT = NEED_OF_SUPPORT
        GENERAL = NEED_OF_CARE_1_5
    End Enum
End Namespace
