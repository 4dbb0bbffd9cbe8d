' Handles workshop records through the workshops table adapter and builds or removes everything
' that belongs to a workshop. Creation saves rows step by step in the order below. Each new row's
' generated ID is read back and used as the foreign key for the next step. Deletion refuses
' workshops that still have containers, then clears dependent data before removing the workshop
' row. All helper business objects are built with this adapter's transaction and database type, so
' their work commits or rolls back together. The remaining lookups read one workshop by ID and
' return a fallback value when it does not exist.
Imports System.Text.RegularExpressions
Imports AldeRix.TLFrameworkBL.DAL.TLWorkshops
Imports AldeRix.TLDBUtils.Enumerations

Namespace BLL

Public Class TBLWorkshopsBL
    Inherits DAL.TLWorkshopsTableAdapters.tblWorkshopsTableAdapter
    Sub New(ByVal tran As System.Data.OleDb.OleDbTransaction, ByVal dbtype As TLDBTYPE)
        MyBase.new()
        MyBase.m_dbtype = dbtype
        MyBase.SQLTransaction = tran
    End Sub

    ''' <summary>
    ''' Modified rows are checked as well as added ones, despite the comment below. A row whose
    ''' parent ID equals its own ID throws before anything is saved.
    ''' </summary>
    Overridable Overloads Function Update(ByVal dataTable As tblWorkshopsDataTable) As Long
        Dim row As DAL.TLWorkshops.tblWorkshopsRow
        'check for parents !=ownid
        Dim parentid As Long

        Dim Id As Long

        'only check for added rows
        For Each row In CType(dataTable.Select("", "", DataViewRowState.ModifiedCurrent Or DataViewRowState.Added), DAL.TLWorkshops.tblWorkshopsRow())

            parentid = 0
            If Not row.IsWorkshop_Parent_IDNull Then
                parentid = row.Workshop_Parent_ID
                'wscheck  must not be own ID
                If parentid = row.Workshop_ID Then
                    Throw New ParentEqualOwnException
                End If

                Dim dt As Data.DataTable = GetByID(parentid)
                If dt.Rows.Count = 0 Then
                    parentid = 0
                Else
                    Dim parentrow As DAL.TLWorkshops.tblWorkshopsRow
                    parentrow = dt.Rows(0)
                    parentid = parentrow.Workshop_ID
                End If

            End If

        Next

        ' The return value is whatever the base Update returns, passed through unchanged.
        Id = MyBase.Update(dataTable)

        Return Id
    End Function

    Private Function GetWorkshopAdminAlias() As String

        ' Reads the alias through the same transaction, so the group and permission descriptions
        ' below use the stored setting.
        Dim tbls As New TBLSystemSettingsBL(SqlTransaction, m_dbtype)

        Return tbls.GetWorkshopAdminAlias
    End Function

    Function CreateNewWorkshop(ByVal WorkshopName As String, ByVal WorkshopDescription As String, ByVal userID As Int64, Optional ByVal bCreateWorkshopDefault As Boolean = False) As Long
        Dim catbl As New TBLCategoryBL(SqlTransaction, m_dbtype)
        ' The category is created first because the workshop row stores its ID as the root
        ' category.
        Dim idCategory As Int64 = catbl.AddCategory(WorkshopName, 0, False)


        Dim adminGroupID As Int64
        Dim wstbl As DAL.TLWorkshops.tblWorkshopsDataTable
        Dim wsrow As DAL.TLWorkshops.tblWorkshopsRow

        wstbl = New DAL.TLWorkshops.tblWorkshopsDataTable
        wsrow = wstbl.NewtblWorkshopsRow
        wsrow.Workshop_Name = WorkshopName
        wsrow.Workshop_Description = WorkshopDescription
        wsrow.Workshop_Root_Category_ID = idCategory
        wsrow.Workshop_GUID = System.Guid.NewGuid.ToString
        wsrow.Workshop_Disabled = False

        wstbl.Rows.Add(wsrow)


        ' Workshop_ID is read from the row after Update, relying on the adapter writing the
        ' generated key back. Later steps need it as their foreign key.
        Update(wstbl)
        Dim idworkshop As Long
        idworkshop = wsrow.Workshop_ID

        'jetzt den user joinen
        Dim wsubl As New TBLWorkshopUsersBL(SqlTransaction, m_dbtype)
        wsubl.JoinWorkshop(idworkshop, userID)
        'now the admin group
        Dim grpbl As New TBLGroupsBL(SqlTransaction, m_dbtype)

        Dim dtGroups As DAL.TLGroups.tblGroupsDataTable

        Dim grprow As DAL.TLGroups.tblGroupsRow
        dtGroups = New DAL.TLGroups.tblGroupsDataTable
        grprow = dtGroups.NewtblGroupsRow
        grprow.Group_Name = "WorkshopAdmin"
        grprow.Group_Description = GetWorkshopAdminAlias()  'must be user defined
        grprow.Group_Predefined = True
        grprow.Group_Workshop_ID = idworkshop

        dtGroups.Rows.Add(grprow)
        grpbl.Update(dtGroups)
        ' The admin group ID is taken after its Update and is later used for both the permission
        ' link and the user's membership.
        adminGroupID = grprow.Group_ID
        ' The optional Default group is saved in its own table, after adminGroupID was captured,
        ' so it does not affect the admin wiring.
        If bCreateWorkshopDefault Then
            dtGroups = New DAL.TLGroups.tblGroupsDataTable
            grprow = dtGroups.NewtblGroupsRow
            grprow.Group_Name = "Default"
            grprow.Group_Description = "Default"
            grprow.Group_Predefined = False
            grprow.Group_Workshop_ID = idworkshop

            dtGroups.Rows.Add(grprow)
            grpbl.Update(dtGroups)
        End If

        'add admin-permission
        Dim prbl As New TBLPermissionsBL(SqlTransaction, m_dbtype)

        Dim dtPerm As New DAL.TLPermissions.tblPermissionsDataTable
        Dim rowPerm As DAL.TLPermissions.tblPermissionsRow = dtPerm.NewtblPermissionsRow()
        ' Object ID and type name stay null, so the permission applies to the whole workshop
        ' rather than to one object.
        rowPerm.SetPermission_Object_IDNull()
        rowPerm.SetPermission_Object_TypeNameNull()
        rowPerm.Permission_ActionName = "WorkshopAdmin"
        rowPerm.Permission_Description = GetWorkshopAdminAlias()
        rowPerm.Permission_Workshop_ID = idworkshop



        dtPerm.Rows.Add(rowPerm)

        prbl.Update(dtPerm)

        Dim gprbl As New TBLGroupPermissionBL(SqlTransaction, m_dbtype)

        ' Permission_ID is read after prbl.Update for the same reason, because the link needs the
        ' saved ID.
        gprbl.Insert(adminGroupID, rowPerm.Permission_ID)

        'and the group-membership
        Dim gublbl As New TBLGroupMembershipBL(SqlTransaction, m_dbtype)

        gublbl.Insert(adminGroupID, userID)


        'and the pluginGroup

        Dim pgbl As New TBLPluginGroupsBL(SqlTransaction, m_dbtype)

        Dim dtPG As New DAL.TLPluginGroups.tblPluginGroupsDataTable
        Dim rowPG As DAL.TLPluginGroups.tblPluginGroupsRow

        rowPG = Nothing
        ' AddtblPluginGroupsRow both creates and adds the row, so only the Update below is needed
        ' to save it.
        rowPG = dtPG.AddtblPluginGroupsRow("Toolbox", "", idworkshop, 0)

        pgbl.Update(dtPG)

        'add priority
        Dim pbl As New TBLPriorityBL(SqlTransaction, m_dbtype)
        Dim ds As DAL.TLPriority.tblPriorityDataTable
        Dim dr As DAL.TLPriority.tblPriorityRow
        ds = New DAL.TLPriority.tblPriorityDataTable
        dr = ds.NewtblPriorityRow
        dr.Priority_Name = "Low"
        ' The sequence numbers 1, 2 and 3 rank Low, Medium and High, and all three rows are saved
        ' in one Update.
        dr.Priority_Seq = 1
        dr.Workshop_ID = idworkshop
        ds.Rows.Add(dr)
        dr = ds.NewtblPriorityRow
        dr.Priority_Name = "Medium"
        dr.Priority_Seq = 2
        dr.Workshop_ID = idworkshop
        ds.Rows.Add(dr)
        dr = ds.NewtblPriorityRow
        dr.Priority_Name = "High"
        dr.Priority_Seq = 3
        dr.Workshop_ID = idworkshop
        ds.Rows.Add(dr)
        pbl.Update(ds)

        Return idworkshop
    End Function

    Public Sub DeleteWorkshop(ByVal Workshop_id As Long)
        Dim cbl As New TBLContainersBL(SqlTransaction, m_dbtype)
        Dim dtC As DAL.TLContainers.tblContainersDataTable = cbl.GetByWorkshopID(Workshop_id)

        ' Any container in the workshop stops the whole delete before anything has been removed.
        If dtC.Rows.Count > 0 Then
            Throw New EWorkshopContainsData

        End If


        Dim gbl As New TBLGroupsBL(SqlTransaction, m_dbtype)
        Dim ptbl As New TBLPermissionsBL(SqlTransaction, m_dbtype)
        'zuerst die gruppe löschen
        Dim wsobl As New TBLWorkshopObjectsBL(SqlTransaction, m_dbtype)
        Dim prbl As New TBLPriorityBL(SqlTransaction, m_dbtype)
        Dim pmbl As New TBLPreviewMembershipsBL(SqlTransaction, m_dbtype)
        ' Preview memberships are removed first, then folders, priorities, mail folders, groups,
        ' workshop users and workshop objects. Permissions and plugin groups follow, and the
        ' workshop row goes last.
        pmbl.DeleteByWorkshopID(Workshop_id)
        'first unsubscribe all users
        Dim wsbl As New TBLWorkshopUsersBL(SqlTransaction, m_dbtype)


        'then delete all folder

        Dim fobl As New TBLFoldersBL(SqlTransaction, m_dbtype)
        Dim dtF As DAL.TLFolders.tblFoldersDataTable = fobl.GetByWorkshopID(Workshop_id)

        For Each rowf As DAL.TLFolders.tblFoldersRow In dtF
            rowf.Delete()
        Next
        ' Folder rows are only marked deleted in the loop, and this Update sends the deletions.
        fobl.Update(dtF)

        'delete the folders
        Dim mfbl As New TBLMailFoldersBL(SqlTransaction, m_dbtype)

        prbl.RemovePriorityByWorkshopID(Workshop_id)
        mfbl.DeleteFoldersByWorkshopID(Workshop_id)
        gbl.DeleteAllGroupsFromWorkshop(Workshop_id)

        'delete all users
        wsbl.DeleteWorkshop(Workshop_id)
        wsobl.DeleteWorkshop(Workshop_id)
        'now the permissions 

        ptbl.DeletePermissionByWorkshopID(Workshop_id)

        'in the end delete all plugins

        Dim pgbl As New TBLPluginGroupsBL(SqlTransaction, m_dbtype)
        pgbl.DeleteAllPluginGroupsFromWorkshop(Workshop_id)


        'delete the workshop_info
        'and workflow  is enabled by tablerelation
        Dim dt As DAL.TLWorkshops.tblWorkshopsDataTable = GetByID(Workshop_id)
        ' When the workshop row is already gone, the dependent deletes above still took effect and
        ' the method returns quietly.
        If dt.Rows.Count = 0 Then
            Return
        End If
        Dim row As DAL.TLWorkshops.tblWorkshopsRow = dt.Rows(0)
        row.Delete()
        Update(dt)
    End Sub

    Public Class EWorkshopContainsData
        Inherits System.Exception
    End Class
    Public Class ParentEqualOwnException
        Inherits System.Exception

    End Class

    ''' <summary>
    ''' Uses command 6 and rewrites its placeholders. RowCount fills FIRST for Firebird and TOP
    ''' otherwise. Enabled True keeps only workshops that are not disabled, and False drops that
    ''' filter.
    ''' </summary>
    Overridable Overloads Function GetWorkshopByPattern(ByVal WorkshopName As String, Optional ByVal RowCount As Int32 = 25, Optional ByVal Enabled As Boolean = True) As DAL.TLWorkshops.tblWorkshopsDataTable
        ' The shared command's text and parameters are rewritten here. The Finally block below
        ' restores them, so later calls using command 6 see its original placeholders again.
        DataAdapter.SelectCommand = CommandCollection(6)
        Dim sqlstr As String
        Dim oldstr As String = DataAdapter.SelectCommand.CommandText

        If m_dbtype <> TLDBTYPE.FIREBIRD Then
            ' RowCount is formatted into the SQL text, so a value of 25 gives " top (25)".
            sqlstr = oldstr.Replace(" TOP (?)", String.Format(" top ({0})", RowCount))

        Else
            sqlstr = oldstr.Replace(" FIRST (?)", String.Format(" FIRST ({0})", RowCount))
        End If
        'if all workspaces are wanted (disabled ones too)
        If Enabled Then
            sqlstr = sqlstr.Replace("and coalesce(Workshop_Disabled,0)=?", "and coalesce(Workshop_Disabled,0)=0")

        Else
            sqlstr = sqlstr.Replace("and coalesce(Workshop_Disabled,0)=?", "")
        End If

        ' The null check comes after the text rewrite, but it throws before the command text is
        ' changed, so the command is left as it was.
        If WorkshopName Is Nothing Then
            Throw New ArgumentNullException("WorkshopName")

        Else

            DataAdapter.SelectCommand.CommandText = sqlstr
        End If

        DataAdapter.SelectCommand.Parameters.Clear()

        Dim pattern As String = String.Format("%{0}%", WorkshopName)
        ' One parameter is added for each '?' still left in the text, and each gets the same
        ' value. For example, "abc" becomes "%abc%", and two name placeholders receive that
        ' pattern twice.
        For Each ch As Char In sqlstr
            If ch = "?"c Then
                DataAdapter.SelectCommand.Parameters.AddWithValue("?", pattern)
            End If
        Next

        Dim data As New DAL.TLWorkshops.tblWorkshopsDataTable
        Try

            DataAdapter.Fill(data)
        Finally
            DataAdapter.SelectCommand.CommandText = oldstr
            DataAdapter.SelectCommand.Parameters.Clear()
        End Try
        ' Admins is added after Fill, so it is not part of the query. It is filled for each row
        ' with that workshop's admin list.
        data.Columns.Add("Admins", GetType(System.String))

        Dim wsu As New TBLWorkshopUsersBL(SqlTransaction, m_dbtype)
        For Each row As DataRow In data.Rows
            row("Admins") = wsu.GetWorshopAdminList(CType(row("Workshop_ID"), Int64))
        Next

        ' AcceptChanges clears the row states set by the Admins values, so the rows do not look
        ' modified if the table is passed to Update later.
        data.AcceptChanges()

        Return data
    End Function

    Function GetWorkshopNameByWorkshopID(ByVal WorkshopID As Int64) As String
        Dim dt As DAL.TLWorkshops.tblWorkshopsDataTable = GetByID(WorkshopID)

        If dt.Rows.Count = 0 Then
            ' A missing workshop returns Nothing rather than throwing.
            Return Nothing
        End If

        Dim row As DAL.TLWorkshops.tblWorkshopsRow
        row = dt.Rows(0)
        Return row.Workshop_Name

    End Function

    Function GetRootCategoryIDByWorkshopID(ByVal WorkshopID As Int64) As Long
        Dim dt As DAL.TLWorkshops.tblWorkshopsDataTable = GetByID(WorkshopID)

        If dt.Rows.Count = 0 Then
            ' A missing workshop returns 0.
            Return 0
        End If

        Dim row As DAL.TLWorkshops.tblWorkshopsRow
        row = dt.Rows(0)
        Return row.Workshop_Root_Category_ID

    End Function
    Function GetWorkshopGUIDByWorkshopID(ByVal WorkshopID As Int64) As String
        Dim dt As DAL.TLWorkshops.tblWorkshopsDataTable = GetByID(WorkshopID)

        If dt.Rows.Count = 0 Then
            Return Nothing
        End If

        Dim row As DAL.TLWorkshops.tblWorkshopsRow = dt.Rows(0)
        ' Nothing is returned both for a missing workshop and for a row whose GUID is null.
        If row.IsWorkshop_GUIDNull() Then
            Return Nothing

        Else
            Return row.Workshop_GUID

        End If

    End Function

    Function IsWorkshopDisabled(ByVal WorkshopID As Int64) As Boolean
        Dim dt As DAL.TLWorkshops.tblWorkshopsDataTable = GetByID(WorkshopID)

        If dt.Rows.Count = 0 Then
            ' A missing workshop counts as disabled, while an existing row with a null flag counts
            ' as enabled.
            Return True
        End If

        Dim row As DAL.TLWorkshops.tblWorkshopsRow = dt.Rows(0)
        If row.IsWorkshop_DisabledNull() Then
            Return False

        Else
            Return row.Workshop_Disabled

        End If
    End Function

End Class

End Namespace
