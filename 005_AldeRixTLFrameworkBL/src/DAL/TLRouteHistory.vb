Namespace DAL
#Region "TLNetFramework rows validations"
Partial Public Class TLRouteHistory
    Partial Public Class tblRouteHistoryRow
    End Class
End Class
#End Region
End Namespace
