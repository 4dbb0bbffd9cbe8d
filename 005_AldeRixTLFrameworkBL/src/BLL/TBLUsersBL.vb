' Provides user operations on top of the users table adapter: lookups by ID or username, group and
' workshop membership, password hashing, user creation and update, an active-user check, and a
' username search. Each helper business object it creates is given this object's transaction and
' database type, so its reads and writes join the same transaction. CreateUser runs a fixed
' sequence: it inserts the user row, records the password-change date through TBLUserSettingsBL,
' and then adds the user to the "Default" global group. Membership inserts check for an existing
' row first, so repeating a call adds no duplicates.
Imports System.Data.OleDb
Imports AldeRix.TLFrameworkBL.DAL.TLUsers
Imports AldeRix.TLDBUtils
Imports System.ComponentModel

Namespace BLL
<DataObject()>
Public Class TBLUsersBL
	Inherits DAL.TLUsersTableAdapters.tblUsersTableAdapter

	Public Sub New(ByVal tran As System.Data.OleDb.OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)

		MyBase.m_dbtype = dbtype
		MyBase.SQLTransaction = tran

	End Sub
	''' <summary>
	''' The first group's permission table becomes the accumulator, and each later group's table is
	''' merged into it. The method returns Nothing, not an empty collection, when the user belongs
	''' to no group.
	''' </summary>
	Public Function GetGroupPermissionsByUserID(ByVal UID As Long) As DataRowCollection
		Dim tblGroupMembership As New TBLGroupMembershipBL(SQLTransaction, m_dbtype)
		Dim tblGroupPermission As New TBLGroupPermissionBL(SQLTransaction, m_dbtype)
		Dim tblUserGroups As DAL.TLGroupMembership.tblGroupMembershipDataTable = tblGroupMembership.GetByUserID(UID)
		Dim tblGroupRights As DAL.TLGroupPermission.tblGroupPermissionDataTable
		Dim allRights As DAL.TLGroupPermission.tblGroupPermissionDataTable = Nothing
		Dim result As DataRowCollection = Nothing

		For Each UserGroup As DAL.TLGroupMembership.tblGroupMembershipRow In tblUserGroups.Rows
			tblGroupRights = tblGroupPermission.GetByGroupID(UserGroup.Group_ID)
			If allRights Is Nothing Then allRights = tblGroupRights Else allRights.Merge(tblGroupRights)
			result = allRights.Rows

		Next

		Return result
	End Function
	''' <summary>
	''' Returns Nothing when no user has this ID. GetUserFullname and GetUserEmailByID follow the
	''' same rule.
	''' </summary>
	Public Function GetUsername(ByVal UID As Long) As String
		Dim currentUser As DAL.TLUsers.tblUsersRow
		Dim tblUsers As DAL.TLUsers.tblUsersDataTable = GetByID(UID)
		If tblUsers.Rows.Count > 0 Then
			currentUser = tblUsers.Rows(0)
			Return currentUser.Username
		End If
		Return Nothing

	End Function
	Public Function GetUserFullname(ByVal UID As Long) As String
        Dim currentUser As DAL.TLUsers.tblUsersRow
        Dim tblUsers As DAL.TLUsers.tblUsersDataTable = GetByID(UID)
		If tblUsers.Rows.Count > 0 Then
			currentUser = tblUsers.Rows(0)
			Return currentUser.User_FullName
		End If
		Return Nothing

	End Function
	''' <summary>
	''' Returns 0 when the username isn't found, so 0 means no such user.
	''' </summary>
	Public Function GetUserID(ByVal UserName As String) As Long
		Dim currentUser As DAL.TLUsers.tblUsersRow
		Dim tblUsers As DAL.TLUsers.tblUsersDataTable = GetByUsername(UserName)
		If tblUsers.Rows.Count > 0 Then
			currentUser = tblUsers.Rows(0)
			Return currentUser.User_ID
        End If
        Return 0
    End Function

    Public Function GetUserEmailByID(ByVal UID As Long) As String
        Dim tblUsers As DAL.TLUsers.tblUsersDataTable = GetByID(UID)
        If tblUsers.Rows.Count > 0 Then
            Dim currentuser As DAL.TLUsers.tblUsersRow = tblUsers.Rows(0)
            Return currentuser.User_Email
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Returns the membership rows (group ID per user), not the group rows themselves. When the
    ''' user belongs to no group, the collection is empty.
    ''' </summary>
    Public Function GetGroupsByUserID(ByVal UID As Long) As DataRowCollection
        Dim tblGroupMembership As New TBLGroupMembershipBL(SQLTransaction, m_dbtype)
        Dim tblUserGroups As DAL.TLGroupMembership.tblGroupMembershipDataTable = tblGroupMembership.GetByUserID(UID)

        Return tblUserGroups.Rows


    End Function

    ''' <summary>
    ''' Daily is the result when the user doesn't exist or the notification type column is null.
    ''' Otherwise the stored number is returned as a QueueType.
    ''' </summary>
    Public Function GetNotificationQueueTypeByUserID(ByVal UID As Long) _
        As TBLEmailNotificationQueueBL.QueueType
        Dim tblUsers As DAL.TLUsers.tblUsersDataTable = GetByID(UID)
		Dim result As TBLEmailNotificationQueueBL.QueueType = TBLEmailNotificationQueueBL.QueueType.Daily
		If tblUsers.Rows.Count > 0 Then
			Dim currentuser As DAL.TLUsers.tblUsersRow
			currentuser = tblUsers.Rows(0)
			If Not currentuser.IsUser_NotificationTypeNull Then
				result = currentuser.User_NotificationType
			End If
		End If
		Return result
	End Function

	''' <summary>
	''' Does nothing for an unknown user. The value Undefined is stored as 0 rather than as its enum
	''' value.
	''' </summary>
	Public Sub SetNotificationQueueTypeByUserID(ByVal UID As Long, ByVal type As TBLEmailNotificationQueueBL.QueueType)
		Dim tblUsers As DAL.TLUsers.tblUsersDataTable = GetByID(UID)
		If tblUsers.Rows.Count = 0 Then Exit Sub
		Dim currentuser As DAL.TLUsers.tblUsersRow = tblUsers.Rows(0)
		If type <> TBLEmailNotificationQueueBL.QueueType.Undefined Then
			currentuser.User_NotificationType = type
		Else
			currentuser.User_NotificationType = 0
		End If
		Update(currentuser)

    End Sub

    ''' <summary>
    ''' Returns workshop membership rows for the user, which is an empty collection when there are
    ''' none.
    ''' </summary>
    Public Function GetWorkshopsByUserID(ByVal UID As Long) As DataRowCollection
        Dim tblWorkshopUsers As New TBLWorkshopUsersBL(SQLTransaction, m_dbtype)
        Dim tblUserWorkshops As DAL.TLWorkshopUsers.tblWorkshopUsersDataTable = tblWorkshopUsers.GetByUserID(UID)

        Return tblUserWorkshops.Rows

    End Function

#Region "Group and Workshop assignment"

	''' <summary>
	''' Only groups named "SystemAdmin" whose predefined flag is set qualify, and a null flag counts
	''' as not predefined. Every qualifying group is added, and AddUserToGroup skips groups the user
	''' is already in.
	''' </summary>
	Public Sub AddUserToSysAdmin(ByVal User_ID As Long)
		Dim tblGroups As New TBLGroupsBL(SQLTransaction, m_dbtype)

		For Each grp As DAL.TLGroups.tblGroupsRow In tblGroups.GetByGroupName("SystemAdmin")
			If Not grp.IsGroup_PredefinedNull AndAlso grp.Group_Predefined Then
				AddUserToGroup(User_ID, grp.Group_ID)
			End If
		Next

	End Sub

	''' <summary>
	''' Global group names are compared case-insensitively, so "default" also matches. Only the
	''' first match is used. When no group matches, the user is added to nothing.
	''' </summary>
	Public Sub AddUserToSysDefault(ByVal User_ID As Long)
		Dim tblGroups As New TBLGroupsBL(SQLTransaction, m_dbtype)
		Dim defaultGroup As DAL.TLGroups.tblGroupsRow

		For Each CurrGroup As DAL.TLGroups.tblGroupsRow In tblGroups.GetGlobalGroups
			If String.Compare(CurrGroup.Group_Name, "Default", True) = 0 Then
				defaultGroup = CurrGroup
				AddUserToGroup(User_ID, defaultGroup.Group_ID)
				Exit Sub
			End If
		Next

	End Sub

    ''' <summary>
    ''' A group is added only when the user is already a member of the workshop, so
    ''' AddUserToWorkshop has to run first. Otherwise the loop adds nothing.
    ''' </summary>
    Public Sub AddUserToWorkshopGroups(ByVal User_ID As Long, ByVal WID As Long)
        Dim tblGroups As New TBLGroupsBL(SQLTransaction, m_dbtype)
        Dim tblWorkshopUsers As New TBLWorkshopUsersBL(SQLTransaction, m_dbtype)
        Dim workshopGroups As DAL.TLGroups.tblGroupsDataTable = tblGroups.GetByWorkshopID(WID)
        Dim workshopUsers As DAL.TLWorkshopUsers.tblWorkshopUsersDataTable

        For Each CurrGroup As DAL.TLGroups.tblGroupsRow In workshopGroups
            workshopUsers = tblWorkshopUsers.GetByWorkshopIDUserID(WID, User_ID)
            If workshopUsers.Count <> 0 Then
                AddUserToGroup(User_ID, CurrGroup.Group_ID)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Returns True only when a new membership row was inserted. It returns False when the user is
    ''' already in the group, which keeps duplicate memberships out.
    ''' </summary>
    Public Function AddUserToGroup(ByVal UID As Long, ByVal GID As Long) As Boolean
        Dim tblGroupsMemb As New TBLGroupMembershipBL(SQLTransaction, m_dbtype)
        Dim tblGroupMembership As DAL.TLGroupMembership.tblGroupMembershipDataTable = tblGroupsMemb.GetByGroupIDUserID(GID, UID)
        Dim groupMember As DAL.TLGroupMembership.tblGroupMembershipRow
        If tblGroupMembership.Rows.Count = 0 Then
            groupMember = tblGroupMembership.NewtblGroupMembershipRow
            groupMember.Group_ID = GID
            groupMember.User_ID = UID
            tblGroupMembership.Rows.Add(groupMember)
            tblGroupsMemb.Update(tblGroupMembership)
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' A new workshop member is placed in the workshop's root category. The return value follows
    ''' the same True/False rule as AddUserToGroup.
    ''' </summary>
    Public Function AddUserToWorkshop(ByVal UID As Long, ByVal WID As Long) As Boolean
        Dim tblWorkshopUsers As New TBLWorkshopUsersBL(SQLTransaction, m_dbtype)
        Dim tblWorkshop As New TBLWorkshopsBL(SQLTransaction, m_dbtype)
        Dim rootCategoryID As Long = tblWorkshop.GetRootCategoryIDByWorkshopID(WID)
        Dim tblWorkshopUser As DAL.TLWorkshopUsers.tblWorkshopUsersDataTable = _
            tblWorkshopUsers.GetByWorkshopIDUserID(WID, UID)
        Dim workshopUser As DAL.TLWorkshopUsers.tblWorkshopUsersRow
        If tblWorkshopUser.Rows.Count = 0 Then
            workshopUser = tblWorkshopUser.NewtblWorkshopUsersRow
            workshopUser.Workshop_ID = WID
            workshopUser.User_ID = UID
            workshopUser.Category_ID = rootCategoryID
            tblWorkshopUser.Rows.Add(workshopUser)
            tblWorkshopUsers.Update(tblWorkshopUser)
            Return True
        End If
        Return False
    End Function

#End Region

#Region "Password change"

    ''' <summary>
    ''' Supplies the configured word for a user, which is used in the "not found" error messages
    ''' below.
    ''' </summary>
    Private Function GetUserAlias() As String
		Dim tblSysSettings As New TBLSystemSettingsBL(SQLTransaction, m_dbtype)
		Return tblSysSettings.GetUserAlias()
	End Function

	''' <summary>
	''' Stores a hash and salt computed by the caller, and writes the username as well.
	''' passwordLength is saved as the strength value. An unknown user ID throws.
	''' </summary>
	Public Sub ChangeUserHashPassword(ByVal userID As Long, ByVal username As String,
	  ByVal passwordHash As String, ByVal passwordSalt As String, ByVal passwordLength As Integer)


		Dim tblUsers As DAL.TLUsers.tblUsersDataTable = GetByID(userID)
		If tblUsers.Rows.Count = 0 Then Throw New Exception("User not found")
		Dim user As DAL.TLUsers.tblUsersRow = tblUsers(0)
		user.Username = username
		user.User_Password = passwordHash
		user.User_PasswordSalt = passwordSalt
		user.User_PasswordStrength = passwordLength
		Update(user)

	End Sub
	Function ChangeUserPassword(ByVal userID As Long, ByVal newPassword As String) As Boolean
		' In Visual Basic, comparing a string with Nothing treats Nothing as an empty string, so
		' both a null and an empty password throw here.
		If newPassword = Nothing OrElse newPassword = String.Empty Then Throw New ArgumentNullException("newPassword")

		Dim tblUsers As DAL.TLUsers.tblUsersDataTable = GetByID(userID)
		If tblUsers.Rows.Count = 0 Then Throw New Exception(GetUserAlias() & " not found")
		Dim encryption As New TLEncryption
		Dim currentUser As DAL.TLUsers.tblUsersRow = tblUsers.Rows(0)
		' Each change gets a fresh salt, and the strength value is the plain password's character
		' count, for example 8 for an 8-character password. The method returns True only when
		' Update reports at least one row written.
		Dim salt As String = encryption.GenerateSalt()
		currentUser.User_Password = encryption.ComputeHash(newPassword, salt)
		currentUser.User_PasswordSalt = salt
		currentUser.User_PasswordStrength = newPassword.Length
		If Update(currentUser) > 0 Then
			Return True
		Else
			Return False
		End If
	End Function

	<DataObjectMethod(DataObjectMethodType.Update, False)>
	Function ChangeUserUsername(ByVal userID As Long, ByVal newUsername As String) As Boolean
		If newUsername = Nothing OrElse newUsername.Trim() = String.Empty Then Throw New ArgumentNullException("newUsername")
		' Usernames are kept trimmed and lowercase, so "  Alice " becomes "alice". When the stored
		' name already equals the result, the method returns True without writing anything.
		newUsername = newUsername.Trim().ToLower()
		Dim tblUsers As DAL.TLUsers.tblUsersDataTable = GetByID(userID)
		If tblUsers.Rows.Count = 0 Then Throw New Exception(GetUserAlias() & " not found")
		Dim currentUser As DAL.TLUsers.tblUsersRow = tblUsers.Rows(0)
		If currentUser.Username = newUsername Then Return True
		currentUser.Username = newUsername
		If Update(currentUser) > 0 Then
			Return True
		Else
			Return False
		End If
	End Function
#End Region

#Region "Create user and update user"
	<DataObjectMethod(DataObjectMethodType.Insert, True)>
	Public Function CreateUser(ByVal Username As String,
														 ByVal User_Password As String,
														 ByVal User_FirstName As String,
														 ByVal User_LastName As String,
														 ByVal User_Title As String,
														 ByVal User_CompanyName As String,
														 ByVal User_Email As String,
														 ByVal User_Address As String,
														 ByVal User_City As String,
														 ByVal User_State As String,
														 ByVal User_Zip As String,
														 ByVal User_Phone_Home As String,
														 ByVal User_Phone_Work As String,
														 ByVal User_Phone_Mobile As String,
														 ByVal User_Pager As String,
														 ByVal User_Fax As String,
														 ByVal User_Expiration_Date As Date,
														 ByVal User_Country As String,
														 Optional ByVal AutoLogon As Boolean = False) As Long

		Dim tmpTLUser As DAL.TLUsers.tblUsersRow
		Dim tmpTLUsers As DAL.TLUsers.tblUsersDataTable
		Dim encryption As New TLEncryption
		tmpTLUsers = New DAL.TLUsers.tblUsersDataTable
		tmpTLUser = tmpTLUsers.NewtblUsersRow
		' The username is lowercased as in ChangeUserUsername. The password is hashed with a fresh
		' salt, and its length is stored as the strength value.
		tmpTLUser.Username = Username.ToLower()
		Dim salt As String = encryption.GenerateSalt()
		tmpTLUser.User_Password = encryption.ComputeHash(User_Password, salt)
		tmpTLUser.User_PasswordSalt = salt
		tmpTLUser.User_PasswordStrength = User_Password.Length
		tmpTLUser.User_FirstName = User_FirstName
		tmpTLUser.User_LastName = User_LastName
		tmpTLUser.User_Title = User_Title
		tmpTLUser.User_CompanyName = User_CompanyName
		tmpTLUser.User_Email = User_Email
		tmpTLUser.User_Address = User_Address
		tmpTLUser.User_City = User_City
		tmpTLUser.User_Country = User_Country
		tmpTLUser.User_State = User_State
		tmpTLUser.User_Zip = User_Zip
		tmpTLUser.User_Phone_Home = User_Phone_Home
		tmpTLUser.User_Phone_Work = User_Phone_Work
		tmpTLUser.User_Phone_Mobile = User_Phone_Mobile
		tmpTLUser.User_Pager = User_Pager
		tmpTLUser.User_Fax = User_Fax
		tmpTLUser.User_LogOnAttempts = 0
		tmpTLUser.User_AutoLogon = AutoLogon
        ' The full name is built as first name, a space, then last name. For example, "Ann" and
        ' "Lee" give "Ann Lee".
        tmpTLUser.User_FullName = User_FirstName & " " & User_LastName
		' When assigning the date throws, the column is set to DBNull instead.
		Try
			tmpTLUser.User_Expiration_Date = User_Expiration_Date
		Catch ex As Exception
			tmpTLUser("User_Expiration_Date") = System.DBNull.Value
		End Try
		' This clears the expiration date set just above, so a user created here has no expiration
		' date.
		tmpTLUser.SetUser_Expiration_DateNull()
		tmpTLUsers.AddtblUsersRow(tmpTLUser)
		Update(tmpTLUsers)

		' These steps read User_ID from the row after Update and run on the same transaction. They
		' set the password-change date to now, which starts the password expiry clock, and then
		' add the new user to the Default group.
		Dim settings As New TBLUserSettingsBL(SQLTransaction, m_dbtype)
		settings.PasswordUpdated(tmpTLUser.User_ID, Date.Now)
		AddUserToSysDefault(tmpTLUser.User_ID)
		Return tmpTLUser.User_ID
	End Function

	<DataObjectMethod(DataObjectMethodType.Update, True)>
	Public Sub UpdateUser(ByVal Username As String,
													ByVal User_Password As String,
													ByVal User_FirstName As String,
													ByVal User_LastName As String,
													ByVal User_Title As String,
													ByVal User_CompanyName As String,
													ByVal User_Email As String,
													ByVal User_Address As String,
													ByVal User_City As String,
													ByVal User_State As String,
													ByVal User_Zip As String,
													ByVal User_Phone_Home As String,
													ByVal User_Phone_Work As String,
													ByVal User_Phone_Mobile As String,
													ByVal User_Pager As String,
													ByVal User_Fax As String,
													ByVal User_Expiration_Date As Date,
													ByVal User_Country As String,
													ByVal original_User_ID As Long,
													Optional ByVal AutoLogon As Boolean = False)

		Dim tmpTLUser As DAL.TLUsers.tblUsersRow
		Dim tmpTLUsers As DAL.TLUsers.tblUsersDataTable
		Dim encryption As New TLEncryption
		tmpTLUsers = GetByID(original_User_ID)
		' An unknown ID returns silently without raising an error.
		If tmpTLUsers.Rows.Count = 0 Then Exit Sub
		tmpTLUser = tmpTLUsers.Rows(0)
		tmpTLUser.Username = Username.ToLower()
		' Visual Basic string comparison treats Nothing as "", so an empty or null password leaves
		' the stored hash and salt unchanged. Only a non-empty value is rehashed, with a new salt.
		If User_Password > "" Then
			Dim salt As String = encryption.GenerateSalt()
			tmpTLUser.User_Password = encryption.ComputeHash(User_Password, salt)
			tmpTLUser.User_PasswordSalt = salt
		End If
		tmpTLUser.User_FirstName = User_FirstName
		tmpTLUser.User_LastName = User_LastName
		tmpTLUser.User_Title = User_Title
		tmpTLUser.User_CompanyName = User_CompanyName
		tmpTLUser.User_Email = User_Email
		tmpTLUser.User_Address = User_Address
		tmpTLUser.User_City = User_City
		tmpTLUser.User_Country = User_Country
		tmpTLUser.User_State = User_State
		tmpTLUser.User_Zip = User_Zip
		tmpTLUser.User_Phone_Home = User_Phone_Home
		tmpTLUser.User_Phone_Work = User_Phone_Work
		tmpTLUser.User_Phone_Mobile = User_Phone_Mobile
		tmpTLUser.User_Pager = User_Pager
		tmpTLUser.User_Fax = User_Fax
		tmpTLUser.User_AutoLogon = AutoLogon
		Try
			tmpTLUser.User_Expiration_Date = User_Expiration_Date
		Catch ex As Exception
			tmpTLUser("User_Expiration_Date") = System.DBNull.Value
		End Try
		Update(tmpTLUsers)
	End Sub

#End Region

	''' <summary>
	''' This override only calls the base query. The Obsolete attribute makes the compiler warn
	''' callers to prefer GetActiveUsers.
	''' </summary>
	<Obsolete("Use GetActiveUsers() when applicable")>
	Overrides Function GetAll() As DAL.TLUsers.tblUsersDataTable
		Return MyBase.GetAll()
	End Function

#Region "Helper functions"

	Public Function IsUserGuest(ByVal User_ID As Long) As Boolean
		Dim tmpTLUsers As DAL.TLUsers.tblUsersDataTable = GetByID(User_ID)
		If tmpTLUsers.Rows.Count = 0 Then Return False
		Dim tmpTLUser As DAL.TLUsers.tblUsersRow = tmpTLUsers.Rows(0)

		' The comparison is exact and case-sensitive. It still matches usernames saved through
		' CreateUser, UpdateUser or ChangeUserUsername, because those store names lowercased.
		Return String.Equals(tmpTLUser.Username, "guest")

	End Function

	Public Function IsUserActive(ByVal User_ID As Long) As Boolean
		Dim tmpTLUsers As DAL.TLUsers.tblUsersDataTable = GetByID(User_ID)
		If tmpTLUsers.Rows.Count = 0 Then Return False
		Dim tmpTLUser As DAL.TLUsers.tblUsersRow = tmpTLUsers.Rows(0)

		' A null Deleted, Disabled or expiration column counts as not set and does not block the
		' user.
		If Not tmpTLUser.IsUser_DeletedNull() Then
			If tmpTLUser.User_Deleted Then Return False
		End If

		If Not tmpTLUser.IsUser_DisabledNull() Then
			If tmpTLUser.User_Disabled Then Return False
		End If

		If Not tmpTLUser.IsUser_Expiration_DateNull() Then
			' Only today's date is compared, so a user whose expiration date is at midnight stays
			' active through that whole day. The user becomes inactive from the next day.
			If DateTime.Now.Date > tmpTLUser.User_Expiration_Date Then Return False
		End If

		Return True

	End Function

#End Region

	''' <summary>
	''' Chooses stored select command 2 or 7 depending on ActiveOnly, then rewrites that command's
	''' SQL text before filling a new table. After the row-limit literal is inserted, every
	''' remaining "?" is replaced by a quoted '%name%' pattern, so the name can match anywhere in
	''' the username. Single quotes in the name are doubled, so "o'b" becomes '%o''b%'.
	''' </summary>
	Public Overridable Function GetByUsernamePatternRight(ByVal Username As String, Optional ByVal RowCount As Integer = 25, _
														  Optional ByVal ActiveOnly As Boolean = True) As DAL.TLUsers.tblUsersDataTable

		If ActiveOnly Then
			Me.DataAdapter.SelectCommand = Me.CommandCollection(2)
		Else
			Me.DataAdapter.SelectCommand = Me.CommandCollection(7)
		End If

		Dim original As String = Me.DataAdapter.SelectCommand.CommandText
		Dim cmd As String = original
		If m_dbtype <> TLDBUtils.Enumerations.TLDBTYPE.FIREBIRD Then
			' The row limit is written into the SQL as a literal. For example, with RowCount 25 "
			' TOP (?)" becomes " top (25)". Firebird uses FIRST.
			cmd = cmd.Replace(" TOP (?)", String.Format(" top ({0})", RowCount))
		Else
			cmd = cmd.Replace(" FIRST (?)", String.Format(" FIRST ({0})", RowCount))
		End If

		' The null check runs before CommandText is changed, so a throw here leaves the command
		' text as it was.
		If Username Is Nothing Then
			Throw New ArgumentNullException("Username")
		Else
			Me.DataAdapter.SelectCommand.CommandText = cmd.Replace("?", String.Format("'%{0}%'", Username.Replace("'", "''")))
		End If
		' The placeholders are now literals, so the adapter's parameters are cleared before the
		' fill.
		Me.DataAdapter.SelectCommand.Parameters.Clear()
		Dim dataTable As New DAL.TLUsers.tblUsersDataTable()
		Try
			Me.DataAdapter.Fill(dataTable)
		Finally
			' The original SQL is put back even when Fill throws. This keeps the shared command
			' reusable with its placeholders intact.
			Me.DataAdapter.SelectCommand.CommandText = original
		End Try
		Return dataTable
	End Function
End Class
End Namespace
