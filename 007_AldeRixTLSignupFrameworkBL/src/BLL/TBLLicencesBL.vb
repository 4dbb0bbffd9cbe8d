' Wraps the generated licences table adapter; its only addition is a constructor that copies the
' caller's transaction and database type into the inherited SQLTransaction and m_dbtype.
Namespace BLL
    Public Class TBLLicencesBL
        Inherits DAL.TLSULicencesTableAdapters.LicensesTableAdapter

        '#Region "Constructors"
        Public Sub New(ByVal tran As OleDb.OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
            m_dbtype = dbtype
            SQLTransaction = tran
        End Sub

        '#End Region "Constructors"
    End Class

End Namespace
