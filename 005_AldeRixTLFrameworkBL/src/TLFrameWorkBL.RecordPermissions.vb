' Business operations on workshop plugin groups, system-setting aliases, the user's starting
' workshop and per-record permissions, plus queuing push messages for a container's owner. Every
' data access class is built on the transaction and server type of the shared tlconn connection.
' Most public methods open that connection themselves and close it in a Finally block, while
' CopyTools, GetUserInitialWorkshop and the private GetGroupID use it as the caller left it.
' Record-level methods first resolve a plugin name, record ID and table to an attachment and then
' to a container, and permission checks and writes are keyed by that container ID.
Imports System.Data.OleDb

Partial Public Class TLFrameWorkBL

    ''' <summary>
    ''' Copies the plugin-group structure of the old workshop into the new one, then hands over to
    ''' CopyWO with a map from old to new group IDs. It first removes new-workshop groups that none
    ''' of the new workshop's objects point at, then reuses a same-named group or creates one for
    ''' each old group. All changes share the connection's current transaction.
    ''' </summary>
    Public Sub CopyTools(ByVal oldWorkshopId As Int64, ByVal newWorkshopID As Int64)
        Dim dtObjects As DAL.TLObjects.tblObjectsDataTable
        Dim groupMap As Hashtable
        Dim objectsBL As BLL.TBLObjectsBL
        Dim groupsBL As BLL.TBLPluginGroupsBL
        Dim dtNewGroups, dtOldGroups As DAL.TLPluginGroups.tblPluginGroupsDataTable
        Dim workshopObjectsBL As BLL.TBLWorkshopObjectsBL
        Dim bDelete As Boolean
        Dim dtWorkshopObjects As DAL.TLWorkshopObjects.tblWorkshopObjectsDataTable
        Dim newGroupID, oldGroupID As Int64
        Dim dtGroups As DAL.TLPluginGroups.tblPluginGroupsDataTable
        Dim newGroup As DAL.TLPluginGroups.tblPluginGroupsRow

        ' The connection is not opened here; a caller must have connected first, otherwise nothing
        ' is copied and no error is raised.
        If tlconn.Connection.State <> ConnectionState.Open Then Exit Sub

        objectsBL = New BLL.TBLObjectsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
        workshopObjectsBL = New BLL.TBLWorkshopObjectsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
        dtObjects = objectsBL.GetAll()
        groupMap = New Hashtable
        groupsBL = New BLL.TBLPluginGroupsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
        dtOldGroups = groupsBL.GetByWorkshopID(oldWorkshopId)
        dtNewGroups = groupsBL.GetByWorkshopID(newWorkshopID)

        For Each group As DAL.TLPluginGroups.tblPluginGroupsRow In dtNewGroups.Rows
            ' The new workshop's objects are reloaded for each group. A group survives only if at
            ' least one object's Object_PluginGroup equals its ID, and when the new workshop has
            ' no objects at all, every group in it is deleted.
            dtWorkshopObjects = workshopObjectsBL.GetByWorkshopID(newWorkshopID)
            bDelete = True
            If dtWorkshopObjects.Count > 0 Then
                For Each workshopObject As DAL.TLWorkshopObjects.tblWorkshopObjectsRow In dtWorkshopObjects
                    If workshopObject.Object_PluginGroup = group.PluginGroup_ID Then bDelete = False
                Next
            End If
            If bDelete Then
                ' Delete only marks the row as deleted in memory, so the row is then passed to
                ' groupsBL.Update.
                group.Delete()
                groupsBL.Update(group)
            End If
        Next

        For Each oldGroup As DAL.TLPluginGroups.tblPluginGroupsRow In dtOldGroups.Rows
            ' Groups are re-read on every pass, so a group created for an earlier old group can be
            ' found by name later; names are compared after ToUpper, so "Tools" and "TOOLS" match,
            ' and a newGroupID still 0 after the loop means no match.
            dtGroups = groupsBL.GetByWorkshopID(newWorkshopID)
            newGroupID = 0
            oldGroupID = 0
            For Each existingGroup As DAL.TLPluginGroups.tblPluginGroupsRow In dtGroups
                If String.Equals(existingGroup.PluginGroup_Name.ToUpper(), oldGroup.PluginGroup_Name.ToUpper()) Then
                    oldGroupID = oldGroup.PluginGroup_ID
                    newGroupID = existingGroup.PluginGroup_ID
                    Exit For
                End If
            Next
            If newGroupID = 0 Then
                ' The copy takes name, order and description from the old group and is tied to the
                ' new workshop; its ID is read only after groupsBL.Update, so the map gets
                ' whatever ID that update leaves in the row.
                newGroup = CType(dtNewGroups.NewRow(), DAL.TLPluginGroups.tblPluginGroupsRow)
                newGroup.PluginGroup_Name = oldGroup.PluginGroup_Name
                newGroup.PluginGroup_Order = oldGroup.PluginGroup_Order
                newGroup.PluginGroup_Description = oldGroup.PluginGroup_Description
                newGroup.PluginGroup_Workshop_ID = newWorkshopID
                dtNewGroups.Rows.Add(newGroup)
                groupsBL.Update(newGroup)
                ' Example: old group 7 named Reports with no match gets a new row, say ID 42, and
                ' the map records 7 to 42; if the new workshop already had a REPORTS group 15, the
                ' else branch records 7 to 15 instead.
                groupMap.Add(oldGroup.PluginGroup_ID, newGroup.PluginGroup_ID)
            Else
                groupMap.Add(oldGroupID, newGroupID)
            End If
        Next

        ' CopyWO is called only after the map holds an entry for every old group.
        workshopObjectsBL.CopyWO(oldWorkshopId, newWorkshopID, groupMap)
    End Sub

    ''' <summary>
    ''' Opens the connection, reads one alias through the system settings layer and disconnects in
    ''' Finally, so the connection is closed whether the read returns or throws; the four alias
    ''' getters after it follow the same pattern with a different setting.
    ''' </summary>
    Public Function GetWorkshopAlias() As String
        tlconn.Connect()
        Try
            Dim settingsBL As New BLL.TBLSystemSettingsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Return settingsBL.GetWorkshopAlias()
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    Public Function GetWorkshopAdminAlias() As String
        tlconn.Connect()
        Try
            Dim settingsBL As New BLL.TBLSystemSettingsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Return settingsBL.GetWorkshopAdminAlias()
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    Public Function GetCompanyAlias() As String
        tlconn.Connect()
        Try
            Dim settingsBL As New BLL.TBLSystemSettingsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Return settingsBL.GetCompanyAlias()
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    Public Function GetUserAlias() As String
        tlconn.Connect()
        Try
            Dim settingsBL As New BLL.TBLSystemSettingsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Return settingsBL.GetUserAlias()
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    Public Function GetVelroRexAlias() As String
        tlconn.Connect()
        Try
            Dim settingsBL As New BLL.TBLSystemSettingsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Return settingsBL.GetVelroRexAlias()
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' Adds the user to the system administrators and then disables the developer group, in the
    ''' same transaction. The returned string is a fixed value and is only reached when both calls
    ''' succeed; on an exception, Disconnect still runs and the exception propagates.
    ''' </summary>
    Public Function ConvertUserToSysAdmin(ByVal UID As Int64) As String
        tlconn.Connect()
        Try
            Dim usersBL As New BLL.TBLUsersBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            usersBL.AddUserToSysAdmin(UID)
            Dim groupsBL As New BLL.TBLGroupsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            groupsBL.DisableDeveloperGroup()
        Finally
            tlconn.Disconnect()
        End Try
        Return "Myapp"
    End Function

    ''' <summary>
    ''' Picks the workshop a user should start in, using the caller's open connection. It tries the
    ''' last workshop stored in the user's settings, then the first of the user's membership rows,
    ''' and keeps the result only if that workshop is not disabled and the user still belongs to it;
    ''' otherwise GetInitialWorkshop decides. Example: a last workshop 12 that is now disabled
    ''' becomes 0 and is replaced by GetInitialWorkshop's answer.
    ''' </summary>
    Public Function GetUserInitialWorkshop(ByVal UserID As Int64) As Int64
        Dim workshopID As Int64 = 0
        Dim userSettingsBL As BLL.TBLUserSettingsBL
        Dim workshopsBL As BLL.TBLWorkshopsBL
        Dim workshopUsersBL As New BLL.TBLWorkshopUsersBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
        userSettingsBL = New BLL.TBLUserSettingsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
        workshopsBL = New BLL.TBLWorkshopsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
        workshopID = userSettingsBL.GetUserLastWorkshopID(UserID)
        Dim dtWorkshopUsers As DAL.TLWorkshopUsers.tblWorkshopUsersDataTable
        If workshopID = 0 Then
            dtWorkshopUsers = workshopUsersBL.GetByUserID(UserID)
            If dtWorkshopUsers IsNot Nothing AndAlso dtWorkshopUsers.Count > 0 Then
                ' Only the first membership row is used; the loop exits right after reading it.
                For Each workshopUser As DAL.TLWorkshopUsers.tblWorkshopUsersRow In dtWorkshopUsers
                    workshopID = workshopUser.Workshop_ID
                    Exit For
                Next
            End If
        End If
        If workshopsBL.IsWorkshopDisabled(workshopID) Then
            workshopID = 0
        ElseIf Not workshopUsersBL.IsUserExistInWorkshop(workshopID, UserID) Then
            workshopID = 0
        End If
        If workshopID = 0 Then workshopID = workshopUsersBL.GetInitialWorkshop(UserID)
        Return workshopID
    End Function

    ''' <summary>
    ''' Builds an in-memory template of seven container permissions, one row each, with every allow
    ''' and deny flag false, permission_id left unset and a readable description; nothing is read
    ''' from the database. AcceptChanges marks the rows Unchanged, so a caller's later edits show up
    ''' as Modified rows and the template rows are not seen as additions.
    ''' </summary>
    Public Function GetPermissionTable() As DataTable
        Dim column As DataColumn
        Dim row As DataRow
        Dim dt As New DataTable
        column = New DataColumn("permission_id", Type.GetType("System.Int64"))
        dt.Columns.Add(column)
        column = New DataColumn("permission_name", Type.GetType("System.String"))
        dt.Columns.Add(column)
        column = New DataColumn("allow", Type.GetType("System.Boolean"))
        dt.Columns.Add(column)
        column = New DataColumn("deny", Type.GetType("System.Boolean"))
        dt.Columns.Add(column)
        column = New DataColumn("permission_description", Type.GetType("System.String"))
        dt.Columns.Add(column)
        column = New DataColumn("allowParent", Type.GetType("System.Boolean"))
        dt.Columns.Add(column)
        column = New DataColumn("denyParent", Type.GetType("System.Boolean"))
        dt.Columns.Add(column)

        row = Nothing
        row = dt.NewRow()
        row("permission_name") = "CanAssignPrevilegesContainer"
        row("allow") = False
        row("deny") = False
        row("allowParent") = False
        row("denyParent") = False
        row("permission_description") = "Can Assign Item Privileges"
        dt.Rows.Add(row)

        row = dt.NewRow()
        row("permission_name") = "CanViewContainer"
        row("allow") = False
        row("deny") = False
        row("allowParent") = False
        row("denyParent") = False
        row("permission_description") = "Can View Item"
        dt.Rows.Add(row)

        row = dt.NewRow()
        row("permission_name") = "CanEditContainer"
        row("allow") = False
        row("deny") = False
        row("permission_description") = "Can Edit Item"
        row("allowParent") = False
        row("denyParent") = False
        dt.Rows.Add(row)

        row = dt.NewRow()
        row("permission_name") = "CanAssignContainer"
        row("allow") = False
        row("deny") = False
        row("permission_description") = "Can Assign Item"
        row("allowParent") = False
        row("denyParent") = False
        dt.Rows.Add(row)

        row = dt.NewRow()
        row("permission_name") = "CanStatusContainer"
        row("allow") = False
        row("deny") = False
        row("permission_description") = "Can Change Item Status"
        row("allowParent") = False
        row("denyParent") = False
        dt.Rows.Add(row)

        row = dt.NewRow()
        row("permission_name") = "CanSignContainer"
        row("allow") = False
        row("deny") = False
        row("permission_description") = "Can Sign Item"
        row("allowParent") = False
        row("denyParent") = False
        dt.Rows.Add(row)

        row = dt.NewRow()
        row("permission_name") = "CanLookupContainer"
        row("allow") = False
        row("deny") = False
        row("permission_description") = "Lookup"
        row("allowParent") = False
        row("denyParent") = False
        dt.Rows.Add(row)

        dt.AcceptChanges()
        Return dt
    End Function

    ''' <summary>
    ''' Resolves the plugin name to an object ID, finds the record's attachment and its container,
    ''' and asks the container permission layer whether the user holds the named permission there.
    ''' The lookups run before Connect, and only the final check sits inside the connect/disconnect
    ''' pair. Unlike HasContainerPermission below, a container ID of 0 is not answered with True
    ''' here but is passed on unchanged.
    ''' </summary>
    Public Function HasRecordPermission(ByVal UserID As Int64, ByVal RecordID As Int64, ByVal TableName As String, ByVal PermissionName As String, ByVal PluginName As String) As Boolean
        Dim attachmentID, containerID As Int64
        Dim objectID As Int64 = GetObjectIDByName(PluginName)
        attachmentID = GetAttachmentID(RecordID, objectID, TableName, True, Nothing)
        containerID = GetContainerIDByAttachmentID(attachmentID)
        tlconn.Connect()
        Try
            Dim permissionsBL As New BLL.TBLContainerPermissionsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Return permissionsBL.HasContainerPermission(UserID, containerID, PermissionName)
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' Returns the ID of the first group whose name matches case-insensitively, searching global
    ''' groups when WorkshopID is 0 and that workshop's groups otherwise; 0 means no groups or no
    ''' match.
    ''' </summary>
    Private Function GetGroupID(ByVal groupName As String, ByVal WorkshopID As Int64) As Int64
        Dim groupsBL As New BLL.TBLGroupsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
        Dim dtGroups As DAL.TLGroups.tblGroupsDataTable = Nothing
        If WorkshopID = 0 Then
            dtGroups = groupsBL.GetGlobal()
        Else
            dtGroups = groupsBL.GetByWorkshopID(WorkshopID)
        End If
        If dtGroups.Count = 0 Then Return 0
        For Each group As DAL.TLGroups.tblGroupsRow In dtGroups
            If String.Equals(UCase(group.Group_Name), UCase(groupName)) Then
                Return group.Group_ID
            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Stores one of three visibility levels for a record as container permission rows on three
    ''' groups: the global default group, the current workshop's default group and its WorkshopAdmin
    ''' group. Existing rows for this permission on all three groups are deleted first, so the call
    ''' replaces any earlier setting. Public leaves no rows; Space writes a deny on the global
    ''' default group and an allow on the workshop default group; Private writes the same deny and
    ''' an allow on WorkshopAdmin. Any other value only deletes.
    ''' </summary>
    Public Sub SetRecordPermissionShortMap(ByVal RecordID As Int64, ByVal TableName As String, ByVal PluginName As String, ByVal ViewPerm As Defines.CntVisibilityType, Optional ByVal PermissionName As String = "CanViewContainer")
        Dim attachmentID, containerID, adminGroupID, workshopGroupID, globalGroupID As Int64
        Dim objectID As Int64 = GetObjectIDByName(PluginName)
        attachmentID = GetAttachmentID(RecordID, objectID, TableName, True, Nothing)
        containerID = GetContainerIDByAttachmentID(attachmentID)
        globalGroupID = GetGroupID("default", 0)
        workshopGroupID = GetGroupID("default", WorkshopID)
        adminGroupID = GetGroupID("WorkshopAdmin", WorkshopID)
        tlconn.Connect()
        Try
            Dim permissionsBL As BLL.TBLContainerPermissionsBL
            Dim permissionRow As DAL.TLContainerPermissions.tblContainerPermissionsRow
            Dim dtPermissions As DAL.TLContainerPermissions.tblContainerPermissionsDataTable
            Dim permissionID As Int64 = 0
            ' The view permission has its own lookup, and any other name is resolved per plugin;
            ' an unknown name ends the call before anything is deleted, with Finally still
            ' disconnecting.
            If PermissionName = "CanViewContainer" Then
                permissionID = GetViewPermissionID()
            Else
                permissionID = GetPermissionID(PluginName, PermissionName)
                If permissionID = 0 Then
                    Exit Sub
                End If
            End If
            permissionsBL = New BLL.TBLContainerPermissionsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            permissionsBL.DeleteContainerPermission(containerID, globalGroupID, permissionID)
            permissionsBL.DeleteContainerPermission(containerID, workshopGroupID, permissionID)
            permissionsBL.DeleteContainerPermission(containerID, adminGroupID, permissionID)
            ' Public is expressed as the absence of rows, which is also what
            ' GetRecordPermissionShortMap reads as public.
            If ViewPerm = Defines.CntVisibilityType.cvtPublic Then
                Exit Sub
            End If
            ' Rows are collected in a fresh table and saved with one Update call inside each
            ' branch. Example for Space on container 30: rows (30, global default, false) and (30,
            ' workshop default, true) are written.
            dtPermissions = New DAL.TLContainerPermissions.tblContainerPermissionsDataTable
            permissionRow = dtPermissions.NewtblContainerPermissionsRow()
            permissionRow.CP_Container_ID = containerID
            permissionRow.CP_Group_ID = globalGroupID
            permissionRow.CP_Value = False
            permissionRow.CP_Permission_ID = permissionID
            dtPermissions.AddtblContainerPermissionsRow(permissionRow)
            If ViewPerm = Defines.CntVisibilityType.cvtSpace Then
                permissionRow = dtPermissions.NewtblContainerPermissionsRow()
                permissionRow.CP_Container_ID = containerID
                permissionRow.CP_Group_ID = workshopGroupID
                permissionRow.CP_Value = True
                permissionRow.CP_Permission_ID = permissionID
                dtPermissions.AddtblContainerPermissionsRow(permissionRow)
                permissionsBL.Update(dtPermissions)
            ElseIf ViewPerm = Defines.CntVisibilityType.cvtPrivate Then
                permissionRow = dtPermissions.NewtblContainerPermissionsRow()
                permissionRow.CP_Container_ID = containerID
                permissionRow.CP_Group_ID = adminGroupID
                permissionRow.CP_Value = True
                permissionRow.CP_Permission_ID = permissionID
                dtPermissions.AddtblContainerPermissionsRow(permissionRow)
                permissionsBL.Update(dtPermissions)
            End If
        Finally
            tlconn.Disconnect()
        End Try
    End Sub

    ''' <summary>
    ''' Reads back the visibility written by SetRecordPermissionShortMap, and a blank or Nothing
    ''' permission name falls back to the view permission. Only the workshop default and
    ''' WorkshopAdmin groups are checked, in that order, and only the first row returned for each;
    ''' the global deny row is not read. An allow on the workshop default group gives Space even if
    ''' WorkshopAdmin also has an allow, an allow on WorkshopAdmin alone gives Private, and anything
    ''' else, including an unknown permission name, gives Public.
    ''' </summary>
    Public Function GetRecordPermissionShortMap(ByVal RecordID As Int64, ByVal TableName As String, ByVal PluginName As String, Optional ByVal PermissionName As String = "CanViewContainer") As Defines.CntVisibilityType
        If String.IsNullOrWhiteSpace(PermissionName) Then
            PermissionName = "CanViewContainer"
        End If
        Dim attachmentID, containerID As Int64
        Dim adminGroupID, workshopGroupID, globalGroupID As Int64
        Dim objectID As Int64 = GetObjectIDByName(PluginName)
        attachmentID = GetAttachmentID(RecordID, objectID, TableName, True, Nothing)
        containerID = GetContainerIDByAttachmentID(attachmentID)
        globalGroupID = GetGroupID("default", 0)
        workshopGroupID = GetGroupID("default", WorkshopID)
        adminGroupID = GetGroupID("WorkshopAdmin", WorkshopID)
        tlconn.Connect()
        Try
            Dim permissionsBL As BLL.TBLContainerPermissionsBL
            Dim dtPermissions As DAL.TLContainerPermissions.tblContainerPermissionsDataTable
            Dim permissionID As Int64
            Dim result As Defines.CntVisibilityType = Defines.CntVisibilityType.cvtPublic
            permissionID = 0
            If PermissionName = "CanViewContainer" Then
                permissionID = GetViewPermissionID()
            Else
                ' Other permissions are resolved by object ID through the permissions layer, which
                ' is a different lookup from the plugin-name one that SetRecordPermissionShortMap
                ' uses.
                Dim permBL As New BLL.TBLPermissionsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
                permissionID = permBL.GetPermissionID(objectID, PermissionName)
                If permissionID = 0 Then
                    Return Defines.CntVisibilityType.cvtPublic
                End If
            End If
            permissionsBL = New BLL.TBLContainerPermissionsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            dtPermissions = permissionsBL.GetByIds(containerID, permissionID, workshopGroupID)
            result = Defines.CntVisibilityType.cvtPublic
            If dtPermissions.Count > 0 Then
                If dtPermissions(0).CP_Value Then
                    Return Defines.CntVisibilityType.cvtSpace
                End If
            End If
            dtPermissions = permissionsBL.GetByIds(containerID, permissionID, adminGroupID)
            If dtPermissions.Count > 0 Then
                If dtPermissions(0).CP_Value Then
                    Return Defines.CntVisibilityType.cvtPrivate
                End If
            End If
            Return result
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' A container ID of 0 is treated as unrestricted and returns True without touching the
    ''' database; any other ID is checked inside its own connect/disconnect pair.
    ''' </summary>
    Public Function HasContainerPermission(ByVal UserID As Int64, ByVal ContainerID As Int64, ByVal PermissionName As String) As Boolean
        If ContainerID = 0 Then
            Return True
        Else
            tlconn.Connect()
            Try
                Dim permissionsBL As New BLL.TBLContainerPermissionsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
                Return permissionsBL.HasContainerPermission(UserID, ContainerID, PermissionName)
            Finally
                tlconn.Disconnect()
            End Try
        End If
    End Function

    ''' <summary>
    ''' Queues strAction as a push message for the devices of the container's owner, at most four
    ''' (sentCount counts them across all devices). Nothing is
    ''' queued for a zero attachment ID, a blank action, a container with no owner, or when the
    ''' current user is the owner.
    ''' </summary>
    Public Sub SendUserPushNotifications(ByVal AttachmentID As Int64, ByVal strAction As String)
        Dim containersBL As BLL.TBLContainersBL
        Dim containerID As Int64
        Dim pushQueueBL As TLSignupFrameworkBL.BLL.TLSPushQueueBL
        Dim signup As TLSignupFrameworkBL.SignupFramework
        Dim dtDevices As DAL.TLUserDevices.tblUserDevicesDataTable
        Dim devicesBL As BLL.TBLUserDevicesBL
        Dim ownerID As Int64
        Dim sentCount As Integer
        Dim cmd As OleDbCommand

        If AttachmentID = 0 Then Exit Sub
        If Trim(strAction) = "" Then
            Exit Sub
        End If
        ' Push messages go to a separate signup database whose connection string and server type
        ' come from the secure configuration; that connection is opened here and closed in the
        ' Finally below together with the main one.
        signup = New TLSignupFrameworkBL.SignupFramework(SecureConfig.Setting("ConnStrSignup"), SecureConfig.SettingAsDbType("DbTypeSignup"))
        signup.tlconn.Connect()
        pushQueueBL = New TLSignupFrameworkBL.BLL.TLSPushQueueBL(signup.tlconn.GetTransaction().Transaction, SecureConfig.SettingAsDbType("DbTypeSignup"))
        tlconn.Connect()
        ' Every exit goes through Finally, whose Disconnect commits the queued pushes.
        Try
        ownerID = 0
        containerID = GetContainerIDByAttachmentID(AttachmentID)
        containersBL = New BLL.TBLContainersBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
        ownerID = containersBL.GetOwner(containerID)
        If ownerID = 0 Then
            Exit Sub
        End If
        If UserID = ownerID Then
            Exit Sub
        End If
        devicesBL = New BLL.TBLUserDevicesBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
        dtDevices = devicesBL.GetByUserID(ownerID)
        If dtDevices.Count > 0 Then
            For Each device As DAL.TLUserDevices.tblUserDevicesRow In dtDevices
                ' Devices without an ID are skipped and don't count toward the limit, so with five
                ' devices where the first has no ID, the next four are queued.
                If Not String.IsNullOrEmpty(device.deviceId) Then
                    ' Each insert uses the signup connection and its transaction rather than the
                    ' main connection.
                    cmd = signup.tlconn.Connection.CreateCommand()
                    cmd.Transaction = signup.tlconn.GetTransaction().Transaction
                    ' OleDb matches ? placeholders by position, not by name, so the three
                    ' parameters must be added in the same order as the column list; the @ names
                    ' are only labels.
                    cmd.CommandText = "INSERT INTO push_queue (push_msg, PUSH_DEVICE_ID, PUSH_DEVICE_TYPE) VALUES (?, ?, ?)"
                    cmd.Parameters.AddWithValue("@push_msg", strAction)
                    cmd.Parameters.AddWithValue("@push_device_id", device.deviceId)
                    cmd.Parameters.AddWithValue("@push_device_type", device.deviceType)
                    cmd.ExecuteNonQuery()
                    sentCount = sentCount + 1
                    If sentCount > 3 Then
                        Exit For
                    End If
                End If
            Next
        End If
        Finally
            tlconn.Disconnect()
            signup.tlconn.Disconnect()
        End Try
    End Sub

End Class
