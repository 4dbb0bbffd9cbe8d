' Binds the tblDB_Cnt table adapter to a caller's transaction and database type and removes rows
' by cnt ID or by table ID. Each delete fetches the matching rows, marks them deleted, then saves
' them in one update.
Imports AldeRix.TLFrameworkBL.DAL.TLDBCnt
Imports System.ComponentModel
Imports AldeRix.TLDBUtils.Enumerations

Namespace BLL
''' <summary>
''' The DataObject attribute lets ASP.NET data-source designers list this class.
''' </summary>
<DataObject()> _
Public Class TBLDBCntBL
    Inherits DAL.TLDBCntTableAdapters.tblDB_CntTableAdapter

#Region " Constructor(s) "

    Public Sub New(ByVal tran As System.Data.OleDb.OleDbTransaction, ByVal dbtype As TLDBTYPE)
        m_dbtype = dbtype
        SQLTransaction = tran
    End Sub

#End Region

#Region " Methods "

    Public Function DeleteByCntID(ByVal cntID As Long) As Boolean
        Dim tmpDT As tblDB_CntDataTable = GetByCntID(cntID)
        For Each i As tblDB_CntRow In tmpDT
            i.Delete()
        Next
        Me.Update(tmpDT)
    End Function

    Public Function DeleteByTableID(ByVal tableID As Long) As Boolean
        Dim tmpDT As tblDB_CntDataTable = GetByTableID(tableID)
        For Each i As tblDB_CntRow In tmpDT
            i.Delete()
        Next
        Me.Update(tmpDT)
    End Function

#End Region

End Class
End Namespace
