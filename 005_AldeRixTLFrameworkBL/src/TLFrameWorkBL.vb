' Wraps connection-based business-logic calls for a single workshop and user. The lazily built
' TLDbConnection is shared by every method of an instance. Most public methods connect, build a BL
' helper from GetTransaction().Transaction and DatabaseServerType, call it, and disconnect in a
' Finally block. The registration, unregistration and version-read paths also call
' CommitTransaction before disconnecting. Several members never open the connection themselves, so
' callers must open it first and handle commit. Attachment helpers map attachment IDs to records
' and containers, plugin methods register, enable, unregister and remove plugin tables and files,
' and workshop creation chains user, workshop, membership and copying from the lowest-ID workshop.
Imports System.Data.OleDb
Imports System.IO
Imports System.Web
Imports System.Web.UI.Page

Imports AldeRix.TLFrameworkBL.TLFramework
Imports AldeRix.TLFrameworkBL.Exceptions
Imports AldeRix.TLFrameworkBL.DAL.TLObjects
Imports AldeRix.TLFrameworkBL.PluginKit
Imports AldeRix.TLFrameworkBL.Enumerations
Imports AldeRix.TLFrameworkBL.BLL
Imports AldeRix.TLFrameworkBL.DAL.TLAttachments
Imports tlpumod = TLPluginUtils.Enumerations.Defines

Imports AldeRix.TLDBUtils
Imports AldeRix.TLDBUtils.Enumerations
Imports System.Collections.Generic
Imports System.Data

Partial Public Class TLFrameWorkBL
    ''' <summary>
    ''' Runs the IISRESET command in a hidden window and blocks the calling thread until that
    ''' process exits, so the call lasts as long as the IIS reset itself.
    ''' </summary>
    Public Shared Sub IISReset()
        Dim sCommandName As String = "IISRESET"
        Dim PRInfo As New ProcessStartInfo()
        PRInfo.WindowStyle = ProcessWindowStyle.Hidden
        PRInfo.FileName = sCommandName
        Dim p As Process
        p = Process.Start(PRInfo)
        p.WaitForExit()
    End Sub

#Region "Variables"
    ''' <summary>
    ''' Set only by the constructor and read only when tlconn first builds the connection; changing
    ''' them later has no effect on an already created connection.
    ''' </summary>
    Private m_connstr As String
    Private m_dbtype As TLDBTYPE
    ''' <summary>
    ''' Created on first use by tlconn and then reused by all methods of this instance; methods
    ''' connect and disconnect it around their own work rather than keeping it open.
    ''' </summary>
    Private m_tlconn As TLDbConnection

    ''' <summary>
    ''' Current workshop ID
    ''' </summary>
    Private m_WorkshopID As Long

    ''' <summary>
    ''' Current user ID
    ''' </summary>
    Private m_UserID As Long

    ''' <summary>
    ''' Current parNumber
    ''' </summary>
    Private m_parNumber As Long

#End Region

#Region "Properties"
    ''' <summary>
    ''' Get current workshop ID
    ''' </summary>
    Public ReadOnly Property WorkshopID() As Long
        Get
            Return m_WorkshopID
        End Get
    End Property
    ''' <summary>
    ''' Return TRUE if user is GUEST
    ''' </summary>
    Public ReadOnly Property IsGuestLogon() As Boolean
        Get
            ' An empty connection string returns False without touching the database; otherwise
            ' reading this property opens the connection, and the Finally block closes it even
            ' when the guest lookup throws.
            If String.IsNullOrEmpty(tlconn.ConnectionString) Then Return False
            tlconn.Connect()
            Try
                Dim u As New BLL.TBLUsersBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
                Return u.IsUserGuest(m_UserID)
            Finally
                tlconn.Disconnect()
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Get current user ID
    ''' </summary>
    Public ReadOnly Property UserID() As Long
        Get
            Return m_UserID
        End Get
    End Property

    ''' <summary>
    ''' Returns True only when this call did the opening: an already open connection returns False,
    ''' and so does a Connect that leaves the state anything other than Open.
    ''' </summary>
    Private Function TryToConnect() As Boolean

        If tlconn.Connection.State = ConnectionState.Open Then
            Return False
        End If

        tlconn.Connect()


        Return tlconn.Connection.State = ConnectionState.Open
    End Function
    ''' <summary>
    ''' Lazily builds the connection from the constructor's connection string and type; every method
    ''' reaches the database through this property, so they all share one TLDbConnection.
    ''' </summary>
    Public ReadOnly Property tlconn() As TLDbConnection
        Get

            If m_tlconn Is Nothing Then

                m_tlconn = New TLDbConnection(m_connstr, m_dbtype)
            End If

            Return m_tlconn
        End Get
    End Property

#End Region

#Region "Constructor"
    ''' <summary>
    ''' Constructor  . Init objects
    ''' </summary>
    ''' <param name="_ConnStr"></param>
    ''' <param name="_dbType"></param>
    ''' <param name="_WorkshopID"></param>
    ''' <param name="_User_ID"></param>
    Sub New(ByVal _ConnStr As String, ByVal _dbType As TLDBTYPE, ByVal _WorkshopID As Long, ByVal _User_ID As Long)

        ' Only stores values; no connection is created here, so an invalid connection string first
        ' shows up on the first database call.
        m_connstr = _ConnStr

        m_dbtype = _dbType
        m_WorkshopID = _WorkshopID
        m_UserID = _User_ID

    End Sub
#End Region

#Region " Time functions "
    ''' <summary>
    ''' Subtracts the offset in minutes and undoes DateTimeToUMC: 12:00 with TimeOffset 120 gives
    ''' 10:00.
    ''' </summary>
    Public Shared Function DateTimeToLocal(ByVal dt As DateTime, ByVal TimeOffset As Integer) As DateTime
        Return dt.AddMinutes(-TimeOffset)
    End Function

    ''' <summary>
    ''' Adds the offset in minutes: 10:00 with TimeOffset 120 gives 12:00, and DateTimeToLocal with
    ''' the same offset returns 10:00 again.
    ''' </summary>
    Public Shared Function DateTimeToUMC(ByVal dt As DateTime, ByVal TimeOffset As Integer) As DateTime
        Return dt.AddMinutes(TimeOffset)
    End Function

#End Region

#Region " Attachments "
    Public Function GetAttachmentRecordID(ByVal AttachmentID As Long, ByRef TableName As String) As Long
        ' Return Nothing in a Long function yields 0, so 0 means both no ID supplied and no
        ' matching row; TableName is assigned only when a row is found, otherwise the caller's
        ' value is left as it was.
        If AttachmentID = 0 Then Return Nothing
        tlconn.Connect()
        Try
            Dim atts As New BLL.TBLAttachmentsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            Dim at As DAL.TLAttachments.tblAttachmentsDataTable = atts.GetByID(AttachmentID)
            If at.Rows.Count > 0 Then
                Dim att As tblAttachmentsRow = at(0)
                ' A null table column is reported as an empty string instead of raising the
                ' typed-row null exception.
                If att.IsAttachment_Object_TableNull Then TableName = "" Else TableName = att.Attachment_Object_Table
                Return att.Attachment_Object_ID
            End If
        Finally
            tlconn.Disconnect()
        End Try
        Return Nothing
    End Function
    ''' <summary>
    ''' The caller owns the connection and must have it open; this method neither connects, commits
    ''' nor disconnects.
    ''' </summary>
    Friend Sub UpdateAttachment(ByVal conn As TLDbConnection, ByVal AttachmentID As Long)
        If AttachmentID = 0 Then Exit Sub
        If conn Is Nothing Then Exit Sub
        Dim cmd As New OleDbCommand
        cmd.Connection = conn.Connection
        cmd.Transaction = conn.GetTransaction().Transaction
        ' The statement sets ATTACHMENT_ID to its own value, so no data changes; its only effects
        ' are those of an update on that row inside the caller's transaction. OleDb binds ?
        ' placeholders by position, so the parameter name is not used for matching.
        cmd.CommandText = "update TBLATTACHMENTS set ATTACHMENT_ID=ATTACHMENT_ID where ATTACHMENT_ID=?"
        cmd.Parameters.AddWithValue("ATTACHMENT_ID", AttachmentID)
        cmd.ExecuteNonQuery()
    End Sub
    Friend Sub CompleteMainContainer(ByVal AttachmentID As Long, ByVal NewStatus As Integer, ByVal TimeZoneOffset As Integer)
        If AttachmentID = 0 Then Exit Sub

        ' GetContainerIDByAttachmentID opens and closes the shared connection itself; the
        ' resulting ID is passed on without a check.
        Dim ContainerID As Long = GetContainerIDByAttachmentID(AttachmentID)

        ChangeContainerStatus(ContainerID, NewStatus, Me.UserID, TimeZoneOffset)
    End Sub
    Friend Sub RestoreAttachment(ByVal AttachmentID As Long, ByVal CurrentUserId As Long, _
                                 Optional ByVal restore As Boolean = True, _
                                 Optional ByVal TimeZoneOffset As Integer = 0)
        ' One routine does both soft delete and restore: restore True sets the container to
        ' Normal, False sets it to Deleted.
        If AttachmentID = 0 Then Exit Sub
        ' The lookup runs before Connect because its own Finally disconnects the shared
        ' connection; inside the Try it would close the connection that SetStatus needs.
        Dim cid As Long = GetContainerIDByAttachmentID(AttachmentID)
        tlconn.Connect()
        Try
            Dim cntr As New BLL.TBLContainersBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            If restore Then
                cntr.SetStatus(cid, tlpumod.TLContainerStatus.Normal, CurrentUserId, TimeZoneOffset, 0)
            Else
                cntr.SetStatus(cid, tlpumod.TLContainerStatus.Deleted, CurrentUserId, TimeZoneOffset, 0)
            End If
        Finally
            tlconn.Disconnect()
        End Try
    End Sub
    Public Function GetAttachmentObjectTypeID(ByVal AttachmentID As Long) As Long
        ' Same pattern as GetAttachmentRecordID: 0 is returned both for ID 0 and when no
        ' attachment row exists.
        If AttachmentID = 0 Then Return Nothing
        tlconn.Connect()
        Try
            Dim atts As New BLL.TBLAttachmentsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            Dim at As DAL.TLAttachments.tblAttachmentsDataTable = atts.GetByID(AttachmentID)
            If at.Rows.Count > 0 Then
                Dim att As tblAttachmentsRow = at(0)
                Return att.Attachment_Object_Type_ID
            End If
        Finally
            tlconn.Disconnect()
        End Try
        Return Nothing
    End Function

    Public Function GetAttachmentFileName(ByVal AttachmentID As Long) As String
        If AttachmentID = 0 Then Return Nothing
        tlconn.Connect()
        Try
            Dim atts As New BLL.TBLAttachmentsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            Dim at As DAL.TLAttachments.tblAttachmentsDataTable = atts.GetByID(AttachmentID)
            ' Unlike the other attachment lookups this requires exactly one row; zero rows, or
            ' more than one, fall through to Nothing.
            If at.Rows.Count = 1 Then
                Dim att As tblAttachmentsRow = at(0)
                Return att.Attachment_File_Name
            End If
        Finally
            tlconn.Disconnect()
        End Try
        Return Nothing
    End Function

    Public Function GetContainerIDByAttachmentID(ByVal AttachmentID As Long) As Long
        ' ID 0 returns 0 without connecting; otherwise the containers BL result is returned and
        ' the connection is closed in Finally.
        If AttachmentID = 0 Then Return Nothing
        tlconn.Connect()
        Try
            Dim cBl As New BLL.TBLContainersBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            Return cBl.GetContainerIDByAttachmentID(AttachmentID)
        Finally
            tlconn.Disconnect()
        End Try
    End Function

#End Region

#Region " List Of Plugins  (s) "


    Public Function GetPluginGroupID(ByVal objectID As Long, ByVal workshopID As Long) As Long
        ' Returns the first plugin group of the workshop; when none exists it creates a "Default"
        ' group with order 0, saves it through Update and returns that row's PluginGroup_ID.
        tlconn.Connect()
        Try
            Dim bPG As New BLL.TBLPluginGroupsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            Dim g As DAL.TLPluginGroups.tblPluginGroupsRow
            Dim gt As DAL.TLPluginGroups.tblPluginGroupsDataTable = bPG.GetByWorkshopID(workshopID)
            If gt.Rows.Count > 0 Then
                g = gt.Rows(0)
                Return g.PluginGroup_ID
            Else
                g = gt.NewtblPluginGroupsRow
                g.PluginGroup_Name = "Default"
                g.PluginGroup_Description = "Default"
                g.PluginGroup_Order = 0
                g.PluginGroup_Workshop_ID = workshopID
                gt.Rows.Add(g)
                bPG.Update(gt)
                Return g.PluginGroup_ID
            End If
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' 10/17/2010 - Replacement for GetOBjectID for individual pages.
    ''' </summary>
    ''' <param name="ObjectID"></param>
    ''' <remarks>
    ''' Use to check whether or not plugin belongs to the workshop
    ''' </remarks>
    Public Function IsPluginInWorkshop(ByVal ObjectID As Long) As Boolean
        ' The workshop's own assignment is checked first, then the template lookup; either
        ' non-empty result returns True, and Finally closes the connection on every path.
        tlconn.Connect()
        Try
            Dim bWO As New BLL.TBLWorkshopObjectsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim wo As DAL.TLWorkshopObjects.tblWorkshopObjectsDataTable = bWO.GetByWorkshopObject(Me.WorkshopID, ObjectID)
            If wo.Rows.Count > 0 Then
                Return True
            End If

            'If doesn't find object in workshop, check if the object is given to template
            wo = bWO.GetByObjectIDTemplate(ObjectID, Me.WorkshopID)
            If wo.Rows.Count > 0 Then
                Return True
            End If

            Return False
        Finally
            tlconn.Disconnect()
        End Try
    End Function
    Private Function _getWorkshopAlias() As String
        ' Does not connect; the caller must already have tlconn open.
        Dim b As New BLL.TBLSystemSettingsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
        Return b.GetWorkshopAlias()
    End Function

    Public Sub DeletePluginFromWorkshop(ByVal objectID As Integer, ByVal workshopID As Integer)
        ' Does not connect or commit; it relies on the caller's open connection and deletes only
        ' the first matching workshop-object row. Integer parameters limit the IDs to the Int32
        ' range, unlike the Long IDs used elsewhere.
        Dim wo As New BLL.TBLWorkshopObjectsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
        Dim dt As DAL.TLWorkshopObjects.tblWorkshopObjectsDataTable = wo.GetByWorkshopObject(workshopID, objectID)
        If dt.Count > 0 Then
            dt.Rows(0).Delete()
            wo.Update(dt)
        End If
    End Sub

    Public Function EnablePlugin(ByVal ObjectID As Long) As Boolean
        tlconn.Connect()
        Try
            Dim bBl As BLL.TBLObjectsBL = New BLL.TBLObjectsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim dt As DAL.TLObjects.tblObjectsDataTable = bBl.GetByObjectID(ObjectID)
            ' Returns False when no object has this ID; otherwise it enables the row that was
            ' found, whose Object_ID equals the argument.
            If dt.Count = 0 Then
                Return False
            Else
                bBl.EnablePlugin(dt(0).Object_ID)
                Return True
            End If
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    Public Function RegisterPlugin(ByVal PluginDef As TLPluginUtils.PluginKit.TLPluginXmlDef,
                                   ByVal SignupPluignName As String, ByVal SignupPluignVersion As Integer,
                                   ByVal DomainName As String, ByVal CompanyName As String,
                                   Optional ByVal PluginID As Long = 0, Optional ByVal PluginHasItems As Boolean = True, Optional ByVal Activate As Boolean = False, _
                                   Optional ByVal Store As Boolean = False) As Long

        tlconn.Connect()

        Dim pluginName As String = PluginDef.Name

        Dim newPluginID As Long

        Try
            Dim bBl As New BLL.TBLObjectsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            ' An existing object under the signup name blocks registration only when its stored
            ' version is strictly greater than PluginDef.Version: stored 5 with a definition of
            ' version 4 throws, while 5 or 6 goes on to RegisterObject.
            Dim dt As DAL.TLObjects.tblObjectsDataTable = bBl.GetByObjectName(SignupPluignName)
            If dt.Rows.Count > 0 Then
                Dim r As DAL.TLObjects.tblObjectsRow = dt.Rows(0)
                If r.Object_Version > PluginDef.Version Then
                    Throw New AldeRix.TLFrameworkBL.Exceptions.EPluginAlreadyRegistered(String.Format("Plugin with name ' {0} ' already registered with version {1}", PluginDef.Name, PluginDef.Version))
                End If
            End If

            newPluginID = bBl.RegisterObject(SignupPluignName, SignupPluignVersion, pluginName, PluginDef, PluginID, DomainName, CompanyName, PluginHasItems, Activate, Store)
            ' The object registration is committed here, before permissions are added, so a
            ' failure while adding permissions leaves the plugin registered.
            tlconn.CommitTransaction()
        Finally
            tlconn.Disconnect()
        End Try

        'Register plugin permissions.
        If PluginDef.Permissions IsNot Nothing Then
            ' The PluginID parameter is overwritten with the returned ID, so permissions attach to
            ' the newly registered object even when the caller passed 0.
            PluginID = newPluginID
            Dim permissionDef As TLPluginUtils.PluginKit.PluginPermissionDef
            For Each permissionDef In PluginDef.Permissions
                AddPluginPermission(permissionDef.PermissionName, PluginID, permissionDef.PermissionDescription)
            Next
        End If

        Return newPluginID

    End Function

#Region "Create Workshops"
    Public Sub SetAdminUsernameAndPassword(ByVal login As String, ByVal passwordHash As String, ByVal passwordSalt As String, ByVal passwordLength As Integer)
        ' Always targets user ID 1. It stores a caller-computed hash, salt and length and then
        ' records the password change time as the server's local Date.Now.
        tlconn.Connect()
        Try
            Dim u As New BLL.TBLUsersBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            u.ChangeUserHashPassword(1, login, passwordHash, passwordSalt, passwordLength)

            Dim us As New TBLUserSettingsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            us.PasswordUpdated(1, Date.Now)

        Finally
            tlconn.Disconnect()
        End Try
    End Sub

    Public Function GetAllManagers(ByVal wid As Long) As List(Of Long)
        ' Does not connect; the caller must have the connection open. A user is included when bit
        ' 64 of its notification value is set: 70 (64+4+2) is included, 6 is not.
        Dim lstUsers As New List(Of Long)
        Dim b As New TBLUsersBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
        Dim us As New TBLUserSettingsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
        Dim dt As DAL.TLUsers.tblUsersDataTable = b.GetByWorkshopID(wid)
        Dim value As Long = 0
        For Each u In dt
            value = us.GetUserNotificationValue(u.User_ID)
            If (value And 64) > 0 Then
                lstUsers.Add(u.User_ID)
            End If
        Next
        Return lstUsers
    End Function
    Public Function CreateSingleWorkshop(ByVal UserName As String, ByVal UserPassword As String, ByVal FirstName As String, ByVal LastName As String, ByVal Email As String, ByVal WorkshopName As String, Optional ByVal bCopyTool As Boolean = False) As Long
        Dim newWorkshopId As Long = 0
        tlconn.Connect()
        Try
            Dim u As New BLL.TBLUsersBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            ' Only user name, password, first and last name and email are filled; the other fields
            ' are passed as empty strings or Nothing. A result of 0 returns 0 at once, and Finally
            ' still disconnects.
            Dim newUserId As Long = u.CreateUser(UserName, UserPassword, FirstName, LastName, "", "", Email, "", "", "", "", "", "", "", "", "", Nothing, "", False)
            If (newUserId = 0) Then Return 0
            Dim s As New BLL.TBLWorkshopsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            ' The new user is passed as owner and is then joined to the workshop explicitly
            ' through the workshop-users BL.
            newWorkshopId = s.CreateNewWorkshop(WorkshopName, WorkshopName, newUserId, True)
            Dim wu As New BLL.TBLWorkshopUsersBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            wu.JoinWorkshop(newWorkshopId, newUserId)

            Dim fromWorkshopID As Long = 0
            Dim dt As DAL.TLWorkshops.tblWorkshopsDataTable = s.GetAll()
            If dt.Rows.Count > 0 Then
                ' An empty filter selects every row, sorted ascending by Workshop_ID, so ds(0) is
                ' the workshop with the lowest ID and becomes the source for menu permissions and,
                ' when bCopyTool is set, tools.
                Dim ds() As DataRow = dt.Select("", "Workshop_ID")
                fromWorkshopID = CType(ds(0), DAL.TLWorkshops.tblWorkshopsRow).Workshop_ID
                Me.CopyMenuPermissions(fromWorkshopID, newWorkshopId)
                If bCopyTool Then Me.CopyTools(fromWorkshopID, newWorkshopId)
            End If

        Finally
            tlconn.Disconnect()
        End Try
        Return newWorkshopId
    End Function

    Public Sub SetAdminUsernameAndPassword(ByVal username As String, ByVal password As String)
        ' Plain-text overload: it changes user 1's user name and password through the users BL,
        ' then records the password change time the same way as the hash overload.
        tlconn.Connect()
        Try
            Dim u As New BLL.TBLUsersBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            u.ChangeUserUsername(1, username)
            u.ChangeUserPassword(1, password)

            Dim us As New TBLUserSettingsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            us.PasswordUpdated(1, Date.Now)

        Finally
            tlconn.Disconnect()
        End Try
    End Sub
#End Region
    Public Sub ChangeObjectStatus(ByVal ObjectID As Long, ByVal bStatus As Boolean)
        ' Passes the flag straight to ActivateObject and closes the connection in Finally.
        tlconn.Connect()
        Try
            Dim b As New TBLObjectsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            b.ActivateObject(ObjectID, bStatus)
        Finally
            tlconn.Disconnect()
        End Try
    End Sub

    Public Sub UnRegisterVirtualPlugin(ByVal PluginParamMask As String)
        Dim UnRegisterPluginName As String = String.Empty
        Dim dt As DAL.TLObjects.tblObjectsDataTable
        Dim oRow As DAL.TLObjects.tblObjectsRow

        tlconn.Connect()
        Try
            Dim bBl As BLL.TBLObjectsBL = New BLL.TBLObjectsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            ' The mask is wrapped in %, the SQL LIKE wildcard, and only the first matching object
            ' is unregistered.
            dt = bBl.GetByVPSample("%" & PluginParamMask & "%")
            If dt.Rows.Count > 0 Then
                oRow = dt.Rows(0)
                UnRegisterPluginName = oRow.Object_Name
            End If
            ' When nothing matched, Exit Sub leaves without committing, although the Finally block
            ' still disconnects.
            If UnRegisterPluginName.Trim = String.Empty Then Exit Sub

            ' Virtual plugins are unregistered with True as the second argument; UnRegisterPlugin
            ' passes False for ordinary plugins.
            bBl.UnRegisterObject(UnRegisterPluginName, True)

            tlconn.CommitTransaction()
        Finally
            tlconn.Disconnect()
        End Try

    End Sub

    Public Function GetFormsWorkshopID(ByVal TableID As Long) As Long
        Dim WID As Long = 0
        Dim AID As Long
        ' Does not connect; the query uses tlconn's current connection and transaction, so the
        ' caller must have it open.
        Dim cmd As New OleDbCommand("select database_id from X_TLDATABASEPLUGIN_DBS where table_id=?", tlconn.Connection)
        cmd.Parameters.AddWithValue("table_id", TableID)
        Try
            cmd.Connection = tlconn.Connection
            cmd.Transaction = tlconn.GetTransaction.Transaction
            ' ExecuteScalar returns Nothing when no row matches, and CLng(Nothing) is 0, so a
            ' missing table returns 0. If the query throws, the empty Catch continues with AID
            ' still 0.
            AID = CLng(cmd.ExecuteScalar)

            If AID = 0 Then Return 0
        Catch
        End Try

        Dim ObjectID = Me.GetObjectIDByName("TLDatabasePlugin")
        If ObjectID = 0 Then Return 0

        Dim TCF As New BLL.TBLContainersBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
        ' The workshop is resolved from the database-plugin object ID and the database ID read
        ' above, through the containers BL.
        Return TCF.GetWIDByAttachmentID(ObjectID, AID)


    End Function

    ''' <summary>
    ''' Get Real PluginID
    ''' </summary>
    ''' <param name="PluginParamMask"></param>
    Public Function GetRealPluginID(ByVal PluginParamMask As String) As Long
        Dim PluginID As Long = 0
        Dim dt As DAL.TLObjects.tblObjectsDataTable
        Dim oRow As tblObjectsRow

        tlconn.Connect()
        Try
            Dim bBl As BLL.TBLObjectsBL = New BLL.TBLObjectsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            Dim PluginName As String = String.Empty
            ' Uses the same %mask% lookup as UnRegisterVirtualPlugin but returns the first match's
            ' Object_ID, or 0 when nothing matches.
            dt = bBl.GetByVPSample("%" & PluginParamMask & "%")
            If dt.Rows.Count > 0 Then
                oRow = dt.Rows(0)
                PluginID = oRow.Object_ID
                Return PluginID
            End If
        Finally
            tlconn.Disconnect()
        End Try
        Return PluginID
    End Function


    Public Sub UnRegisterPlugin(ByVal PluginManager As PluginKit.TLPluginManager, ByVal PluginName As String)

        'Unregister all plugin tables
        Dim pluginTable As AldeRix.TLUpgradeManager.TLTableDef = Nothing
        ' Plugin tables are removed in two passes: first every foreign key on each plugin table is
        ' dropped and applied, then the tables are dropped and applied. Because no plugin table
        ' still holds a constraint, the order of the drops among plugin tables does not matter.
        Dim plugintabledef = PluginManager.PluginDef.PluginTableDef

        If plugintabledef IsNot Nothing Then

            ' The prefix makes the definition names match the real table names, which
            ' FindByFullName needs for its lookups.
            plugintabledef.AddNamePrefix(GetPrefix(PluginManager.PluginDef.PluginName))

            'Convert plugintabledef to database table def
            Dim databasetabledef = (New TLDatabaseVersions).TableDefs
            ' The plugin definitions are merged into the full database definition set, and that
            ' merged set is what gets modified and processed.
            databasetabledef.Join(plugintabledef)

            If plugintabledef IsNot Nothing Then

                Dim sKey As String
                For Each sKey In plugintabledef.Keys()
                    pluginTable = plugintabledef(sKey)

                    Dim table = databasetabledef.FindByFullName(pluginTable.FullName)


                    For Each FKey In table.GetForeignKeys()

                        table.DropForeignKey(FKey.KeyName)

                    Next

                Next

                ' Process works from the connection string rather than tlconn's transaction, so
                ' these schema changes are applied apart from the commit done further down.
                databasetabledef.Process(tlconn.ConnectionString, TLDbConnection.ConvertDatabaseType(tlconn.DatabaseServerType))


                For Each sKey In plugintabledef.Keys()
                    pluginTable = plugintabledef(sKey)
                    Dim table = databasetabledef.FindByFullName(pluginTable.FullName)
                    table.DropTable()
                Next

                databasetabledef.Process(tlconn.ConnectionString, TLDbConnection.ConvertDatabaseType(tlconn.DatabaseServerType))

            End If

        End If

        ' Permissions are removed before the object record is unregistered and committed.
        DeleteAllPluginPermissions(PluginName)


        tlconn.Connect()
        Try

            Dim bBl As BLL.TBLObjectsBL = New BLL.TBLObjectsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            bBl.UnRegisterObject(PluginName, False)

            tlconn.CommitTransaction()

        Finally
            tlconn.Disconnect()
        End Try

    End Sub

    'Delete Upload recursively -> delete upload
    Private Sub DeleteUpload(ByVal _dirFrom As DirectoryInfo)
        ' Only files are deleted; _dirFrom and every subdirectory remain in place, empty.
        For Each file As FileInfo In _dirFrom.GetFiles
            file.Delete()
        Next

        For Each dir As DirectoryInfo In _dirFrom.GetDirectories
            Me.DeleteUpload(dir)
        Next

    End Sub
    ''' <summary>
    ''' workshopID 0 lists all objects, and any other value lists that workshop's objects.
    ''' </summary>
    Public Function GetObjectList(Optional ByVal workshopID As Long = 0) As tblObjectsDataTable
        Dim dt As DAL.TLObjects.tblObjectsDataTable = Nothing
        Try
            tlconn.Connect()
            Dim obj As New BLL.TBLObjectsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            If workshopID = 0 Then
                dt = obj.GetAll()
            Else
                dt = obj.GetByWorkshopID(workshopID)
            End If

            ' A synthetic "TL Kernel" row with version 0 is inserted at index 0 of the returned
            ' table only; it is not saved, and its other columns keep their defaults.
            Dim r As DAL.TLObjects.tblObjectsRow = dt.NewtblObjectsRow
            With r
                .Object_Name = "TL Kernel"
                .Object_Version = 0
                .Object_Icon_Path = ""
                .Object_Icon = ""
                .Object_Description = ""
                .Object_DefaultFilePath = ""
            End With
            dt.Rows.InsertAt(r, 0)
        Finally
            tlconn.Disconnect()
        End Try

        Return dt
    End Function

    Public Function GetObjectVersion(ByVal ObjectID As Long) As Integer
        Dim Result As Integer = 0

        tlconn.Connect()
        Try

            Dim bBl As BLL.TBLObjectsBL = New BLL.TBLObjectsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            ' Although this only reads, it commits before disconnecting; 0 is returned if the BL
            ' returns 0.
            Result = bBl.GetObjectVersion(ObjectID)
            tlconn.CommitTransaction()
        Finally
            tlconn.Disconnect()
        End Try

        Return Result
    End Function

    Public Sub RemovePluginFiles(ByVal PluginPath As String, ByVal BinPath As String)
        Dim PluginDirectory As DirectoryInfo
        Dim WebPath As DirectoryInfo
        Dim BinDirectory As DirectoryInfo
        Dim PluginFileInfo As FileInfo
        Dim FileCount As Integer
        Dim FileName As String
        Dim PluginBinFiles As New ArrayList

        If PluginPath <> "" Then

            WebPath = New DirectoryInfo(PluginPath)
            BinDirectory = New DirectoryInfo(PluginPath & "/bin")

            ' The App_Web_ file names in the plugin's bin folder are collected before DeleteUpload
            ' removes them, because they are used afterwards to delete the copies under BinPath.
            ' InStr(...) = 1 means the name starts with "App_Web_".
            For Each PluginFileInfo In BinDirectory.GetFiles()
                If InStr(PluginFileInfo.Name, "App_Web_") = 1 Then PluginBinFiles.Add(PluginFileInfo.Name)
            Next

            'First, remove all files
            DeleteUpload(WebPath)

        End If

        PluginDirectory = New DirectoryInfo(BinPath)

        For FileCount = 0 To PluginBinFiles.Count - 1
            ' BinPath is concatenated directly with the file name, so it needs a trailing
            ' separator: "C:\site\bin\" plus "App_Web_x.dll". With an empty PluginPath the list
            ' stays empty and nothing is removed from BinPath.
            FileName = BinPath & PluginBinFiles.Item(FileCount).ToString
            If File.Exists(FileName) Then File.Delete(FileName)
        Next

    End Sub

    Function GetPrefix(ByVal PluginName As String) As String
        ' Delegates to TLPluginObjectList.GetPrefix; UnRegisterPlugin uses it to prefix table
        ' names.
        Return PluginKit.TLPluginObjectList.GetPrefix(PluginName)
    End Function


    Public Function RecurseConstructXML(ByRef tree As TLTree, ByVal nodes As TLNodesList) As String
        Dim sb As New System.Text.StringBuilder

        ' Each node becomes an <I> element, and its children are nested inside it before the
        ' closing </I>. Select-type nodes emit one U with N='Select' and the escaped NodeValue.
        ' Other nodes emit one U per column from index NodesCount onward, skipping Nothing values.
        ' With NodesCount 2 and columns A, B, Price holding 5, the result is <I><U N='Price'
        ' V='5'/></I>.
        For Each node As TLNode In nodes
            sb.Append("<I>")
            If node.NodeType = TLTreeNodeType.tntNode Then
                sb.AppendFormat("<U N='Select' V='{0}'/>", System.Security.SecurityElement.Escape(node.NodeValue))
            Else
                Dim baseColumnCount As Integer = tree.NodesCount
                For i As Integer = baseColumnCount To tree.DT.Columns.Count - 1
                    Dim column As DataColumn = tree.DT.Columns(i)
                    ' DBNull is not Nothing, so a DBNull cell is still written, with an empty V
                    ' because DBNull.ToString returns "".
                    If node.Data(i) IsNot Nothing Then
                        sb.AppendFormat("<U N='{0}' V='{1}'/>", column.ColumnName, System.Security.SecurityElement.Escape(node.Data(i).ToString))
                    End If
                Next
            End If

            If node.SubNodes IsNot Nothing Then
                sb.Append(RecurseConstructXML(tree, node.SubNodes))
            End If


            sb.Append("</I>")

        Next

        Return sb.ToString()

    End Function

#End Region

End Class
