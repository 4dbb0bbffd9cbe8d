' Manages the rows that link users to workshops, as a table adapter subclass that shares the
' caller's OleDb transaction. It handles each user's root category in a workshop, joining and
' leaving workshops, and finding workshop administrators. Every helper BL it creates is given the
' same SQLTransaction and m_dbtype, so all reads and writes during one join or leave happen in one
' transaction. Two lookups use hand-written OleDb commands on the adapter's own Connection and
' transaction, so they also see uncommitted changes made earlier in that transaction.
Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLFrameworkBL.DAL.TLWorkshopUsersTableAdapters
Imports Microsoft.VisualBasic
Imports System.Data
Imports System.Data.OleDb
Imports System.Linq
Imports AldeRix.TLFrameworkBL.Enumerations
Namespace BLL
Public Class TBLWorkshopUsersBL
    Inherits tblWorkshopUsersTableAdapter
    ''' <summary>
    ''' Takes an open transaction from the caller so this adapter and every helper BL built from it
    ''' enlist in the same unit of work.
    ''' </summary>
    Public Sub New(ByVal tran As OleDbTransaction, ByVal dbtype As AldeRix.TLDBUtils.Enumerations.TLDBTYPE)
        m_dbtype = dbtype
        Me.SQLTransaction = tran
    End Sub
    ''' <summary>
    ''' Marks every link row of the workshop as deleted, then sends the deletes in one Update call;
    ''' a workshop with no rows makes Update do nothing.
    ''' </summary>
    Public Sub DeleteWorkshop(ByVal Workshop_Id As Int64)
        Dim workshopUsers As TLWorkshopUsers.tblWorkshopUsersDataTable = Me.GetByWorkshopID(Workshop_Id)
        For Each workshopUsersRow As TLWorkshopUsers.tblWorkshopUsersRow In workshopUsers
            workshopUsersRow.Delete()
        Next
        Me.Update(workshopUsers)
    End Sub


    ''' <summary>
    ''' Only the first row matching the workshop and user is changed, and nothing happens when no
    ''' link row exists. A CID of 0 is stored as NULL, which GetRootCategory turns back into 0.
    ''' </summary>
    Public Sub UpdateRootCategory(ByVal WID As Int64, ByVal UID As Int64, ByVal CID As Int64)
        Dim workshopUsers As TLWorkshopUsers.tblWorkshopUsersDataTable = Me.GetByWorkshopIDUserID(WID, UID)
        If workshopUsers.Rows.Count = 0 Then Exit Sub
        Dim workshopUsersRow As TLWorkshopUsers.tblWorkshopUsersRow = workshopUsers.Rows(0)
        If CID = 0 Then
            workshopUsersRow.SetCategory_IDNull()
        Else
            workshopUsersRow.Category_ID = CID
        End If
        Me.Update(workshopUsers)
    End Sub
    ''' <summary>
    ''' Returns 0 both when the user has no link row and when its category is NULL, so callers
    ''' cannot tell these cases apart.
    ''' </summary>
    Public Function GetRootCategory(ByVal WID As Int64, ByVal UID As Int64) As Int64
        Dim workshopUsers As TLWorkshopUsers.tblWorkshopUsersDataTable = Me.GetByWorkshopIDUserID(WID, UID)
        If workshopUsers.Rows.Count = 0 Then Return 0
        Dim workshopUsersRow As TLWorkshopUsers.tblWorkshopUsersRow = workshopUsers.Rows(0)
        If workshopUsersRow.IsCategory_IDNull Then Return 0
        Return workshopUsersRow.Category_ID
    End Function
   
    ''' <summary>
    ''' Returns Nothing, not an empty list, when the workshop has no link rows at all, but returns
    ''' an empty list when rows exist and all their categories are NULL.
    ''' </summary>
    Public Function GetRootCategoryList(ByVal WID As Int64) As List(Of TLRootCategory)
        Dim workshopUsers As TLWorkshopUsers.tblWorkshopUsersDataTable = Me.GetByWorkshopID(WID)
        If workshopUsers.Rows.Count = 0 Then Return Nothing
        GetRootCategoryList = New List(Of TLRootCategory)
        For Each workshopUsersRow As TLWorkshopUsers.tblWorkshopUsersRow In workshopUsers
            If workshopUsersRow.IsCategory_IDNull Then Continue For
            GetRootCategoryList.Add(New TLRootCategory(workshopUsersRow.User_ID, workshopUsersRow.Category_ID))
        Next


    End Function
    ''' <summary>
    ''' Builds a flat list of tree nodes: every user gets ParentID 0, so each one appears as a
    ''' top-level node, with text such as "Ann Lee" made from first name, a space and last name.
    ''' </summary>
    Public Function LoadUsersAsList(ByVal workshopID As Int64) As List(Of TLFolderTree)
        Dim folderTreeList As New List(Of TLFolderTree)
        Dim tblUsersBL As New TBLUsersBL(SQLTransaction, m_dbtype)
        Dim tblUsers As DAL.TLUsers.tblUsersDataTable = tblUsersBL.GetByWorkshopID(workshopID)
        For Each userRow As DAL.TLUsers.tblUsersRow In tblUsers.Rows
            Dim tlFolderTree As New TLFolderTree
            tlFolderTree.ID = userRow.User_ID
            tlFolderTree.Text = userRow.User_FirstName + " " + userRow.User_LastName
            tlFolderTree.NodeType = TLTreeViewType.tvtUser
            tlFolderTree.ParentID = 0
            folderTreeList.Add(tlFolderTree)
        Next
        Return folderTreeList
    End Function

    ''' <summary>
    ''' Returns the workshop of the first predefined group named WorkshopAdmin that the user belongs
    ''' to, or 0 if there is none.
    ''' </summary>
    Public Function GetInitialWorkshop(ByVal UserID As Int64) As Int64
        Dim command As OleDbCommand = _
              New OleDbCommand("Select tblgroups.group_workshop_id " + _
                            " from tblgroups " + _
                            " join tblgroupmembership on tblgroups.group_id =tblgroupmembership.group_id and tblgroups.group_name='WorkshopAdmin' and tblgroups.group_predefined=1 " + _
                            " join tblusers on tblusers.user_id=tblgroupmembership.user_id " + _
                            " where tblusers.User_ID=?")
        ' OleDb binds "?" placeholders by position, so the parameter name is only a label.
        command.Parameters.Add(New OleDb.OleDbParameter("User_ID", UserID))
        command.Connection = Me.Connection
        ' OleDb requires the command to carry the connection's pending transaction; this also lets
        ' the query see rows changed earlier in the same transaction.
        command.Transaction = Me.SQLTransaction

        Using reader As OleDbDataReader = command.ExecuteReader()

            While reader.Read
                Return reader("group_workshop_id")
            End While
        End Using
        Return 0
    End Function

    ''' <summary>
    ''' Removes the user from each of their groups in this workshop, deletes the link row, then
    ''' returns a workshop where the user is still an administrator (or 0) for the caller to switch
    ''' to.
    ''' </summary>
    Public Function LeaveWorkshop(ByVal workshopID As Int64, ByVal userID As Int64) As Int64


        Dim groupsBL As New TBLGroupsBL(SQLTransaction, m_dbtype)
        Dim groupsMembershipBL As New TBLGroupMembershipBL(SQLTransaction, m_dbtype)
        Dim userGroup As TLGroups.tblGroupsDataTable = groupsBL.GetByUserID_WorkshopID(userID, workshopID)
        For Each groupRow As TLGroups.tblGroupsRow In userGroup
            groupsMembershipBL.RemoveUserFromGroup(userID, groupRow.Group_ID)
        Next
        Me.DeleteByWorkshopIDUserID(workshopID, userID)
        Return Me.GetInitialWorkshop(userID)
    End Function

    ''' <summary>
    ''' Adds the link row only if it is missing, with a NULL root category, so joining twice does
    ''' not duplicate it.
    ''' </summary>
    Public Function JoinWorkshop(ByVal workshopID As Int64, ByVal userID As Int64) As Int64
        Dim WorkshopUsers As TLWorkshopUsers.tblWorkshopUsersDataTable = Me.GetByWorkshopIDUserID(workshopID, userID)
        Dim tblWorkshops As New TBLWorkshopsBL(SQLTransaction, m_dbtype)
        Dim RootCategoryID As Int64 = tblWorkshops.GetRootCategoryIDByWorkshopID(workshopID)
        If WorkshopUsers.Rows.Count = 0 Then
            Dim workshopUserRow As TLWorkshopUsers.tblWorkshopUsersRow = WorkshopUsers.NewtblWorkshopUsersRow()
            workshopUserRow.Workshop_ID = workshopID
            workshopUserRow.User_ID = userID
            workshopUserRow.SetCategory_IDNull()
            WorkshopUsers.AddtblWorkshopUsersRow(workshopUserRow)
            Update(WorkshopUsers)
        End If
        Dim tblGroups As New TBLGroupsBL(SQLTransaction, m_dbtype)
        Dim groups As TLGroups.tblGroupsDataTable = tblGroups.GetByWorkshopID(workshopID)
        Dim tblGroupMembership As New TBLGroupMembershipBL(SQLTransaction, m_dbtype)
        Dim defaultGroupId As Int64 = 0
        ' The group name is compared case-insensitively; if several groups are named Default, the
        ' last one in the table wins, and with none the membership insert is skipped.
        For Each groupRow As TLGroups.tblGroupsRow In groups.Rows
            If String.Compare(groupRow.Group_Name, "Default", True) = 0 Then
                defaultGroupId = groupRow.Group_ID
            End If
        Next
        If defaultGroupId > 0 Then
            tblGroupMembership.Insert(defaultGroupId, userID)
        End If
        Dim settings As New TBLUserSettingsBL(SQLTransaction, m_dbtype)
        Dim userBL As New TBLUsersBL(SQLTransaction, m_dbtype)
        settings.SetUserNotificationValue(userID, 31)
        userBL.AddUserToSysDefault(userID)
        Return workshopID
    End Function

    Public Overloads Overrides Function GetByWorkshopID(ByVal Workshop_ID As Long) As TLWorkshopUsers.tblWorkshopUsersDataTable
        Return MyBase.GetByWorkshopID(Workshop_ID)
    End Function

    ''' <summary>
    ''' Parameters are added in the same order as the "?" marks, User_ID first then Workshop_ID;
    ''' swapping them would silently swap the values.
    ''' </summary>
    Public Function IsUserExistInWorkshop(ByVal Workshop_ID As Long, ByVal User_ID As Long) As Boolean
        Dim command As OleDbCommand = _
              New OleDbCommand("select * from tblWorkshopUsers where User_ID=? and Workshop_ID=?")
        command.Parameters.Add(New OleDb.OleDbParameter("User_ID", User_ID))
        command.Parameters.Add(New OleDb.OleDbParameter("Workshop_ID", Workshop_ID))
        command.Connection = Me.Connection
        command.Transaction = Me.SQLTransaction
        Using reader As OleDbDataReader = command.ExecuteReader()
            While reader.Read
                Return True
            End While
        End Using
        Return False
    End Function

  
    ''' <summary>
    ''' Checks users in the table's row order and returns the first one with workshop admin
    ''' permission, or 0 when none has it.
    ''' </summary>
    Public Function GetFirstWorshopAdmin(ByVal Workshop_ID As Int64) As Int64
        Dim WorkshopUsers As TLWorkshopUsers.tblWorkshopUsersDataTable = Me.GetByWorkshopID(Workshop_ID)
        Dim tlp As New TBLPermissionsBL(SQLTransaction, m_dbtype)
        For Each wur As TLWorkshopUsers.tblWorkshopUsersRow In WorkshopUsers.Rows
            If tlp.IsUserWorkshopAdmin(wur.User_ID, Workshop_ID) Then Return wur.User_ID
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Joins admin usernames with "; ", so admins "ann" and "bob" give "ann; bob". The result is an
    ''' empty string when there are none; ctr only decides whether a separator is needed.
    ''' </summary>
    Friend Function GetWorshopAdminList(ByVal Workshop_ID As Long) As String
        Dim WorkshopUsers As TLWorkshopUsers.tblWorkshopUsersDataTable = Me.GetByWorkshopID(Workshop_ID)
        Dim tblUsers As New TBLUsersBL(SQLTransaction, m_dbtype)
        Dim tlp As New TBLPermissionsBL(SQLTransaction, m_dbtype)
        GetWorshopAdminList = ""
        Dim ctr As Int32 = 0
        For Each wur As TLWorkshopUsers.tblWorkshopUsersRow In WorkshopUsers.Rows
            If tlp.IsUserWorkshopAdmin(wur.User_ID, Workshop_ID) Then
                If ctr = 0 Then
                    GetWorshopAdminList += tblUsers.GetUsername(wur.User_ID)
                Else
                    GetWorshopAdminList += "; " & tblUsers.GetUsername(wur.User_ID)
                End If
                ctr = ctr + 1
            End If
        Next
    End Function
End Class
End Namespace
