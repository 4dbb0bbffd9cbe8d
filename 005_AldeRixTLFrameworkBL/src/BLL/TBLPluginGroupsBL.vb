' Removes every plugin group row of a workshop. The rows are loaded by workshop ID, marked
' deleted, and removed in one Update; a workshop with no plugin groups causes no deletes.
Imports AldeRix.TLFrameworkBL.DAL.TLPluginGroupsTableAdapters
Namespace BLL
    Public Class TBLPluginGroupsBL
        Inherits tblPluginGroupsTableAdapter
        Public Sub New(ByVal tran As OleDb.OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
            m_dbtype = dbtype
            Me.SQLTransaction = tran
        End Sub

        Public Sub DeleteAllPluginGroupsFromWorkshop(ByVal Workshop_Id As Long)
            Dim Groups As DAL.TLPluginGroups.tblPluginGroupsDataTable = GetByWorkshopID(Workshop_Id)
            For Each g As DAL.TLPluginGroups.tblPluginGroupsRow In Groups.Rows
                g.Delete()
            Next
            Update(Groups)
        End Sub
    End Class
End Namespace
