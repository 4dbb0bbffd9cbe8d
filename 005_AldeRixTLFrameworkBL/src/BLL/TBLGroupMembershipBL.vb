' Adds hand-written queries and a guarded removal to the generated group membership table adapter,
' all running on the OleDb transaction passed to the constructor. The user-list queries take
' stored commands 3, 4 or 9, swap their "?" markers for inline values, fill a typed table and then
' put the template text back. The earnings, withdrawal and payment reports give a clone of command
' 3 entirely new SQL and fill an untyped DataTable. Every query replaces the shared
' DataAdapter.SelectCommand, so calls on one instance have to run one after another.
' RemoveUserFromGroup keeps the workshop-admin and system-admin groups from losing their last
' member and also removes the matching preview membership.
Imports System.Data.OleDb
Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLFrameworkBL.Exceptions
Imports AldeRix.TLFrameworkBL.DATA

Namespace BLL

Partial Public Class TBLGroupMembershipBL
    Inherits TLGroupMembershipTableAdapters.tblGroupMembershipTableAdapter

#Region "Constructors"

    ''' <summary>
    ''' Both values are stored so that the helper BL objects built later (groups, system settings,
    ''' preview memberships) are created on the same transaction and database type.
    ''' </summary>
    Public Sub New(ByVal tran As OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
        MyBase.New()
        m_dbtype = dbtype
        SQLTransaction = tran
    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a '...' SQL literal, e.g. it's becomes
    ''' it''s. Nothing is returned unchanged, and VB string concatenation then treats it as empty
    ''' text.
    ''' </summary>
    Private Shared Function EscapeSqlLiteral(ByVal value As String) As String
        If value Is Nothing Then Return Nothing
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Removes every membership row of the group through the generated DeleteByGroupID. Unlike
    ''' RemoveUserFromGroup, it makes no admin-group check and does not call
    ''' TBLPreviewMembershipsBL.
    ''' </summary>
    Public Sub DeleteAllMemberFromGroup(ByVal Group_ID As Long)
        MyBase.DeleteByGroupID(Group_ID)
    End Sub


    ''' <summary>
    ''' Returns one row per member_info row of the member. Each row shows earnings before the
    ''' current month, earnings since its start, their total, and the member's member_info count.
    ''' Charges come from members.charge_amount and are bucketed by trial_startdate.
    ''' </summary>
    Public Function GetEarnedValue(ByVal memberID As Decimal) As DataTable
        ' The clone, not CommandCollection(3) itself, receives the new text, so the stored command
        ' keeps its own SQL for the methods that use it directly.
        Me.DataAdapter.SelectCommand = Me.CommandCollection(3).Clone()
        ' Subtracting the day-of-month from today lands on the last day of the previous month, and
        ' subtracting one day less lands on the 1st. For example, on the 15th, minus 15 days is
        ' the previous month's last day and minus 14 days is the 1st of this month.
        Dim cmdText = "select trial_startdate, CAST(dateadd (-(extract(day from CURRENT_DATE)) day to current_date) AS DATE) PREV_MONTH,"
        cmdText &= " CAST(dateadd (-(extract(day from CURRENT_DATE))+1 day to current_date) AS DATE) MONTH_TO_DATE ,"
        ' Both sums come from LEFT JOINs, so a side with no rows is NULL. Each side is taken as 0
        ' when NULL before adding, so TOTAL_EARNING is the sum of whichever periods have rows.
        cmdText &= " member_info.member_id,member_info.app_title,members.company_name,PrevEarning.PrevEarningAmount,currentEarning.CurrentEarningAmount,(COALESCE(PrevEarning.PrevEarningAmount,0)+COALESCE(currentEarning.CurrentEarningAmount,0)) TOTAL_EARNING,TotalUser.TotalUser AS TOTAL_USER"
        cmdText &= " from member_info"
        cmdText &= " inner join members on members.member_id = member_info.member_id"
        cmdText &= " Left Join"
        cmdText &= " ("
        cmdText &= " select  members.member_id,"
        cmdText &= " sum(members.charge_amount) PrevEarningAmount"
        cmdText &= " from members"
        ' The previous bucket takes every row dated on or before the last day of last month, not
        ' only last month's rows.
        cmdText &= " where   CAST(trial_startdate AS DATE) <=  CAST(dateadd (-(extract(day from CURRENT_DATE)) day to current_date) AS DATE)"
        cmdText &= " group by members.member_id"
        cmdText &= " ) PrevEarning on    PrevEarning.member_id =  member_info.member_id"
        cmdText &= "  Left Join"
        cmdText &= " ("
        cmdText &= " select  members.member_id,"
        cmdText &= " sum(members.charge_amount) CurrentEarningAmount"
        cmdText &= " from members"
        ' The current bucket takes rows from the 1st of this month onward, including any dated
        ' after today.
        cmdText &= " where   CAST(trial_startdate AS DATE) >=  CAST(dateadd (-(extract(day from CURRENT_DATE))+1 day to current_date) AS DATE)"
        cmdText &= " group by members.member_id"
        cmdText &= " ) currentEarning on    currentEarning.member_id =  member_info.member_id"
        ' TOTAL_USER is the number of member_info rows that carry this member_id.
        cmdText &= "  Left Join (select COUNT(*) TotalUser , member_info.member_id from member_info"
        cmdText &= "  group by  member_info.member_id ) TotalUser on    TotalUser.member_id =  member_info.member_id"
        ' memberID is written into the text as digits from Decimal.ToString rather than bound as a
        ' parameter, which is why no ? remains in the SQL.
        cmdText &= " where member_info.member_id=" & memberID.ToString & ""
        Me.DataAdapter.SelectCommand.CommandText = cmdText
        ' The built text has no ? placeholders, so the parameters copied from command 3 are
        ' dropped before Fill.
        Me.DataAdapter.SelectCommand.Parameters.Clear()

        ' An untyped DataTable takes its columns from the select list, including the computed
        ' PREV_MONTH, MONTH_TO_DATE and TOTAL_EARNING.
        Dim res = New DataTable
        Try
            Me.DataAdapter.Fill(res)
        Finally
            Me.DataAdapter.SelectCommand.CommandText = cmdText
        End Try
        Return res
    End Function
    ''' <summary>
    ''' Lists membership rows for the group that match the name filter, using command 3 when a
    ''' workshop is given and command 4 otherwise. The values are written into the command text, so
    ''' the stored template has to be restored afterwards.
    ''' </summary>
    Public Function GetAvailableUsersByGroupIDWorkshopID(ByVal groupID As Long, ByVal workshopID As Long, _
                                             ByVal usernameFilter As String) _
                                             As TLGroupMembership.tblGroupMembershipDataTable


        ' Any workshopID of 0 or below selects command 4; only positive IDs use the
        ' workshop-specific command 3.
        If workshopID > 0 Then
            Me.DataAdapter.SelectCommand = Me.CommandCollection(3)
        Else
            Me.DataAdapter.SelectCommand = Me.CommandCollection(4)
        End If
        ' The stored command itself becomes SelectCommand, unlike the report methods that work on
        ' a clone, so its original text is saved here before being rewritten.
        Dim cmdText = Me.DataAdapter.SelectCommand.CommandText
        ' A Nothing filter is rejected before any text has changed, so the template needs no
        ' restoring on this path.
        If usernameFilter Is Nothing Then Throw New ArgumentNullException("Username")
        Dim safeFilter = EscapeSqlLiteral(usernameFilter)
        ' Quotes in the filter are doubled, and the filter is otherwise inserted as given. It is
        ' matched against the template's LIKE column and against lower(tblUsers.user_fullname). It
        ' is not lower-cased here, so name matching is only case-insensitive for lowercase input.
        ' Replace acts only where the text holds exactly "LIKE ?".
        Me.DataAdapter.SelectCommand.CommandText = cmdText.Replace("LIKE ?", "LIKE '%" + safeFilter + "%' or lower(tblUsers.user_fullname) LIKE '%" + safeFilter + "%'")

        ' groupID and workshopID are inlined as plain numbers. When command 4's text has no
        ' "Workshop_ID = ?", the second Replace changes nothing.
        Me.DataAdapter.SelectCommand.CommandText = Me.DataAdapter.SelectCommand.CommandText.Replace("Group_ID = ?", String.Format("Group_ID = {0}", groupID))
        Me.DataAdapter.SelectCommand.CommandText = Me.DataAdapter.SelectCommand.CommandText.Replace("Workshop_ID = ?", String.Format("Workshop_ID = {0}", workshopID))
        ' The values are now inline, so the parameters meant for the ? markers are cleared before
        ' Fill.
        Me.DataAdapter.SelectCommand.Parameters.Clear()

        Dim res = New TLGroupMembership.tblGroupMembershipDataTable
        Try
            Me.DataAdapter.Fill(res)
        Finally
            ' The template is put back even when Fill throws, which lets the next call find the
            ' "LIKE ?" and "Group_ID = ?" markers to replace. Without this, the first call's
            ' values would stay baked into the stored command.
            Me.DataAdapter.SelectCommand.CommandText = cmdText
        End Try

        Return res
    End Function


    ''' <summary>
    ''' Lists the group's current members that match the name filter. It works on stored command 9
    ''' the same way GetAvailableUsersByGroupIDWorkshopID works on command 3 or 4.
    ''' </summary>
    Public Function GetCurrentUsers(ByVal groupID As Long, ByVal usernameFilter As String) As TLGroupMembership.tblGroupMembershipDataTable
        Me.DataAdapter.SelectCommand = Me.CommandCollection(9)
        Dim cmdText = Me.DataAdapter.SelectCommand.CommandText
        If usernameFilter Is Nothing Then Throw New ArgumentNullException("Username")
        Dim safeFilter = EscapeSqlLiteral(usernameFilter)
        Me.DataAdapter.SelectCommand.CommandText = cmdText.Replace("LIKE ?", "LIKE '%" + safeFilter + "%' or lower(tblUsers.user_fullname) LIKE '%" + safeFilter + "%'")
        ' The appended COALESCE keeps users whose User_Deleted is 0 or NULL and drops any other
        ' value, e.g. a user flagged 1.
        Me.DataAdapter.SelectCommand.CommandText = Me.DataAdapter.SelectCommand.CommandText.Replace("Group_ID = ?", String.Format("Group_ID = {0} and (COALESCE(User_Deleted, 0) = 0)", groupID))
        Me.DataAdapter.SelectCommand.Parameters.Clear()

        Dim res = New TLGroupMembership.tblGroupMembershipDataTable
        Try
            Me.DataAdapter.Fill(res)
        Finally
            ' Restores command 9's template text so later calls can replace its markers again.
            Me.DataAdapter.SelectCommand.CommandText = cmdText
        End Try
        Return res
    End Function

    ''' <summary>
    ''' Reads the workshop admin group's display name through a settings BL on the same transaction,
    ''' for use in the error message.
    ''' </summary>
    Private Function GetWorkshopAdminAlias() As String
        Dim bl As New TBLSystemSettingsBL(Me.SQLTransaction, m_dbtype)
        Return bl.GetWorkshopAdminAlias()
    End Function

    ''' <summary>
    ''' Refuses removal from an admin group that has one membership row or fewer, then removes the
    ''' row and the matching preview membership. For example, a system admin group with 2 rows
    ''' allows the removal, while one with 1 row throws ECanNotDeleteLastSystemAdmin. The check
    ''' counts the group's rows and does not look at whether User_ID is among them.
    ''' </summary>
    Public Overridable Overloads Function RemoveUserFromGroup(ByVal User_ID As Long, ByVal Group_ID As Long) As Integer
        Dim groupsBL As New TBLGroupsBL(Me.SQLTransaction, m_dbtype)
        Dim res As Integer
        ' A group flagged as both kinds of admin group goes through both checks. The workshop
        ' check runs first, so its exception is the one raised when both would fail.
        If (groupsBL.IsWorkshopAdminGroup(Group_ID)) Then
            Dim memberships = Me.GetByGroupID(Group_ID)
            If (memberships.Rows.Count <= 1) Then
                Throw New ECanNotDeleteLastWorkshopAdmin(String.Format("You can not delete last member of " + GetWorkshopAdminAlias() + " group"))
            End If
        End If

        If (groupsBL.IsSystemAdminGroup(Group_ID)) Then
            Dim memberships = Me.GetByGroupID(Group_ID)
            If (memberships.Rows.Count <= 1) Then
                Throw New ECanNotDeleteLastSystemAdmin(String.Format("You can not delete last member of System Admin Group"))
            End If
        End If
        ' Deletion happens only after both checks pass, so a refused call changes nothing.
        res = MyBase.RemoveUserFromGroup(User_ID, Group_ID)
        ' The preview membership for the same user and group is removed afterwards; res still
        ' holds only the base removal's result.
        Dim previewMembershipsBL As New TBLPreviewMembershipsBL(Me.SQLTransaction, m_dbtype)
        previewMembershipsBL.DeleteByUserIDGroupID(User_ID, Group_ID)
        Return res
    End Function

    ''' <summary>
    ''' Returns the user's groups for the workshop. With bCheckPreview, the result is a table built
    ''' in memory from preview memberships; otherwise it comes from the base system-and-workshop
    ''' group query.
    ''' </summary>
    Public Function GetGMUserIDWorkshopID(ByVal User_ID As Long, ByVal Workshop_ID As System.Nullable(Of Long), ByVal bCheckPreview As Boolean) As TLGroupMembership.tblGroupMembershipDataTable
        Dim dt As New TLGroupMembership.tblGroupMembershipDataTable
        Dim previewMembershipsBL As New TBLPreviewMembershipsBL(Me.SQLTransaction, m_dbtype)
        Dim grouplist As New List(Of Long)

        If (bCheckPreview = True) Then
            Dim dtPreview As TLPreviewMemberships.tblPreviewMembershipsDataTable = previewMembershipsBL.GetByUserIDWorkshopID(User_ID, Workshop_ID)
            If dtPreview.Count > 0 Then
                ' Each preview row contributes its group ID; with no preview rows the returned
                ' table is empty.
                For Each dr As TLPreviewMemberships.tblPreviewMembershipsRow In dtPreview
                    grouplist.Add(dr.Group_id)
                Next
            End If
            For Each gid As Long In grouplist
                Dim dr As TLGroupMembership.tblGroupMembershipRow
                ' Only User_ID and Group_ID are set on each new row; the other columns keep their
                ' defaults.
                dr = dt.NewtblGroupMembershipRow
                dr.User_ID = User_ID
                dr.Group_ID = gid
                dt.AddtblGroupMembershipRow(dr)
                ' AcceptChanges marks the added row Unchanged, so the table looks fetched and an
                ' Update call on it would not insert these rows.
                dt.AcceptChanges()
            Next

            Return dt
        Else
            Return MyBase.GetSystemAndWorkhopGroups(User_ID, Workshop_ID)
        End If

    End Function


    ''' <summary>
    ''' Lists pending withdrawal requests for members of the given origin, ordered by newest
    ''' transaction first.
    ''' </summary>
    Public Function GetPaymentRequests(ByVal appName As String) As DataTable
        Me.DataAdapter.SelectCommand = Me.CommandCollection(3).Clone()
        Dim cmdText = " select distinct m.member_id , m.admin_login as UserName, m.admin_email as email,m.company_name ,w.drawnamount  as requeted_amount,w.requestdate  as requested_date ,w.withdrawl_id,w.transid"
        cmdText &= "  from members m"
        cmdText &= " left join withdrawlrequests w ON w.member_id =  m.member_id"
        ' The inner join keeps only members with at least one transactionhistory row and repeats
        ' each row once per transaction. DISTINCT then merges rows that are identical in every
        ' selected column.
        cmdText &= " join transactionhistory th on th.member_id = m.member_id"
        cmdText &= " where  REQ_STATUS = 'pending' and m.origin = ? order by th.transaction_datetime  desc"
        Me.DataAdapter.SelectCommand.CommandText = cmdText
        ' The parameters copied from command 3 are dropped, so appName is the only one.
        Me.DataAdapter.SelectCommand.Parameters.Clear()
        ' OleDb binds parameters by position, so this value fills the single ? regardless of its
        ' name.
        Me.DataAdapter.SelectCommand.Parameters.Add(New OleDbParameter("origin", appName))


        Dim res = New DataTable
        Try
            Me.DataAdapter.Fill(res)
        Finally
            Me.DataAdapter.SelectCommand.CommandText = cmdText
        End Try

        Return res
    End Function

    ''' <summary>
    ''' Returns each distinct member ID and login for the origin. The origin is inlined after its
    ''' quotes are doubled instead of being bound as a parameter.
    ''' </summary>
    Public Function GetPaymentRequestsHeader(ByVal appName As String) As DataTable
        Me.DataAdapter.SelectCommand = Me.CommandCollection(3).Clone()
        Dim cmdText = " select distinct m.member_id , m.admin_login as UserName  from members m"
        cmdText += " where m.origin = '" + EscapeSqlLiteral(appName) + "'"
        Me.DataAdapter.SelectCommand.CommandText = cmdText
        Me.DataAdapter.SelectCommand.Parameters.Clear()

        Dim res = New DataTable
        Try
            Me.DataAdapter.Fill(res)
        Finally
            Me.DataAdapter.SelectCommand.CommandText = cmdText
        End Try

        Return res
    End Function


    ''' <summary>
    ''' Returns a one-cell table holding the member's summed drawnamount over requests not marked
    ''' 'rejected'. With no such request, SUM yields NULL, so the cell holds DBNull rather than 0.
    ''' </summary>
    Public Function GetTotalDrawnAmount(ByVal memberID As Decimal) As DataTable
        Me.DataAdapter.SelectCommand = Me.CommandCollection(3).Clone()
        Dim cmdText = "  select sum(withdrawlrequests.drawnamount)  from withdrawlrequests    where withdrawlrequests.member_id =" + memberID.ToString + " and withdrawlrequests.req_status <> 'rejected'"
        Me.DataAdapter.SelectCommand.CommandText = cmdText
        Me.DataAdapter.SelectCommand.Parameters.Clear()

        Dim res = New DataTable
        Try
            Me.DataAdapter.Fill(res)
        Finally
            Me.DataAdapter.SelectCommand.CommandText = cmdText
        End Try

        Return res
    End Function

    ''' <summary>
    ''' Returns a one-cell table with the member's charge_amount total. The inner query splits the
    ''' total by month and year of trial_startdate, and the outer sum adds the parts back, e.g. 100
    ''' in one month and 50 in another give 150. The outer select does not use the month labels or
    ''' the zero columns.
    ''' </summary>
    Public Function GetTotalEarnedValue(ByVal memberID As Decimal) As DataTable
        Me.DataAdapter.SelectCommand = Me.CommandCollection(3).Clone()
        Dim cmdText = " select sum(t.TOTAL_EARNED) from ( select  members.member_id,members.usernumber,members.company_name,"
        ' decode maps the month number to a three-letter label, and the year is appended after a
        ' space, e.g. month 3 gives 'MAR' followed by the year. The other report queries build
        ' their month labels the same way.
        cmdText += " decode(extract(month from  CAST(trial_startdate AS DATE)),1, 'JAN',2, 'FEB',3, 'MAR', 4, 'APR',5, 'MAY',6, 'JUN',7, 'JUL', 8, 'AUG', 9, 'SEP',10, 'OCT', 11, 'NOV',12, 'DEC')"
        cmdText += " || ' ' ||extract(year from CAST(trial_startdate AS DATE)) MONTH_NAME,SUM(members.charge_amount) TOTAL_EARNED,0 TOTAL_WIDRAW, 0 NET_BALANCE from members"
        cmdText += " where   members.member_id=" + memberID.ToString
        cmdText += "  group by members.member_id,members.usernumber  ,members.company_name, EXTRACT(MONTH from CAST(trial_startdate AS DATE) ),  EXTRACT(year from CAST(trial_startdate AS DATE) )) as t"
        Me.DataAdapter.SelectCommand.CommandText = cmdText
        Me.DataAdapter.SelectCommand.Parameters.Clear()

        Dim res = New DataTable
        Try
            Me.DataAdapter.Fill(res)
        Finally
            Me.DataAdapter.SelectCommand.CommandText = cmdText
        End Try

        Return res
    End Function

    ''' <summary>
    ''' Sums transactionhistory amounts for every member whose origin equals the app_title of a
    ''' published member created by memberID. The innermost query only supplies that list of titles,
    ''' so its month grouping does not affect the total. The middle query sums per member, and the
    ''' outer one adds those sums.
    ''' </summary>
    Public Function GetTotalEarnedValueByCreatorId(ByVal memberID As Decimal) As DataTable
        Me.DataAdapter.SelectCommand = Me.CommandCollection(3).Clone()
        Dim cmdText = " select  SUM(t.amount) from ( select members.member_id , members.company_name ,MEMBERS.ORIGIN  AS app_title , sum(th.amount ) as amount from members"
        cmdText += " join transactionhistory th on th.member_id = members.member_id"
        cmdText += "  left join member_info mi ON mi.member_id = members.member_id "
        cmdText += " where  members.origin IN("
        cmdText += " select t.app_title from (   select  members.member_id, members.usernumber,member_info.app_title ,"
        cmdText += " decode(extract(month from  CAST(trial_startdate AS DATE)),1,"
        cmdText += " 'JAN',2, 'FEB',3, 'MAR', 4, 'APR',5, 'MAY',6, 'JUN',7, 'JUL', 8, 'AUG', 9, 'SEP',10, 'OCT', 11, 'NOV',12, 'DEC')"
        cmdText += "  || ' ' ||extract(year from"
        cmdText += "   CAST(trial_startdate AS DATE)) MONTH_NAME,SUM(members.charge_amount)"
        cmdText += "   TOTAL_EARNED,0 TOTAL_WIDRAW, 0 NET_BALANCE"
        cmdText += " from members "
        cmdText += " join member_info ON member_info.member_id = members.member_id "
        cmdText += " where(members.creator_id = " + memberID.ToString + " And members.published = 1)"
        cmdText += "  group by members.member_id ,members.usernumber , member_info.app_title  , EXTRACT(MONTH from CAST(trial_startdate AS DATE) ),"
        cmdText += "     EXTRACT(year from CAST(trial_startdate AS DATE) )   ) as t"
        cmdText += "        )        group by members.member_id,members.company_name ,mi.app_title,MEMBERS.ORIGIN ) as t "
        Me.DataAdapter.SelectCommand.CommandText = cmdText
        Me.DataAdapter.SelectCommand.Parameters.Clear()

        Dim res = New DataTable
        Try
            Me.DataAdapter.Fill(res)
        Finally
            Me.DataAdapter.SelectCommand.CommandText = cmdText
        End Try

        Return res
    End Function

    ''' <summary>
    ''' Returns one row per member_info app_title of the member, with the member's charge_amount
    ''' summed over all months. The sum column has no alias.
    ''' </summary>
    Public Function GetTotalEarningAndAppName(ByVal memberID As Decimal) As DataTable
        Me.DataAdapter.SelectCommand = Me.CommandCollection(3).Clone()
        Dim cmdText = " select t.app_title,sum(t.total_earned) from (   select  members.member_id, members.usernumber,member_info.app_title ,"
        cmdText += " decode(extract(month from  CAST(trial_startdate AS DATE)),1,"
        cmdText += " 'JAN',2, 'FEB',3, 'MAR', 4, 'APR',5, 'MAY',6, 'JUN',7, 'JUL', 8, 'AUG', 9, 'SEP',10, 'OCT', 11, 'NOV',12, 'DEC')"
        cmdText += "   || ' ' ||extract(year from"
        cmdText += "   CAST(trial_startdate AS DATE)) MONTH_NAME,SUM(members.charge_amount)"
        cmdText += "    TOTAL_EARNED,0 TOTAL_WIDRAW, 0 NET_BALANCE"
        cmdText += "   from members"
        cmdText += "    join member_info ON member_info.member_id = members.member_id "
        cmdText += "   where(members.member_id =" + memberID.ToString + ")"
        cmdText += "  group by members.member_id ,members.usernumber , member_info.app_title  , EXTRACT(MONTH from CAST(trial_startdate AS DATE) ),"
        cmdText += "     EXTRACT(year from CAST(trial_startdate AS DATE) )   ) as t"
        cmdText += "  group by t.app_title"
        Me.DataAdapter.SelectCommand.CommandText = cmdText
        Me.DataAdapter.SelectCommand.Parameters.Clear()

        Dim res = New DataTable
        Try
            Me.DataAdapter.Fill(res)
        Finally
            Me.DataAdapter.SelectCommand.CommandText = cmdText
        End Try

        Return res
    End Function

    ''' <summary>
    ''' Makes the same selection as GetTotalEarnedValueByCreatorId but splits the result per
    ''' APP_TITLE. Here APP_TITLE is members.origin as aliased in the middle query, not
    ''' member_info.app_title.
    ''' </summary>
    Public Function GetTotalEarningAppWiseByMemberId(ByVal memberID As Decimal) As DataTable
        Me.DataAdapter.SelectCommand = Me.CommandCollection(3).Clone()
        Dim cmdText = " select t.APP_TITLE, SUM(t.amount) from ( select members.member_id , members.company_name ,MEMBERS.ORIGIN  AS app_title , sum(th.amount ) as amount from members"
        cmdText += " join transactionhistory th on th.member_id = members.member_id"
        cmdText += "  left join member_info mi ON mi.member_id = members.member_id "
        cmdText += " where  members.origin IN("
        cmdText += " select t.app_title from (   select  members.member_id, members.usernumber,member_info.app_title ,"
        cmdText += " decode(extract(month from  CAST(trial_startdate AS DATE)),1,"
        cmdText += " 'JAN',2, 'FEB',3, 'MAR', 4, 'APR',5, 'MAY',6, 'JUN',7, 'JUL', 8, 'AUG', 9, 'SEP',10, 'OCT', 11, 'NOV',12, 'DEC')"
        cmdText += "  || ' ' ||extract(year from"
        cmdText += "   CAST(trial_startdate AS DATE)) MONTH_NAME,SUM(members.charge_amount)"
        cmdText += "   TOTAL_EARNED,0 TOTAL_WIDRAW, 0 NET_BALANCE"
        cmdText += " from members "
        cmdText += " join member_info ON member_info.member_id = members.member_id "
        cmdText += " where(members.creator_id = " + memberID.ToString + " And members.published = 1)"
        cmdText += "  group by members.member_id ,members.usernumber , member_info.app_title  , EXTRACT(MONTH from CAST(trial_startdate AS DATE) ),"
        cmdText += "     EXTRACT(year from CAST(trial_startdate AS DATE) )   ) as t"
        cmdText += "        )        group by members.member_id,members.company_name ,mi.app_title,MEMBERS.ORIGIN ) as t group by t.APP_TITLE"
        Me.DataAdapter.SelectCommand.CommandText = cmdText
        Me.DataAdapter.SelectCommand.Parameters.Clear()

        Dim res = New DataTable
        Try
            Me.DataAdapter.Fill(res)
        Finally
            Me.DataAdapter.SelectCommand.CommandText = cmdText
        End Try

        Return res
    End Function


    ''' <summary>
    ''' Returns one row per month and year of trial_startdate for the member, with that month's
    ''' charge_amount total. TOTAL_WIDRAW and NET_BALANCE are constant 0 columns that nothing here
    ''' computes.
    ''' </summary>
    Public Function GetTotalEarningMonthWise(ByVal memberID As Decimal) As DataTable
        Me.DataAdapter.SelectCommand = Me.CommandCollection(3).Clone()
        Dim cmdText = "select  members.member_id,members.usernumber,members.company_name,"
        cmdText += " decode(extract(month from  CAST(trial_startdate AS DATE)),1, 'JAN',2, 'FEB',3, 'MAR', 4, 'APR',5, 'MAY',6, 'JUN',7, 'JUL', 8, 'AUG', 9, 'SEP',10, 'OCT', 11, 'NOV',12, 'DEC')"
        cmdText += " || ' ' ||extract(year from CAST(trial_startdate AS DATE)) MONTH_NAME,SUM(members.charge_amount) TOTAL_EARNED,0 TOTAL_WIDRAW, 0 NET_BALANCE from members"
        cmdText += " where   members.member_id=" + memberID.ToString
        cmdText += "  group by members.member_id,members.usernumber  ,members.company_name, EXTRACT(MONTH from CAST(trial_startdate AS DATE) ),  EXTRACT(year from CAST(trial_startdate AS DATE) )"
        Me.DataAdapter.SelectCommand.CommandText = cmdText
        Me.DataAdapter.SelectCommand.Parameters.Clear()

        Dim res = New DataTable
        Try
            Me.DataAdapter.Fill(res)
        Finally
            Me.DataAdapter.SelectCommand.CommandText = cmdText
        End Try

        Return res

    End Function


    ''' <summary>
    ''' Returns the member's earnings month by month, limited to rows whose origin or company_name
    ''' equals AppName. The result column named company_name actually carries member_info.app_title.
    ''' </summary>
    Public Function GetTotalEarningMonthWiseByAppName(ByVal AppName As String, ByVal memberID As Decimal) As DataTable
        Me.DataAdapter.SelectCommand = Me.CommandCollection(3).Clone()
        Dim cmdText = " select  members.member_id, members.usernumber,member_info.app_title as company_name ,"
        cmdText += " decode(extract(month from  CAST(trial_startdate AS DATE)),1,"
        cmdText += " 'JAN',2, 'FEB',3, 'MAR', 4, 'APR',5, 'MAY',6, 'JUN',7, 'JUL', 8, 'AUG', 9, 'SEP',10, 'OCT', 11, 'NOV',12, 'DEC')"
        cmdText += "   || ' ' ||extract(year from"
        cmdText += "   CAST(trial_startdate AS DATE)) MONTH_NAME,SUM(members.charge_amount)"
        cmdText += "    TOTAL_EARNED,0 TOTAL_WIDRAW, 0 NET_BALANCE"
        cmdText += "   from members"
        cmdText += "    join member_info ON member_info.member_id = members.member_id "
        Dim safeAppName = EscapeSqlLiteral(AppName)
        cmdText += "   where(members.member_id =" + memberID.ToString + " and (members.origin = '" + safeAppName + "' or members.company_name = '" + safeAppName + "'))"
        cmdText += "  group by members.member_id ,members.usernumber , member_info.app_title  , EXTRACT(MONTH from CAST(trial_startdate AS DATE) ),"
        cmdText += "     EXTRACT(year from CAST(trial_startdate AS DATE) )   "
        Me.DataAdapter.SelectCommand.CommandText = cmdText
        Me.DataAdapter.SelectCommand.Parameters.Clear()

        Dim res = New DataTable
        Try
            Me.DataAdapter.Fill(res)
        Finally
            Me.DataAdapter.SelectCommand.CommandText = cmdText
        End Try

        Return res

    End Function

    ''' <summary>
    ''' Returns one row per app_title of published members created by memberID, summing
    ''' charge_amount. The month grouping inside is summed away, so the result is not split by
    ''' month.
    ''' </summary>
    Public Function GetTotalEarningMonthWiseByMemberId(ByVal memberID As Decimal) As DataTable
        Me.DataAdapter.SelectCommand = Me.CommandCollection(3).Clone()
        Dim cmdText = " select t.app_title,sum(t.total_earned) from (   select  members.member_id, members.usernumber,member_info.app_title ,"
        cmdText += " decode(extract(month from  CAST(trial_startdate AS DATE)),1,"
        cmdText += " 'JAN',2, 'FEB',3, 'MAR', 4, 'APR',5, 'MAY',6, 'JUN',7, 'JUL', 8, 'AUG', 9, 'SEP',10, 'OCT', 11, 'NOV',12, 'DEC')"
        cmdText += "  || ' ' ||extract(year from"
        cmdText += "   CAST(trial_startdate AS DATE)) MONTH_NAME,SUM(members.charge_amount)"
        cmdText += "   TOTAL_EARNED,0 TOTAL_WIDRAW, 0 NET_BALANCE"
        cmdText += " from members"
        cmdText += " join member_info ON member_info.member_id = members.member_id "
        cmdText += "where(members.creator_id =" + memberID.ToString + " And members.published = 1)"
        cmdText += "  group by members.member_id ,members.usernumber , member_info.app_title  , EXTRACT(MONTH from CAST(trial_startdate AS DATE) ),"
        cmdText += "     EXTRACT(year from CAST(trial_startdate AS DATE) )   ) as t"
        cmdText += "  group by t.app_title"
        Me.DataAdapter.SelectCommand.CommandText = cmdText
        Me.DataAdapter.SelectCommand.Parameters.Clear()

        Dim res = New DataTable
        Try
            Me.DataAdapter.Fill(res)
        Finally
            Me.DataAdapter.SelectCommand.CommandText = cmdText
        End Try

        Return res

    End Function

    ''' <summary>
    ''' Returns one row per withdrawal request of the member, with date, month label, amount, status
    ''' and action date. month1 has no year, so the same month in different years shows the same
    ''' label.
    ''' </summary>
    Public Function GetwithdrawlInfoByMemberId(ByVal MemberId As Decimal) As DataTable
        Me.DataAdapter.SelectCommand = Me.CommandCollection(3).Clone()
        Dim cmdText = "  select withdrawlrequests.requestdate AS Date1 ,"
        cmdText += "   decode(extract(month from  CAST(REQUESTDATE AS DATE)),"
        cmdText += "  1, 'JAN',2, 'FEB',3, 'MAR', 4, 'APR',5, 'MAY',6,"
        cmdText += " 'JUN',7, 'JUL', 8, 'AUG', 9, 'SEP',10, 'OCT', 11, 'NOV',12,"
        cmdText += "'DEC') AS month1 ,"
        cmdText += " withdrawlrequests.drawnamount  AS Amount,withdrawlrequests.req_status AS status ,"
        cmdText += " withdrawlrequests.actiondate as Approval_date "
        cmdText += " from withdrawlrequests where withdrawlrequests.member_id = " + MemberId.ToString + ""
        Me.DataAdapter.SelectCommand.CommandText = cmdText
        Me.DataAdapter.SelectCommand.Parameters.Clear()

        Dim res = New DataTable
        Try
            Me.DataAdapter.Fill(res)
        Finally
            Me.DataAdapter.SelectCommand.CommandText = cmdText
        End Try

        Return res
    End Function

    ''' <summary>
    ''' Sums transactionhistory amounts per member and trial_startdate month for members whose name
    ''' or origin equals AppName. It then merges rows that share app title, company, month label and
    ''' usernumber. The month comes from the member's trial_startdate, not from the transaction's
    ''' own date.
    ''' </summary>
    Public Function GetCompanyDetailByAppName(ByVal AppName As String) As DataTable
        Me.DataAdapter.SelectCommand = Me.CommandCollection(3).Clone()
        Dim cmdText = "select t.app_title,sum(t.total_earned) as TOTAL_EARNED,t.company_name ,t.month_name ,t.usernumber"
        cmdText += " from (   select  members.member_id, members.usernumber,members.name app_title, members.company_name ,"
        cmdText += "  decode(extract(month from  CAST(trial_startdate AS DATE)),1, 'JAN',2, 'FEB',3, 'MAR', 4, 'APR',5,"
        cmdText += "      'MAY',6, 'JUN',7, 'JUL', 8, 'AUG', 9, 'SEP',10, 'OCT', 11, 'NOV',12, 'DEC')"
        cmdText += " || ' ' ||extract(year from   CAST(trial_startdate AS DATE)) MONTH_NAME,SUM(th.amount)"
        cmdText += " TOTAL_EARNED,0 TOTAL_WIDRAW, 0 NET_BALANCE"
        cmdText += " from members"
        cmdText += "  join transactionhistory th on th.member_id = members.member_id "
        Dim safeAppName = EscapeSqlLiteral(AppName)
        cmdText += " where (members.name = '" + safeAppName + "' or members.origin = '" + safeAppName + "')"
        cmdText += "group by "
        cmdText += " members.member_id ,members.usernumber   , members.name, members.company_name  ,"
        cmdText += " EXTRACT(MONTH from CAST(trial_startdate AS DATE) ),"
        cmdText += " EXTRACT(year from CAST(trial_startdate AS DATE) )   ) as t  group by"
        cmdText += "   t.app_title, t.company_name, t.month_name, t.usernumber"
        Me.DataAdapter.SelectCommand.CommandText = cmdText
        Me.DataAdapter.SelectCommand.Parameters.Clear()

        Dim res = New DataTable
        Try
            Me.DataAdapter.Fill(res)
        Finally
            Me.DataAdapter.SelectCommand.CommandText = cmdText
        End Try

        Return res
    End Function
#End Region

End Class


End Namespace
