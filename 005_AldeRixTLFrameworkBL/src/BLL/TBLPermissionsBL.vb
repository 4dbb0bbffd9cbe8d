' Manages permission records and answers whether a user or group holds one. Each permission is a
' row keyed by object ID, workshop ID or neither (global), plus an action name. Permissions are
' granted only through group links; a user holds a permission when some group they belong to is
' linked to it. Lookups that find no row return 0, and every check treats 0 as "no permission", so
' a missing row becomes a False answer rather than an error. Folder and category checks walk up
' the parent chain while the item inherits permissions. Each helper object it creates gets this
' object's transaction and database type.
Imports AldeRix.TLFrameworkBL.DAL.TLPermissionsTableAdapters
Namespace BLL
Public Class TBLPermissionsBL
    Inherits tblPermissionsTableAdapter

    ''' <summary>
    ''' Matches exact, case-sensitive names: only "SystemAdmin" and "WorkshopAdmin" give True; any
    ''' other string, including Nothing, gives False.
    ''' </summary>
    Public Shared Function IsReadOnlyPermission(ByVal PermissionName As String) As Boolean

        Select Case PermissionName
            Case "SystemAdmin" : Return True

            Case "WorkshopAdmin" : Return True

            Case Else : Return False
        End Select

    End Function

    ''' <summary>
    ''' Every query and update made through this adapter joins the caller's transaction, and
    ''' m_dbtype is passed on to each helper business object built below.
    ''' </summary>
    Public Sub New(ByVal tran As OleDb.OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
        m_dbtype = dbtype
        Me.SQLTransaction = tran
    End Sub

    Public Function AddPermission(ByVal objectID As Long, _
                            ByVal actionName As String, _
                            ByVal workshopID As Long, _
                            Optional ByVal objectTypeName As String = Nothing, _
                            Optional ByVal description As String = Nothing) As Long
        ' Builds a one-row table so the inherited Update inserts exactly this new row.
        Dim P As DAL.TLPermissions.tblPermissionsDataTable = New DAL.TLPermissions.tblPermissionsDataTable
        Dim PermissionRow As DAL.TLPermissions.tblPermissionsRow = P.NewtblPermissionsRow
        PermissionRow.Permission_ActionName = actionName
        PermissionRow.Permission_Description = description
        PermissionRow.Permission_Object_TypeName = objectTypeName
        PermissionRow.Permission_Object_ID = objectID
        ' A workshopID of 0 is stored as database null, which marks the permission as not tied to
        ' any workshop.
        If workshopID = 0 Then
            PermissionRow.SetPermission_Workshop_IDNull()
        Else
            PermissionRow.Permission_Workshop_ID = workshopID
        End If
        P.AddtblPermissionsRow(PermissionRow)
        Me.Update(P)
        ' Reads the ID back from the row after Update, so the result depends on the adapter
        ' writing the generated key into the row during the insert.
        Return PermissionRow.Permission_ID
    End Function

    Public Sub EditPermission(ByVal PermissionID As Long, ByVal description As String)
        Dim P As DAL.TLPermissions.tblPermissionsDataTable
        P = Me.GetByID(PermissionID)
        ' An unknown ID is ignored silently; otherwise only the first returned row is changed.
        If P.Count = 0 Then Exit Sub
        P(0).Permission_Description = description
        Me.Update(P)
    End Sub

    Public Sub AddGlobalPermission(ByVal actionName As String, Optional ByVal description As String = "")
        ' Uses an empty description when none is given.
        InsertGlobalPermission(actionName, description)
    End Sub

    Public Sub DeletePermissionByWorkshopID(ByVal WorkshopID As Long)
        Dim P As DAL.TLPermissions.tblPermissionsDataTable
        P = Me.GetByWorkshopID(WorkshopID)
        ' For each permission, its group links are removed first and the permission row is deleted
        ' after, so no group link is left pointing at a deleted permission.
        For Each r As DAL.TLPermissions.tblPermissionsRow In P.Rows
            RemovePermissionFromAllGroups(r.Permission_ID)
            Me.DeleteByID(r.Permission_ID)
        Next
    End Sub

    Public Sub DeletePermissionByObjectID(ByVal ObjectID As Long)
        Dim P As DAL.TLPermissions.tblPermissionsDataTable
        P = Me.GetByObjectID(ObjectID)
        For Each r As DAL.TLPermissions.tblPermissionsRow In P.Rows
            RemovePermissionFromAllGroups(r.Permission_ID)
            Me.DeleteByID(r.Permission_ID)
        Next
    End Sub

    ''' <summary>
    ''' Marks every group link of the permission as deleted and sends all the deletes in one Update
    ''' call; with no links the Update has nothing to send.
    ''' </summary>
    Private Sub RemovePermissionFromAllGroups(ByVal PermissionID As Long)
        Dim GPBL As TBLGroupPermissionBL = New TBLGroupPermissionBL(Me.SQLTransaction, m_dbtype)
        Dim GroupPermission As DAL.TLGroupPermission.tblGroupPermissionDataTable = New DAL.TLGroupPermission.tblGroupPermissionDataTable
        ' The new table built on the line above is replaced by this query result.
        GroupPermission = GPBL.GetByPermissionID(PermissionID)
        For Each r As DAL.TLGroupPermission.tblGroupPermissionRow In GroupPermission.Rows
            r.Delete()
        Next
        GPBL.Update(GroupPermission)
    End Sub

    Public Sub DeletePermission(ByVal objectID As Long, ByVal actionName As String)
        Dim P As DAL.TLPermissions.tblPermissionsDataTable
        P = Me.GetByObjectIDAndActionName(objectID, actionName)
        For Each r As DAL.TLPermissions.tblPermissionsRow In P.Rows
            RemovePermissionFromAllGroups(r.Permission_ID)
            Me.DeleteByID(r.Permission_ID)
        Next
    End Sub

    Public Sub DeleteGlobalPermission(ByVal actionName As String)
        Dim P As DAL.TLPermissions.tblPermissionsDataTable
        P = Me.GetGlobalPermissionByActionName(actionName)
        ' Unlike the other delete methods, this one deletes only the permission rows and leaves
        ' their group links as they are.
        For Each r As DAL.TLPermissions.tblPermissionsRow In P.Rows
            Me.DeleteByID(r.Permission_ID)
        Next
    End Sub

    ''' <summary>
    ''' Returns the first matching permission's ID, or 0 (Nothing for a Long) when none exists; the
    ''' check methods below read 0 as "no such permission".
    ''' </summary>
    Public Function GetPermissionID(ByVal objectID As Long, _
                            ByVal actionName As String) As Long

        Dim P As DAL.TLPermissions.tblPermissionsDataTable
        P = GetByObjectIDAndActionName(objectID, actionName)
        If P.Rows.Count > 0 Then
            Dim PermissionRow As DAL.TLPermissions.tblPermissionsRow = P.Rows(0)
            Return PermissionRow.Permission_ID
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Unlike the ID lookups, a missing row gives a Nothing string, not 0.
    ''' </summary>
    Public Function GetPermissionName(ByVal PermissionID As Long) As String
        Dim P As DAL.TLPermissions.tblPermissionsDataTable
        P = GetByID(PermissionID)
        If P.Count > 0 Then
            Dim PermissionRow As DAL.TLPermissions.tblPermissionsRow = P.Rows(0)
            Return PermissionRow.Permission_ActionName
        Else
            Return Nothing
        End If
    End Function

    Public Function GetWorkshopPermissionID(ByVal workshopID As Long, _
                                            ByVal actionName As String) As Long
        Dim P As DAL.TLPermissions.tblPermissionsDataTable
        P = GetByWorkshopIDAndActionName(workshopID, actionName)
        If P.Rows.Count > 0 Then
            Dim PermissionRow As DAL.TLPermissions.tblPermissionsRow = P.Rows(0)
            Return PermissionRow.Permission_ID
        Else
            Return Nothing
        End If
    End Function

    Public Function GetGlobalPermissionID(ByVal actionName As String) As Long

        Dim P As DAL.TLPermissions.tblPermissionsDataTable
        P = GetGlobalPermissionByActionName(actionName)
        If P.Rows.Count > 0 Then
            Dim PermissionRow As DAL.TLPermissions.tblPermissionsRow = P.Rows(0)
            Return PermissionRow.Permission_ID
        Else
            Return Nothing
        End If
    End Function

#Region "Group Permission"
    ''' <summary>
    ''' Looks for an existing link before inserting, so calling this twice for the same pair leaves
    ''' a single link.
    ''' </summary>
    Public Sub AssignPermissionToGroup(ByVal permissionID As Long, ByVal groupID As Long)
        Dim TLGroupPermissionTableAdapter As DAL.TLGroupPermissionTableAdapters.tblGroupPermissionTableAdapter = New DAL.TLGroupPermissionTableAdapters.tblGroupPermissionTableAdapter
        TLGroupPermissionTableAdapter.SQLTransaction = Me.SQLTransaction
        Dim GroupPermission As DAL.TLGroupPermission.tblGroupPermissionDataTable
        GroupPermission = TLGroupPermissionTableAdapter.GetByGroupAndPermission(groupID, permissionID)
        If GroupPermission.Rows.Count = 0 Then
            TLGroupPermissionTableAdapter.Insert(groupID, permissionID)
        End If

    End Sub

    ''' <summary>
    ''' Resolves the object-scoped permission by object and action name, then uses the ID-based
    ''' overload.
    ''' </summary>
    Public Sub AssignPermissionToGroup(ByVal objectID As Long, _
                                ByVal actionName As String, _
                                ByVal groupID As Long)
        Dim permissionID As Long = GetPermissionID(objectID, actionName)
        AssignPermissionToGroup(permissionID, groupID)
    End Sub

    Public Sub RemovePermissionFromGroup(ByVal permissionID As Long, ByVal groupID As Long)
        Dim TLGroupPermissionTableAdapter As DAL.TLGroupPermissionTableAdapters.tblGroupPermissionTableAdapter = New DAL.TLGroupPermissionTableAdapters.tblGroupPermissionTableAdapter
        TLGroupPermissionTableAdapter.SQLTransaction = Me.SQLTransaction

        ' Deletes by the group and permission pair directly, without loading the rows first.
        TLGroupPermissionTableAdapter.Delete(groupID, permissionID)
    End Sub

    Public Sub RemovePermissionFromGroup(ByVal objectID As Long, _
                                         ByVal actionName As String, _
                                         ByVal groupID As Long)
        Dim permissionID As Long = GetPermissionID(objectID, actionName)
        RemovePermissionFromGroup(permissionID, groupID)
    End Sub

    Public Function CheckGroupPermission(ByVal permissionID As Long, _
                                         ByVal groupID As Long) As Boolean

        ' A 0 ID on either side returns False without querying; for example, a permission name
        ' that GetPermissionID cannot find gives 0 and so False here.
        If permissionID = Nothing Then Return False
        If groupID = Nothing Then Return False

        Dim TLGroupPermission As DAL.TLGroupPermission.tblGroupPermissionDataTable
        Dim TBLGroupPermissionBL As TBLGroupPermissionBL = New TBLGroupPermissionBL(SQLTransaction, m_dbtype)
        TLGroupPermission = TBLGroupPermissionBL.GetByGroupAndPermission(groupID, permissionID)
        Return TLGroupPermission.Count > 0
    End Function

    Public Function CheckGroupPermission(ByVal objectID As Long, _
                                         ByVal actionName As String, _
                                         ByVal groupID As Long) As Boolean

        Dim permissionID As Long = GetPermissionID(objectID, actionName)
        Return CheckGroupPermission(permissionID, groupID)
    End Function

    Public Function CheckGroupGlobalPermission(ByVal actionName As String, _
                              ByVal groupID As Long) As Boolean
        ' Looks up the global permission with this action name; if none exists the ID is 0 and the
        ' answer is False.
        Dim permissionID As Long = GetGlobalPermissionID(actionName)
        Return CheckGroupPermission(permissionID, groupID)
    End Function

#End Region

#Region "Check User Permission"

    ''' <summary>
    ''' Returns True as soon as one of the user's groups holds the permission. With bCheckPreview
    ''' set, the groups come from the user's preview memberships for the workshop; otherwise they
    ''' come from real group memberships.
    ''' </summary>
    Public Function CheckUserPermission(ByVal permissionID As Long, _
                                       ByVal user_ID As Long, _
                                       ByVal workshop_ID As Long, _
                                       Optional ByVal bCheckPreview As Boolean = False) As Boolean

        If bCheckPreview Then
            Dim TBLPreviewMembershipsBL As TBLPreviewMembershipsBL = New TBLPreviewMembershipsBL(Me.SQLTransaction, m_dbtype)
            Dim TLPreviewMemberships As DAL.TLPreviewMemberships.tblPreviewMembershipsDataTable
            TLPreviewMemberships = TBLPreviewMembershipsBL.GetByUserIDWorkshopID(user_ID, workshop_ID)
            ' No preview memberships gives False; real memberships are not consulted in preview
            ' mode.
            If TLPreviewMemberships.Count > 0 Then
                For Each r As DAL.TLPreviewMemberships.tblPreviewMembershipsRow In TLPreviewMemberships
                    If CheckGroupPermission(permissionID, r.Group_id) Then
                        Return True
                    End If
                Next
                Return False
            Else
                Return False
            End If


        Else
            Dim tblGroupMembershipTableAdapter As DAL.TLGroupMembershipTableAdapters.tblGroupMembershipTableAdapter = New DAL.TLGroupMembershipTableAdapters.tblGroupMembershipTableAdapter
            Dim TLGroupMembership As DAL.TLGroupMembership.tblGroupMembershipDataTable
            tblGroupMembershipTableAdapter.SQLTransaction = SQLTransaction
            ' A workshop_ID of 0 reads only the user's global memberships; any other value reads
            ' memberships for that workshop.
            If workshop_ID = Nothing Then
                TLGroupMembership = tblGroupMembershipTableAdapter.GetGlobalByUserID(user_ID)
            Else
                TLGroupMembership = tblGroupMembershipTableAdapter.GetByUserIDWorkshopID(user_ID, workshop_ID)
            End If
            For Each GroupMembership As DAL.TLGroupMembership.tblGroupMembershipRow In TLGroupMembership.Rows
                If CheckGroupPermission(permissionID, GroupMembership.Group_ID) Then
                    Return True
                End If
            Next
            Return False
        End If


    End Function

    Public Function CheckUserPermission(ByVal objectID As Long, _
                                        ByVal actionName As String, _
                                        ByVal userID As Long, _
                                        ByVal workshopID As Long, _
                                        Optional ByVal bCheckPreview As Boolean = False) As Boolean

        Dim permissionID As Long = GetPermissionID(objectID, actionName)
        Return CheckUserPermission(permissionID, userID, workshopID, bCheckPreview)

    End Function

    Public Function CheckUserGlobalPermission(ByVal actionName As String, ByVal userID As Long, _
                                              Optional ByVal bCheckPreview As Boolean = False) As Boolean

        Dim permissionID As Long = GetGlobalPermissionID(actionName)
        ' Passes Nothing, which is 0 for a Long, so a non-preview check reads the user's global
        ' memberships.
        Return CheckUserPermission(permissionID, userID, Nothing, bCheckPreview)

    End Function

    ''' <summary>
    ''' Checks the folder's own permission first. If that fails and the folder inherits permissions,
    ''' it fetches the row returned by GetParentFolder and recurses on that row's Folder_Parent_ID.
    ''' The walk ends with False when inheritance is off, when no row is returned, or when that
    ''' field is null.
    ''' </summary>
    Public Function CheckUserPermissionOnFolder(ByVal folderID As Long, ByVal actionName As String, ByVal userID As Long, ByVal workshopID As Long) As Boolean

        'Check User Permission First
        If CheckUserPermission(folderID, _
                                       actionName, _
                                       userID, _
                                       workshopID) = True Then
            Return True
        End If
        'User does not have permission
        'if permission is inheriting from parent then check parent
        Dim b As TBLFoldersBL = New TBLFoldersBL(SQLTransaction, m_dbtype)
        If b.IsFolderInheritsPermissions(folderID) Then
            Dim pF As DAL.TLFolders.tblFoldersRow = b.GetParentFolder(folderID)
            If pF IsNot Nothing Then
                If pF.IsFolder_Parent_IDNull = True Then
                    Return False
                Else
                    Return CheckUserPermissionOnFolder(pF.Folder_Parent_ID, _
                                                       actionName, _
                                                       userID, _
                                                       workshopID)
                End If
            Else
                Return False
            End If
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Works the same way as CheckUserPermissionOnFolder, but tests a single group instead of all
    ''' of a user's groups.
    ''' </summary>
    Public Function CheckGroupPermissionOnFolder(ByVal folderID As Long, ByVal actionName As String, ByVal groupID As Long) As Boolean

        'Check Group Permission First
        If CheckGroupPermission(folderID, _
                                       actionName, _
                                       groupID) Then
            Return True
        End If
        'Group does not have permission
        'if permission is inheriting from parent then check parent
        Dim b As TBLFoldersBL = New TBLFoldersBL(SQLTransaction, m_dbtype)
        If b.IsFolderInheritsPermissions(folderID) Then
            Dim pF As DAL.TLFolders.tblFoldersRow = b.GetParentFolder(folderID)
            If pF IsNot Nothing Then
                If pF.IsFolder_Parent_IDNull = True Then
                    Return False
                Else
                    Return CheckGroupPermissionOnFolder(pF.Folder_Parent_ID, _
                                                  actionName, _
                                                  groupID)
                End If
            Else
                Return False
            End If
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Same inheritance walk as the folder check, over categories: the direct check comes first,
    ''' then recursion on Parent_Category_ID of the row returned by GetParentCategory while the
    ''' category inherits permissions.
    ''' </summary>
    Public Function CheckUserPermissionOnCategory(ByVal CategoryID As Long, ByVal actionName As String, ByVal userID As Long, ByVal workshopID As Long) As Boolean

        'Check User Permission First
        If CheckUserPermission(CategoryID, _
                                       actionName, _
                                       userID, _
                                       workshopID) = True Then
            Return True
        End If
        'User does not have permission
        'if permission is inheriting from parent then check parent
        Dim b As TBLCategoryBL = New TBLCategoryBL(SQLTransaction, m_dbtype)
        If b.IsCategoryInheritsPermissions(CategoryID) Then
            Dim pF As DAL.TLCategory.tblCategoryRow = b.GetParentCategory(CategoryID)
            If pF IsNot Nothing Then
                If pF.IsParent_Category_IDNull = False Then
                    Return CheckUserPermissionOnCategory(pF.Parent_Category_ID, _
                                                       actionName, _
                                                       userID, _
                                                       workshopID)
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Group version of the category walk; it stops with False when inheritance is off, no row is
    ''' returned, or Parent_Category_ID is null.
    ''' </summary>
    Public Function CheckGroupPermissionOnCategory(ByVal CategoryID As Long, ByVal actionName As String, ByVal groupID As Long) As Boolean

        'Check Group Permission First
        If CheckGroupPermission(CategoryID, _
                                       actionName, _
                                       groupID) Then
            Return True
        End If
        'Group does not have permission
        'if permission is inheriting from parent then check parent
        Dim b As TBLCategoryBL = New TBLCategoryBL(SQLTransaction, m_dbtype)
        If b.IsCategoryInheritsPermissions(CategoryID) Then
            Dim pF As DAL.TLCategory.tblCategoryRow = b.GetParentCategory(CategoryID)
            If pF IsNot Nothing Then
                If pF.IsParent_Category_IDNull = False Then
                    Return CheckGroupPermissionOnCategory(pF.Parent_Category_ID, _
                                                          actionName, _
                                                          groupID)
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Else
            Return False
        End If

    End Function

    Public Function IsUserDeveloperAdmin(ByVal User_ID As Long) As Boolean
        ' A User_ID of 0 counts as missing and raises ArgumentNullException.
        If User_ID = Nothing Then Throw New ArgumentNullException("User_ID")

        Dim PermissionID As Long = GetGlobalPermissionID("DeveloperAdmin")
        ' Creates the global "DeveloperAdmin" permission the first time it is needed and reads the
        ' new ID back. The check then uses global memberships only, never preview ones.
        If PermissionID = Nothing Then
            InsertGlobalPermission("DeveloperAdmin", "Developer")
            PermissionID = GetGlobalPermissionID("DeveloperAdmin")
        End If
        Return CheckUserPermission(PermissionID, User_ID, Nothing, False)

    End Function

    Public Function IsUserSystemAdmin(ByVal User_ID As Long) As Boolean
        If User_ID = Nothing Then Throw New ArgumentNullException("User_ID")

        ' Creates the global "SystemAdmin" permission on demand in the same way, then checks the
        ' user's global memberships.
        Dim PermissionID As Long = GetGlobalPermissionID("SystemAdmin")
        If PermissionID = Nothing Then
            InsertGlobalPermission("SystemAdmin", "System Administrator")
            PermissionID = GetGlobalPermissionID("SystemAdmin")
        End If
        Return CheckUserPermission(PermissionID, User_ID, Nothing, False)

    End Function

    Private Function GetWorkshopAdminAlias() As String
        Dim TBLSystemSettingsBL As TBLSystemSettingsBL = New TBLSystemSettingsBL(SQLTransaction, m_dbtype)
        Return TBLSystemSettingsBL.GetWorkshopAdminAlias
    End Function

    Public Function IsUserWorkshopAdmin(ByVal User_ID As Long, ByVal Workshop_ID As Long) As Boolean

        If User_ID = Nothing Then Throw New ArgumentNullException("User_ID")
        If Workshop_ID = Nothing Then Throw New ArgumentNullException("Workshop_ID")

        ' The "WorkshopAdmin" permission is scoped to the workshop. It is created on demand only
        ' for a positive Workshop_ID, using the workshop admin alias from system settings as the
        ' Insert argument, and the ID is then read back.
        Dim PermissionID As Long = GetWorkshopPermissionID(Workshop_ID, "WorkshopAdmin")
        If PermissionID = Nothing And Workshop_ID > 0 Then
            Insert(Nothing, Nothing, "WorkshopAdmin", GetWorkshopAdminAlias, Workshop_ID)
            PermissionID = GetWorkshopPermissionID(Workshop_ID, "WorkshopAdmin")
        End If
        Return CheckUserPermission(PermissionID, User_ID, Workshop_ID, False)

    End Function

    Public Function IsUserCanSeeHiddenAttachments(ByVal User_ID As Long, ByVal Workshop_ID As Long) As Boolean
        Return IsUserHavePermission(User_ID, Workshop_ID, "ViewHiddenAttachments")
    End Function

    Public Function IsUserEditUnowned(ByVal User_ID As Long, ByVal Workshop_ID As Long) As Boolean
        Return IsUserHavePermission(User_ID, Workshop_ID, "AllowEditUnowned")
    End Function

    Public Function IsUserCanSign(ByVal User_ID As Long, ByVal Workshop_ID As Long) As Boolean
        Return IsUserHavePermission(User_ID, Workshop_ID, "CanSignContainer")
    End Function

    ''' <summary>
    ''' With ObjectID left at 0, PermissionString is looked up as a global permission; otherwise it
    ''' is looked up as a permission on that object. If no such permission exists, the result is
    ''' False.
    ''' </summary>
    Public Function IsUserHavePermission(ByVal User_ID As Long, ByVal Workshop_ID As Long, ByVal PermissionString As String, Optional ByVal ObjectID As Long = Nothing) As Boolean
        If User_ID = Nothing Then Throw New ArgumentNullException("User_ID")
        If Workshop_ID = Nothing Then Throw New ArgumentNullException("Workshop_ID")

        Dim PermissionID As Long = Nothing

        If ObjectID = Nothing Then
            PermissionID = GetGlobalPermissionID(PermissionString)
        Else
            PermissionID = GetPermissionID(ObjectID, PermissionString)
        End If

        If PermissionID = Nothing Then
            Return False
        Else
            ' For developer admins, the checks below use preview memberships instead of real group
            ' memberships.
            Dim bCheckPreview As Boolean = IsUserDeveloperAdmin(User_ID)
            If CheckUserPermission(PermissionID, User_ID, Workshop_ID, bCheckPreview) Then
                Return True
            Else
                ' Compares the workshop with 0. If the user fails in the workshop, the check is
                ' retried with workshop 0, i.e. through global groups. For example, a user whose
                ' only group with "CanSignContainer" is global fails the first check and passes
                ' the second.
                If Workshop_ID > Nothing Then
                    Return CheckUserPermission(PermissionID, User_ID, Nothing, bCheckPreview)
                Else
                    Return False
                End If
            End If
        End If

    End Function

#End Region

End Class
End Namespace
