Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLDBUtils

Namespace BLL
Public Class TBLBusIntellChartTypeValuesBL
    Inherits TLBusIntellChartTypeValuesTableAdapters.tblBusIntellChartTypeValuesTableAdapter

    ''' <summary>
    ''' Sets the database type and caller's transaction on the inherited adapter; the class adds
    ''' nothing beyond this constructor.
    ''' </summary>
    Public Sub New(ByVal tran As System.Data.OleDb.OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
        m_dbtype = dbtype
        Me.SQLTransaction = tran
    End Sub

End Class
End Namespace
