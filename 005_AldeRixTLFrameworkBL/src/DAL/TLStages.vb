Imports System.Data.SqlClient

Namespace DAL
    Partial Class TLStages
        Partial Public Class tblStagesDataTable
        End Class

    End Class
End Namespace
