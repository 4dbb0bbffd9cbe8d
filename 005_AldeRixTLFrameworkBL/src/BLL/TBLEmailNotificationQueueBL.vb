Imports AldeRix.TLDBUtils.Enumerations
Imports System.Web
Imports AldeRix.TLSignupFrameworkBL

Namespace BLL
''' <summary>
''' Represents tblEmailNotification table
''' </summary>
''' <remarks></remarks>
Public Class TBLEmailNotificationQueueBL
    Inherits DAL.TLEmailNotificationQueueTableAdapters.tblEmailNotificationQueueTableAdapter

#Region " Enums "

    ''' <summary>
    ''' Type of notifications queue
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum QueueType As Byte
        ''' <summary>
        ''' Zero is not a member of this enum. GetNotifications treats zero as no queue.
        ''' </summary>
        Immediately = 1
        Hourly = 2
        Daily = 3
        ''' <summary>
        ''' No queue chosen. TBLUsersBL stores it as 0.
        ''' </summary>
        Undefined = 255
    End Enum

#End Region

#Region " Constructor(s) "

    Public Sub New(ByVal tran As System.Data.OleDb.OleDbTransaction, ByVal dbtype As TLDBTYPE)
        m_dbtype = dbtype
        SQLTransaction = tran
    End Sub

#End Region

#Region " Methods "

    ''' <summary>
    ''' Returns datatable of notifications based on type of notifications queue
    ''' </summary>
    ''' <param name="filter"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetNotifications(ByVal filter As QueueType) As DAL.TLEmailNotificationQueue.tblEmailNotificationQueueDataTable
        ' Callers get Nothing here rather than an empty table, so they must check for it before
        ' use.
        If filter = 0 Then Return Nothing
        Return GetByQueueType(filter)
    End Function

    ''' <summary>
    ''' Deletes notification from queue by ID
    ''' </summary>
    ''' <param name="id"></param>
    ''' <remarks></remarks>
    Public Sub DeleteNotificationFromQueue(ByVal id As String)
        DeleteNotification(id)
    End Sub

    ''' <summary>
    ''' The lookup runs through a users adapter bound to this same transaction and database type.
    ''' </summary>
    Public Function GetUserEmailAddress(ByVal userID As Long) As String
        Dim userBL As New TBLUsersBL(SQLTransaction, m_dbtype)
        Return userBL.GetUserEmailByID(userID)
    End Function

    Private Function GetUserNotificationQueueType(ByVal userID As Long) As QueueType
        Dim userBL As New TBLUsersBL(SQLTransaction, m_dbtype)
        Return userBL.GetNotificationQueueTypeByUserID(userID)
    End Function

    ''' <summary>
    ''' Adds user notification to notifications queue
    ''' </summary>
    ''' <param name="userID">user notification to be sent to</param>
    ''' <param name="subject">subject of notification</param>
    ''' <param name="body">body of notification</param>
    ''' <remarks></remarks>
    Public Sub AddNotification(ByVal userID As Long, _
                               ByVal subject As String, _
                               ByVal body As String, _
                               ByVal containerID As Long, _
                               ByVal workshopID As Long)

        Dim qType As QueueType = GetUserNotificationQueueType(userID)
        Dim workshopBL As New TBLWorkshopsBL(SQLTransaction, m_dbtype)

        ' The generator builds the mail body from the given text, container, workshop name and
        ' current time. The raw body is not stored on its own.
        Dim mailGenerator As New MailBodyGenerator()
        mailGenerator.Body = body
        mailGenerator.ContainerId = containerID
        mailGenerator.CreationDate = Date.Now
        mailGenerator.Subject = subject
        mailGenerator.WorkshopName = workshopBL.GetWorkshopNameByWorkshopID(workshopID)

        Dim emailAddress As String = GetUserEmailAddress(userID)

        Dim memberID As Long = 0
        Try
            ' Outside a web request, or without Member_ID in session, any failure leaves memberID
            ' at zero.
            memberID = CType(HttpContext.Current.Session("Member_ID"), Long)
        Catch ex As Exception

        End Try

        ' The queue lives in the signup database on its own connection and transaction. Committing
        ' it does not commit this adapter's transaction, nor the reverse.
        Dim signup As New SignupFramework(SecureConfig.Setting("ConnStrSignup"), SecureConfig.SettingAsDbType("DbTypeSignup"))
        signup.tlconn.Connect()
        Try
            mailGenerator.init(SQLTransaction, m_dbtype)
            Dim notificationsQueue As New TLSignupFrameworkBL.BLL.TLSNotificationsQueueBL(signup.tlconn.GetTransaction().Transaction, signup.tlconn.DatabaseServerType)

            Dim queueLastTry As Date? = Nothing

            ' With no member ID nothing is inserted, but the signup transaction is still committed
            ' and the connection closed.
            If memberID > 0 Then
                ' The body is stored as UTF-8 bytes, so readers must decode it as UTF-8.
                notificationsQueue.Insert(Date.Now, memberID, userID, emailAddress, Text.Encoding.UTF8.GetBytes(mailGenerator.GenerateBody()), subject, queueLastTry)
            End If
            ' This commit is reached only if generation and insert did not throw. Finally
            ' disconnects in every case.
            signup.tlconn.GetTransaction.Commit()
        Finally
            signup.tlconn.Disconnect()
        End Try

        
    End Sub

    ''' <summary>
    ''' Dates arrive as preformatted strings and appear in the body unchanged.
    ''' </summary>
    Public Sub AddNotification_DueDateChanged(ByVal userID As Long, ByVal containerID As Long, ByVal containerName As String, ByVal containerDesc As String, ByVal oldDate As String, ByVal newDate As String, ByVal workshopID As Long)
        Dim systemSettingsBL As New TBLSystemSettingsBL(SQLTransaction, m_dbtype)
        Dim tlAlias As String = systemSettingsBL.GetVelroRexAlias()

        Dim subject As String = tlAlias & " item Due date is changed"

        Dim containerBL As New TBLContainersBL(SQLTransaction, m_dbtype)
        'to be used in body message to display the type of item
        Dim mainItemCaption As String = containerBL.GetMainItemCaption(containerID)
        ' The alias becomes part of the format string, so it must not contain braces. Example:
        ' alias "Lead", caption "Task", name "Report", desc "Q3", dates 1/5 and 2/5 give "Due date
        ' of Lead Task 'Report (Q3)' is changed from 1/5 to 2/5".
        Dim body As String = String.Format("Due date of " & tlAlias & " {4} '{0} ({1})' is changed from {2} to {3}", containerName, containerDesc, oldDate, newDate, mainItemCaption)
        Me.AddNotification(userID, subject, body, containerID, workshopID)
    End Sub

    ''' <summary>
    ''' Unlike the other messages, this body carries neither the alias nor the item caption.
    ''' </summary>
    Public Sub AddNotification_NewEntityAssigned(ByVal userID As Long, ByVal containerID As Long, ByVal containerName As String, ByVal containerDesc As String, ByVal workshopID As Long)
        Dim systemSettingsBL As New TBLSystemSettingsBL(SQLTransaction, m_dbtype)
        Dim tlAlias As String = systemSettingsBL.GetVelroRexAlias()
        Dim subject As String = "New " & tlAlias & " item is assigned to You"
        Dim body As String = String.Format("New '{0} ({1})' is assigned to You", containerName, containerDesc)

        Me.AddNotification(userID, subject, body, containerID, workshopID)
    End Sub

    Public Sub AddNotification_EntityAssigned(ByVal userID As Long, _
                                              ByVal containerID As Long, _
                                              ByVal containerName As String, _
                                              ByVal containerDesc As String, _
                                              ByVal oldUserName As String, _
                                              ByVal workshopID As Long)

        Dim systemSettingsBL As New TBLSystemSettingsBL(SQLTransaction, m_dbtype)
        Dim tlAlias As String = systemSettingsBL.GetVelroRexAlias()
        Dim subject As String = tlAlias & " item is assigned to You"

        Dim containerBL As New TBLContainersBL(SQLTransaction, m_dbtype)
        'to be used in body message to display the type of item
        Dim mainItemCaption As String = containerBL.GetMainItemCaption(containerID)
        ' Example: alias "Lead", caption "Task", name "Report", desc "Q3", old user "User1" give
        ' "Lead Task 'Report (Q3)' is assigned to You (from User1)".
        Dim body As String = String.Format(tlAlias & " {3} '{0} ({1})' is assigned to You (from {2})", containerName, containerDesc, oldUserName, mainItemCaption)

        Me.AddNotification(userID, subject, body, containerID, workshopID)
    End Sub

    ''' <summary>
    ''' Add notification about ent creator
    ''' </summary>
    Public Sub AddNotification_EntityCreated(ByVal userID As Long, ByVal containerID As Long, _
                                             ByVal containerName As String, ByVal containerDesc As String, _
                                             ByVal workshopID As Long)
        ' A case-insensitive match of name and description selects the edit message instead of the
        ' creation one. Callers choose the message through these two arguments.
        Dim systemSettingsBL As New TBLSystemSettingsBL(SQLTransaction, m_dbtype)
        Dim tlAlias As String = systemSettingsBL.GetVelroRexAlias()
        Dim body As String
        Dim caption As String
        Dim subject As String

        '' in this case containerDesc contains 'Created by' field
        If String.Compare(containerName, containerDesc, True) <> 0 Then
            subject = "New " & tlAlias & " item is created"
            caption = containerName
            body = String.Format("New '{0} ({1})' is created by You", caption, containerDesc)

        Else
            ' it means that we only want to add info that this cont has been changed
            subject = tlAlias & " item is edited"
            ' This branch uses only the name, and caption is left unassigned.
            body = String.Format("'{0}' item was edited ", containerName)
        End If
        Me.AddNotification(userID, subject, body, containerID, workshopID)

    End Sub

    ''' <summary>
    ''' Add notification message about change container owner to user
    ''' </summary>
    ''' <param name="userID">user who will receive notification</param>
    ''' <param name="containerID">container ID</param>
    ''' <param name="containerName">container name</param>
    ''' <param name="containerDesc">container desc</param>
    ''' <param name="workshopID">for email queue type</param>
    ''' <remarks></remarks>
    Public Sub AddNotification_EntityOwnerChangedToUser(ByVal userID As Long, ByVal containerID As Long, _
                                                        ByVal containerName As String, ByVal containerDesc As String, _
                                                        ByVal newUserName As String, ByVal workshopID As Long)

        Dim systemSettingsBL As New TBLSystemSettingsBL(SQLTransaction, m_dbtype)
        Dim tlAlias As String = systemSettingsBL.GetVelroRexAlias()
        Dim body As String
        Dim caption As String
        Dim subject As String

        Dim containerBL As New TBLContainersBL(SQLTransaction, m_dbtype)
        'to be used in body message to display the type of item
        Dim mainItemCaption As String = containerBL.GetMainItemCaption(containerID)

        subject = tlAlias & " item owner changed"
        caption = containerName
        ' Both aliases are concatenated into the format string, so neither may contain braces.
        ' Example: user alias "Member", new user "User2" give "...is changed to Member 'User2'
        ' (from You)".
        body = String.Format("The ownership of " & tlAlias & " {3} '{0} ({1})' is changed to " & GetUserAlias() & " '{2}' (from You)", caption, containerDesc, newUserName, mainItemCaption)


        Me.AddNotification(userID, subject, body, containerID, workshopID)

    End Sub

    ''' <summary>
    ''' Add notification message about change container owner to workshop
    ''' </summary>
    ''' <param name="userID">user who will receive notification</param>
    ''' <param name="containerID">container ID</param>
    ''' <param name="containerName">container name</param>
    ''' <param name="containerDesc">container desc</param>
    ''' <param name="workshopName">new owner worskhop name - will be used in a message body</param>
    ''' <param name="workshopID">for email queue type</param>
    ''' <remarks></remarks>
    Public Sub AddNotification_EntityOwnerChangedToWorkshop(ByVal userID As Long, ByVal containerID As Long, _
                                                            ByVal containerName As String, ByVal containerDesc As String, _
                                                            ByVal workshopName As String, ByVal workshopID As Long)

        Dim systemSettingsBL As New TBLSystemSettingsBL(SQLTransaction, m_dbtype)
        Dim tlAlias As String = systemSettingsBL.GetVelroRexAlias()
        Dim body As String
        Dim caption As String
        Dim subject As String

        Dim containerBL As New TBLContainersBL(SQLTransaction, m_dbtype)
        'to be used in body message to display the type of item
        Dim mainItemCaption As String = containerBL.GetMainItemCaption(containerID)

        subject = tlAlias & " item owner changed"
        caption = containerName
        ' The new owner here is a workshop. The recipient is still the previous owner given by
        ' userID.
        body = String.Format("The ownership of " & tlAlias & " {3} '{0} ({1})' is changed to " & GetWorkshopAlias() & "'{2}' (from You)", caption, containerDesc, workshopName, mainItemCaption)


        Me.AddNotification(userID, subject, body, containerID, workshopID)

    End Sub

    ''' <summary>
    ''' Each call creates a new settings adapter on the same transaction, and nothing is cached
    ''' between calls.
    ''' </summary>
    Private Function GetWorkshopAlias() As String
        Dim systemSettingsBL As New TBLSystemSettingsBL(SQLTransaction, m_dbtype)
        Return systemSettingsBL.GetWorkshopAlias
    End Function

    Private Function GetUserAlias() As String
        Dim systemSettingsBL As New TBLSystemSettingsBL(SQLTransaction, m_dbtype)
        Return systemSettingsBL.GetUserAlias
    End Function

    Public Sub AddNotification_EntityClosed(ByVal userID As Long, ByVal containerID As Long, _
                                            ByVal containerName As String, ByVal containerDesc As String, _
                                            ByVal workshopID As Long)
        Dim systemSettingsBL As New TBLSystemSettingsBL(SQLTransaction, m_dbtype)
        Dim tlAlias As String = systemSettingsBL.GetVelroRexAlias()
        Dim subject As String = "Requested " & tlAlias & " item is closed"

        Dim containerBL As New TBLContainersBL(SQLTransaction, m_dbtype)
        'to be used in body message to display the type of item
        Dim mainItemCaption As String = containerBL.GetMainItemCaption(containerID)

        ' Example: alias "Lead", caption "Task", name "Report", desc "Q3" give "Requested Lead
        ' Task 'Report (Q3)' is closed".
        Dim body As String = String.Format("Requested " & tlAlias & " {2} '{0} ({1})' is closed", containerName, containerDesc, mainItemCaption)

        Me.AddNotification(userID, subject, body, containerID, workshopID)
    End Sub

#End Region

End Class
End Namespace
