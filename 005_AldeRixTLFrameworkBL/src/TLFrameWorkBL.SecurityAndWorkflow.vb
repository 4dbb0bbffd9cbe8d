' Wraps permission checks, system settings, plugin permissions, mail attachment links, container
' status changes and calls to the external workflow web service behind one class. Most methods
' follow one pattern: open tlconn, build a BL object on its current transaction and database
' server type, delegate to it, then disconnect in Finally so the connection is released even when
' the call throws. ChangeContainerStatus first gathers data through helper lookups, then opens its
' own connection for the status change. The web service methods set the service URL from a system
' setting before each call and keep database work apart from the remote call.
Imports AldeRix.TLSignupFrameworkBL

Imports AldeRix.TLPluginUtils

Imports AldeRix.TLFrameworkBL.BLL
Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLFrameworkBL.PluginKit

Partial Public Class TLFrameWorkBL
#Region "Security & Premissions"

    ''' <summary>
    ''' Passes both IDs straight to the permissions layer; unlike the admin checks below, a zero
    ''' user or workshop ID is not short-circuited here.
    ''' </summary>
    Public Function IsUserEditUnowned(ByVal User_ID As Long, ByVal Workshop_ID As Long) As Boolean
        Dim bRet As Boolean = False
        tlconn.Connect()
        Try
            ' The BL object is bound to the transaction of the connection opened just above, so it
            ' must be created after Connect and used before the Disconnect in Finally.
            Dim tbPermBl As New BLL.TBLPermissionsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            bRet = tbPermBl.IsUserEditUnowned(User_ID, Workshop_ID)
        Finally
            tlconn.Disconnect()
        End Try
        Return bRet
    End Function

    Public Function IsUserSystemAdmin(ByVal User_ID As Long) As Boolean
        ' A zero user ID returns False without opening a connection.
        If (User_ID = 0) Then Return False
        Dim bRet As Boolean = False
        tlconn.Connect()
        Try
            Dim tbPermBl As New BLL.TBLPermissionsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            bRet = tbPermBl.IsUserSystemAdmin(User_ID)
        Finally
            tlconn.Disconnect()
        End Try
        Return bRet
    End Function

    Public Function IsUserDeveloperAdmin(ByVal User_ID As Long) As Boolean
        If (User_ID = 0) Then Return False
        Dim bRet As Boolean = False
        tlconn.Connect()
        Try
            Dim tbPermBl As New BLL.TBLPermissionsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            bRet = tbPermBl.IsUserDeveloperAdmin(User_ID)
        Finally
            tlconn.Disconnect()
        End Try
        Return bRet
    End Function

    Public Function IsUserWorkshopAdmin(ByVal User_ID As Long, ByVal Workshop_ID As Long) As Boolean
        If (User_ID = 0) Then Return False
        ' A zero in either ID returns False before any database work.
        If (Workshop_ID = 0) Then Return False

        Dim bRet As Boolean = False
        tlconn.Connect()
        Try
            Dim tbPermBl As New BLL.TBLPermissionsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            bRet = tbPermBl.IsUserWorkshopAdmin(User_ID, Workshop_ID)
        Finally
            tlconn.Disconnect()
        End Try
        Return bRet
    End Function

    ''' <summary>
    ''' No zero guard, so zero IDs are passed on as they are.
    ''' </summary>
    Public Function IsUserCanSeeHiddenAttachments(ByVal User_ID As Long, ByVal workshopID As Long) As Boolean
        Dim bRet As Boolean = False
        tlconn.Connect()
        Try
            Dim tbPermBl As New BLL.TBLPermissionsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            bRet = tbPermBl.IsUserCanSeeHiddenAttachments(User_ID, workshopID)
        Finally
            tlconn.Disconnect()
        End Try
        Return bRet
    End Function

#End Region


#Region "System settings"
    ''' <summary>
    ''' The Return inside Try still runs Finally, so the connection is closed after the value is
    ''' read.
    ''' </summary>
    Public Function GetSystemSettingValue(ByVal SettingName As String) As String
        tlconn.Connect()
        Try
            Dim sysBL As New TBLSystemSettingsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Return sysBL.GetValueByName(SettingName)
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' Updates the setting if it exists and inserts it if it does not.
    ''' </summary>
    Public Sub SetSystemSettingValue(ByVal SettingName As String, ByVal Value As String)
        tlconn.Connect()
        Try
            Dim sysBL As New TBLSystemSettingsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim dt As TLSystemSettings.tblSystemSettingsDataTable
            dt = sysBL.GetByName(SettingName)
            ' If several rows share the name, each one gets the same value and is saved one at a
            ' time.
            If dt.Rows.Count > 0 Then
                For Each dr As TLSystemSettings.tblSystemSettingsRow In dt.Rows
                    dr.Setting_Value = Value
                    sysBL.Update(dr)
                Next
            Else
                Dim row As TLSystemSettings.tblSystemSettingsRow
                row = dt.AddtblSystemSettingsRow(SettingName, Value, False)
                ' The whole table is passed so the row just added in its Added state is inserted.
                sysBL.Update(dt)
            End If
        Finally
            tlconn.Disconnect()
        End Try
    End Sub

#End Region

#Region "PlugIn permissions"
    ''' <summary>
    ''' Adds the action only when no permission exists yet for this object ID and action name, so
    ''' calling it twice with the same arguments leaves a single permission.
    ''' </summary>
    Public Sub AddPluginPermission(ByVal actionName As String, ByVal PluginID As Long, Optional ByVal description As String = Nothing)
        tlconn.Connect()
        Try

            Dim permissionBl As New BLL.TBLPermissionsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim pluginName As String
            Dim ObjBl As New BLL.TBLObjectsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim objsDt As DAL.TLObjects.tblObjectsDataTable = ObjBl.GetByObjectID(PluginID)
            ' When no object matches PluginID, the permission is stored with a Nothing plugin name
            ' rather than failing.
            pluginName = Nothing
            If (objsDt.Count > 0) Then
                pluginName = objsDt(0).Object_Description
            End If

            Dim permDt As DAL.TLPermissions.tblPermissionsDataTable
            permDt = permissionBl.GetByObjectIDAndActionName(PluginID, actionName)

            If permDt.Rows.Count = 0 Then
                ' The returned permission ID is not used further.
                Dim permissionID As Long = permissionBl.AddPermission(PluginID, actionName, 0, pluginName, description)
            End If
        Finally
            tlconn.Disconnect()
        End Try
    End Sub

    Private Sub DeleteAllPluginPermissions(ByVal pluginName As String)
        ' The plugin ID is resolved from its name before this method opens its own connection.
        Dim pluginID As Long = GetObjectIDByName(pluginName)
        tlconn.Connect()
        Try
            Dim permissionBl As New BLL.TBLPermissionsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim permissionsDt As DAL.TLPermissions.tblPermissionsDataTable = permissionBl.GetByObjectID(pluginID)
            ' Each permission is deleted by object ID plus its action name, so there is one delete
            ' call per fetched row.
            For Each permiR As TLPermissions.tblPermissionsRow In permissionsDt.Rows
                permissionBl.DeletePermission(pluginID, permiR.Permission_ActionName)
            Next
        Finally
            tlconn.Disconnect()
        End Try
    End Sub

    Public Sub DeletePluginPermissionByName(ByVal actionName As String, ByVal PluginName As String)
        tlconn.Connect()
        Try
            ' The name is resolved to an ID inside the open connection, then that single action is
            ' deleted.
            Dim pluginID As Long = GetObjectIDByName(PluginName)
            Dim permissionBl As New BLL.TBLPermissionsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            permissionBl.DeletePermission(pluginID, actionName)
        Finally
            tlconn.Disconnect()
        End Try
    End Sub

    Public Sub DeletePluginPermission(ByVal actionName As String, ByVal PluginID As Long)
        tlconn.Connect()
        Try
            Dim permissionBl As New BLL.TBLPermissionsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            ' Same as DeletePluginPermissionByName, but the caller already supplies the plugin ID.
            permissionBl.DeletePermission(PluginID, actionName)
        Finally
            tlconn.Disconnect()
        End Try
    End Sub


#End Region

#Region "Mail"

    Public Sub AttachItemToMail(ByVal Attachmnet_ID As Long, ByVal Mail_ID As Long)
        tlconn.Connect()
        Try
            Dim mailAttBl As New BLL.TBLTLMailAttachmentBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            ' Creates the attachment-to-mail link; no check for an existing link is made here.
            mailAttBl.NewLink(Attachmnet_ID, Mail_ID)
        Finally
            tlconn.Disconnect()
        End Try
    End Sub

#End Region

#Region "Container"


    Private Function GetContainerDatesRow(ByVal ContainerID As Long) As TLContainerDates.tblContainerDatesRow
        ' A zero container ID returns Nothing without querying; otherwise the Return inside Try
        ' still lets Finally disconnect.
        If ContainerID = 0 Then Return Nothing
        tlconn.Connect()
        Try
            Dim ContainerDBl As New BLL.TBLContainerDatesBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Return ContainerDBl.GetByContainerID(ContainerID)
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    Private Function GetContainerRow(ByVal ContainerID As Long) As TLContainers.tblContainersRow
        If ContainerID = 0 Then Return Nothing
        tlconn.Connect()
        Try
            Dim ContainerBl As New BLL.TBLContainersBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim ContainersDt As TLContainers.tblContainersDataTable = ContainerBl.GetByID(ContainerID)
            ' Returns Nothing for a container that is not found, otherwise the first row of the
            ' result.
            If ContainersDt.Count = 0 Then Return Nothing
            Return ContainersDt(0)
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    Public Sub SetContainerDueDate(ByVal ContainerID As Long, ByVal DueDate As Date, ByVal CurrentUserId As Long)
        ' A zero container ID is ignored without error.
        If ContainerID = 0 Then Exit Sub

        tlconn.Connect()
        Try
            Dim ContainerBL As New BLL.TBLContainersBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            ContainerBL.UpdateDueDate(ContainerID, DueDate, CurrentUserId)
        Finally
            tlconn.Disconnect()
        End Try
    End Sub

    ''' <summary>
    ''' Reads the container row, its dates row, its main attachment with object table and record ID,
    ''' and its plugin name and version before opening a connection, since each helper works outside
    ''' this method's connection. It may copy the plugin row of a recurring item, then moves the
    ''' container through its life cycle, completes an operation, or sets the status directly.
    ''' </summary>
    Public Sub ChangeContainerStatus(ByVal ContainerID As Long, ByVal NewStatus As TLPluginUtils.Enumerations.Defines.TLContainerStatus, ByVal CurrentUserId As Long, ByVal TimeZoneOffset As Integer)
        Dim ContainerRow As TLContainers.tblContainersRow = GetContainerRow(ContainerID)
        Dim ContainerDates As TLContainerDates.tblContainerDatesRow = GetContainerDatesRow(ContainerID)
        Dim AttachID As Long = GetMainAttachmentID(ContainerID)
        Dim objectTableName As String = GetAttachmentObjectTable(AttachID)
        Dim pluginName As String = Nothing
        Dim attachObjectTable As String = Nothing
        Dim pluginRecordID As Long = GetAttachmentRecordID(AttachID, attachObjectTable)
        Dim PluginVersion As Integer = 0
        GetObjectNameByContainerID(ContainerID, pluginName, PluginVersion)
        Dim newPRID As Long = 0

        ' The helper lookups above have already run by this point; a missing container ends the
        ' method before anything changes.
        If ContainerRow Is Nothing Then Exit Sub

        'create a copy of plugin row        
        If (NewStatus = TLPluginUtils.Enumerations.Defines.TLContainerStatus.Done Or NewStatus = TLPluginUtils.Enumerations.Defines.TLContainerStatus.ChangeReqestedInService) _
            And ContainerDates.IsRecurringNull = False _
            And ContainerDates.IsDueDateNull = False _
            And ContainerRow.Status = TLPluginUtils.Enumerations.Defines.TLContainerStatus.NotStarted Then
            ' Reached only when a NotStarted container moves to Done or ChangeReqestedInService
            ' and its dates row has both Recurring and DueDate set; the copied plugin record ID is
            ' kept in newPRID for SetStatus, and stays 0 in every other case.
            Dim handlerPlugin As New TLHttpHandler
            ' Indexing the handler by plugin name and version yields the plugin manager; when none
            ' is returned no copy is made and newPRID stays 0.
            Dim pluginManager As TLPluginManager = handlerPlugin(pluginName, PluginVersion)
            If Not pluginManager Is Nothing Then
                newPRID = pluginManager.CopyPluginRow(pluginRecordID, objectTableName)
            End If
        End If

        tlconn.Connect()
        Try
            'this metod should be requested only ASYNK!!!!
            Dim ContainerBl As New BLL.TBLContainersBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            ' The container is read again inside this connection; the Exit Sub on an empty result
            ' still runs Finally and disconnects.
            Dim ContainerDt As TLContainers.tblContainersDataTable = ContainerBl.GetByID(ContainerID)
            If ContainerDt.Rows.Count = 0 Then Exit Sub
            Dim ContainerR2 As TLContainers.tblContainersRow = ContainerDt.Rows(0)

            ' With a life cycle, Done advances to the next step, ChangeReqestedInService goes back
            ' one step and NotStarted sets the status with 0 as the plugin record; any other
            ' status changes nothing, and newPRID is not passed on here. The step moves use
            ' Me.UserID, not CurrentUserId.
            If Not ContainerR2.IsLifeCycle_IDNull Then
                Select Case NewStatus
                    Case TLPluginUtils.Enumerations.Defines.TLContainerStatus.Done
                        ContainerBl.GotoLCNextStep(ContainerID, Me.UserID, TimeZoneOffset)
                    Case TLPluginUtils.Enumerations.Defines.TLContainerStatus.ChangeReqestedInService
                        ContainerBl.GotoLCPrevStep(ContainerID, Me.UserID, TimeZoneOffset)
                    Case TLPluginUtils.Enumerations.Defines.TLContainerStatus.NotStarted
                        ContainerBl.SetStatus(ContainerID, NewStatus, CurrentUserId, TimeZoneOffset, 0)
                End Select
            Else
                ' Without a life cycle, only a Done request on a container whose step fields match
                ' nsContainerUpdated and that has a work item ID completes an operation; every
                ' other request falls through to SetStatus.
                If NewStatus = TLPluginUtils.Enumerations.Defines.TLContainerStatus.Done And (Not ContainerR2.Isnist_stepNull AndAlso ContainerR2.pelsalio_step = BLL.TBLContainersBL.PELSALIOStep.nsContainerUpdated) And Not ContainerR2.Isnist_work_item_idNull Then
                    ' For an ntRole type the next operation is the first active one found for the
                    ' current user; for any other type it is the work item ID stored on the
                    ' container.
                    Dim PelsaLioType As BLL.TLPelsalioType = ContainerBl.GetPelsalioType(ContainerID)
                    Dim NextOPID As Long = 0
                    If PelsaLioType = BLL.TLPelsalioType.ntRole Then
                        If PelsaLioType = BLL.TLPelsalioType.ntRole Then
                            NextOPID = ContainerBl.GetFirstActiveOP(Me.UserID, ContainerID)
                        End If
                    Else
                        NextOPID = ContainerR2.pelsalio_work_item_id
                    End If
                    ' When no operation ID above zero is found, nothing is completed and the
                    ' status is left as it was.
                    If NextOPID > 0 Then
                        ContainerBl.PELSALIO_CompleteOperation(Me.UserID, ContainerID, NextOPID, TimeZoneOffset)
                    End If
                Else
                    ' newPRID carries the copied plugin record ID, or 0 when no copy was made
                    ' above.
                    ContainerBl.SetStatus(ContainerID, NewStatus, CurrentUserId, TimeZoneOffset, newPRID)
                End If
            End If
        Finally
            tlconn.Disconnect()

        End Try
    End Sub
#End Region


    ''' <summary>
    ''' Builds a WFID/WFName table whose first row is a "Not selected" entry with WFID 0, followed
    ''' by one row per definition in the order the service returns them; for example, two
    ''' definitions give three rows.
    ''' </summary>
    Public Function PELSALIO_GetWFList(DBKey As String) As DataTable
        Try
            PELSALIO_GetWFList = Nothing
            Dim PelsalioWS As New nistws.SolteDorService
            ' The service URL comes from a system setting and must be set before the first call.
            PelsalioWS.Url = Defines.SystemSettings.NISTWSURL
            Dim NewDR As DataRow
            Dim WFList() As nistws.NISTWFDefinition = PelsalioWS.GetWorkflowDefinitions(DBKey)
            ' A null or empty definition list returns Nothing rather than a table holding only the
            ' placeholder row.
            If WFList Is Nothing OrElse WFList.Length = 0 Then
                PELSALIO_GetWFList = Nothing
                Exit Function
            Else
                PELSALIO_GetWFList = New DataTable
                PELSALIO_GetWFList.Columns.Add(New DataColumn("WFID", Type.GetType("System.Int64")))
                PELSALIO_GetWFList.Columns.Add(New DataColumn("WFName", Type.GetType("System.String")))

                'Adding not selected
                NewDR = PELSALIO_GetWFList.NewRow
                NewDR.Item("WFID") = 0
                NewDR.Item("WFName") = "Not selected"
                PELSALIO_GetWFList.Rows.Add(NewDR)
                ' AcceptChanges after each add leaves every row in the Unchanged state.
                PELSALIO_GetWFList.AcceptChanges()
                'Adding not selected

                For i As Integer = 0 To WFList.Length - 1
                    NewDR = PELSALIO_GetWFList.NewRow
                    NewDR.Item("WFID") = WFList(i).WFID
                    NewDR.Item("WFName") = WFList(i).WFname
                    PELSALIO_GetWFList.Rows.Add(NewDR)
                    PELSALIO_GetWFList.AcceptChanges()
                Next
            End If

        Catch ex As Exception
            ' Any exception, including a failed service call, is swallowed and reported as
            ' Nothing, the same result as an empty list.
            PELSALIO_GetWFList = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Sends the users of this instance's workshop to the workflow service, keyed by User_ID as
    ''' text with Username as the name and User_FullName as the description.
    ''' </summary>
    Public Sub PelsalioPutUsers(DBKey As String)
        Dim PelsalioWS As New nistws.SolteDorService
        PelsalioWS.Url = Defines.SystemSettings.NISTWSURL
        Dim UserList() As nistws.NISTWFItem
        ' ReDim to -1 makes a zero-length array, so a workshop with no users still sends an empty
        ' list instead of Nothing.
        ReDim UserList(-1)
        tlconn.Connect()
        Try
            Dim Ubl As New BLL.TBLUsersBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim Udt As DAL.TLUsers.tblUsersDataTable = Ubl.GetByWorkshopID(Me.WorkshopID)
            For Each UR As DAL.TLUsers.tblUsersRow In Udt
                ' Setting the upper bound to the old length grows the array by one; from length 0,
                ' ReDim Preserve to 0 gives length 1 and the new item goes to index 0.
                ReDim Preserve UserList(UserList.Length)
                Dim WI As New nistws.NISTWFItem
                WI.WFIKey = UR.User_ID.ToString
                WI.WFIname = UR.Username
                WI.WFIDescription = UR.User_FullName
                UserList(UserList.Length - 1) = WI
            Next
        Finally
            tlconn.Disconnect()
        End Try
        ' The remote call is made after Disconnect, so the database connection is not held while
        ' waiting on the service.
        PelsalioWS.PutUserList(DBKey, UserList)
    End Sub

    ''' <summary>
    ''' Sends a fixed list of seven container permission keys with their display names; no
    ''' descriptions are set on these items.
    ''' </summary>
    Public Sub PelsalioPutPermissions(DBKey As String)
        Dim PelsalioWS As New nistws.SolteDorService
        PelsalioWS.Url = Defines.SystemSettings.NISTWSURL
        Dim PList() As nistws.NISTWFItem
        ReDim PList(-1)
        tlconn.Connect()
        Try
            ' Each entry grows the array by one and fills the new last slot, as in
            ' PelsalioPutUsers.
            ReDim Preserve PList(PList.Length)
            Dim WI As New nistws.NISTWFItem
            WI.WFIKey = "CanViewContainer"
            WI.WFIname = "Can View Item"
            PList(PList.Length - 1) = WI

            ReDim Preserve PList(PList.Length)
            WI = New nistws.NISTWFItem
            WI.WFIKey = "CanEditContainer"
            WI.WFIname = "Can Edit Item"
            PList(PList.Length - 1) = WI

            ReDim Preserve PList(PList.Length)
            WI = New nistws.NISTWFItem
            WI.WFIKey = "CanAssignContainer"
            WI.WFIname = "Can Assign Item"
            PList(PList.Length - 1) = WI

            ReDim Preserve PList(PList.Length)
            WI = New nistws.NISTWFItem
            WI.WFIKey = "CanStatusContainer"
            WI.WFIname = "Can Change Item Status"
            PList(PList.Length - 1) = WI

            ReDim Preserve PList(PList.Length)
            WI = New nistws.NISTWFItem
            WI.WFIKey = "CanSignContainer"
            WI.WFIname = "Can Sign Item"
            PList(PList.Length - 1) = WI

            ReDim Preserve PList(PList.Length)
            WI = New nistws.NISTWFItem
            WI.WFIKey = "CanAssignPrevilegesContainer"
            WI.WFIname = "Can Assign Item Privileges"
            PList(PList.Length - 1) = WI

            ReDim Preserve PList(PList.Length)
            WI = New nistws.NISTWFItem
            WI.WFIKey = "CanLookupContainer"
            WI.WFIname = "Lookup"
            PList(PList.Length - 1) = WI

        Finally
            tlconn.Disconnect()
        End Try
        ' As with the user list, the list is sent only after the connection has been released.
        PelsalioWS.PutPermissionList(DBKey, PList)
    End Sub

    ''' <summary>
    ''' Returns the workflow parsed from the bytes the service returns for this user, or Nothing
    ''' when the service returns nothing.
    ''' </summary>
    Public Function IsUserNISTWFD(ByVal DBKey As String, ByVal UserID As Long) As SolteDor.Workflow
        Dim PelsalioWS As New nistws.SolteDorService
        PelsalioWS.Url = Defines.SystemSettings.NISTWSURL
        Dim Res() As Byte = PelsalioWS.GetUserWFD(DBKey, UserID)
        If Not Res Is Nothing Then
            Return SolteDor.Workflow.FromXML(Res)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Looks up the container behind each session GUID the service returns for the user and builds
    ''' a description of the first one found that is not Removed and whose owner exists; Nothing
    ''' means no such container was found.
    ''' </summary>
    Public Function IsUserNISTWF(ByVal DBKey As String, ByVal UserID As Long) As String
        Dim PelsalioWS As New nistws.SolteDorService
        PelsalioWS.Url = Defines.SystemSettings.NISTWSURL
        Dim Res() As String = PelsalioWS.GetUserWF(DBKey, UserID)
        ' A null service result returns before any database connection is opened.
        If Res Is Nothing Then Return Nothing
        tlconn.Connect()
        Try
            Dim UBL As New BLL.TBLUsersBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim CBL As New BLL.TBLContainersBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            For i As Integer = 0 To Res.Length - 1
                Dim CDt As DAL.TLContainers.tblContainersDataTable = CBL.GetByPELSALIOSession_GUID(Res(i))
                If CDt.Count > 0 Then
                    Dim CR As DAL.TLContainers.tblContainersRow = CDt.Item(0)
                    ' Removed containers are skipped so they never produce a message.
                    If CR.Status = TLContainerStatus.Removed Then
                        Continue For
                    End If
                    Dim UDT As DAL.TLUsers.tblUsersDataTable = UBL.GetByID(CR.Owner_User_ID)
                    If UDT.Count > 0 Then
                        ' Returning from inside Try still runs Finally, so the connection is
                        ' closed on this path as well.
                        Return "Container type: '" & CR.Container_Name & "', Item name: '" & CR.Container_Description & "', belongs to: '" & UDT(0).User_FullName & "' "
                    End If
                End If
            Next
            Return Nothing
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' Sets attachmentData as the file name on the record's attachments whose object table is empty
    ''' or matches TableName, saves the table and commits; on a database plugin attachment it may
    ''' also refresh Attachment_Data from the forms data and stop.
    ''' </summary>
    Public Sub UpdateMainAttachments(ByVal ObjectID As Long, ByVal RecordID As Long, ByVal TableName As String, ByVal attachmentData As String)
        Dim attachID As Long = 0
        tlconn.Connect()
        Try
            Dim attachDt As DAL.TLAttachments.tblAttachmentsDataTable
            Dim attachbl As TBLAttachmentsBL
            Dim objBl As New TBLObjectsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim objDt As TLObjects.tblObjectsDataTable = Nothing
            attachbl = New TBLAttachmentsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            attachDt = attachbl.GetAttachmentByRecordID(ObjectID, RecordID)

            For Each attachR As TLAttachments.tblAttachmentsRow In attachDt
                ' The table name is compared case-insensitively by upper-casing both sides; a row
                ' with no object table counts as a match.
                If attachR.IsAttachment_Object_TableNull OrElse String.Equals(attachR.Attachment_Object_Table.ToUpper, TableName.ToUpper) Then
                    attachR.Attachment_File_Name = attachmentData
                    attachID = attachR.Attachment_ID
                    objDt = objBl.GetByObjectID(attachR.Attachment_Object_Type_ID)
                    If objDt.Count > 0 Then
                        If String.Equals(objDt(0).Object_Name, "TLDatabasePlugin") = True Then
                            If attachR.IsAttachment_Object_TableNull Then
                                ' A database plugin attachment without a table keeps its new file
                                ' name and ends the loop, so later rows are left unchanged.
                                Exit For
                            End If
                            Dim formsData As String = attachbl.GetFormsData(attachR.Attachment_Object_ID, attachR.Attachment_Object_Table, tlconn.GetTransaction().Transaction)
                            ' Empty forms data does not end the loop; the remaining rows are still
                            ' processed.
                            If Not String.IsNullOrEmpty(formsData) Then
                                attachR.Attachment_Data = formsData
                                Exit For
                            End If
                        End If
                    End If
                End If
            Next
            ' Every row changed in the loop is saved in one call, then the transaction is
            ' committed before Disconnect.
            attachbl.Update(attachDt)
            tlconn.CommitTransaction()
        Catch
            ' Disconnect commits what is pending, so a failed update is rolled back first.
            tlconn.GetTransaction().Transaction.Rollback()
            ' Throw with no argument rethrows the original exception after the rollback, keeping
            ' its stack trace.
            Throw
        Finally
            tlconn.Disconnect()
        End Try

    End Sub


    ''' <summary>
    ''' Returns the default sensitivity of a plugin in this instance's workshop, resolving database
    ''' plugins through their table name and other objects through their name.
    ''' </summary>
    Friend Function GetDefaultItemSensitive(ByVal ObjectName As String, ByVal VPTableName As String) As TLPluginUtils.Enumerations.Defines.TLSensitiveType
        tlconn.Connect()
        Dim PluginId As Long = 0
        Try
            If ObjectName = "TLDatabasePlugin" Then
                PluginId = GetRealPluginID(VPTableName)
            Else
                PluginId = GetObjectIDByName(ObjectName)
            End If
            ' An unresolved plugin, a missing workshop row or a null sensitivity all return 0 cast
            ' to the enum.
            If PluginId <= 0 Then Return 0
            Dim ItemBL As New BLL.TBLWorkshopObjectsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
            Dim WSItem As DAL.TLWorkshopObjects.tblWorkshopObjectsDataTable = ItemBL.GetByWorkshopObject(WorkshopID, PluginId)
            If WSItem.Count = 0 Then Return 0
            Dim row As DAL.TLWorkshopObjects.tblWorkshopObjectsRow = WSItem(0)
            If row.IsItem_SensitiveNull Then Return 0
            ' The stored number is cast directly to TLSensitiveType without range checks.
            Return CType(row.Item_Sensitive, TLPluginUtils.Enumerations.Defines.TLSensitiveType)
        Finally
            tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' Opens no connection of its own; it works on whatever transaction tlconn currently holds and
    ''' leaves committing and disconnecting to the caller.
    ''' </summary>
    Public Sub CopyMenuPermissions(ByVal oldWorkshopId As Long, ByVal newWorkshopID As Long)
        Dim groupBl As New BLL.TBLGroupsBL(tlconn.GetTransaction().Transaction, tlconn.DatabaseServerType)
        Dim groupDt As TLGroups.tblGroupsDataTable = groupBl.GetByWorkshopID(oldWorkshopId)
        Dim newGroupDt As TLGroups.tblGroupsDataTable = groupBl.GetByWorkshopID(newWorkshopID)
        For Each groupRow As DAL.TLGroups.tblGroupsRow In groupDt.Rows
            For Each newGroupRow As TLGroups.tblGroupsRow In newGroupDt.Rows
                ' Group names are matched ignoring case; if the old workshop has several groups
                ' with the same name, the last one visited sets the new group's visibility.
                If String.Compare(newGroupRow.Group_Name, groupRow.Group_Name, True) = 0 Then
                    newGroupRow.Group_Menu_Visibility = groupRow.Group_Menu_Visibility
                End If
            Next
        Next
        ' Only the new workshop's groups are saved; groups with no name match keep their current
        ' visibility.
        groupBl.Update(newGroupDt)
    End Sub

End Class
