' Keeps chat rooms in memory, in a Hashtable stored in HttpApplicationState. The key is the
' session's database key and workshop, plus the sorted pair of user IDs for a private chat.
' GetChat finds or creates a room under a lock on the application object. Each Chat then guards
' its chatters and message list with SyncLock Me, which is the same monitor used by
' Monitor.Enter(Me). Clients poll GetMessagesHtml, which stores the last delivered message index
' and the room's active GUID in the session; a clear gives a new GUID and forces a full reload.
' Activity timestamps are kept apart in application state, under keys built from a company key and
' the workshop.
Imports System.Text
Imports System.Web
Imports AldeRix.TLFrameworkBL.PluginKit

Namespace Chat

Public Class Chat

    Public Shared APPLICATION_CHATS As String = "VelroRex.Chat.ChatObject"

    Private Shared Function GetChatActivityKey(ByVal companyKey As String, ByVal workshopID As Int64) As String
        Return String.Format("TLChat-{0}-{1}-Activity", companyKey, workshopID)
    End Function

    Public Shared Sub UpdateChatActivity(ByVal app As HttpApplicationState, ByVal companyKey As String, ByVal workshopID As Int64)
        Dim activityKey As String = GetChatActivityKey(companyKey, workshopID)
        app(activityKey) = DateTime.Now
    End Sub

    ''' <summary>
    ''' Sorting the two user IDs with Min and Max makes the key the same from both sides: users 7
    ''' and 3 both give "TLChat-db-42-3-7-Activity".
    ''' </summary>
    Private Shared Function GetChatActivityKey(ByVal companyKey As String, ByVal workshopID As Int64, ByVal FirstUserId As Int64, ByVal SecondUserId As Int64) As String
        Return String.Format("TLChat-{0}-{1}-{2}-{3}-Activity", companyKey, workshopID, Math.Min(FirstUserId, SecondUserId), Math.Max(FirstUserId, SecondUserId))
    End Function

    ''' <summary>
    ''' If either user ID is not positive, the timestamp goes under the workshop-wide key instead of
    ''' a private-chat key.
    ''' </summary>
    Public Shared Sub UpdateChatActivity(ByVal app As HttpApplicationState, ByVal companyKey As String, ByVal workshopID As Int64, ByVal FirstUserId As Int64, ByVal SecondUserId As Int64)
        Dim activityKey As String = Nothing
        If FirstUserId > 0 AndAlso SecondUserId > 0 Then
            activityKey = GetChatActivityKey(companyKey, workshopID, FirstUserId, SecondUserId)
        Else
            activityKey = GetChatActivityKey(companyKey, workshopID)
        End If

        app(activityKey) = DateTime.Now
    End Sub

    ''' <summary>
    ''' DateTime.MinValue means no activity has been recorded for this key yet.
    ''' </summary>
    Public Shared Function GetChatActivity(ByVal app As HttpApplicationState, ByVal companyKey As String, ByVal workshopID As Int64) As DateTime
        Dim activityKey As String = GetChatActivityKey(companyKey, workshopID)
        If app(activityKey) Is Nothing Then Return DateTime.MinValue
        Return CType(app(activityKey), DateTime)
    End Function

    Public Shared Function GetChatActivity(ByVal app As HttpApplicationState, ByVal companyKey As String, ByVal workshopID As Int64, ByVal FirstUserId As Int64, ByVal SecondUserId As Int64) As DateTime
        Dim activityKey As String = GetChatActivityKey(companyKey, workshopID, FirstUserId, SecondUserId)
        If app(activityKey) Is Nothing Then Return DateTime.MinValue
        Return CType(app(activityKey), DateTime)
    End Function

    ''' <summary>
    ''' Builds the room key from session values, for example "db1:42" for the public room or
    ''' "db1:42:3:7" for a private chat between users 3 and 7, in whichever order they appear.
    ''' </summary>
    Public Shared Function GetChatKey(ByVal Session As System.Web.SessionState.HttpSessionState, ByVal SecondUserId As Int64) As String
        Dim key As String
        Dim dbkey As String = CType(Session("DatabaseServerKey"), String)
        Dim workshopId As Int64 = CType(Session("Workshop_ID"), Int64)
        key = dbkey & ":" & workshopId.ToString()
        If SecondUserId > 0 Then
            Dim FirstUserId As Int64 = CType(Session("User_ID"), Int64)
            key += ":" & Math.Min(FirstUserId, SecondUserId).ToString() & ":" & Math.Max(FirstUserId, SecondUserId).ToString()
        End If

        Return key
    End Function


    Public Shared Function GetChat(ByRef app As HttpApplicationState, ByRef Session As System.Web.SessionState.HttpSessionState) As Chat
        Return GetChat(app, Session, 0)
    End Function

    ''' <summary>
    ''' Locking the application object makes the lookup and the insert one step; without it two
    ''' requests could both miss and call Hashtable.Add with the same key, which throws.
    ''' </summary>
    Public Shared Function GetChat(ByRef app As HttpApplicationState, ByRef Session As System.Web.SessionState.HttpSessionState, ByVal SecondUserId As Int64) As Chat
        System.Threading.Monitor.Enter(app)
        Try
            Dim chats As Hashtable = CType(app.Get(APPLICATION_CHATS), Hashtable)
            If chats Is Nothing Then
                chats = New Hashtable
                app.Set(APPLICATION_CHATS, chats)
            End If

            Dim ch As Chat = CType(chats(GetChatKey(Session, SecondUserId)), Chat)

            If ch Is Nothing Then
                ch = New Chat()
                ' Creator and second user are set only for private rooms; a public room keeps both
                ' at 0, and other methods use that to tell the two kinds of room apart.
                If SecondUserId > 0 Then
                    ch.CreatorUserId = CType(Session("User_ID"), Int64)
                    ch.SecondUserId = SecondUserId
                End If
                chats.Add(GetChatKey(Session, SecondUserId), ch)
            End If

            Return ch
        Finally
            System.Threading.Monitor.Exit(app)
        End Try
    End Function

    Private Function GetChatMessages(ByVal context As HttpContext, ByRef LastMessageIndex As Int64, ByRef Session As System.Web.SessionState.HttpSessionState) As List(Of ChatMessage)
        Return GetChatMessages(context, LastMessageIndex, Session, 0)
    End Function

    ''' <summary>
    ''' Copies the messages after LastMessageIndex and moves the ByRef index to the last one.
    ''' Starting at -1 with 3 stored messages returns items 0 to 2 and sets the index to 2. If the
    ''' list was cleared and is now shorter, nothing is returned and the index drops to Count - 1.
    ''' </summary>
    Private Function GetChatMessages(ByVal context As HttpContext, ByRef LastMessageIndex As Int64, ByRef Session As System.Web.SessionState.HttpSessionState, ByVal SecondUserId As Int64) As List(Of ChatMessage)
        System.Threading.Monitor.Enter(Me)
        Try
            Dim RetLIst As List(Of ChatMessage) = New List(Of ChatMessage)
            For loopCtr As Int32 = LastMessageIndex + 1 To _messages.Count - 1
                RetLIst.Add(_messages(loopCtr))
            Next
            LastMessageIndex = _messages.Count - 1
            Return RetLIst
        Finally
            System.Threading.Monitor.Exit(Me)
        End Try
    End Function

    Public Shared Function GetLastChatMessage(ByVal context As HttpContext) As ChatMessage
        Return GetLastChatMessage(context, 0)
    End Function

    ''' <summary>
    ''' Returns Nothing for an empty room; the lock stops a concurrent ClearChat from emptying the
    ''' list between the count check and the read.
    ''' </summary>
    Public Shared Function GetLastChatMessage(ByVal context As HttpContext, ByVal SecondUserId As Int64) As ChatMessage
        Dim ch As Chat
        If SecondUserId > 0 Then
            ch = GetChat(context.Application, context.Session, SecondUserId)
        Else
            ch = GetChat(context.Application, context.Session)
        End If

        System.Threading.Monitor.Enter(ch)
        Try
            If ch._messages.Count = 0 Then Return Nothing
            Return ch._messages(ch._messages.Count - 1)
        Finally
            System.Threading.Monitor.Exit(ch)
        End Try
    End Function

    Public ReadOnly Property ActiveChatGuid() As String
        Get
            Return _activeChatGuid
        End Get
    End Property

    Public Property CreatorUserId() As Int64
        Get
            Return _creatorUserId
        End Get
        Set(ByVal value As Int64)
            _creatorUserId = value
        End Set
    End Property

    Public Property SecondUserId() As Int64
        Get
            Return _secondUserId
        End Get
        Set(ByVal value As Int64)
            _secondUserId = value
        End Set
    End Property

    ''' <summary>
    ''' Records activity under the private key when this room has a second user, otherwise under the
    ''' workshop key, matching how the room was created in GetChat.
    ''' </summary>
    Public Sub UpdateActivity(ByVal context As HttpContext)
        Dim dbkey As String = CType(context.Session("DatabaseServerKey"), String)
        If SecondUserId > 0 Then
            UpdateChatActivity(context.Application, dbkey, CType(context.Session("Workshop_ID"), Int64), CreatorUserId, SecondUserId)
        Else
            UpdateChatActivity(context.Application, dbkey, CType(context.Session("Workshop_ID"), Int64))
        End If
    End Sub


    ''' <summary>
    ''' The session user is looked up and added under the room lock, so only the first request for a
    ''' user creates a Chatter, posts the join message and updates activity. Later calls return the
    ''' existing Chatter.
    ''' </summary>
    Public Function CheckUser(ByVal context As HttpContext, ByVal WorkshopId As Int64, ByVal pm As TLPluginManager) As Chatter
        Dim userId As Int64 = CType(context.Session("User_ID"), Int64)
        Dim user As Chatter = Nothing
        SyncLock Me
            If Chatters.ContainsKey(userId) Then
                user = Chatters(userId)
            Else
                Dim strusername As String = pm.GetUserName(userId)
                user = New Chatter(userId, strusername)
                AddChatter(user)
                UpdateActivity(context)
            End If
        End SyncLock

        Return user
    End Function

    Public Function GetMessagesHtml(ByVal context As HttpContext, ByVal Session As System.Web.SessionState.HttpSessionState) As String
        Dim LastMessageIndex As Int64 = -1
        Dim Incremental As Boolean = False
        Dim CurrentUserIsCreator As Boolean = False
        If context.Request.Params("incremental") = "1" Then
            Incremental = True
        End If

        If context.Request.Params("clear") = "1" Then
            Me.ClearChat()
        End If

        ' A missing or different stored GUID means the room was cleared or replaced since this
        ' session last polled, so the reply must be a full, non-incremental one.
        If context.Session("VelroRex.Chat.ActiveChatGuid") Is Nothing OrElse Not Me.ActiveChatGuid.Equals(CType(context.Session("VelroRex.Chat.ActiveChatGuid"), String)) Then
            context.Session("VelroRex.Chat.ActiveChatGuid") = Me.ActiveChatGuid
            Incremental = False
        End If

        ' When the reply is not incremental, the index is reset to -1 so every stored message is
        ' sent again.
        If context.Session("VelroRex.Chat.LastMessageIndex") Is Nothing Or Incremental = False Then
            context.Session("VelroRex.Chat.LastMessageIndex") = LastMessageIndex
        Else
            LastMessageIndex = CType(context.Session("VelroRex.Chat.LastMessageIndex"), Int64)
        End If

        Dim Messages As List(Of ChatMessage) = GetChatMessages(context, LastMessageIndex, Session)
        context.Session("VelroRex.Chat.LastMessageIndex") = LastMessageIndex

        Dim sb As New StringBuilder()


        ' The marker at the start of a response shows that it holds the whole message list, not
        ' just new messages.
        If Not Incremental Then
            sb.Append("<!--clear-->")
        End If

        For indx As Int32 = 0 To Messages.Count - 1
            Dim Style As String = ""
            sb.Append("<div class=""chatMessage"">")
            sb.Append("<div class=""chatMessageHeader"">")
            sb.Append("<span class=""chatMessageSenderName"">" & HttpUtility.HtmlEncode(Messages(indx).SenderName) & "</span>&nbsp;<span class=""chatMessageTime"">" & HttpUtility.HtmlEncode(Messages(indx).TimeStamp.ToLocalTime.ToString) & "&nbsp;</span>")
            sb.Append("</div>")
            sb.Append("<div class=""chatMessageContent"" lang=""" & HttpUtility.HtmlEncode(Messages(indx).Language) & """>")
            sb.Append(HttpUtility.HtmlEncode(Messages(indx).Content))
            sb.Append("</div>")

            ' A translation placeholder is added only when a target language is given and differs
            ' from the source, ignoring case and spaces. Its id joins the message Id and the
            ' target, for example "message12fr".
            If Not Messages(indx).LanguageTo Is Nothing AndAlso Messages(indx).LanguageTo.Trim() <> "" AndAlso (Messages(indx).LanguageTo.ToUpper().Trim() <> Messages(indx).Language.ToUpper().Trim()) Then
                sb.Append("<div class=""chatMessageTranslate"" id=""message" & Messages(indx).Id.ToString() & HttpUtility.HtmlEncode(Messages(indx).LanguageTo) & """ lang=""" & HttpUtility.HtmlEncode(Messages(indx).LanguageTo) & """></div>")
            End If


            sb.Append("</div>")
        Next

        Return sb.ToString()

    End Function
    ''' <summary>
    ''' Only checks whether a private room with UserId already exists; unlike GetChat it never
    ''' creates one.
    ''' </summary>
    Public Function isChatCratedForUser(ByVal context As HttpContext, ByVal UserId As Int64) As Boolean
        Dim chats As Hashtable = CType(context.Application.Get(APPLICATION_CHATS), Hashtable)
        If Not chats Is Nothing AndAlso Not chats(GetChatKey(context.Session, UserId)) Is Nothing Then Return True
        Return False
    End Function
    Public Function GetUsersHtml(ByVal context As HttpContext, ByVal WorkshopId As Int64) As String
        Dim sb As New StringBuilder()

        SyncLock Me
            ' In the public room each other chatter becomes a link that calls selectUserTo with
            ' their ID, with an icon when a private chat already exists. The current user is shown
            ' as plain text.
            If Me.SecondUserId = 0 Then
                For Each currentChatUser As Int64 In Chatters.Keys
                    sb.Append("<li style=""padding: 2px; margin: 0px"">")
                    If context.Session("User_ID").ToString <> Chatters(currentChatUser).ID.ToString Then
                        Dim UserNotification As String = "Individual chat with " & Chatters(currentChatUser).Name
                        If isChatCratedForUser(context, Chatters(currentChatUser).ID) Then
                            sb.Append("<img src=""Images/message.gif"" width=""16"" height=""16"" />")
                        End If
                        sb.Append("<a title=""" & HttpUtility.HtmlEncode(UserNotification) & """ href=""#"" onClick=""selectUserTo(" & Chatters(currentChatUser).ID.ToString() & ")""> " & HttpUtility.HtmlEncode(Chatters(currentChatUser).Name) & "</a>")
                    Else
                        sb.Append(HttpUtility.HtmlEncode(Chatters(currentChatUser).Name))
                    End If

                    sb.Append("</li>")
                Next
            Else
                ' Inside a private room names are plain text, and a link calling selectUserTo(0)
                ' leads back to the public room.
                For Each currentChatUser As Int64 In Chatters.Keys
                    sb.Append("<li style=""padding: 2px; margin: 0px"">")

                    sb.Append(HttpUtility.HtmlEncode(Chatters(currentChatUser).Name))

                    sb.Append("</li>")
                Next
                sb.Append("<br /><br />")
                sb.Append("<a href=""#"" onClick=""selectUserTo(0)"">Back to public chat</a>")
            End If
        End SyncLock

        Return sb.ToString()
    End Function


#Region "Actual Chat / Object"

    Private _chatters As New Dictionary(Of Int64, Chatter)
    Private _messages As New List(Of ChatMessage)
    ''' <summary>
    ''' Replaced by a new GUID on every clear; the sessions compare it to tell that their stored
    ''' message index is no longer valid.
    ''' </summary>
    Private _activeChatGuid As String
    Private _lastActivityTime As DateTime = DateTime.Now
    Private _creatorUserId As Int64
    Private _secondUserId As Int64

    Public ReadOnly Property Messages() As List(Of ChatMessage)
        Get
            Return _messages
        End Get
    End Property

    Public ReadOnly Property LastActivityTime() As DateTime
        Get
            Return _lastActivityTime
        End Get
    End Property

    Public Property Chatters() As Dictionary(Of Int64, Chatter)
        Get
            Return _chatters
        End Get
        Set(ByVal value As Dictionary(Of Int64, Chatter))
            _chatters = value
        End Set
    End Property

    ''' <summary>
    ''' Calling ClearChat here means a new room always has an active GUID before any client polls
    ''' it.
    ''' </summary>
    Public Sub New()
        Me.ClearChat()
    End Sub

    ''' <summary>
    ''' The GUID is made before taking the lock; only swapping it and emptying the list need to
    ''' happen together.
    ''' </summary>
    Public Sub ClearChat()
        Dim chatGuid As Guid = Guid.NewGuid()
        SyncLock Me
            _activeChatGuid = chatGuid.ToString()
            _messages.Clear()
        End SyncLock
    End Sub

    Private Sub AddMessage(ByVal user As Chatter, ByVal text As String, ByVal type As ChatMessageType, Optional ByVal language As String = ChatConst.DEFAULT_LANGUAGE, Optional ByVal languageTo As String = ChatConst.DEFAULT_LANGUAGE)
        Dim message As New ChatMessage(DateTime.Now, user, text, type, language, languageTo)
        SyncLock Me
            _messages.Add(message)
        End SyncLock
    End Sub

    ''' <summary>
    ''' Adding a chatter who is already present does nothing, so no second join message is posted.
    ''' Otherwise the chatter is stamped with the room's previous activity time before the room time
    ''' is set to now.
    ''' </summary>
    Public Sub AddChatter(ByVal user As Chatter)
        SyncLock Me
            If Chatters.ContainsKey(user.ID) Then Return
            Chatters.Add(user.ID, user)
            Dim text As String = String.Format(ChatConst.USER_JOINED_CHAT, user.Name)
            AddMessage(user, text, ChatMessageType.JoinChat)
            user.LastActivityTime = _lastActivityTime
            _lastActivityTime = DateTime.Now
        End SyncLock
    End Sub

    ''' <summary>
    ''' The leave message is posted while the chatter is still listed, then the chatter is removed;
    ''' unknown chatters are ignored.
    ''' </summary>
    Public Sub RemoveChatter(ByVal user As Chatter)
        SyncLock Me
            If Not Chatters.ContainsKey(user.ID) Then Return
            Dim text As String = String.Format(ChatConst.USER_LEFT_CHAT, user.Name)
            AddMessage(user, text, ChatMessageType.LeaveChat)
            Chatters.Remove(user.ID)
            _lastActivityTime = DateTime.Now
        End SyncLock
    End Sub

    ''' <summary>
    ''' As in AddChatter, the sender gets the room's previous activity time and the room time then
    ''' moves to now.
    ''' </summary>
    Public Sub SendMessage(ByVal user As Chatter, ByVal text As String, Optional ByVal language As String = ChatConst.DEFAULT_LANGUAGE, Optional ByVal languageTo As String = ChatConst.DEFAULT_LANGUAGE)
        AddMessage(user, text, ChatMessageType.Text, language, languageTo)
        user.LastActivityTime = _lastActivityTime
        _lastActivityTime = DateTime.Now
    End Sub

#End Region

End Class

End Namespace
