' Adapter for tblStatusReport, bound to the caller's transaction and database type, with no logic
' beyond the generated table adapter.
Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLFrameworkBL.DAL.TLStatusReportTableAdapters
Imports System.Data.OleDb
Imports AldeRix.TLFrameworkBL.DAL.TLStatusReport
Imports AldeRix.TLDBUtils


Namespace BLL
Public Class TBLStatusReportBL
    Inherits tblStatusReportTableAdapter

    Public Sub New(ByVal tran As OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
        MyBase.New()
        m_dbtype = dbtype
        MyBase.SQLTransaction = tran
    End Sub

End Class
End Namespace
