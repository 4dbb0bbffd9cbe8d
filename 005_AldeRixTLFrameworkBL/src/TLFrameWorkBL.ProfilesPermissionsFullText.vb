' Gathers framework operations on the partial TLFrameWorkBL: granting folder and category
' permissions to groups, reading and saving per-user display profiles and grid layouts, placing
' plugins in workshops, and checking or dropping SQL Server full-text indexes. Most methods open
' the shared tlconn connection, build a business-layer object over the connection's current
' transaction, do their work and disconnect in a Finally block, so each call stands alone and
' needs no earlier connect. The plugin methods instead call TryToConnect and disconnect only when
' it returned True. The current user and workshop always come from the instance's UserID and
' WorkshopID.
Option Explicit On 

Imports System.Security.Cryptography
Imports System.Web.Security
Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLFrameworkBL.BLL
Imports AldeRix.TLFrameworkBL.PluginKit
Imports AldeRix.TLFrameworkBL.Exceptions
Imports AldeRix.TLDBUtils
Imports AldeRix.TLUpgradeManager
Imports System.Web.UI.WebControls
Imports System.Web
Imports Microsoft.VisualBasic
Imports RADToolBar.Net
Imports RadTreeView.NET


Partial Public Class TLFrameWorkBL

    ''' <summary>
    ''' Grants the current user's group a permission named from a fixed prefix, the action and the
    ''' plugin, and creates that permission on the folder the first time it is used; for example
    ''' actionName "Write" and pluginName "Docs" give "CommonFolderPermission/Write/Docs".
    ''' </summary>
    Public Sub AssignFolderPermission(ByVal folderID As Int64, ByVal actionName As String, ByVal pluginName As String)
        Dim permissionName As String = String.Format("{0}/{1}/{2}", "CommonFolderPermission", actionName, pluginName)
        Try
            tlconn.Connect()
            Dim tblGMBL As New AldeRix.TLFrameworkBL.BLL.TBLGroupMembershipBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim tblGM As AldeRix.TLFrameworkBL.DAL.TLGroupMembership.tblGroupMembershipDataTable
            Dim grMemRow As AldeRix.TLFrameworkBL.DAL.TLGroupMembership.tblGroupMembershipRow
            ' Only the first membership row is used, so a user in several groups gets the
            ' permission only through whichever group comes back first.
            tblGM = tblGMBL.GetByUserID(Me.UserID)
            Dim GroupID As Int64 = 0
            If tblGM.Rows.Count <> 0 Then
                grMemRow = tblGM.Rows(0)
                GroupID = grMemRow.Group_ID
            End If
            ' With no membership row, or a Group_ID of 0, the method returns without granting
            ' anything; leaving through Exit Sub still runs the Finally block, so the connection
            ' is still closed.
            If GroupID = 0 Then Exit Sub

            Dim PermissionID As Int64
            Dim tblPermBL As New AldeRix.TLFrameworkBL.BLL.TBLPermissionsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            ' Lookup, then add: GetPermissionID gives 0 when no permission of this name exists on
            ' the object, AddPermission creates one in the current workshop, and a second lookup
            ' reads its new ID. A second 0 raises ECanNotAddPermission instead of assigning
            ' permission 0 to the group.
            PermissionID = tblPermBL.GetPermissionID(folderID, permissionName)
            If PermissionID = 0 Then
                tblPermBL.AddPermission(folderID, permissionName, Me.WorkshopID, Nothing, Nothing)
                PermissionID = tblPermBL.GetPermissionID(folderID, permissionName)
                If PermissionID = 0 Then
                    Throw New ECanNotAddPermission("Can not add permission")
                End If
            End If
            tblPermBL.AssignPermissionToGroup(PermissionID, GroupID)
        Finally
            tlconn.Disconnect()
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same steps as AssignFolderPermission for a category, but the name has no plugin
    ''' segment, for example "CommonFolderPermission/Read".
    ''' </summary>
    Public Sub AssignCategoryPermission(ByVal categoryID As Int64, ByVal actionName As String)
        Dim permissionName As String = String.Format("{0}/{1}", "CommonFolderPermission", actionName)
        Try
            tlconn.Connect()
            Dim tblGMBL As New AldeRix.TLFrameworkBL.BLL.TBLGroupMembershipBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim tblGM As AldeRix.TLFrameworkBL.DAL.TLGroupMembership.tblGroupMembershipDataTable
            Dim grMemRow As AldeRix.TLFrameworkBL.DAL.TLGroupMembership.tblGroupMembershipRow
            tblGM = tblGMBL.GetByUserID(Me.UserID)
            Dim GroupID As Int64 = 0
            If tblGM.Rows.Count <> 0 Then
                grMemRow = tblGM.Rows(0)
                GroupID = grMemRow.Group_ID
            End If
            If GroupID = 0 Then Exit Sub

            Dim PermissionID As Int64
            Dim tblPermBL As New AldeRix.TLFrameworkBL.BLL.TBLPermissionsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            PermissionID = tblPermBL.GetPermissionID(categoryID, permissionName)
            If PermissionID = 0 Then
                tblPermBL.AddPermission(categoryID, permissionName, Me.WorkshopID, Nothing, Nothing)
                PermissionID = tblPermBL.GetPermissionID(categoryID, permissionName)
                If PermissionID = 0 Then
                    Throw New ECanNotAddPermission("Can not add permission")
                End If
            End If
            tblPermBL.AssignPermissionToGroup(PermissionID, GroupID)
        Finally
            tlconn.Disconnect()
        End Try
    End Sub

    ''' <summary>
    ''' Sets one group's access to a folder to a single action. It makes sure the requested
    ''' permission exists, removes the group's Read and Write permissions for the same plugin, and
    ''' then assigns the requested one. A group of 0 is ignored before any connection is opened.
    ''' </summary>
    Public Sub AssignFolderGroupPermission(ByVal groupID As Int64, ByVal folderID As Int64, ByVal actionName As String, ByVal pluginName As String)
        If groupID = 0 Then Exit Sub
        Dim permissionName As String = String.Format("{0}/{1}/{2}", "CommonFolderPermission", actionName, pluginName)
        Dim permission_name_read As String = String.Format("{0}/{1}/{2}", "CommonFolderPermission", "Read", pluginName)
        Dim permission_name_write As String = String.Format("{0}/{1}/{2}", "CommonFolderPermission", "Write", pluginName)
        Try
            tlconn.Connect()
            Dim PermissionID As Int64
            Dim tblPermBL As New AldeRix.TLFrameworkBL.BLL.TBLPermissionsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            PermissionID = tblPermBL.GetPermissionID(folderID, permissionName)
            If PermissionID = 0 Then
                tblPermBL.AddPermission(folderID, permissionName, Me.WorkshopID, Nothing, Nothing)
                PermissionID = tblPermBL.GetPermissionID(folderID, permissionName)
                If PermissionID = 0 Then
                    Throw New ECanNotAddPermission("Can not add permission")
                End If
            End If
            ' Removal must come before assignment: when actionName is "Read" or "Write", the
            ' permission just removed is granted again on the next line, so the group ends with
            ' only the requested one. In the opposite order the new grant would be removed again.
            tblPermBL.RemovePermissionFromGroup(folderID, permission_name_read, groupID)
            tblPermBL.RemovePermissionFromGroup(folderID, permission_name_write, groupID)
            tblPermBL.AssignPermissionToGroup(PermissionID, groupID)
        Finally
            tlconn.Disconnect()
        End Try
    End Sub
    ''' <summary>
    ''' Category version of AssignFolderGroupPermission, using names without a plugin segment.
    ''' </summary>
    Public Sub AssignCategoryGroupPermission(ByVal groupID As Int64, ByVal categoryID As Int64, ByVal actionName As String)
        Dim permissionName As String = String.Format("{0}/{1}", "CommonFolderPermission", actionName)
        Dim permission_name_read As String = String.Format("{0}/{1}", "CommonFolderPermission", "Read")
        Dim permission_name_write As String = String.Format("{0}/{1}", "CommonFolderPermission", "Write")
        Try
            tlconn.Connect()
            ' This check sits inside the Try, so a group of 0 still connects and is then
            ' disconnected by the Finally block.
            If groupID = 0 Then Exit Sub
            Dim PermissionID As Int64
            Dim tblPermBL As New AldeRix.TLFrameworkBL.BLL.TBLPermissionsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            PermissionID = tblPermBL.GetPermissionID(categoryID, permissionName)
            If PermissionID = 0 Then
                tblPermBL.AddPermission(categoryID, permissionName, Me.WorkshopID, Nothing, Nothing)
                PermissionID = tblPermBL.GetPermissionID(categoryID, permissionName)
                If PermissionID = 0 Then
                    Throw New ECanNotAddPermission("Can not add permission")
                End If
            End If
            tblPermBL.RemovePermissionFromGroup(categoryID, permission_name_read, groupID)
            tblPermBL.RemovePermissionFromGroup(categoryID, permission_name_write, groupID)
            tblPermBL.AssignPermissionToGroup(PermissionID, groupID)
        Finally
            tlconn.Disconnect()
        End Try
    End Sub
    ''' <summary>
    ''' Builds the list of workshops both users belong to. For each workshop row of the first user
    ''' it scans the second user's rows and adds the ID at the first match, so the result follows
    ''' the first user's row order.
    ''' </summary>
    Public Function GetWorkshopListFor2Users(ByRef User_ID1 As Int64, ByRef User_ID2 As Int64) As List(Of Int64)

        Dim List_Of_Workshops_IDs As New List(Of Int64)

        ' Connect is called before the Try, so if connecting throws, Disconnect is not reached.
        tlconn.Connect()
        Try
            ' get Workshops For each user

            Dim WorkshopUserBL As New TBLWorkshopUsersBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)

            Dim tbl As TLWorkshopUsers.tblWorkshopUsersDataTable
            Dim row1 As TLWorkshopUsers.tblWorkshopUsersRow

            Dim tbl2 As TLWorkshopUsers.tblWorkshopUsersDataTable = Nothing
            Dim row2 As TLWorkshopUsers.tblWorkshopUsersRow


            tbl = WorkshopUserBL.GetByUserID(User_ID1)

            For Each row1 In tbl.Rows

                ' The second user's rows are queried again for every row of the first user, so the
                ' number of queries grows with the first user's workshop count.
                tbl2 = WorkshopUserBL.GetByUserID(User_ID2)

                For Each row2 In tbl2.Rows

                    If row1.Workshop_ID = row2.Workshop_ID Then
                        List_Of_Workshops_IDs.Add(row1.Workshop_ID)
                        ' This leaves only the inner loop; the outer loop goes on to the first
                        ' user's next workshop.
                        Exit For
                    End If

                Next


            Next

        Finally
            tlconn.Disconnect()

        End Try

        Return List_Of_Workshops_IDs

    End Function

    ''' <summary>
    ''' Replaces the dropdown's items with every group that GetAll returns, using the group name as
    ''' text and the group ID as value.
    ''' </summary>
    Public Sub FillUserGroups(ByRef cont As DropDownList)

        Dim Tbl As TLGroups.tblGroupsDataTable
        Dim Row As TLGroups.tblGroupsRow
        Dim lst As ListItem

        ' The items are cleared before connecting, so if the connection or the query fails, the
        ' list is left empty.
        cont.Items.Clear()
        tlconn.Connect()
        Try
            ' get all groups in the Workshop
            Dim GroupsBL As New TBLGroupsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)

            Tbl = GroupsBL.GetAll()

            For Each Row In Tbl.Rows
                lst = New ListItem(Row.Group_Name, Row.Group_ID.ToString)
                cont.Items.Add(lst)
            Next

        Finally
            tlconn.Disconnect()

        End Try


    End Sub
    Public Function GetAllUserProfiles(ByVal OID As Int64) As String
        Dim res As String = ""
        Try
            tlconn.Connect()
            Dim tblPBL As New TBLUserProfilesBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            ' The profile list comes back as one string built by the business layer for this user,
            ' workshop and object; this method passes it through unchanged.
            res = tblPBL.GetAllProfiles(Me.UserID, Me.WorkshopID, OID)
        Finally
            tlconn.Disconnect()
        End Try
        Return res
    End Function
    ''' <summary>
    ''' Stores val as the user's selected profile for object OID in the current workshop;
    ''' DeleteUserProfile passes 0 here to clear the selection.
    ''' </summary>
    Public Sub SetUserProfile(ByVal val As Int64, ByVal OID As Int64)
        Try
            tlconn.Connect()
            Dim tblPSBL As New TBLUserProfileSelectionBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            tblPSBL.SetUserProfile(Me.UserID, Me.WorkshopID, OID, val)
        Finally
            tlconn.Disconnect()
        End Try
    End Sub
    ''' <summary>
    ''' Loads a profile by ID into a TLUserProfile. If no row matches, the new, unfilled object is
    ''' returned rather than Nothing.
    ''' </summary>
    Public Function GetUserProfile(ByVal PID As Int64) As TLUserProfile
        Dim res As New TLUserProfile
        Try
            tlconn.Connect()
            Dim tblPBL As New TBLUserProfilesBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            Dim tblP As TLUserProfiles.tblUserProfilesDataTable
            tblP = tblPBL.GetByID(PID)
            If tblP.Rows.Count > 0 Then
                Dim rowP As TLUserProfiles.tblUserProfilesRow
                rowP = CType(tblP.Rows(0), TLUserProfiles.tblUserProfilesRow)
                ' get attributes of the Profile
                res.TreeUserFont = tblPBL.GetTreeUserFont(rowP.UserProfile_ID)
                res.TreeFolderFont = tblPBL.GetTreeFolderFont(rowP.UserProfile_ID)
                res.TreeCategoryFont = tblPBL.GetTreeCategoryFont(rowP.UserProfile_ID)
                res.GridNormalFont = tblPBL.GetGridNormalFont(rowP.UserProfile_ID)
                res.GridOverdueFont = tblPBL.GetGridOverdueFont(rowP.UserProfile_ID)
                res.GridUnviewedFont = tblPBL.GetGridUnviewedFont(rowP.UserProfile_ID)
                res.ProfileName = rowP.UserProfile_Name
            End If
        Finally
            tlconn.Disconnect()
        End Try
        Return res
    End Function
    ''' <summary>
    ''' Two lookups: the selection row for user, workshop and OID gives a profile ID, and that ID
    ''' loads the profile. A missing selection row, a null profile ID or a missing profile row all
    ''' return an unfilled TLUserProfile instead of Nothing.
    ''' </summary>
    Public Function GetUserCurrentProfile(ByVal OID As Int64) As TLUserProfile
        Dim res As New TLUserProfile
        Dim tblPSBL As TBLUserProfileSelectionBL
        Dim row As TLUserProfileSelected.tblUserProfileSelectionRow

        Dim tblPS As TLUserProfileSelected.tblUserProfileSelectionDataTable
        Dim tblP As TLUserProfiles.tblUserProfilesDataTable

        Dim tblPBL As TBLUserProfilesBL
        Dim rowP As TLUserProfiles.tblUserProfilesRow


        Try
            tlconn.Connect()
            tblPSBL = New TBLUserProfileSelectionBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            tblPS = tblPSBL.GetByUserWorkObject(UserID, WorkshopID, OID)
            If tblPS.Rows.Count > 0 Then
                row = CType(tblPS.Rows(0), TLUserProfileSelected.tblUserProfileSelectionRow)
                If Not row.IsUserProfile_IDNull Then
                    ' Get profile
                    tblPBL = New TBLUserProfilesBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
                    tblP = tblPBL.GetByID(row.UserProfile_ID)
                    If tblP.Rows.Count > 0 Then
                        rowP = CType(tblP.Rows(0), TLUserProfiles.tblUserProfilesRow)
                        ' get attributes of the Profile
                        res.TreeUserFont = tblPBL.GetTreeUserFont(rowP.UserProfile_ID)
                        res.TreeFolderFont = tblPBL.GetTreeFolderFont(rowP.UserProfile_ID)
                        res.TreeCategoryFont = tblPBL.GetTreeCategoryFont(rowP.UserProfile_ID)
                        res.GridNormalFont = tblPBL.GetGridNormalFont(rowP.UserProfile_ID)
                        res.GridOverdueFont = tblPBL.GetGridOverdueFont(rowP.UserProfile_ID)
                        res.GridUnviewedFont = tblPBL.GetGridUnviewedFont(rowP.UserProfile_ID)
                        res.ProfileName = rowP.UserProfile_Name
                    End If
                End If
            End If
        Finally
            tlconn.Disconnect()
        End Try
        Return res
    End Function
    ''' <summary>
    ''' Returns only the selected profile ID. A result of 0 means there is no selection row or its
    ''' profile ID is null, which matches the 0 that DeleteUserProfile stores when it clears a
    ''' selection.
    ''' </summary>
    Public Function GetUserCurrentProfileID(ByVal OID As Int64) As Int64
        Dim res As Int64 = 0
        Dim tblPSBL As TBLUserProfileSelectionBL
        Dim row As TLUserProfileSelected.tblUserProfileSelectionRow
        Dim tblPS As TLUserProfileSelected.tblUserProfileSelectionDataTable

        Try
            tlconn.Connect()
            tblPSBL = New TBLUserProfileSelectionBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            tblPS = tblPSBL.GetByUserWorkObject(UserID, WorkshopID, OID)
            If tblPS.Rows.Count > 0 Then
                row = CType(tblPS.Rows(0), TLUserProfileSelected.tblUserProfileSelectionRow)
                If Not row.IsUserProfile_IDNull Then
                    res = row.UserProfile_ID
                End If
            End If
        Finally
            tlconn.Disconnect()
        End Try
        Return res
    End Function
    ''' <summary>
    ''' Returns the saved grid string for the current user and object, or an empty string when none
    ''' is saved. The lookup takes no workshop ID, unlike the profile selection.
    ''' </summary>
    Public Function GetUserGrid(ByVal OID As Int64) As String
        Dim res As String = ""
        Dim tblGSBL As TBLUserGridBL
        Dim row As TLUserGrid.tblUserGridRow
        Dim tblGS As TLUserGrid.tblUserGridDataTable

        Try
            tlconn.Connect()
            tblGSBL = New TBLUserGridBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            tblGS = tblGSBL.GetByUserIDObjectID(UserID, OID)
            If tblGS.Rows.Count > 0 Then
                row = CType(tblGS.Rows(0), TLUserGrid.tblUserGridRow)
                res = row.Grid
            End If
        Finally
            tlconn.Disconnect()
        End Try
        Return res
    End Function
    Public Sub SetUserGrid(ByVal OID As Int64, ByVal grid As String)
        Dim tblGSBL As TBLUserGridBL
        Try
            tlconn.Connect()
            tblGSBL = New TBLUserGridBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            ' Saving is left to the business layer's SetUserGrid, keyed on user and object ID
            ' only.
            tblGSBL.SetUserGrid(UserID, OID, grid)
        Finally
            tlconn.Disconnect()
        End Try
    End Sub
    ''' <summary>
    ''' Creates a new profile for the current user, workshop and object OID with its name and six
    ''' fonts.
    ''' </summary>
    Public Sub AddUserProfile(ByVal OID As Int64, ByVal name As String, ByVal userfont As TLFont, ByVal folderfont As TLFont, _
            ByVal categoryfont As TLFont, ByVal normalfont As TLFont, ByVal unviewedfont As TLFont, ByVal overduefont As TLFont)
        Dim newP As New TLUserProfile
        Try
            tlconn.Connect()
            Dim tblPBL As New TBLUserProfilesBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            ' The fonts are passed in the order user, folder, category, normal, unviewed, overdue;
            ' this order differs from the order of the Get calls in GetUserProfile, so keep the
            ' argument positions in step with AddProfile.
            tblPBL.AddProfile(0, UserID, WorkshopID, OID, name, userfont, folderfont, categoryfont, normalfont, unviewedfont, overduefont)
        Finally
            tlconn.Disconnect()
        End Try
    End Sub
    ''' <summary>
    ''' Updates the name and all six fonts of profile PID. No owner, workshop or object is passed,
    ''' so the profile is addressed by its ID alone.
    ''' </summary>
    Public Sub ChangeUserProfile(ByVal PID As Int64, ByVal name As String, ByVal userfont As TLFont, ByVal folderfont As TLFont, _
            ByVal categoryfont As TLFont, ByVal normalfont As TLFont, ByVal unviewedfont As TLFont, ByVal overduefont As TLFont)
        Dim newP As New TLUserProfile
        Try
            tlconn.Connect()
            Dim tblPBL As New TBLUserProfilesBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            tblPBL.ChangeProfile(PID, name, userfont, folderfont, categoryfont, normalfont, unviewedfont, overduefont)
        Finally
            tlconn.Disconnect()
        End Try
    End Sub
    Public Sub DeleteUserProfile(ByVal PID As Int64, ByVal OID As Int64)
        Dim newP As New TLUserProfile
        Try
            ' The user's selection for OID is cleared first, through its own connect and
            ' disconnect, so no selection is left pointing at a deleted profile. It is cleared
            ' even when PID was not the selected profile.
            SetUserProfile(0, OID)
            tlconn.Connect()
            Dim tblPBL As New TBLUserProfilesBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            tblPBL.DeleteUserProfile(PID)
        Finally
            tlconn.Disconnect()
        End Try
    End Sub

    ''' <summary>
    ''' An empty pluginName means the ID is a category, which TLCategoryManager deletes; any other
    ''' name means a folder of that plugin, which TLFolderManager deletes. Both get the shared
    ''' tlconn, and this method opens no connection itself.
    ''' </summary>
    Public Sub DeleteFolder(ByVal folder_ID As Int64, Optional ByVal pluginName As String = "")

        Dim CM As TLCategoryManager
        Dim FM As TLFolderManager

        If pluginName.Length = 0 Then
            CM = New TLCategoryManager(Me.WorkshopID, Me.UserID, tlconn)
            CM.DeleteCategory(folder_ID)
        Else
            FM = New TLFolderManager(pluginName, Me.WorkshopID, Me.UserID, tlconn)
            FM.DeleteFolder(folder_ID)
        End If
    End Sub

    Friend Function GetFirstPluginGroup(ByVal PluginName As String) As Int64
        Dim GroupID As Int64 = 0
        ' An empty name or one made only of spaces gives 0 without any lookup.
        If PluginName.Trim() = String.Empty Then
            Return GroupID
        End If
        Dim PID As Int64
        ' get Plugin ID By PluginName
        PID = Me.GetObjectIDByName(PluginName)
        If PID = 0 Then
            Return GroupID
        End If
        Return GroupID
    End Function

    ''' <summary>
    ''' Returns the ID of the first plugin-group row for the current workshop, and 1 when the
    ''' workshop has none.
    ''' </summary>
    Friend Function GetFirstPluginGroupID() As Int64
        Dim _First_plugin_groupID As Int64 = 1
        tlconn.Connect()
        Try
            Dim pgBl As New TBLPluginGroupsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            Dim PLG_TBL As TLPluginGroups.tblPluginGroupsDataTable = pgBl.GetByWorkshopID(WorkshopID)
            Dim PLG_Row As TLPluginGroups.tblPluginGroupsRow
            ' Exit Try skips the rest of the Try block, but the Finally block still runs, so the
            ' connection is closed and the default of 1 is returned.
            If PLG_TBL.Rows.Count = 0 Then Exit Try
            PLG_Row = CType(PLG_TBL.Rows(0), TLPluginGroups.tblPluginGroupsRow)
            _First_plugin_groupID = PLG_Row.PluginGroup_ID
        Finally
            tlconn.Disconnect()
        End Try
        Return _First_plugin_groupID
    End Function
    ''' <summary>
    ''' Finds the next free order number in a plugin group. It reads the last row of
    ''' GetByWorkshopIDOrdered and adds 1 to its Object_Order, so a group whose last row has order 5
    ''' gives 6. GroupID 0 or an empty group gives 1.
    ''' </summary>
    Friend Function GetNextOrderInPluginGroup(ByVal GroupID As Int64) As Int32
        Dim nextOrder As Int32 = 1
        If GroupID = 0 Then Return nextOrder
        tlconn.Connect()
        Try
            Dim poBL As New TBLWorkshopObjectsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            Dim PO_TBL As TLWorkshopObjects.tblWorkshopObjectsDataTable = poBL.GetByWorkshopIDOrdered(WorkshopID, GroupID)
            Dim PO_Row As TLWorkshopObjects.tblWorkshopObjectsRow
            If PO_TBL.Rows.Count = 0 Then Exit Try
            PO_Row = CType(PO_TBL.Rows(PO_TBL.Rows.Count - 1), TLWorkshopObjects.tblWorkshopObjectsRow)
            nextOrder = PO_Row.Object_Order + 1
        Finally
            tlconn.Disconnect()
        End Try
        Return nextOrder
    End Function
    Public Sub DeletePluginFromWorkshops(ByVal Plugin_ID As Int64)

        ' InternalConnection records what TryToConnect returned; Disconnect runs in Finally only
        ' when it is True, so a connection this call did not mark as its own stays open.
        Dim InternalConnection As Boolean = TryToConnect()

        Try
            Dim Tblwo As New TBLWorkshopObjectsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Tblwo.DeleteObjectFromWorkshops(Plugin_ID)
        Finally
            If InternalConnection = True Then
                tlconn.Disconnect()
            End If

        End Try

    End Sub
    Public Function IsPluginDisabled(ByVal Plugin_ID As Int64) As Boolean
        Dim InternalConnection As Boolean = TryToConnect()
        Try
            Dim tblPb As New TBLObjectsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            ' The Return inside Try hands back the value only after the Finally block has run its
            ' conditional disconnect.
            Return tblPb.IsPluginDisabled(Plugin_ID)
        Finally
            If InternalConnection = True Then
                tlconn.Disconnect()
            End If
        End Try
    End Function
    ''' <summary>
    ''' Adds a workshop-object row that places the plugin in the current workshop at the given order
    ''' and plugin group. It uses the same conditional connect and disconnect as the other plugin
    ''' methods.
    ''' </summary>
    Public Sub AddPluginToWorkshop(ByVal _objectID As Int64, _
                                   ByVal _objectOrder As Int32, ByVal _pluginGroup As Int64, ByVal _Item_Sensitive As Int16, _
                                   ByVal IsWorkshopTemplate As Boolean)
        Dim InternalConnection As Boolean = TryToConnect()
        Try
            Dim WorkshopObjBL As New TBLWorkshopObjectsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            WorkshopObjBL.CreateWO(_objectOrder, _pluginGroup, Me.WorkshopID, _objectID, _Item_Sensitive, IsWorkshopTemplate)
        Finally
            If InternalConnection = True Then
                tlconn.Disconnect()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Reports whether tblTableVersions has a row named TBLSTATUSREPORT. Comparing with upper(name)
    ''' makes the match ignore case.
    ''' </summary>
    Public Function SupportStatusReport() As Boolean
        tlconn.Connect()
        Try

            Dim cmd As New OleDb.OleDbCommand("select * from tblTableVersions where upper(name)='TBLSTATUSREPORT'")
            cmd.Connection = tlconn.Connection
            cmd.Transaction = tlconn.GetTransaction().Transaction
            Dim reader As OleDb.OleDbDataReader = cmd.ExecuteReader
            Return reader.HasRows


        Finally
            ' The transaction is committed in Finally before disconnecting, so this happens even
            ' when the query throws.
            tlconn.CommitTransaction()
            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' Runs sp_help_fulltext_catalogs and collects the value in the second column (index 1) of each
    ''' row. The result is Nothing, not an empty list, when there are no rows, and also when
    ''' anything throws, because the empty Catch hides the error. Callers must therefore test for
    ''' Nothing.
    ''' </summary>
    Friend Function GetFTSCatalogNameList() As List(Of String)
        Dim ftsCatalogList As List(Of String) = Nothing
        Dim dbQuery As String
        Dim Oleadapter As OleDb.OleDbDataAdapter
        Dim commandBuilder As OleDb.OleDbCommandBuilder
        Dim dataTable As New DataTable()

        tlconn.Connect()
        Try
            dbQuery = "sp_help_fulltext_catalogs"
            Oleadapter = New OleDb.OleDbDataAdapter(dbQuery, tlconn.Connection)
            commandBuilder = New OleDb.OleDbCommandBuilder(Oleadapter)
            Oleadapter.Fill(dataTable)
            If dataTable.Rows.Count = 0 Then Exit Try
            ftsCatalogList = New List(Of String)
            For Each row As DataRow In dataTable.Rows
                ftsCatalogList.Add(row(1).ToString())
            Next
        Catch
        Finally
            tlconn.Disconnect()
        End Try

        Return ftsCatalogList
    End Function
    ''' <summary>
    ''' Checks whether the table appears in any full-text catalog by running sp_help_fulltext_tables
    ''' once per catalog. GetFTSCatalogNameList opens and closes its own connection before this
    ''' method connects again.
    ''' </summary>
    Friend Function IsTableFTI(ByVal tableName As String) As Boolean
        Dim dbQuery As String
        Dim Oleadapter As OleDb.OleDbDataAdapter
        Dim commandBuilder As OleDb.OleDbCommandBuilder
        Dim dataTable As New DataTable()
        Dim FTSResult As Boolean = False

        Dim ftsCatalogList = Me.GetFTSCatalogNameList()
        ' If there is no catalog list, Exit Function returns the Boolean default, False.
        If ftsCatalogList Is Nothing Then Exit Function

        tlconn.Connect()
        Try


            For Each catalogName As String In ftsCatalogList
                dbQuery = "exec sp_help_fulltext_tables ?, ?"
                Oleadapter = New OleDb.OleDbDataAdapter(dbQuery, tlconn.Connection)
                ' OleDb binds the ? placeholders by position, so the order in which parameters are
                ' added must match the procedure's argument order; the names are labels only. A
                ' Nothing string is sent as DBNull.
                Oleadapter.SelectCommand.Parameters.AddWithValue("@fulltext_catalog_name", If(catalogName, CObj(DBNull.Value)))
                Oleadapter.SelectCommand.Parameters.AddWithValue("@table_name", If(tableName, CObj(DBNull.Value)))
                commandBuilder = New OleDb.OleDbCommandBuilder(Oleadapter)
                ' dataTable is reused, so rows from earlier catalogs stay in it; the loop stops as
                ' soon as any row is present.
                Oleadapter.Fill(dataTable)
                If dataTable.Rows.Count > 0 Then
                    FTSResult = True
                    Exit For
                End If
            Next

        Finally
            tlconn.Disconnect()
        End Try
        Return FTSResult

    End Function

    ''' <summary>
    ''' Uses a different test: the table counts as full-text enabled when its schema has a column
    ''' named FTS_ID, matched without regard to case.
    ''' </summary>
    Public Function IsIBTableFTI(ByVal tableName As String) As Boolean
        Dim command As String
        Dim Oleadapter As OleDb.OleDbDataAdapter
        Dim commandBuilder As OleDb.OleDbCommandBuilder
        Dim dataTable As New DataTable()
        Dim FTSResult As Boolean = False
        Dim Trans As OleDb.OleDbTransaction

        tlconn.Connect()
        Try
            Trans = tlconn.GetTransaction.Transaction

            ' The table name is placed straight into the query text, so it must be a table name
            ' the database accepts as written.
            command = "select * from " + tableName
            Oleadapter = New OleDb.OleDbDataAdapter(command, tlconn.Connection)
            commandBuilder = New OleDb.OleDbCommandBuilder(Oleadapter)
            Oleadapter.SelectCommand.Transaction = Trans
            ' FillSchema loads only column metadata, not data rows, so the query does not read the
            ' table's contents.
            Oleadapter.FillSchema(dataTable, SchemaType.Source)

            For Each col As DataColumn In dataTable.Columns
                If String.Compare(col.ColumnName, "FTS_ID", True) = 0 Then
                    FTSResult = True
                    Exit For
                End If

            Next

        Finally
            tlconn.Disconnect()
        End Try
        Return FTSResult

    End Function
    ''' <summary>
    ''' Checks whether a column is full-text indexed by calling sp_help_fulltext_columns with table
    ''' and column, and returns False when no catalog list is available.
    ''' </summary>
    Friend Function IsColFTI(ByVal tableName As String, ByVal colName As String) As Boolean
        Dim dbQuery As String
        Dim Oleadapter As OleDb.OleDbDataAdapter
        Dim commandBuilder As OleDb.OleDbCommandBuilder
        Dim dataTable As New DataTable()
        Dim FTSResult As Boolean = False

        Dim ftsCatalogList = Me.GetFTSCatalogNameList()
        If ftsCatalogList Is Nothing Then Exit Function

        tlconn.Connect()
        Try
            For Each catalogName As String In ftsCatalogList
                dbQuery = "exec sp_help_fulltext_columns ?, ?"
                Oleadapter = New OleDb.OleDbDataAdapter(dbQuery, tlconn.Connection)
                Oleadapter.SelectCommand.Parameters.AddWithValue("@table_name", If(tableName, CObj(DBNull.Value)))
                Oleadapter.SelectCommand.Parameters.AddWithValue("@column_name", If(colName, CObj(DBNull.Value)))
                commandBuilder = New OleDb.OleDbCommandBuilder(Oleadapter)
                ' As in IsTableFTI, rows build up in the shared dataTable, and the first non-empty
                ' result ends the loop.
                Oleadapter.Fill(dataTable)
                If dataTable.Rows.Count > 0 Then
                    FTSResult = True
                    Exit For
                End If
            Next
        Finally
            tlconn.Disconnect()
        End Try
        Return FTSResult

    End Function
    ''' <summary>
    ''' Drops one column from a table's full-text index when IsColFTI reports it as indexed. It
    ''' returns True both after a drop and when there was nothing to drop, and False only when the
    ''' statement fails and is rolled back; that exception is caught and not passed on.
    ''' </summary>
    Friend Function DropFTSColIndex(ByVal TableName As String, ByVal ColName As String) As Boolean
        Dim Res As Boolean = False
        ' The check runs before Connect because IsColFTI opens and closes the connection on its
        ' own.
        Dim FTSResult As Boolean = Me.IsColFTI(TableName, ColName)
        tlconn.Connect()
        ' This method starts its own transaction with BeginTransaction instead of using
        ' tlconn.GetTransaction, and commits or rolls it back itself.
        Dim Trans As OleDb.OleDbTransaction = tlconn.Connection.BeginTransaction
        Try
            Dim PKC As String = "PK_" & TableName & "_Row_ID"
            If FTSResult Then

                Dim sql As String = " alter fulltext index on " & TableName & " drop (" & ColName & ")"
                Dim command As New OleDb.OleDbCommand
                command.Connection = tlconn.Connection
                command.Transaction = Trans
                command.CommandText = sql
                command.ExecuteNonQuery()
                Trans.Commit()
                Res = True
            Else
                Res = True
            End If
        Catch
            Trans.Rollback()
        Finally
            tlconn.Disconnect()
        End Try
        Return Res

    End Function
    ''' <summary>
    ''' Drops the whole full-text index of a table when IsTableFTI finds one. As in DropFTSColIndex,
    ''' it returns True when the drop succeeds or there was nothing to drop, and False after a
    ''' rollback.
    ''' </summary>
    Friend Function DropFTSTableIndex(ByVal TableName As String) As Boolean
        Dim Res As Boolean = False
        Dim FTSResult As Boolean = Me.IsTableFTI(TableName)
        tlconn.Connect()
        Dim Trans As OleDb.OleDbTransaction = tlconn.Connection.BeginTransaction
        Try
            If FTSResult Then

                Dim sql As String = " DROP FULLTEXT INDEX on " & TableName
                Dim command As New OleDb.OleDbCommand
                command.Connection = tlconn.Connection
                command.Transaction = Trans
                command.CommandText = sql
                command.ExecuteNonQuery()
                Trans.Commit()
                Res = True
            Else
                Res = True
            End If
        Catch
            Trans.Rollback()
        Finally
            tlconn.Disconnect()
        End Try
        Return Res

    End Function
End Class
