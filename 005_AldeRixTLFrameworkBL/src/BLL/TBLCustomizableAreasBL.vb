' Binds the customizable-areas table adapter to a caller's OleDb transaction and database type,
' adding no behavior beyond the inherited adapter.
Imports AldeRix.TLDBUtils.Enumerations

Namespace BLL
''' <summary>
''' rpresents tblCustomizableAreas row
''' </summary>
''' <remarks></remarks>
Public Class TBLCustomizableAreasBL
    Inherits DAL.TLCustomizableAreasTableAdapters.tblCustomizableAreasTableAdapter

#Region " Constructor(s) "

    Public Sub New(ByVal tran As System.Data.OleDb.OleDbTransaction, ByVal dbtype As TLDBTYPE)
        m_dbtype = dbtype
        SQLTransaction = tran
    End Sub

#End Region

End Class
End Namespace
