' Business layer over the groups table adapter. It reads groups by user, workshop, name or ID,
' fills in display descriptions, and classifies a group as predefined admin, regular system or
' regular workshop. It also disables or deletes groups along with their dependent membership,
' permission and preview-membership rows. Each helper BL it creates gets this instance's
' transaction and database type, so all the related work shares one transaction. The delete
' methods clear the dependent rows first, then mark each group row deleted, then call Update once
' for the whole table.
Imports System.Data.OleDb
Imports AldeRix.TLDBUtils.Enumerations
Namespace BLL
    Partial Public Class TBLGroupsBL
        Inherits AldeRix.TLFrameworkBL.DAL.TLGroupsTableAdapters.tblGroupsTableAdapter
#Region "Class Properties"
        ''' <summary>
        ''' Both values are handed on to every helper BL object that the methods below create.
        ''' </summary>
        Public Sub New(ByVal tran As OleDbTransaction, ByVal dbtype As TLDBTYPE)
            m_dbtype = dbtype
            SQLTransaction = tran
        End Sub

#End Region
#Region "ActionMethods"
        Public Function GetUsersGroups(ByVal User_ID As Long, ByVal Workshop_ID As Long) As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsDataTable
            Return GetByUserID_WorkshopID(User_ID, Workshop_ID)
        End Function
        ''' <summary>
        ''' The change is made through a second instance that shares the transaction. Permissions
        ''' are not touched: only the disabled flag is set, and memberships and preview memberships
        ''' are removed.
        ''' </summary>
        Private Sub DisableGroup(ByVal Group_ID As Long)
            Dim groupsBL As New TBLGroupsBL(SQLTransaction, m_dbtype)
            Dim dr As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsRow
            Dim dt As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsDataTable
            dt = groupsBL.GetByID(Group_ID)
            ' No row for the ID means nothing is changed and no dependent rows are deleted.
            If dt.Count = 0 Then
            Else
                dr = dt.Item(0)
                dr.Group_Disabled = True
                groupsBL.Update(dt)

                ' Edit the "tblPreviewMemberships" table
                Dim PMbl As New TBLPreviewMembershipsBL(SQLTransaction, m_dbtype)
                PMbl.DeleteByGroupID(Group_ID)

                ' Edit the "tblGroupMembership" table
                Dim gmbl As New TBLGroupMembershipBL(SQLTransaction, m_dbtype)
                gmbl.DeleteAllMemberFromGroup(Group_ID)
            End If
        End Sub

        ''' <summary>
        ''' A DeveloperAdmin group is disabled only when Group_Predefined is present and true. A
        ''' same-named group whose flag is null or false is left as it is.
        ''' </summary>
        Friend Sub DisableDeveloperGroup()
            Dim dt As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsDataTable = GetByGroupName("DeveloperAdmin")
            For Each dr As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsRow In dt
                If Not dr.IsGroup_PredefinedNull AndAlso dr.Group_Predefined Then
                    DisableGroup(dr.Group_ID)
                End If
            Next
        End Sub
        ''' <summary>
        ''' Prepares workshop groups for display. The WorkshopAdmin row always gets the alias from
        ''' system settings, even when it already has a description. Any other row with a blank
        ''' description falls back to its group name.
        ''' </summary>
        Public Function GetByWID(ByVal WID As Long) As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsDataTable
            Dim dt As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsDataTable
            Dim dr As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsRow
            Dim ss As TBLSystemSettingsBL
            dt = GetByWorkshopID(WID)
            ss = New TBLSystemSettingsBL(SQLTransaction, m_dbtype)
            For Each dr In dt
                If dr.Group_Name = "WorkshopAdmin" Then
                    dr.Group_Description = ss.GetWorkshopAdminAlias()
                ElseIf dr.Group_Description = "" Then
                    dr.Group_Description = dr.Group_Name
                End If
            Next
            ' Marks the display edits as unchanged, so a later Update of this table will not write
            ' the substituted descriptions back.
            dt.AcceptChanges()
            Return dt
        End Function
        ''' <summary>
        ''' Applies the same blank-description fallback to the global groups, but with no alias
        ''' substitution.
        ''' </summary>
        Public Function GetGlobal() As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsDataTable
            Dim dt As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsDataTable
            Dim dr As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsRow
            Dim ss As TBLSystemSettingsBL
            dt = MyBase.GetGlobalGroups
            ss = New TBLSystemSettingsBL(SQLTransaction, m_dbtype)
            For Each dr In dt
                If dr.Group_Description = "" Then
                    dr.Group_Description = dr.Group_Name
                End If
            Next
            dt.AcceptChanges()
            Return dt
        End Function
        ' get avaialble groups for user that doesnt exist in this users groups
        Public Function GetAvailableGroups(ByVal User_ID As Long, ByVal Workshop_ID As Long) As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsDataTable
            Dim dt As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsDataTable
            Dim dt2 As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsDataTable

            Dim groupID1, groupID2 As Long
            Dim drv, drv2 As DataRowView
            dt = GetByWorkshopID(Workshop_ID)
            dt2 = GetByUserID_WorkshopID(User_ID, Workshop_ID)

            ' Removes from the workshop list every group the user already belongs to. For example,
            ' workshop groups 1, 2 and 3 with user groups 2 give a result of 1 and 3.
            For Each drv In dt.DefaultView
                groupID1 = drv.Item("Group_ID")
                For Each drv2 In dt2.DefaultView
                    groupID2 = drv2.Item("Group_ID")
                    If groupID1 = groupID2 Then
                        drv.Delete()
                    End If
                Next
            Next
            ' Drops the rows marked deleted from the table, so the caller gets only the available
            ' groups and no delete reaches the database.
            dt.AcceptChanges()
            Return dt
        End Function
        ''' <summary>
        ''' Each group's members, group permissions and preview memberships are deleted before the
        ''' group row is marked deleted. The single Update below then sends all the group deletes
        ''' together.
        ''' </summary>
        Public Sub DeleteAllGroupsFromWorkshop(ByVal Workshop_Id As Long)
            Dim gmbl As New TBLGroupMembershipBL(SQLTransaction, m_dbtype)
            Dim GPbl As New TBLGroupPermissionBL(SQLTransaction, m_dbtype)
            ' Edit the "tblPreviewMemberships" table
            Dim PMbl As New TBLPreviewMembershipsBL(SQLTransaction, m_dbtype)
            Dim dt As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsDataTable = GetByWorkshopID(Workshop_Id)
            For Each dr As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsRow In dt.Rows
                gmbl.DeleteAllMemberFromGroup(dr.Group_ID)
                GPbl.DeleteAllPermissionsFromGroup(dr.Group_ID)
                PMbl.DeleteByGroupID(dr.Group_ID)
                dr.Delete()
            Next
            Update(dt)
        End Sub
        ''' <summary>
        ''' Does the same as DeleteAllGroupsFromWorkshop, plus container permissions. It works on
        ''' the rows GetPelsalioGroup returns for the name, so every group with that name is
        ''' removed.
        ''' </summary>
        Public Sub DeletePelsalioGroup(ByVal Group_name As String)
            Dim gmbl As New TBLGroupMembershipBL(SQLTransaction, m_dbtype)
            Dim gPbl As New TBLGroupPermissionBL(SQLTransaction, m_dbtype)
            Dim cPbl As New TBLContainerPermissionsBL(SQLTransaction, m_dbtype)
            ' Edit the "tblPreviewMemberships" table
            Dim PMbl As New TBLPreviewMembershipsBL(SQLTransaction, m_dbtype)
            Dim dt As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsDataTable = GetPelsalioGroup(Group_name)
            For Each dr As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsRow In dt.Rows
                cPbl.DeleteGroupPermissions(dr.Group_ID)
                gmbl.DeleteAllMemberFromGroup(dr.Group_ID)
                gPbl.DeleteAllPermissionsFromGroup(dr.Group_ID)
                PMbl.DeleteByGroupID(dr.Group_ID)
                dr.Delete()
            Next
            Update(dt)
        End Sub
        ' check if this group is SystemAdmin
        Public Function IsSystemAdminGroup(ByVal GroupID As Long) As Boolean
            Dim dt As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsDataTable
            Dim dr As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsRow

            dt = GetByID(GroupID)
            If dt.Rows.Count = 0 Then Return False
            dr = dt.Rows(0)
            ' Group_Predefined is read only after the null check passes, so a null flag returns
            ' False instead of throwing from the typed row.
            If dr.Group_Name = "SystemAdmin" And Not dr.IsGroup_PredefinedNull Then
                If dr.Group_Predefined Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If

        End Function
        ' check if this group is WorkshopAdmin
        Public Function IsWorkshopAdminGroup(ByVal GroupID As Long) As Boolean
            Dim dt As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsDataTable
            Dim dr As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsRow

            dt = GetByID(GroupID)
            If dt.Rows.Count = 0 Then Return False
            dr = dt.Rows(0)
            ' True only for an existing row named WorkshopAdmin whose predefined flag is present
            ' and true.
            If dr.Group_Name = "WorkshopAdmin" And Not dr.IsGroup_PredefinedNull Then
                If dr.Group_Predefined Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If

        End Function

        ''' <summary>
        ''' A regular system group has neither a predefined flag nor a workshop ID. Any flag value,
        ''' even False, makes the result False.
        ''' </summary>
        Public Function IsSystemRegularGroup(ByVal GroupID As Long) As Boolean
            Dim dt As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsDataTable
            Dim dr As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsRow

            dt = GetByID(GroupID)
            If dt.Rows.Count = 0 Then Return False
            dr = dt.Rows(0)
            If dr.IsGroup_PredefinedNull And dr.IsGroup_Workshop_IDNull Then
                Return True
            Else
                Return False
            End If

        End Function
        ''' <summary>
        ''' A regular workshop group has no predefined flag but does have a workshop ID. A missing
        ''' group returns False.
        ''' </summary>
        Public Function IsWorkshopRegularGroup(ByVal GroupID As Long) As Boolean
            Dim dt As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsDataTable
            Dim dr As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsRow

            dt = GetByID(GroupID)
            If dt.Rows.Count = 0 Then Return False
            dr = dt.Rows(0)
            If dr.IsGroup_PredefinedNull And Not dr.IsGroup_Workshop_IDNull Then
                Return True
            Else
                Return False
            End If

        End Function

#End Region

    End Class
End Namespace
