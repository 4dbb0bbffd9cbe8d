' Stores container permission rows, each linking a container, a group and a permission to a
' nullable Boolean value, and decides whether a user holds a named permission on a container.
' Delete and clone operations load rows through the inherited table adapter, mark them deleted or
' add new ones in memory, and write them with a single Update call. The permission checks run in
' stages: explicit rows on the container, then on a parent container found through attachments,
' then predefined owner and requester groups, then workshop and global group permissions. An
' Allowed result returns at once, while a Prohibited result ends the check only after its stage
' has finished. Every helper adapter is created with the transaction and database type set in the
' constructor.
#Region "Imports"
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports AldeRix.TLDBUtils
Imports AldeRix.TLDBUtils.Enumerations
Imports AldeRix.TLFrameworkBL.Enumerations

#End Region

Namespace BLL
    ''' <summary>
    ''' Queries such as GetByCGIDs, GetByIds, GetByPELSALIOIds, GetByContainerPermission and the
    ''' Update call all come from the inherited container permission table adapter.
    ''' </summary>
    Public Class TBLContainerPermissionsBL
        Inherits AldeRix.TLFrameworkBL.DAL.TLContainerPermissionsTableAdapters.tblContainerPermissionsTableAdapter

#Region "Constants"
        ''' <summary>
        ''' These names are resolved to group rows by name at run time; if no matching group row
        ''' exists, the owner or requester step is skipped rather than failing.
        ''' </summary>
        Const CONTAINER_OWNER_GROUP As String = "Container_Owner"
        Const CONTAINER_REQUESTOR_GROUP As String = "Container_Requester"
#End Region

#Region "Declaration"
        ''' <summary>
        ''' Stores the transaction and database type on inherited members so that every adapter this
        ''' class creates later receives the same pair.
        ''' </summary>
        Public Sub New(ByVal tran As OleDbTransaction, ByVal dbtype As AldeRix.TLDBUtils.Enumerations.TLDBTYPE)
            MyBase.New()
            Me.m_dbtype = dbtype
            Me.SQLTransaction = tran
        End Sub

#End Region

#Region "Functions"

#Region "Delete"

        ''' <summary>
        ''' Removes the rows for one container and group; a PermissionID of 0 removes every
        ''' permission of that pair, and any other value removes only rows with that permission.
        ''' </summary>
        Public Sub DeleteContainerPermission(ByVal ContainerID As Long, _
                                              ByVal GroupID As Long, Optional ByVal PermissionID As Long = 0)
            Dim cpTable As AldeRix.TLFrameworkBL.DAL.TLContainerPermissions.tblContainerPermissionsDataTable
            Dim cpRow As AldeRix.TLFrameworkBL.DAL.TLContainerPermissions.tblContainerPermissionsRow
            Dim bNeedUpdate As Boolean = False

            cpTable = Me.GetByCGIDs(ContainerID, GroupID)

            ' With no rows for the pair, nothing is sent to the database.
            If cpTable.Count = 0 Then
                Exit Sub
            End If

            For Each cpRow In cpTable
                If PermissionID = 0 OrElse PermissionID = cpRow.CP_Permission_ID Then
                    ' Delete only marks the row as deleted, so the enumeration keeps working; the
                    ' rows are removed from the database by the Update that follows.
                    cpRow.Delete()
                End If
            Next
            Me.Update(cpTable)
        End Sub

        ''' <summary>
        ''' Resolves the owner group by name and removes all of its permission rows on the given
        ''' container; if that group does not exist, nothing happens.
        ''' </summary>
        Friend Sub DeleteOwnerPermissions(ByVal ContainerID As Long)
            Dim group_adp As TBLGroupsBL
            Dim group_tbl As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsDataTable
            Dim OwnerGroupID As Long

            group_adp = New TBLGroupsBL(SQLTransaction, m_dbtype)

            group_tbl = group_adp.GetByGroupName(CONTAINER_OWNER_GROUP)
            If group_tbl.Count = 0 Then
                Exit Sub
            End If

            ' Only the first group row returned for the name is used.
            OwnerGroupID = group_tbl(0).Group_ID

            ' Passing 0 as the permission removes every owner permission on the container, not
            ' just one.
            Me.DeleteContainerPermission(ContainerID, OwnerGroupID, 0)

        End Sub


        ''' <summary>
        ''' Removes every permission row that references the group, across all containers, for
        ''' example before the group itself is removed.
        ''' </summary>
        Friend Sub DeleteGroupPermissions(ByVal GroupID As Long)
            Dim cpTable As AldeRix.TLFrameworkBL.DAL.TLContainerPermissions.tblContainerPermissionsDataTable
            Dim cpRow As AldeRix.TLFrameworkBL.DAL.TLContainerPermissions.tblContainerPermissionsRow

            cpTable = Me.GetByGroupID(GroupID)

            If cpTable.Count = 0 Then
                Exit Sub
            End If

            For Each cpRow In cpTable
                cpRow.Delete()
            Next
            Me.Update(cpTable)
        End Sub

        ''' <summary>
        ''' Removes every permission row of a container; with no rows, Update runs with nothing to
        ''' write.
        ''' </summary>
        Friend Sub DeleteAllCP(ByVal ContainerID As Long)
            Dim _CPTable As AldeRix.TLFrameworkBL.DAL.TLContainerPermissions.tblContainerPermissionsDataTable
            Dim _CPRow As AldeRix.TLFrameworkBL.DAL.TLContainerPermissions.tblContainerPermissionsRow

            _CPTable = Me.GetByContainerID(ContainerID)

            For Each _CPRow In _CPTable
                _CPRow.Delete()
            Next

            Me.Update(_CPTable)
        End Sub


#End Region

#Region "Save"

        ''' <summary>
        ''' Copies the permission rows of one container onto another, keeping the group, permission
        ''' and value of each row and replacing only the container ID.
        ''' </summary>
        Friend Sub CloneCP(ByVal ExistContainerID As Long, ByVal NewContainerID As Long)
            Dim _OldCPTable, _NewCPTable As AldeRix.TLFrameworkBL.DAL.TLContainerPermissions.tblContainerPermissionsDataTable
            Dim _OldCPRow As AldeRix.TLFrameworkBL.DAL.TLContainerPermissions.tblContainerPermissionsRow
            Dim _NewCPRow As AldeRix.TLFrameworkBL.DAL.TLContainerPermissions.tblContainerPermissionsRow


            _OldCPTable = Me.GetByContainerID(ExistContainerID)
            _NewCPTable = New AldeRix.TLFrameworkBL.DAL.TLContainerPermissions.tblContainerPermissionsDataTable
            _NewCPRow = Nothing

            For Each _OldCPRow In _OldCPTable
                ' Rows with a null group, container or permission ID are left out of the copy, so
                ' the new container can end up with fewer rows than the source.
                If Not _OldCPRow.IsCP_Group_IDNull AndAlso _
               Not _OldCPRow.IsCP_Container_IDNull AndAlso _
               Not _OldCPRow.IsCP_Permission_IDNull Then

                    _NewCPRow = _NewCPTable.NewtblContainerPermissionsRow
                    _NewCPRow.CP_Group_ID = _OldCPRow.CP_Group_ID
                    _NewCPRow.CP_Container_ID = NewContainerID
                    _NewCPRow.CP_Permission_ID = _OldCPRow.CP_Permission_ID

                    ' A null value is copied as null, not as False, because
                    ' CheckContainerPermission treats the two cases separately.
                    If Not _OldCPRow.IsCP_ValueNull Then
                        _NewCPRow.CP_Value = _OldCPRow.CP_Value
                    Else
                        _NewCPRow.SetCP_ValueNull()
                    End If


                    _NewCPTable.AddtblContainerPermissionsRow(_NewCPRow)

                End If
            Next

            ' The rows were created in a new in-memory table, so they are in the Added state and
            ' Update writes them as inserts.
            Me.Update(_NewCPTable)
        End Sub
#End Region

#Region "Security"
        ''' <summary>
        ''' Finds the container that owns the record to which this container is attached, and
        ''' returns 0 when there is none.
        ''' </summary>
        Public Function GetParentCntID(ByVal ContainerID As Long) As Long
            Dim att_adp As TBLAttachmentsBL
            Dim att_tbl As AldeRix.TLFrameworkBL.DAL.TLAttachments.tblAttachmentsDataTable
            Dim att_row As AldeRix.TLFrameworkBL.DAL.TLAttachments.tblAttachmentsRow
            Dim ParentContainerID As Long = 0
            Dim TableName As String = Nothing
            Dim ParentObjectID As Long = 0

            Dim object_adp As TBLObjectsBL
            Dim object_tbl As AldeRix.TLFrameworkBL.DAL.TLObjects.tblObjectsDataTable

            object_adp = New TBLObjectsBL(SQLTransaction, m_dbtype)

            ' The ID of the object with this name is used below as the attachment type for parent
            ' records; without that object row, no parent can be resolved.
            object_tbl = object_adp.GetByObjectName("TLDatabasePlugin")

            If object_tbl.Count > 0 Then
                ParentObjectID = object_tbl(0).Object_ID
            End If

            If ParentObjectID = 0 Then
                Return 0
            End If

            att_adp = New TBLAttachmentsBL(SQLTransaction, m_dbtype)
            att_tbl = att_adp.GetByContainerID(ContainerID)
            If att_tbl.Rows.Count > 0 Then
                ' Only the first attachment of the container is examined.
                att_row = CType(att_tbl.Rows(0), AldeRix.TLFrameworkBL.DAL.TLAttachments.tblAttachmentsRow)
                Dim ParentRecordID As Long = 0
                If Not att_row.IsAttachment_Object_TableNull Then
                    TableName = att_row.Attachment_Object_Table
                    ' The table name must begin with "tbl", and the rest must parse as a number:
                    ' "tbl42" gives parent record 42, while a name such as "tblABC" throws inside
                    ' the Try and leaves the ID at 0.
                    If TableName.IndexOf("tbl") = 0 Then

                        Try
                            ParentRecordID = CType(TableName.Substring(3), Long)
                        Catch ex As Exception

                        End Try

                    End If
                End If

                ' When there is no usable parent record, or no matching attachment is found,
                ' execution falls out of the function and returns the default Long value, 0.
                If ParentRecordID > 0 Then
                    att_tbl = att_adp.GetByTypeAndID(ParentObjectID, ParentRecordID)

                    For Each att_row In att_tbl
                        ' Among the attachments of the parent record, the first one without a
                        ' table name is taken as the parent container's link.
                        If att_row.IsAttachment_Object_TableNull Then
                            ParentContainerID = att_row.Attachment_Container_ID
                            Return ParentContainerID
                        End If
                    Next

                End If
            End If
        End Function

        ''' <summary>
        ''' Resolves the permission ID by name and inserts one new row for the container and group;
        ''' an unknown permission name writes nothing.
        ''' </summary>
        Public Sub SavePermissionToGroup(ByVal ContainerID As Long, ByVal PermissionName As String, ByVal GroupId As Long, ByVal Value As Boolean)
            Dim perm_adp As TBLPermissionsBL
            Dim perm_table As AldeRix.TLFrameworkBL.DAL.TLPermissions.tblPermissionsDataTable
            Dim PermissionID As Long

            perm_adp = New TBLPermissionsBL(SQLTransaction, m_dbtype)
            perm_table = perm_adp.GetByName(PermissionName)
            If perm_table.Count = 0 Then
                Exit Sub
            End If
            PermissionID = perm_table(0).Permission_ID

            Dim cp_tbl As AldeRix.TLFrameworkBL.DAL.TLContainerPermissions.tblContainerPermissionsDataTable
            Dim cp_row As AldeRix.TLFrameworkBL.DAL.TLContainerPermissions.tblContainerPermissionsRow

            cp_tbl = New AldeRix.TLFrameworkBL.DAL.TLContainerPermissions.tblContainerPermissionsDataTable
            ' A new row is always added; the method does not look for an existing row with the
            ' same container, group and permission.
            cp_row = cp_tbl.NewtblContainerPermissionsRow
            cp_row.CP_Container_ID = ContainerID
            cp_row.CP_Group_ID = GroupId
            cp_row.CP_Permission_ID = PermissionID
            cp_row.CP_Value = Value
            cp_tbl.AddtblContainerPermissionsRow(cp_row)
            Update(cp_tbl)
        End Sub

        ''' <summary>
        ''' Resolves the owner group by name and passes its ID to SavePermissionToGroup; if that
        ''' group does not exist, nothing is saved.
        ''' </summary>
        Public Sub SaveOwnerPermission(ByVal ContainerID As Long, ByVal PermissionName As String, ByVal Value As Boolean)
            Dim adp As TBLGroupsBL
            Dim tbl As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsDataTable
            Dim GroupID As Long

            adp = New TBLGroupsBL(SQLTransaction, m_dbtype)

            tbl = adp.GetByGroupName(CONTAINER_OWNER_GROUP)
            If tbl.Count = 0 Then
                Exit Sub
            End If
            GroupID = tbl(0).Group_ID

            SavePermissionToGroup(ContainerID, PermissionName, GroupID, Value)

        End Sub

        ''' <summary>
        ''' Lookup check for an attachment's container that uses only the PELSALIO-filtered explicit
        ''' rows of the user's groups.
        ''' </summary>
        Friend Function HasPelsalioRecordLookupPermission(ByVal UserID As Long, ByVal AttachmentID As Long) As Boolean
            Dim perm_adp As TBLPermissionsBL
            Dim perm_table As AldeRix.TLFrameworkBL.DAL.TLPermissions.tblPermissionsDataTable
            Dim PermissionID As Long

            perm_adp = New TBLPermissionsBL(SQLTransaction, m_dbtype)
            perm_table = perm_adp.GetByName("CanLookupContainer")

            ' If the lookup permission is not defined at all, the check does not restrict access
            ' and grants it.
            If perm_table.Count = 0 Then
                Return True
            End If

            Dim attadp As TBLAttachmentsBL
            Dim atttable As AldeRix.TLFrameworkBL.DAL.TLAttachments.tblAttachmentsDataTable
            Dim ContainerID As Long


            attadp = New TBLAttachmentsBL(SQLTransaction, m_dbtype)
            atttable = attadp.GetByID(AttachmentID)
            ' A missing attachment or container denies access.
            If atttable.Count = 0 Then
                Return False
            End If
            ContainerID = atttable(0).Attachment_Container_ID

            PermissionID = perm_table(0).Permission_ID

            Dim cont_adp As TBLContainersBL
            Dim cont_table As AldeRix.TLFrameworkBL.DAL.TLContainers.tblContainersDataTable
            Dim cont_row As AldeRix.TLFrameworkBL.DAL.TLContainers.tblContainersRow

            cont_adp = New TBLContainersBL(SQLTransaction, m_dbtype)
            cont_table = cont_adp.GetByID(ContainerID)
            If cont_table.Count = 0 Then
                Return False
            End If
            cont_row = cont_table(0)

            Dim gm_adp As TBLGroupMembershipBL
            Dim gm_table As AldeRix.TLFrameworkBL.DAL.TLGroupMembership.tblGroupMembershipDataTable
            Dim gm_row As AldeRix.TLFrameworkBL.DAL.TLGroupMembership.tblGroupMembershipRow

            gm_adp = New TBLGroupMembershipBL(SQLTransaction, m_dbtype)
            ' These are all of the user's group memberships, with no filter by workshop.
            gm_table = gm_adp.GetByUserID(UserID)
            Dim bProhibitedPermissionExists As Boolean = False

            'Need to check first if each group of user is member has a permission for this container
            If Me.GetByContainerPermission(cont_row.Container_ID, PermissionID).Count > 0 Then
                Dim CState As New ContainerPermissonType

                Dim cp_tbl As AldeRix.TLFrameworkBL.DAL.TLContainerPermissions.tblContainerPermissionsDataTable = Nothing


                ' Each group is checked against rows read by GetByPELSALIOIds; the first Allowed
                ' group grants access, so an Allowed group wins even when another group was
                ' Prohibited.
                For Each gm_row In gm_table

                    ' Passing True selects GetByPELSALIOIds instead of GetByIds for the row lookup.
                    CState = CheckContainerPermission(ContainerID, PermissionID, gm_row.Group_ID, True)
                    If CState = ContainerPermissonType.Allowed Then
                        Return True
                    End If
                    If CState = ContainerPermissonType.Prohibited Then
                        bProhibitedPermissionExists = True
                    End If

                Next
                If bProhibitedPermissionExists Then
                    Return False
                End If
            End If

            ' Without an Allowed row from any group, including when the container has no row for
            ' this permission at all, the result is False; this method never falls back to
            ' workshop or global permissions.
            Return False

        End Function

        ''' <summary>
        ''' Checks lookup permission on an attachment's container; explicit rows are read only from
        ''' the parent container, and then the predefined, workshop and global group permissions are
        ''' tried.
        ''' </summary>
        Friend Function HasCommonLookupPermission(ByVal UserID As Long, ByVal AttachmentID As Long) As Boolean
            Dim perm_adp As TBLPermissionsBL
            Dim perm_table As AldeRix.TLFrameworkBL.DAL.TLPermissions.tblPermissionsDataTable
            Dim PermissionID As Long
            perm_adp = New TBLPermissionsBL(SQLTransaction, m_dbtype)
            perm_table = perm_adp.GetByName("CanLookupContainer")

            ' An undefined lookup permission grants access, while a missing attachment or
            ' container denies it.
            If perm_table.Count = 0 Then
                Return True
            End If

            PermissionID = perm_table(0).Permission_ID

            Dim attadp As TBLAttachmentsBL
            Dim atttable As AldeRix.TLFrameworkBL.DAL.TLAttachments.tblAttachmentsDataTable
            Dim ContainerID As Long


            attadp = New TBLAttachmentsBL(SQLTransaction, m_dbtype)
            atttable = attadp.GetByID(AttachmentID)
            If atttable.Count = 0 Then
                Return False
            End If
            ContainerID = atttable(0).Attachment_Container_ID

            Dim cont_adp As TBLContainersBL
            Dim cont_table As AldeRix.TLFrameworkBL.DAL.TLContainers.tblContainersDataTable
            Dim cont_row As AldeRix.TLFrameworkBL.DAL.TLContainers.tblContainersRow

            cont_adp = New TBLContainersBL(SQLTransaction, m_dbtype)
            cont_table = cont_adp.GetByID(ContainerID)
            If cont_table.Count = 0 Then
                Return False
            End If
            cont_row = cont_table(0)

            ' Returns 0 when the container has no parent, so the explicit-row stage is skipped and
            ' only the fallback checks below apply.
            Dim ParentContainerID As Long = GetParentCntID(ContainerID)

            Dim gm_adp As TBLGroupMembershipBL
            Dim gm_table As AldeRix.TLFrameworkBL.DAL.TLGroupMembership.tblGroupMembershipDataTable
            Dim gm_row As AldeRix.TLFrameworkBL.DAL.TLGroupMembership.tblGroupMembershipRow

            Dim bProhibitedPermissionExists As Boolean = False

            gm_adp = New TBLGroupMembershipBL(SQLTransaction, m_dbtype)
            gm_table = gm_adp.GetByUserID(UserID)


            If ParentContainerID > 0 Then
                'Need to check first if each group of user is member has a permission for this container
                If Me.GetByContainerPermission(ParentContainerID, PermissionID).Count > 0 Then
                    Dim isFoundOWNER As Boolean = False
                    Dim CState As New ContainerPermissonType

                    CState = ContainerPermissonType.None
                    ' Owner and requester are taken from the child container's row, but their
                    ' permission rows are read from the parent container.
                    If UserID = cont_row.Owner_User_ID Then
                        CState = CheckPredefinedContainerPermission(ParentContainerID, PermissionID, CONTAINER_OWNER_GROUP)
                    End If
                    If CState = ContainerPermissonType.Allowed Then
                        Return True
                    End If
                    If CState = ContainerPermissonType.Prohibited Then
                        bProhibitedPermissionExists = True
                    End If


                    CState = ContainerPermissonType.None
                    If UserID = cont_row.User_ID Then
                        CState = CheckPredefinedContainerPermission(ParentContainerID, PermissionID, CONTAINER_REQUESTOR_GROUP)
                    End If
                    If CState = ContainerPermissonType.Allowed Then
                        Return True
                    End If
                    If CState = ContainerPermissonType.Prohibited Then
                        bProhibitedPermissionExists = True
                    End If


                    Dim cp_tbl As AldeRix.TLFrameworkBL.DAL.TLContainerPermissions.tblContainerPermissionsDataTable = Nothing


                    ' An Allowed result from any of the owner, requester or group checks returns
                    ' True at once; for example, if group A's row has CP_Value False and group B's
                    ' row has True, the user is granted access.
                    For Each gm_row In gm_table

                        CState = CheckContainerPermission(ParentContainerID, PermissionID, gm_row.Group_ID, False)
                        If CState = ContainerPermissonType.Allowed Then
                            Return True
                        End If
                        If CState = ContainerPermissonType.Prohibited Then
                            bProhibitedPermissionExists = True
                        End If

                    Next
                    ' A Prohibited result only denies access here, after every candidate in this
                    ' stage has been checked and none was Allowed.
                    If bProhibitedPermissionExists Then
                        Return False
                    End If
                End If
            End If

            ' These checks use the predefined groups' general permissions, not rows for a
            ' particular container.
            If UserID = cont_row.Owner_User_ID Then
                If CheckPredefinedPermission(PermissionID, CONTAINER_OWNER_GROUP) Then
                    Return True
                End If
            End If

            If UserID = cont_row.User_ID Then
                If CheckPredefinedPermission(PermissionID, CONTAINER_REQUESTOR_GROUP) Then
                    Return True
                End If
            End If

            'NEED TO CHECK WORKSHOP PERMISIONS
            Dim gp_adp As TBLGroupPermissionBL
            Dim gp_tbl As AldeRix.TLFrameworkBL.DAL.TLGroupPermission.tblGroupPermissionDataTable

            gp_adp = New TBLGroupPermissionBL(SQLTransaction, m_dbtype)
            gp_tbl = Nothing

            ' Only memberships in groups of the container's workshop count here; any matching
            ' group permission row grants access.
            gm_table = gm_adp.GetByUserIDWorkshopID(UserID, cont_row.Workshop_ID)
            For Each gm_row In gm_table
                gp_tbl = gp_adp.GetByGroupAndPermission(gm_row.Group_ID, PermissionID)
                If gp_tbl.Count > 0 Then
                    Return True
                End If
            Next

            'NEED TO CHECK GLOBAL PERMISIONS
            gm_table = gm_adp.GetGlobalByUserID(UserID)
            ' Global group memberships are the last source checked; if none of them has the
            ' permission, access is denied.
            For Each gm_row In gm_table
                gp_tbl = gp_adp.GetByGroupAndPermission(gm_row.Group_ID, PermissionID)
                If gp_tbl.Count > 0 Then
                    Return True
                End If
            Next

            Return False

        End Function


        ''' <summary>
        ''' Decides whether a user has a named permission on a container by checking the container's
        ''' own rows, then its parent's rows, then the predefined, workshop and global group
        ''' permissions.
        ''' </summary>
        Friend Function HasContainerPermission(ByVal UserID As Long, ByVal ContainerID As Long, ByVal PermissionName As String) As Boolean
            Dim perm_adp As TBLPermissionsBL
            Dim perm_table As AldeRix.TLFrameworkBL.DAL.TLPermissions.tblPermissionsDataTable
            Dim PermissionID As Long

            perm_adp = New TBLPermissionsBL(SQLTransaction, m_dbtype)
            perm_table = perm_adp.GetByName(PermissionName)

            ' An unknown permission name grants access, while an unknown container denies it.
            If perm_table.Count = 0 Then
                Return True
            End If

            PermissionID = perm_table(0).Permission_ID

            Dim cont_adp As TBLContainersBL
            Dim cont_table As AldeRix.TLFrameworkBL.DAL.TLContainers.tblContainersDataTable
            Dim cont_row As AldeRix.TLFrameworkBL.DAL.TLContainers.tblContainersRow

            cont_adp = New TBLContainersBL(SQLTransaction, m_dbtype)
            cont_table = cont_adp.GetByID(ContainerID)
            If cont_table.Count = 0 Then
                Return False
            End If
            cont_row = cont_table(0)

            Dim gm_adp As TBLGroupMembershipBL
            Dim gm_table As AldeRix.TLFrameworkBL.DAL.TLGroupMembership.tblGroupMembershipDataTable
            Dim gm_row As AldeRix.TLFrameworkBL.DAL.TLGroupMembership.tblGroupMembershipRow

            gm_adp = New TBLGroupMembershipBL(SQLTransaction, m_dbtype)
            gm_table = gm_adp.GetByUserID(UserID)
            Dim bProhibitedPermissionExists As Boolean = False

            'Need to check first if each group of user is member has a permission for this container
            If Me.GetByContainerPermission(cont_row.Container_ID, PermissionID).Count > 0 Then
                Dim CState As New ContainerPermissonType

                'Check Requestor&Owner
                CState = ContainerPermissonType.None
                ' A user can be both owner and requester, so both predefined checks can run before
                ' the group loop.
                If UserID = cont_row.Owner_User_ID Then
                    CState = CheckPredefinedContainerPermission(ContainerID, PermissionID, CONTAINER_OWNER_GROUP)
                End If
                If CState = ContainerPermissonType.Allowed Then
                    Return True
                End If
                If CState = ContainerPermissonType.Prohibited Then
                    bProhibitedPermissionExists = True
                End If


                CState = ContainerPermissonType.None
                If UserID = cont_row.User_ID Then
                    CState = CheckPredefinedContainerPermission(ContainerID, PermissionID, CONTAINER_REQUESTOR_GROUP)
                End If
                If CState = ContainerPermissonType.Allowed Then
                    Return True
                End If
                If CState = ContainerPermissonType.Prohibited Then
                    bProhibitedPermissionExists = True
                End If


                Dim cp_tbl As AldeRix.TLFrameworkBL.DAL.TLContainerPermissions.tblContainerPermissionsDataTable = Nothing


                For Each gm_row In gm_table

                    'Check Users
                    CState = CheckContainerPermission(ContainerID, PermissionID, gm_row.Group_ID, False)
                    If CState = ContainerPermissonType.Allowed Then
                        Return True
                    End If
                    If CState = ContainerPermissonType.Prohibited Then
                        bProhibitedPermissionExists = True
                    End If

                Next
                ' A prohibition found on the container's own rows ends the check here, before the
                ' parent or any fallback is consulted.
                If bProhibitedPermissionExists Then
                    Return False
                End If
            End If

            Dim ParentContainerID As Long

            ' The flag can only still be False at this point, because a True flag has already
            ' returned above.
            ParentContainerID = GetParentCntID(ContainerID)
            If ParentContainerID > 0 Then
                'Need to check first if each group of user is member has a permission for this container
                If Me.GetByContainerPermission(ParentContainerID, PermissionID).Count > 0 Then
                    Dim CState As New ContainerPermissonType

                    'Check Requestor&Owner
                    CState = ContainerPermissonType.None
                    ' Ownership is still judged by the child container's row while the rows come
                    ' from the parent.
                    If UserID = cont_row.Owner_User_ID Then
                        CState = CheckPredefinedContainerPermission(ParentContainerID, PermissionID, CONTAINER_OWNER_GROUP)
                    End If
                    If CState = ContainerPermissonType.Allowed Then
                        Return True
                    End If
                    If CState = ContainerPermissonType.Prohibited Then
                        bProhibitedPermissionExists = True
                    End If


                    CState = ContainerPermissonType.None
                    If UserID = cont_row.User_ID Then
                        CState = CheckPredefinedContainerPermission(ParentContainerID, PermissionID, CONTAINER_REQUESTOR_GROUP)
                    End If
                    If CState = ContainerPermissonType.Allowed Then
                        Return True
                    End If
                    If CState = ContainerPermissonType.Prohibited Then
                        bProhibitedPermissionExists = True
                    End If


                    Dim cp_tbl As AldeRix.TLFrameworkBL.DAL.TLContainerPermissions.tblContainerPermissionsDataTable = Nothing


                    For Each gm_row In gm_table

                        CState = CheckContainerPermission(ParentContainerID, PermissionID, gm_row.Group_ID, False)
                        If CState = ContainerPermissonType.Allowed Then
                            Return True
                        End If
                        If CState = ContainerPermissonType.Prohibited Then
                            bProhibitedPermissionExists = True
                        End If

                    Next
                    If bProhibitedPermissionExists Then
                        Return False
                    End If
                End If
            End If


            ' Reached only when neither container produced an Allowed or Prohibited decision, for
            ' example when neither has a row for this permission.
            If UserID = cont_row.Owner_User_ID Then
                If CheckPredefinedPermission(PermissionID, CONTAINER_OWNER_GROUP) Then
                    Return True
                End If
            End If

            If UserID = cont_row.User_ID Then
                If CheckPredefinedPermission(PermissionID, CONTAINER_REQUESTOR_GROUP) Then
                    Return True
                End If
            End If

            'NEED TO CHECK WORKSHOP PERMISIONS
            Dim gp_adp As TBLGroupPermissionBL
            Dim gp_tbl As AldeRix.TLFrameworkBL.DAL.TLGroupPermission.tblGroupPermissionDataTable

            gp_adp = New TBLGroupPermissionBL(SQLTransaction, m_dbtype)
            gp_tbl = Nothing

            ' Only the user's groups within the container's workshop are checked here.
            gm_table = gm_adp.GetByUserIDWorkshopID(UserID, cont_row.Workshop_ID)
            For Each gm_row In gm_table
                gp_tbl = gp_adp.GetByGroupAndPermission(gm_row.Group_ID, PermissionID)
                If gp_tbl.Count > 0 Then
                    Return True
                End If
            Next

            'NEED TO CHECK GLOBAL PERMISIONS
            gm_table = gm_adp.GetGlobalByUserID(UserID)
            For Each gm_row In gm_table
                gp_tbl = gp_adp.GetByGroupAndPermission(gm_row.Group_ID, PermissionID)
                If gp_tbl.Count > 0 Then
                    Return True
                End If
            Next

            Return False

        End Function

        ''' <summary>
        ''' Tells whether the predefined group with the given name holds the permission in general,
        ''' without regard to any container.
        ''' </summary>
        Private Function CheckPredefinedPermission(ByVal PermissionID As Long, ByVal Group_Name As String) As Boolean
            Dim group_adp As TBLGroupsBL
            Dim group_tbl As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsDataTable
            Dim GroupID As Long

            group_adp = New TBLGroupsBL(SQLTransaction, m_dbtype)

            ' If the group does not exist, or its ID is not above 0, the function returns False;
            ' the second case comes from falling out of the function, which returns the default
            ' Boolean value.
            group_tbl = group_adp.GetPredefinedByName(Group_Name)
            If group_tbl.Count = 0 Then
                Return False
            End If
            If group_tbl(0).Group_ID > 0 Then
                Dim gp_adp As TBLGroupPermissionBL
                Dim gp_tbl As AldeRix.TLFrameworkBL.DAL.TLGroupPermission.tblGroupPermissionDataTable

                gp_adp = New TBLGroupPermissionBL(SQLTransaction, m_dbtype)
                gp_tbl = gp_adp.GetByGroupAndPermission(group_tbl(0).Group_ID, PermissionID)

                Return (gp_tbl.Count > 0)
            Else

            End If

        End Function

        ''' <summary>
        ''' Resolves the predefined group by name and checks its explicit row on the container; if
        ''' the group is missing, the result is None.
        ''' </summary>
        Private Function CheckPredefinedContainerPermission(ByVal ContainerID As Long, ByVal PermissionID As Long, ByVal Group_Name As String) As ContainerPermissonType
            Dim CPState As New ContainerPermissonType
            Dim cp_tbl As AldeRix.TLFrameworkBL.DAL.TLContainerPermissions.tblContainerPermissionsDataTable
            cp_tbl = Nothing

            Dim group_adp As TBLGroupsBL
            Dim group_tbl As AldeRix.TLFrameworkBL.DAL.TLGroups.tblGroupsDataTable
            Dim GroupID As Long

            group_adp = New TBLGroupsBL(SQLTransaction, m_dbtype)

            group_tbl = group_adp.GetPredefinedByName(Group_Name)
            If group_tbl.Count = 0 Then
                Return ContainerPermissonType.None
            End If
            ' A group ID that is not above 0 falls out of the function and returns the enum's
            ' default value.
            If group_tbl(0).Group_ID > 0 Then
                CPState = CheckContainerPermission(ContainerID, PermissionID, group_tbl(0).Group_ID)
                Return CPState

            Else

            End If

        End Function


        ''' <summary>
        ''' Maps a container, permission and group row to Allowed or Prohibited. The bOnlyPELSALIO flag
        ''' switches the query used.
        ''' </summary>
        Private Function CheckContainerPermission(ByVal ContainerID As Long, ByVal PermissionID As Long, _
                                                  ByVal GroupID As Long, Optional ByVal bOnlyPELSALIO As Boolean = False) _
        As ContainerPermissonType
            Dim CPState As New ContainerPermissonType
            Dim cp_tbl As AldeRix.TLFrameworkBL.DAL.TLContainerPermissions.tblContainerPermissionsDataTable
            cp_tbl = Nothing

            Dim bIsPelsalio As Boolean
            bIsPelsalio = False
            ' With the flag False the rows come from GetByIds, and with it True from
            ' GetByPELSALIOIds; both receive the same three IDs.
            If Not bOnlyPELSALIO Then
                cp_tbl = Me.GetByIds(ContainerID, PermissionID, GroupID)
            Else
                cp_tbl = Me.GetByPELSALIOIds(ContainerID, PermissionID, GroupID)
            End If

            ' If several rows match, only the first one decides the result; a null value and a
            ' False value both give Prohibited, and only a True value gives Allowed.
            If cp_tbl.Count > 0 Then
                'A target group has permission for action
                If cp_tbl(0).IsCP_ValueNull Then
                    'The CX permission is PROHIBITED FOR ALL USERS including SuperUser
                    CPState = ContainerPermissonType.Prohibited

                ElseIf cp_tbl(0).CP_Value Then
                    'The CX permission is ENABLED FOR ALL USERS for the container
                    CPState = ContainerPermissonType.Allowed
                Else
                    'The CX permission is PROHIBITED FOR SOME USERS for the container
                    CPState = ContainerPermissonType.Prohibited
                End If
            Else

            End If
            ' When no row matches, CPState keeps the default value it was created with, which is
            ' the value callers receive when the group has no explicit row.
            Return CPState


        End Function


#End Region

#End Region


    End Class
End Namespace
