Imports System.Text
Imports AldeRix.TLFrameworkBL.BLL
Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLDBUtils.Enumerations
Imports AldeRix.TLDBUtils

Namespace StatusEmails
''' <summary>
''' Classic Status Email Settings. Contains fields that are specific to classic status email.
''' </summary>
<Serializable()> _
Public Class StatusEmailSettings

    Public Sub New()
    End Sub

    Private FShowPastTasks As Boolean
    Private FShowWithinDueTasks As Boolean
    Private FClosedPastTasks As Boolean
    ''' <summary>
    ''' Number of days past the due date before an active task counts as overdue; SendStatusEmail
    ''' compares DueDate against now minus this value.
    ''' </summary>
    Private FPastDays As Integer
    Private FWithinDays As Integer
    ''' <summary>
    ''' Look-back window in days for closed tasks; a task qualifies when its EndDate is no earlier
    ''' than now minus this value.
    ''' </summary>
    Private FClosedDays As Integer
    ''' <summary>
    ''' When set, SendStatusEmail queries every workshop the user belongs to instead of only the
    ''' workshop passed in.
    ''' </summary>
    Private FAllMyWorkshops As Boolean
    ''' <summary>
    ''' Of the values of this setting, SendStatusEmail tests only MyTasks, which limits the query to
    ''' containers owned by the calling user.
    ''' </summary>
    Private FObjectToSend As StatusEmailObjectToSend
    Private FNotifyMe As Boolean
    Private FNotifyOwner As Boolean
    Private FNotifyRequestor As Boolean
    Private FDayOfWeek As Integer
    Private FExecutionType As TStatusReportType

    Public Property DayOfWeek() As Integer
        Get
            Return FDayOfWeek
        End Get
        Set(ByVal Value As Integer)
            FDayOfWeek = Value
        End Set
    End Property
    Public Property ExecutionType() As TStatusReportType
        Get
            Return FExecutionType
        End Get
        Set(ByVal Value As TStatusReportType)
            FExecutionType = Value
        End Set
    End Property
    Public Property NotifyMe() As Boolean
        Get
            Return FNotifyMe
        End Get
        Set(ByVal Value As Boolean)
            FNotifyMe = Value
        End Set
    End Property
    Public Property NotifyOwner() As Boolean
        Get
            Return FNotifyOwner
        End Get
        Set(ByVal Value As Boolean)
            FNotifyOwner = Value
        End Set
    End Property
    Public Property notifyrequestor() As Boolean
        Get
            Return FNotifyRequestor
        End Get
        Set(ByVal Value As Boolean)
            FNotifyRequestor = Value
        End Set
    End Property
    Public Property ObjectToSend() As StatusEmailObjectToSend
        Get
            Return FObjectToSend
        End Get
        Set(ByVal Value As StatusEmailObjectToSend)
            FObjectToSend = Value
        End Set
    End Property
    Public Property AllMyWorkshops() As Boolean
        Get
            Return FAllMyWorkshops
        End Get
        Set(ByVal Value As Boolean)
            FAllMyWorkshops = Value
        End Set
    End Property
    Public Property ClosedDays() As Integer
        Get
            Return FClosedDays
        End Get
        Set(ByVal Value As Integer)
            FClosedDays = Value
        End Set
    End Property
    Public Property WithinDays() As Integer
        Get
            Return FWithinDays
        End Get
        Set(ByVal Value As Integer)
            FWithinDays = Value
        End Set
    End Property
    Public Property PastDays() As Integer
        Get
            Return FPastDays
        End Get
        Set(ByVal Value As Integer)
            FPastDays = Value
        End Set
    End Property
    Public Property ShowPastTasks() As Boolean
        Get
            Return FShowPastTasks
        End Get
        Set(ByVal Value As Boolean)
            FShowPastTasks = Value
        End Set
    End Property
    Public Property ShowWithinDueTasks() As Boolean
        Get
            Return FShowWithinDueTasks
        End Get
        Set(ByVal Value As Boolean)
            FShowWithinDueTasks = Value
        End Set
    End Property
    ''' <summary>
    ''' Backed by FClosedPastTasks; enables the closed-task section and its email.
    ''' </summary>
    Public Property ShowClosedPastTasks() As Boolean
        Get
            Return FClosedPastTasks
        End Get
        Set(ByVal Value As Boolean)
            FClosedPastTasks = Value
        End Set
    End Property
End Class
''' <summary>
''' Used for Status Email Sender
''' </summary>
''' <remarks></remarks>
Public Class StatusEmailSender
    Private Subdomain As String
    Private NotificationMailFrom As String
    ''' <summary>
    ''' Composite format string: {0} receives Subdomain and {1} the container ID, as used by
    ''' GetContainerURL.
    ''' </summary>
    Private ContainerLinkURLTemplate As String
    Private Output As String
    ''' <summary>
    ''' Filled at the start of each SendStatusEmail call and read by SendMail to add the unsubscribe
    ''' link, so SendMail only sees the value from the current run.
    ''' </summary>
    Private SysAdminEmail As String
    ''' <summary>
    ''' The class sends no mail itself; each finished message is handed to subscribers through this
    ''' event, with the recipient already formatted as "Name &lt;address&gt;".
    ''' </summary>
    Public Event OnSendEmail(ByVal Recipient As String, ByVal Subject As String, ByVal Body As String)
    Public Sub New(ByVal ContainerLinkURLTemplate As String, ByVal NotificationMailFrom As String, ByVal Subdomain As String)
        Me.Subdomain = Subdomain
        Me.NotificationMailFrom = NotificationMailFrom
        Me.ContainerLinkURLTemplate = ContainerLinkURLTemplate
    End Sub
    ''' <summary>
    ''' With template "{0}/c/{1}", Subdomain "sub" and ContainerID 42, the result is "sub/c/42".
    ''' </summary>
    Private Function GetContainerURL(ByVal ContainerID As Long) As String
        Return String.Format(ContainerLinkURLTemplate, Subdomain, ContainerID)
    End Function
    ''' <summary>
    ''' Sends Classic Status Email
    ''' </summary>
    ''' <param name="Settings">
    ''' When Settings.AllMyWorkshops is TRUE, tasks related to all user's workshops</param>
    ''' <remarks></remarks>
    Public Sub SendStatusEmail(ByVal Settings As StatusEmailSettings, ByVal WorkshopId As Long, ByVal UserId As Long, ByVal CompanyKey As String, ByVal ConnectionString As String, ByVal DatabaseServerType As TLDBTYPE)
        ' Stays empty unless AllMyWorkshops is set and the user has workshop memberships; an empty
        ' list makes the query fall back to the single WorkshopId.
        Dim WorkshopsList As String = ""
        ' Stays 0 when no global CanViewContainer permission exists; the value is passed to
        ' CanUserViewContainer in the task query.
        Dim VCPermissionID As Long = 0

        ' This first framework connection serves only the admin, membership and permission
        ' lookups, and it is closed in the Finally before the raw OleDb query runs.
        Dim fr As New TLFrameWorkBL(ConnectionString, DatabaseServerType, WorkshopId, UserId)
        With fr
            .tlconn.Connect()
            Try
                SysAdminEmail = GetSysAdminEmail(fr)

                If Settings.AllMyWorkshops Then
                    Dim WU As New BLL.TBLWorkshopUsersBL(.tlconn.GetTransaction.Transaction, .tlconn.DatabaseServerType)
                    Dim WUT As DAL.TLWorkshopUsers.tblWorkshopUsersDataTable = WU.GetByUserID(UserId)

                    If WUT.Rows.Count > 0 Then
                        Dim i As Integer = 0
                        With WUT
                            ' Joins the workshop IDs into a comma list for an SQL IN clause; IDs
                            ' 3, 7 and 9 give "3,7,9". The counter i only decides whether a comma
                            ' goes first.
                            For Each Row As DAL.TLWorkshopUsers.tblWorkshopUsersRow In WUT.Rows
                                If i = 0 Then
                                    WorkshopsList &= Row.Workshop_ID
                                Else
                                    WorkshopsList &= "," & Row.Workshop_ID
                                End If
                                i += 1
                            Next
                        End With
                    End If
                End If

                Dim PB As New BLL.TBLPermissionsBL(.tlconn.GetTransaction.Transaction, .tlconn.DatabaseServerType)

                Dim tP As DAL.TLPermissions.tblPermissionsDataTable = PB.GetGlobalPermissionByActionName("CanViewContainer")
                ' Only the first matching permission row is used.
                If tP.Count > 0 Then VCPermissionID = tP.Item(0).Permission_ID
            Finally
                .tlconn.Disconnect()
            End Try
        End With

        ' The task query runs on its own OleDb connection built from the same connection string,
        ' independent of the framework connection.
        Dim Conn As New OleDb.OleDbConnection(ConnectionString)
        Conn.Open()
        ' Selects distinct tasks attached to containers (attachment type flag 1), with container
        ' dates, owner name, requestor ID, category and workshop. It keeps rows only where
        ' CanUserViewContainer returns the container for this user and the container status is 1,
        ' 2 or 6.
        Dim SQL As String = "SELECT distinct X_TLTasks_tblTLTasks.Task_ID, X_TLTasks_tblTLTasks.Task_Title, tblContainers.Priority_ID, X_TLTasks_tblTLTasks.Task_Parent_ID, X_TLTasks_tblTLTasks.Task_Folder_ID, X_TLTasks_tblTLTasks.Task_Percent_Completed, X_TLTasks_tblTLTasks.Task_Comments, tblContainerDates.StartDate, tblContainerDates.DueDate, tblContainerDates.EndDate,  tblContainerDates.Recurring, tblContainerDates.ViewedDate, tblContainerDates.AssignedDate, tblContainerDates.FirmTargetDate,  tblContainerDates.CreatedDate, tblContainers.Status, tblContainerDates.LastModifiedDate,  tblPriority.Priority_Seq, tblUsers.User_ID,  tblUsers.User_FullName, tblContainers.User_ID Requestor_ID, tblCategory.Category_Name, tblContainers.Container_ID,  tblContainers.Container_Category_ID, tblWorkshops.Workshop_Name FROM X_TLTasks_tblTLTasks INNER JOIN tblAttachments ON X_TLTasks_tblTLTasks.Task_ID=tblAttachments.Attachment_Object_ID and tblAttachments.Attachment_Object_Type_ID=(select Object_ID from tblObjects where Object_Name='TLTasks') and tblAttachments.attachment_type_flag=1 INNER JOIN tblContainers on tblContainers.Container_ID = tblAttachments.Attachment_Container_ID INNER JOIN tblWorkshops on tblContainers.Workshop_ID = tblWorkshops.Workshop_ID INNER JOIN  tblContainerDates ON tblContainers.ContainerDate_ID = tblContainerDates.ContainerDate_ID INNER JOIN  tblUsers ON tblContainers.Owner_User_ID = tblUsers.User_ID left OUTER JOIN  tblPriority on tblPriority.priority_id = tblContainers.Priority_ID left OUTER JOIN tblCategory on tblCategory.Category_ID = tblContainers.CONTAINER_CATEGORY_ID Where tblAttachments.Attachment_Container_ID=(select c_id from CanUserViewContainer(" & UserId & "," & WorkshopId & ",tblAttachments.Attachment_Container_ID," & VCPermissionID & ",0, tblattachments.Attachment_Object_Table))   and tblContainers.Status in (1, 2, 6)"
        ' Either restricts to the user's workshop list or to the single workshop given by the
        ' caller.
        If WorkshopsList <> "" Then
            SQL &= " and tblContainers.Workshop_ID in (" & WorkshopsList & ") "
        Else
            SQL &= " and tblContainers.Workshop_ID=" & WorkshopId
        End If
        ' For MyTasks only containers owned by the caller are kept; otherwise owners other than
        ' the caller appear too.
        If Settings.ObjectToSend = StatusEmailObjectToSend.MyTasks Then SQL &= " and tblContainers.Owner_User_ID=" & UserId
        Dim Ad As New OleDb.OleDbDataAdapter(SQL, Conn)
        Dim DT As New DataTable
        Try
            ' FillSchema loads the source column types and keys into DT before Fill adds the rows.
            Ad.FillSchema(DT, SchemaType.Source)
            Ad.Fill(DT)
        Finally
            ' Disposing in Finally closes the connection even when filling fails.
            Conn.Dispose()
        End Try

        ' Each dictionary maps a recipient user ID (as a string) to HTML. The nine role
        ' dictionaries hold one section per role and category, and the three Mails dictionaries
        ' merge those sections into one body per recipient per category.
        Dim PastMails As New Dictionary(Of String, String)
        Dim WithinMails As New Dictionary(Of String, String)
        Dim ClosedPastMails As New Dictionary(Of String, String)
        Dim PastToOwner As New Dictionary(Of String, String)
        Dim WithinToOwner As New Dictionary(Of String, String)
        Dim ClosedPastToOwner As New Dictionary(Of String, String)
        Dim PastTorequestor As New Dictionary(Of String, String)
        Dim WithinTorequestor As New Dictionary(Of String, String)
        Dim ClosedPastTorequestor As New Dictionary(Of String, String)
        Dim PastToMe As New Dictionary(Of String, String)
        Dim WithinToMe As New Dictionary(Of String, String)
        Dim ClosedPastToMe As New Dictionary(Of String, String)

        'if there is at least one task, in the category
        Dim PastTasksExist As Boolean
        Dim WithinTasksExist As Boolean
        Dim ClosedPastTasksExist As Boolean

        ' A second framework connection for the settings and user lookups; it must stay open
        ' through the row loop and every SendMail call, since AddToList and SendMail query through
        ' SU.
        Dim tfr As TLFrameWorkBL = New TLFrameWorkBL(ConnectionString, DatabaseServerType, WorkshopId, UserId)
        tfr.tlconn.Connect()
        Try
            Dim SB As BLL.TBLSystemSettingsBL = New BLL.TBLSystemSettingsBL(tfr.tlconn.GetTransaction.Transaction, tfr.tlconn.DatabaseServerType)
            ' The alias becomes the first word of every subject line built in SendEmail.
            Dim TLName As String = SB.GetVelroRexAlias
            Dim SU As BLL.TBLUsersBL = New BLL.TBLUsersBL(tfr.tlconn.GetTransaction.Transaction, tfr.tlconn.DatabaseServerType)

            ' Each row yields at most one HTML table row per category, built in fresh builders and
            ' then copied into whichever role dictionaries the settings enable.
            For Each DR As DataRow In DT.Rows
                PastTasksExist = False
                Dim PastTasks As StringBuilder = New StringBuilder()
                If Settings.ShowPastTasks Then
                    If Not IsDBNull(DR("DueDate")) Then 'Skip tasks without due date
                        ' Overdue means Active and DueDate earlier than now minus PastDays; with
                        ' PastDays 2, a task due 3 days ago qualifies and one due 1 day ago does
                        ' not. VB And evaluates both sides, so Status and DueDate are always
                        ' converted.
                        If CInt(DR("Status")) = Defines.TLContainerStatus.Active And CDate(DR("DueDate")) < _
                            System.DateTime.Now.AddDays(-Settings.PastDays) Then

                            PastTasks.Append("<tr style=""font-size: 10pt"">")
                            ' Each row links the task title to its container page, followed by the
                            ' due date, the owner's full name and the workshop.
                            PastTasks.AppendFormat("<td> <a href={0}>{1}</a></td>", GetContainerURL(CLng(DR("Container_ID"))), DR("Task_Title"))
                            ' The date goes through ToString and CDate and is shown in the current
                            ' culture's short date format, without time.
                            PastTasks.AppendFormat("<td>  {0} </td>", CDate(DR("DueDate").ToString()).Date.ToShortDateString)
                            PastTasks.AppendFormat("<td>  {0} </td>", DR("User_FullName"))
                            PastTasks.AppendFormat("<td>  {0} </td>", DR("Workshop_Name"))
                            PastTasks.Append("</tr>")
                            PastTasks.Append(vbNewLine)
                            PastTasksExist = True
                        End If
                    End If
                End If

                WithinTasksExist = False
                Dim WithinTasks As StringBuilder = New StringBuilder()
                If Settings.ShowWithinDueTasks Then
                    If Not IsDBNull(DR("DueDate")) Then 'Skip tasks without due date
                        ' Upcoming means Active and DueDate between now and now plus WithinDays
                        ' inclusive; with WithinDays 7, a task due in 3 days qualifies. A task due
                        ' between now minus PastDays and now falls in neither list.
                        If CInt(DR("Status")) = Defines.TLContainerStatus.Active And _
                        CDate(DR("DueDate")) >= System.DateTime.Now And _
                        CDate(DR("DueDate")) <= System.DateTime.Now.AddDays(Settings.WithinDays) Then
                            WithinTasks.Append("<tr style=""font-size: 10pt"">")
                            WithinTasks.AppendFormat("<td> <a href={0}>{1}</a></td>", GetContainerURL(CLng(DR("Container_ID"))), DR("Task_Title"))
                            WithinTasks.AppendFormat("<td> {0} </td>", CDate(DR("DueDate").ToString()).Date.ToShortDateString)
                            WithinTasks.AppendFormat("<td> {0} </td>", DR("User_FullName"))
                            WithinTasks.AppendFormat("<td> {0} </td>", DR("Workshop_Name"))
                            WithinTasks.Append("</tr>")
                            WithinTasks.Append(vbNewLine)
                            WithinTasksExist = True
                        End If
                    End If
                End If

                ClosedPastTasksExist = False
                Dim ClosedPastTasks As StringBuilder = New StringBuilder()
                If Settings.ShowClosedPastTasks Then
                    ' Closed-task rows depend on EndDate rather than DueDate.
                    If Not IsDBNull(DR("EndDate")) Then 'Skip tasks without end date
                        ' Any status other than Active counts as closed here; among the statuses
                        ' the query admits, that leaves 2 and 6 when Active is 1.
                        If Not CInt(DR("Status")) = Defines.TLContainerStatus.Active And _
                         CDate(DR("EndDate")) >= System.DateTime.Now.AddDays(-Settings.ClosedDays) Then
                            ClosedPastTasks.Append("<tr style=""font-size: 10pt"">")
                            ClosedPastTasks.AppendFormat("<td> <a href={0}>{1}</a></td>", GetContainerURL(CLng(DR("Container_ID"))), DR("Task_Title"))
                            ' The date column for closed tasks shows EndDate, matching the "
                            ' Closed Date " header passed to AddToList.
                            ClosedPastTasks.AppendFormat("<td> {0} </td>", CDate(DR("EndDate").ToString()).Date.ToShortDateString)
                            ClosedPastTasks.AppendFormat("<td> {0} </td>", DR("User_FullName"))
                            ClosedPastTasks.AppendFormat("<td> {0} </td>", DR("Workshop_Name"))
                            ClosedPastTasks.Append("</tr>")
                            ClosedPastTasks.Append(vbNewLine)
                            ClosedPastTasksExist = True
                        End If
                    End If
                End If

                ' The owner is the container's Owner_User_ID, selected as User_ID. The same row
                ' fragment can go to the owner, the requestor and the caller, so one person in
                ' several roles receives it in several sections.
                If Settings.NotifyOwner Then
                    If PastTasksExist Then
                        AddToList(SU, PastToOwner, CLng(DR("User_ID")), PastTasks, "Overdue Tasks(Received as an Owner):", " Due Date ", CompanyKey)
                    End If
                    If WithinTasksExist Then
                        AddToList(SU, WithinToOwner, CLng(DR("User_ID")), WithinTasks, "Upcoming Tasks(Received as an Owner):", " Due Date ", CompanyKey)
                    End If

                    If ClosedPastTasksExist Then
                        AddToList(SU, ClosedPastToOwner, CLng(DR("User_ID")), ClosedPastTasks, "Closed Tasks(Received as an Owner):", " Closed Date ", CompanyKey)
                    End If
                End If
                If Settings.notifyrequestor Then
                    If PastTasksExist Then
                        ' Requestor_ID is the container's User_ID column from the query.
                        AddToList(SU, PastTorequestor, CLng(DR("Requestor_ID")), PastTasks, "Overdue Tasks(Received as a Requestor):", " Due Date ", CompanyKey)
                    End If
                    If WithinTasksExist Then
                        AddToList(SU, WithinTorequestor, CLng(DR("Requestor_ID")), WithinTasks, "Upcoming Tasks(Received as a Requestor):", " Due Date ", CompanyKey)
                    End If
                    If ClosedPastTasksExist Then
                        AddToList(SU, ClosedPastTorequestor, CLng(DR("Requestor_ID")), ClosedPastTasks, "Closed Tasks(Received as a Requestor):", " Closed Date ", CompanyKey)
                    End If
                End If
                If Settings.NotifyMe Then
                    If PastTasksExist Then
                        ' For NotifyMe the recipient is always the calling user, so the caller
                        ' receives every qualifying task the query returned.
                        AddToList(SU, PastToMe, UserId, PastTasks, "Overdue Tasks(Received as Me):", " Due Date ", CompanyKey)
                    End If
                    If WithinTasksExist Then
                        AddToList(SU, WithinToMe, UserId, WithinTasks, "Upcoming Tasks(Received as Me):", " Due Date ", CompanyKey)
                    End If
                    If ClosedPastTasksExist Then
                        AddToList(SU, ClosedPastToMe, UserId, ClosedPastTasks, "Closed Tasks(Received as Me):", " Closed Date ", CompanyKey)
                    End If
                End If
            Next

            ' Both buffers are reused as out targets of TryGetValue across all the merge loops
            ' below.
            Dim StrBuf As String = ""
            Dim StrBufTarget As String = ""

            If Settings.ShowPastTasks Then
                ' Merging runs in a fixed order: owner, then requestor, then me. A user holding
                ' several roles therefore gets the owner section first, each section closed with
                ' its own table tag.
                For Each BufKey As String In PastToOwner.Keys
                    ' The key comes from the dictionary itself, so TryGetValue always succeeds
                    ' here.
                    If PastToOwner.TryGetValue(BufKey, StrBuf) Then
                        StrBuf &= vbNewLine & "</table>"
                        If PastMails.TryGetValue(BufKey, StrBufTarget) Then
                            PastMails.Item(BufKey) = StrBufTarget & vbNewLine & StrBuf
                        Else
                            PastMails.Add(BufKey, StrBuf)
                        End If
                    End If
                Next
                For Each BufKey As String In PastTorequestor.Keys
                    If PastTorequestor.TryGetValue(BufKey, StrBuf) Then
                        StrBuf &= vbNewLine & "</table>"
                        If PastMails.TryGetValue(BufKey, StrBufTarget) Then
                            PastMails.Item(BufKey) = StrBufTarget & vbNewLine & StrBuf
                        Else
                            PastMails.Add(BufKey, StrBuf)
                        End If
                    End If
                Next
                For Each BufKey As String In PastToMe.Keys
                    If PastToMe.TryGetValue(BufKey, StrBuf) Then
                        StrBuf &= vbNewLine & "</table>"
                        If PastMails.TryGetValue(BufKey, StrBufTarget) Then
                            PastMails.Item(BufKey) = StrBufTarget & vbNewLine & StrBuf
                        Else
                            PastMails.Add(BufKey, StrBuf)
                        End If
                    End If
                Next
                ' Sends at most one overdue email per recipient. Each enabled category sends
                ' separately, so a recipient can receive up to three emails per run.
                SendMail(SU, PastMails, "Overdue Tasks", TLName, UserId)
            End If
            If Settings.ShowWithinDueTasks Then
                For Each BufKey As String In WithinToOwner.Keys
                    If WithinToOwner.TryGetValue(BufKey, StrBuf) Then
                        StrBuf &= vbNewLine & "</table>"
                        If WithinMails.TryGetValue(BufKey, StrBufTarget) Then
                            WithinMails.Item(BufKey) = StrBufTarget & vbNewLine & StrBuf
                        Else
                            WithinMails.Add(BufKey, StrBuf)
                        End If
                    End If
                Next
                For Each BufKey As String In WithinTorequestor.Keys
                    If WithinTorequestor.TryGetValue(BufKey, StrBuf) Then
                        StrBuf &= vbNewLine & "</table>"
                        If WithinMails.TryGetValue(BufKey, StrBufTarget) Then
                            WithinMails.Item(BufKey) = StrBufTarget & vbNewLine & StrBuf
                        Else
                            WithinMails.Add(BufKey, StrBuf)
                        End If
                    End If
                Next
                For Each BufKey As String In WithinToMe.Keys
                    If WithinToMe.TryGetValue(BufKey, StrBuf) Then
                        StrBuf &= vbNewLine & "</table>"
                        If WithinMails.TryGetValue(BufKey, StrBufTarget) Then
                            WithinMails.Item(BufKey) = StrBufTarget & vbNewLine & StrBuf
                        Else
                            WithinMails.Add(BufKey, StrBuf)
                        End If
                    End If
                Next
                SendMail(SU, WithinMails, "Upcoming Tasks", TLName, UserId)
            End If
            If Settings.ShowClosedPastTasks Then
                For Each BufKey As String In ClosedPastToOwner.Keys
                    If ClosedPastToOwner.TryGetValue(BufKey, StrBuf) Then
                        StrBuf &= vbNewLine & "</table>"
                        If ClosedPastMails.TryGetValue(BufKey, StrBufTarget) Then
                            ClosedPastMails.Item(BufKey) = StrBufTarget & vbNewLine & StrBuf
                        Else
                            ClosedPastMails.Add(BufKey, StrBuf)
                        End If
                    End If
                Next
                For Each BufKey As String In ClosedPastTorequestor.Keys
                    If ClosedPastTorequestor.TryGetValue(BufKey, StrBuf) Then
                        StrBuf &= vbNewLine & "</table>"
                        If ClosedPastMails.TryGetValue(BufKey, StrBufTarget) Then
                            ClosedPastMails.Item(BufKey) = StrBufTarget & vbNewLine & StrBuf
                        Else
                            ClosedPastMails.Add(BufKey, StrBuf)
                        End If
                    End If
                Next
                For Each BufKey As String In ClosedPastToMe.Keys
                    If ClosedPastToMe.TryGetValue(BufKey, StrBuf) Then
                        StrBuf &= vbNewLine & "</table>"
                        If ClosedPastMails.TryGetValue(BufKey, StrBufTarget) Then
                            ClosedPastMails.Item(BufKey) = StrBufTarget & vbNewLine & StrBuf
                        Else
                            ClosedPastMails.Add(BufKey, StrBuf)
                        End If
                    End If
                Next
                SendMail(SU, ClosedPastMails, "Closed Tasks", TLName, UserId)
            End If
        Finally
            ' The framework connection is released only after all sending is done, because
            ' SendMail still uses SU.
            tfr.tlconn.Disconnect()
        End Try

    End Sub
    ''' <summary>
    ''' Takes the first group named SystemAdmin and the first member of that group, and returns that
    ''' member's email. The result is Nothing when the group or its members are absent, in which
    ''' case SendMail leaves out the unsubscribe link.
    ''' </summary>
    Private Function GetSysAdminEmail(ByVal fr As TLFrameWorkBL) As String
        Dim GB As New BLL.TBLGroupsBL(fr.tlconn.GetTransaction.Transaction, fr.tlconn.DatabaseServerType)
        Dim tG As DAL.TLGroups.tblGroupsDataTable = GB.GetByGroupName("SystemAdmin")
        If tG.Rows.Count > 0 Then
            Dim G As DAL.TLGroups.tblGroupsRow = CType(tG.Rows(0), DAL.TLGroups.tblGroupsRow)
            Dim GMB As New BLL.TBLGroupMembershipBL(fr.tlconn.GetTransaction.Transaction, fr.tlconn.DatabaseServerType)
            Dim tGM As DAL.TLGroupMembership.tblGroupMembershipDataTable = GMB.GetByGroupID(G.Group_ID)
            If tGM.Rows.Count > 0 Then
                Dim GM As DAL.TLGroupMembership.tblGroupMembershipRow = CType(tGM.Rows(0), DAL.TLGroupMembership.tblGroupMembershipRow)
                Dim UB As New BLL.TBLUsersBL(fr.tlconn.GetTransaction.Transaction, fr.tlconn.DatabaseServerType)
                Return UB.GetUserEmailByID(GM.User_ID)
            End If
        End If
        Return Nothing

    End Function
    'MailsToSend - recipient UserID, string - mail body
    Private Sub SendMail(ByVal ubl As BLL.TBLUsersBL, ByVal MailsToSend As Dictionary(Of String, String), ByVal EmailSubject As String, ByVal TLName As String, ByVal OriginUserID As Long)
        Dim OriginUser As String = ""
        Dim OriginUserEMail As String = ""
        ' The originating user is the caller. When the lookup finds nobody, the footer shows empty
        ' name and address.
        Dim u As DAL.TLUsers.tblUsersDataTable = ubl.GetByID(OriginUserID)
        Dim ru As DAL.TLUsers.tblUsersRow

        If u.Count > 0 Then
            ru = u.Item(0)
            OriginUser = ru.User_FullName
            OriginUserEMail = ru.User_Email
        End If

        For Each uID As String In MailsToSend.Keys
            Dim MailToSend As String = ""
            MailsToSend.TryGetValue(uID, MailToSend)

            ' Recipients with an empty body are skipped.
            If Not String.IsNullOrEmpty(MailToSend) Then

                ' The recipient is looked up again; a user no longer found gets no mail.
                u = ubl.GetByID(CLng(uID))
                If u.Rows.Count > 0 Then
                    ru = CType(u.Rows(0), DAL.TLUsers.tblUsersRow)

                    MailToSend &= vbNewLine & "</table>"
                    Dim Buf As New StringBuilder
                    ' Wraps the merged sections in a full HTML page with inline styles. The
                    ' tableheader class styles the header rows that AddToList inserts.
                    Buf.Append("<html>" & vbNewLine)
                    Buf.Append("<head>" & vbNewLine)
                    Buf.Append("<style>")
                    Buf.Append(vbTab & ".tableheader {background-color:#BBCC88;font-family:""Arial""; font-size: 10pt; font-weight: bold; }" & vbLf)
                    Buf.Append(vbTab & "body, td, pre {font-family:""Arial""; font-size: 10pt; }" & vbLf)
                    Buf.Append("</style>")
                    Buf.Append("</head>" & vbNewLine)
                    Buf.Append("<body style=""background-color:#EEFFBB "">" & vbNewLine)
                    Buf.Append(MailToSend)
                    Buf.Append("<br/>" & vbNewLine)
                    Buf.Append("<div style=""font-family:""Arial""; font-size: 8pt;"">" & vbNewLine)
                    ' The footer names the user whose settings produced this mail, not the
                    ' recipient.
                    Buf.Append(String.Format("Status mail is originated by {0} ({1})", OriginUser, OriginUserEMail))
                    Buf.Append("</div>" & vbNewLine)
                    If SysAdminEmail IsNot Nothing Then
                        Buf.Append("To unsubscribe from this mailing list, please contact <a href=""mailto:")
                        Buf.Append(SysAdminEmail)
                        Buf.Append(""">Database Administrator</a>")
                    End If
                    Buf.Append("</body>")
                    ' User_Email was checked for null in AddToList when the recipient's first
                    ' section was created.
                    SendEmail(ru.User_Email, ru.User_FullName, Buf.ToString, EmailSubject, TLName)

                End If
            End If
        Next
    End Sub
    'MailsToSend - recipient UserID, mail body
    Private Sub AddToList(ByVal ubl As BLL.TBLUsersBL, ByVal MailsToSend As Dictionary(Of String, String), ByVal UserID As Long, ByVal SB As StringBuilder, ByVal ListName As String, ByVal FieldName As String, ByVal CompanyKey As String)
        ' Runs only when exactly one user row exists and that user has an email. The first
        ' fragment for a recipient opens a section with company, list title, table and header row.
        ' Later fragments for the same recipient are appended after a newline.
        Dim Buf As StringBuilder
        Dim u As DAL.TLUsers.tblUsersDataTable = ubl.GetByID(UserID)
        If u.Rows.Count = 1 Then
            Dim uRow As DAL.TLUsers.tblUsersRow = CType(u.Rows(0), DAL.TLUsers.tblUsersRow)
            If Not uRow.IsUser_EmailNull Then
                Dim OB As String = ""
                If Not MailsToSend.TryGetValue(uRow.User_ID.ToString, OB) Then
                    Buf = New StringBuilder
                    Buf.AppendLine(SB.ToString)
                    ' Every Insert goes to position 0, so the final order is the reverse of these
                    ' calls: break, "Company: key", break, list title, table, then the header
                    ' cells Task Name, FieldName, Owner and Workshop.
                    Buf.Insert(0, "</tr>" & vbNewLine)
                    Buf.Insert(0, "<td>Workshop</td>" & vbNewLine)
                    Buf.Insert(0, "<td>Owner</td>" & vbNewLine)
                    Buf.Insert(0, "<td>" & FieldName & "</td>" & vbNewLine)
                    Buf.Insert(0, "<td>Task Name</td>" & vbNewLine)
                    Buf.Insert(0, "<tr class=tableheader >" & vbNewLine)
                    Buf.Insert(0, "<table>" & vbNewLine)
                    Buf.Insert(0, ListName & "<br/><br/>" & vbNewLine)
                    Buf.Insert(0, "<br/>" & vbNewLine)
                    Buf.Insert(0, "Company: " & CompanyKey)
                    Buf.Insert(0, "<br/>" & vbNewLine)
                    ' The key comes from UserID.ToString, which the merge loops and SendMail later
                    ' parse back with CLng.
                    MailsToSend.Add(UserID.ToString, Buf.ToString)
                Else
                    MailsToSend.Item(UserID.ToString) = OB & vbNewLine & SB.ToString
                End If
            End If
        End If
    End Sub
    Private Sub SendEmail(ByVal email As String, ByVal UserName As String, ByVal Body As String, ByVal Subject As String, ByVal TLName As String)

        ' With TLName "X" and Subject "Overdue Tasks", the subject reads "X Status Email (Overdue
        ' Tasks)".
        RaiseEvent OnSendEmail(UserName & " <" & email & ">", TLName & " Status Email" & " (" & Subject & ")", Body)
    End Sub

End Class

End Namespace
