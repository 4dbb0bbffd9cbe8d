' Wraps the generated developers table adapter and only binds it to the caller's transaction and
' database type.
Imports AldeRix.TLDBUtils.Enumerations

Namespace BLL
    Public Class TLSDevelopers
        Inherits DAL.TLSUDevelopersTableAdapters.DevelopersTableAdapter

        Public Sub New(tran As OleDb.OleDbTransaction, dbtype As TLDBTYPE)
            m_dbtype = dbtype
            SQLTransaction = tran
        End Sub

    End Class


End Namespace
