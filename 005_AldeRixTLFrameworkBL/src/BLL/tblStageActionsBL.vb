Option Explicit On
Option Strict On

Imports AldeRix.TLDBUtils

Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLFrameworkBL.Enumerations


Namespace BLL

    ''' <summary>
    ''' Adapter for tblStageActions. It adds only a constructor tying it to the caller's transaction
    ''' and database type.
    ''' </summary>
    Public Class TBLStageActionsBL
        Inherits TLStageActionsTableAdapters.tblStageActionsTableAdapter

        Public Sub New(ByVal tran As OleDb.OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
            m_dbtype = dbtype
            SQLTransaction = tran
        End Sub

    End Class

End Namespace
