' Binds the container-signature table adapter to a caller's transaction and database type, and
' deletes all signature rows of one container.
Imports AldeRix.TLDBUtils.Enumerations

Namespace BLL
Public Class TBLContainerSignatureBL
    Inherits DAL.TLContainerSignatureTableAdapters.tblContainerSignaturesTableAdapter

#Region " Constructor(s) "

    Public Sub New(ByVal tran As System.Data.OleDb.OleDbTransaction, ByVal dbtype As TLDBTYPE)
        m_dbtype = dbtype
        SQLTransaction = tran
    End Sub

#End Region


    Public Sub DeleteByContainerID(Container_ID As Long)
        Dim tmpDT As DAL.TLContainerSignature.tblContainerSignaturesDataTable = GetByContainerID(Container_ID)
        For Each row As DAL.TLContainerSignature.tblContainerSignaturesRow In tmpDT.Rows
            row.Delete()
        Next
        ' Delete only marks rows; this Update sends those deletes through the adapter.
        Update(tmpDT)
    End Sub

End Class
End Namespace
