' Business logic for container records: creating, cloning, assigning, deleting and closing
' containers, walking them through lifecycle stages, and linking them to an external workflow
' service. TBLContainersBL extends the generated containers table adapter and passes its own
' transaction and database type to every helper BL class it creates, so all reads and writes share
' one transaction. Most methods read a container with GetByID, edit the typed row in memory and
' save it with Update; many read the row again after another method has saved its own copy.
' Completing or cancelling an existing container goes through SetStatus, which acts only when the
' caller is the current owner. Lifecycle moves clear the stage action results of the stage
' entered, and the workflow methods record their progress in the workflow fields of the container
' row.
Imports Microsoft.VisualBasic
Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLFrameworkBL.DAL.TLContainersTableAdapters
Imports ICSharpCode.SharpZipLib.Zip
Imports ICSharpCode.SharpZipLib.Core
Imports AldeRix.TLFrameworkBL.DAL.TLContainers
Imports AldeRix.TLFrameworkBL.Enumerations
Imports AldeRix.TLFrameworkBL.Exceptions
Imports AldeRix.TLPluginUtils.Enumerations
Imports System.Data.OleDb
Imports AldeRix.TLDBUtils


Namespace BLL
''' <summary>
''' Extends the containers table adapter, whose GetByID and Update read and save the container rows
''' used by every method below.
''' </summary>
Public Class TBLContainersBL
    Inherits tblContainersTableAdapter

    ''' <summary>
    ''' Notification preferences of one user. All six are False after construction, and
    ''' LoadNotifications sets each one from a single bit of that user's mask.
    ''' </summary>
    Public NotifyDueDateChange As Boolean
    Public NotifyNewEntityAssigned As Boolean
    Public NotifyOwnershipChanged As Boolean
    Public NotifyClosed As Boolean
    Public NotifyTeamEntityAssigned As Boolean
    Public NotifyAll As Boolean

    ''' <summary>
    ''' Actions dispatched by ExecuteAction. Only caYES is given a number; the others count on from
    ''' it, so caCancel is 2, caLCEnd 3, caNO 4, caJump 5 and caReopen 6. Those values hold only
    ''' while the member order stays the same.
    ''' </summary>
    Public Enum ContainerAction As Integer
        caYES = 1
        caCancel
        caLCEnd
        caNO
        caJump
        caReopen
    End Enum

    ''' <summary>
    ''' These are the numbers written to pelsalio_step: 1 after the start request, 2 once the workflow
    ''' instance exists or an operation was completed, 3 when an operation is current, 4 after the
    ''' container was handed to users or a group.
    ''' </summary>
    Public Enum PELSALIOStep As Integer
        nsInitWF = 1
        nsWFStart = 2
        nsOpStart = 3
        nsContainerUpdated = 4
    End Enum

    ''' <summary>
    ''' Every helper BL the methods create gets this same transaction and database type, so the
    ''' whole chain of reads and writes joins one transaction. The notification flags start cleared.
    ''' </summary>
    Public Sub New(ByVal tran As OleDb.OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
        m_dbtype = dbtype
        SQLTransaction = tran
        InitContainer()
    End Sub

    Private Sub InitContainer()
        Me.NotifyDueDateChange = False
        Me.NotifyNewEntityAssigned = False
        Me.NotifyOwnershipChanged = False
        Me.NotifyClosed = False
        Me.NotifyTeamEntityAssigned = False
        Me.NotifyAll = False
    End Sub

    ''' <summary>
    ''' Reads the user's notification bit mask and sets each flag from its own bit. Example: a mask
    ''' holding only the ownership-changed bit sets NotifyOwnershipChanged and clears the other
    ''' five.
    ''' </summary>
    Protected Sub LoadNotifications(ByVal UserID As Long)
        Dim usr As New TBLUserSettingsBL(Me.SQLTransaction, m_dbtype)
        Dim i As Integer = usr.GetUserNotificationValue(UserID)
        ' An Integer used as a condition is True for any non-zero value. A mask of 0 therefore
        ' skips the block and leaves the flags as they were.
        If i Then
            Me.NotifyDueDateChange = (i And TBLUserSettingsBL.NOTIFICATION_TARGET_DATES_CHANGED) > 0
            Me.NotifyNewEntityAssigned = (i And TBLUserSettingsBL.NOTIFICATION_NEW_ITEM_ASSIGNED) > 0
            Me.NotifyOwnershipChanged = (i And TBLUserSettingsBL.NOTIFICATION_OWNERSHIP_CHANGED) > 0
            Me.NotifyClosed = (i And TBLUserSettingsBL.NOTIFICATION_REQUESTS_CLOSED) > 0
            Me.NotifyTeamEntityAssigned = (i And TBLUserSettingsBL.NOTIFICATION_NEW_ITEM_ASSIGNED_TO_TEAM) > 0
            Me.NotifyAll = (i And TBLUserSettingsBL.NOTIFICATION_CONTAINER_ALL) > 0
        End If
    End Sub

    ''' <summary>
    ''' Due dates are stored on the container dates record, not on the container row, so the change
    ''' is passed on with the row's ContainerDate_ID. A missing container is ignored.
    ''' </summary>
    Public Sub UpdateDueDate(ByVal ContainerID As Long, ByVal DueDate As Date, ByVal CurrentUserId As Long)
        Dim table As tblContainersDataTable = GetByID(ContainerID)
        If table.Rows.Count = 0 Then Exit Sub
        Dim row As tblContainersRow = CType(table.Rows(0), tblContainersRow)
        Dim cd As New TBLContainerDatesBL(Me.SQLTransaction, m_dbtype)
        cd.UpdateDueDate(row.ContainerDate_ID, DueDate, CurrentUserId, True)
    End Sub

    ''' <summary>
    ''' Returning Nothing from an enum-typed function gives the enum's numeric zero. That happens
    ''' both for a missing container and for a null Status.
    ''' </summary>
    Public Function GetStatus(ByVal ContainerID As Long) As TLPluginUtils.Enumerations.Defines.TLContainerStatus
        Dim table As tblContainersDataTable = GetByID(ContainerID)
        If table.Rows.Count > 0 Then
            Dim row As tblContainersRow = CType(table.Rows(0), tblContainersRow)
            If row.IsStatusNull Then Return Nothing
            Return row.Status
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' A missing container and a container without owner both give 0, because Nothing converts to 0
    ''' for a Long.
    ''' </summary>
    Public Function GetOwner(ByVal ContainerID As Long) As Long
        Dim table As tblContainersDataTable = GetByID(ContainerID)
        If table.Rows.Count > 0 Then
            Dim row As tblContainersRow = CType(table.Rows(0), tblContainersRow)
            Dim owner As Long = 0
            If Not row.IsOwner_User_IDNull Then owner = row.Owner_User_ID
            Return owner
        Else
            Return Nothing
        End If
    End Function


    ''' <summary>
    ''' Recurrence is stored on the dates record, like the due date. SetStatus uses this method to
    ''' give a cloned container its recurrence and to clear recurrence on close.
    ''' </summary>
    Private Sub UpdateRecuring(ByVal ContainerID As Long, ByVal RecType As TLPluginUtils.Enumerations.RecurringType)
        Dim table As tblContainersDataTable = GetByID(ContainerID)
        If table.Rows.Count = 0 Then Exit Sub
        Dim row As tblContainersRow = CType(table.Rows(0), tblContainersRow)
        Dim cd As New TBLContainerDatesBL(Me.SQLTransaction, m_dbtype)
        cd.UpdateRecuring(row.ContainerDate_ID, RecType)
    End Sub

    ''' <summary>
    ''' Follows a chain from container to main attachment, object type, object row and finally
    ''' Object_ItemCaption. Every step that finds nothing returns the fallback "Item": id 0, no main
    ''' attachment, object type 0, no object row, or a null caption.
    ''' </summary>
    Public Function GetMainItemCaption(ByVal id As Long) As String
        Dim ci As String = "Item"
        If id = 0 Then Return ci

        Dim attachBL As New TBLAttachmentsBL(Me.SQLTransaction, m_dbtype)
        Dim attch As TLAttachments.tblAttachmentsDataTable = attachBL.GetMainByContainerID(id)
        If attch.Rows.Count = 0 Then Return ci
        Dim attachRow As TLAttachments.tblAttachmentsRow = CType(attch.Rows(0), TLAttachments.tblAttachmentsRow)
        Dim objectTypeID As Long = attachRow.Attachment_Object_Type_ID
        If objectTypeID = 0 Then Return ci

        Dim objBL As New TBLObjectsBL(Me.SQLTransaction, m_dbtype)
        Dim objT As TLObjects.tblObjectsDataTable = objBL.GetByObjectID(objectTypeID)
        If objT.Rows.Count = 0 Then Return ci
        Dim objR As TLObjects.tblObjectsRow = CType(objT.Rows(0), TLObjects.tblObjectsRow)
        If objR.IsObject_ItemCaptionNull Then Return ci
        Return objR.Object_ItemCaption
    End Function

    ''' <summary>
    ''' Returns the object type ID of the main attachment. It gives 0 for container 0 and for a
    ''' container without a main attachment.
    ''' </summary>
    Public Function GetMainObjectID(ByVal container_id As Long) As Long
        If container_id = 0 Then Return 0
        Dim attachBL As New TBLAttachmentsBL(Me.SQLTransaction, m_dbtype)
        Dim attch As TLAttachments.tblAttachmentsDataTable = attachBL.GetMainByContainerID(container_id)
        If attch.Rows.Count = 0 Then Return 0

        Dim attachRow As TLAttachments.tblAttachmentsRow = CType(attch.Rows(0), TLAttachments.tblAttachmentsRow)
        Return attachRow.Attachment_Object_Type_ID
    End Function

    ''' <summary>
    ''' Resolves the given attachment to its main attachment first, so a sub attachment still yields
    ''' the container of its main one. Returns 0 when that main attachment is not found.
    ''' </summary>
    Public Function GetContainerIDByAttachmentID(ByVal AttachmentID As Long) As Long
        Dim attachBL As New TBLAttachmentsBL(Me.SQLTransaction, m_dbtype)

        Dim ContainerID As Long = 0
        Dim MainAttachmentID As Long = attachBL.GetMainAttachmentIDByAttachmentID(AttachmentID)
        Dim attch As TLAttachments.tblAttachmentsDataTable = attachBL.GetByID(MainAttachmentID)
        If attch.Rows.Count > 0 Then
            Dim attachRow As TLAttachments.tblAttachmentsRow = CType(attch.Rows(0), TLAttachments.tblAttachmentsRow)
            ContainerID = attachRow.Attachment_Container_ID
        End If

        Return ContainerID
    End Function

    ''' <summary>
    ''' Maps a data type and data ID to a workshop: the first matching attachment gives the
    ''' container, and that container gives Workshop_ID. Every miss returns 0, either through
    ''' Nothing or through the default Long value left by Exit Function.
    ''' </summary>
    Public Function GetWIDByAttachmentID(ByVal DataTypeID As Long, ByVal DataID As Long) As Long
        Dim attachBL As New TBLAttachmentsBL(Me.SQLTransaction, m_dbtype)

        Dim attch As TLAttachments.tblAttachmentsDataTable = attachBL.GetByTypeAndID(DataTypeID, DataID)
        If attch.Count = 0 Then
            Return Nothing
        End If

        Dim attachRow As TLAttachments.tblAttachmentsRow = attch.Item(0)
        Dim AttachmentID As Long = attachRow.Attachment_ID
        Dim ContainerID As Long = GetContainerIDByAttachmentID(AttachmentID)

        If ContainerID = 0 Then
            Return Nothing
        End If

        Dim CntT As tblContainersDataTable = GetByID(ContainerID)
        If CntT.Count = 0 Then Exit Function

        Dim cntRow As tblContainersRow = CntT.Item(0)
        Return cntRow.Workshop_ID

    End Function

    ''' <summary>
    ''' Finds the container whose main attachment points at this plugin record in the named table.
    ''' Table names are compared after ToUpper, so "Orders" matches "ORDERS". Attachments with a
    ''' null table or a False type flag are skipped, and the first match wins.
    ''' </summary>
    Public Function GetExistingContainer(ByVal PluginID As Long, ByVal RecordID As Long, ByVal TableName As String) As Long
        If RecordID = 0 OrElse PluginID = 0 Then Return 0
        Dim attachBL As New TBLAttachmentsBL(Me.SQLTransaction, m_dbtype)
        Dim attch As TLAttachments.tblAttachmentsDataTable = attachBL.GetAttachmentByRecordID(PluginID, RecordID)
        For Each attachRow As TLAttachments.tblAttachmentsRow In attch.Rows
            If Not attachRow.IsAttachment_Object_TableNull Then
                If String.Equals(attachRow.Attachment_Object_Table.ToUpper, TableName.ToUpper) Then
                    If attachRow.Attachment_Type_Flag Then
                        Return attachRow.Attachment_Container_ID
                    End If
                End If
            End If
        Next

        Return 0
    End Function

    ''' <summary>
    ''' Overwrites name, description and tender on an existing container. An unknown ID is ignored,
    ''' and the values are stored as passed, without the defaults CreateNewContainer applies.
    ''' </summary>
    Public Sub UpdateContainer(ByVal container_id As Long, ByVal container_Name As String, ByVal container_Decsription As String, ByVal Container_tender As Int16)
        Dim table As tblContainersDataTable = GetByID(container_id)
        If table.Count = 0 Then
            Exit Sub
        End If

        Dim row As tblContainersRow = table.Item(0)
        row.Container_Name = container_Name
        row.Container_Description = container_Decsription
        row.Container_tender = Container_tender

        Update(table)
    End Sub

    ''' <summary>
    ''' Inserts a container and returns its new ID. A zero optional ID means "not given": the owner
    ''' falls back to the creator and the status to open, last owner, priority and lifecycle stay
    ''' null, and a zero dates ID creates a fresh dates record.
    ''' </summary>
    Public Function CreateNewContainer(ByVal container_Name As String, ByVal container_Decsription As String, _
                                       ByVal container_User_ID As Long, ByVal container_Workshop_ID As Long, _
                                       ByVal container_Category_ID As Long, ByVal Container_tender As Int16, _
                                       Optional ByVal container_Lifecycle_ID As Long = 0, _
                                       Optional ByVal container_Stage_ID As Long = 0, _
                                       Optional ByVal container_Status As Byte = 0, _
                                       Optional ByVal container_Dates_ID As Long = 0, _
                                       Optional ByVal container_Owner_User_ID As Long = 0, _
                                       Optional ByVal container_Last_Owner_User_ID As Long = 0, _
                                       Optional ByVal priority_ID As Long = 0, _
                                       Optional ByVal notifyOwnerUser As Boolean = True, _
                                       Optional ByVal TimeZoneOffset As Integer = 0) As Long
        ' Creator and workshop are required. The exception messages use the user and workshop
        ' aliases read from system settings.
        If container_User_ID = 0 Then
            Throw New ArgumentNullException(GetUserAlias() & " ID can not be null")
        End If
        If container_Workshop_ID = 0 Then
            Throw New ArgumentNullException(GetWorkshopAlias() & " ID can not be null")
        End If

        Dim tbl As New tblContainersDataTable
        Dim row As tblContainersRow = tbl.NewtblContainersRow

        ' A blank or whitespace-only name is stored as "Empty", while a blank description is
        ' stored as null.
        If String.IsNullOrWhiteSpace(container_Name) Then
            row.Container_Name = "Empty"
        Else
            row.Container_Name = container_Name
        End If

        If String.IsNullOrWhiteSpace(container_Decsription) Then
            row.SetContainer_DescriptionNull()
        Else
            row.Container_Description = container_Decsription
        End If

        ' A fresh dates record starts at the current UTC time, with every other date at
        ' Date.MinValue and no recurrence. CloneContainerToUser passes its own cloned dates ID to
        ' skip this step.
        If container_Dates_ID = 0 Then
            Dim BLDate As New TBLContainerDatesBL(Me.SQLTransaction, m_dbtype)
            Dim DatesRecord As Long = BLDate.AddContainerDate(Date.Now.ToUniversalTime, Date.MinValue, _
                                                                Date.MinValue, Date.MinValue, Date.MinValue, _
                                                                TLPluginUtils.Enumerations.RecurringType.rtNone, Date.MinValue, _
                                                                Date.MinValue, TimeZoneOffset, True)

            row.ContainerDate_ID = DatesRecord
        Else
            row.ContainerDate_ID = container_Dates_ID
        End If

        row.User_ID = container_User_ID

        ' Example: creator 4 with owner 0 gives owner 4. Creator 4 with owner 9 gives owner 9,
        ' while User_ID stays 4.
        If container_Owner_User_ID = 0 Then
            row.Owner_User_ID = container_User_ID
        Else
            row.Owner_User_ID = container_Owner_User_ID
        End If


        If container_Last_Owner_User_ID = 0 Then
            row.SetLast_Owner_User_IDNull()
        Else
            row.Last_Owner_User_ID = container_Last_Owner_User_ID
        End If

        row.Workshop_ID = container_Workshop_ID
        row.Container_tender = Container_tender

        If container_Status = 0 Then
            row.Status = TLPluginUtils.Enumerations.Defines.TLContainerStatus.csOpen
        Else
            row.Status = container_Status
        End If

        If priority_ID = 0 Then
            row.SetPriority_IDNull()
        Else
            row.Priority_ID = priority_ID
        End If

        ' An unset category resolves first to the user's private root category in this workshop,
        ' then to the workshop's root category. If both give 0, the column is stored as null.
        If container_Category_ID = 0 Then
            Dim wscatBL As New TBLWorkshopUsersBL(Me.SQLTransaction, m_dbtype)
            ' Do we have a private container for this user?
            Dim private_cat As Long = wscatBL.GetRootCategory(container_Workshop_ID, container_User_ID)
            If private_cat > 0 Then
                container_Category_ID = private_cat
            Else
                ' put into workshop root
                container_Category_ID = GetDefaultCategory(container_Workshop_ID)
            End If
        End If

        If container_Category_ID = 0 Then
            row.SetContainer_Category_IDNull()
        Else
            row.Container_Category_ID = container_Category_ID
        End If

        ' A stage is stored only together with a lifecycle, so a stage ID passed without a
        ' lifecycle is dropped.
        If container_Lifecycle_ID = 0 Then
            row.SetLifeCycle_IDNull()
            row.SetStage_IDNull()
        Else
            row.LifeCycle_ID = container_Lifecycle_ID
            If container_Stage_ID = 0 Then
                row.SetStage_IDNull()
            Else
                row.Stage_ID = container_Stage_ID
            End If
        End If

        ' Container_ID is read after Update, because the new row gets its key from the insert.
        tbl.Rows.Add(row)
        Update(tbl)

        ' The notification setting tested is the creator's (container_User_ID). The queued message
        ' carries the name as it was passed, before the "Empty" default was applied.
        If notifyOwnerUser Then
            If MustNotify(container_User_ID, TBLUserSettingsBL.NOTIFICATION_NEW_ITEM_ASSIGNED) Then
                'Add record to email notification queue
                Dim eBL As New TBLEmailNotificationQueueBL(Me.SQLTransaction, m_dbtype)
                eBL.AddNotification_EntityCreated(container_User_ID, row.Container_ID, container_Name, container_Decsription, container_Workshop_ID)
            End If
        End If

        Return row.Container_ID
    End Function

    ''' <summary>
    ''' Nothing is returned as 0 for a Long, so a workshop without a root category yields 0. Callers
    ''' treat 0 as "no category".
    ''' </summary>
    Private Function GetDefaultCategory(ByVal WorkshopID As Long) As Long
        Dim wsBL As New TBLWorkshopsBL(Me.SQLTransaction, m_dbtype)
        Dim DefaultCatID As Nullable(Of Long) = wsBL.GetRootCategoryIDByWorkshopID(WorkshopID)
        If DefaultCatID.HasValue Then
            Return DefaultCatID.Value
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Bit test against the user's notification mask. Example: mask 5 (bits 1 and 4) with
    ''' notification 4 gives 4, so True; with notification 2 it gives 0, so False.
    ''' </summary>
    Private Function MustNotify(ByVal _userID As Long, ByVal _notification As Integer) As Boolean
        Dim usr As New TBLUserSettingsBL(Me.SQLTransaction, m_dbtype)
        Dim i As Integer = usr.GetUserNotificationValue(_userID)
        Return (i And _notification) > 0
    End Function

    ''' <summary>
    ''' Removes every attachment of an object type in two passes. In the first pass, each main
    ''' attachment takes its whole container with it through DeleteContainer. The second pass
    ''' deletes the remaining non-main attachments.
    ''' </summary>
    Public Sub DeleteAttachmentsByObjectID(ByVal ObjectID As Long)
        Dim attachBL As New TBLAttachmentsBL(Me.SQLTransaction, m_dbtype)
        Dim attchT As TLAttachments.tblAttachmentsDataTable = attachBL.GetByObjectTypeID(ObjectID)

        For Each r As TLAttachments.tblAttachmentsRow In attchT.Rows
            Dim atType As Boolean = r.Attachment_Type_Flag
            If atType Then
                ' DeleteContainer also removes the container's attachments, so this row is already
                ' gone from the database when the loop ends.
                DeleteContainer(r.Attachment_Container_ID)
            End If
        Next

        ' Reading the table again after the first pass keeps the batch delete from targeting rows
        ' that DeleteContainer has already removed.
        attchT = attachBL.GetByObjectTypeID(ObjectID)
        For Each r As TLAttachments.tblAttachmentsRow In attchT.Rows
            Dim atType As Boolean = r.Attachment_Type_Flag
            If Not atType Then
                ' Delete only marks the row as deleted, so the For Each can keep enumerating. The
                ' database delete happens in attachBL.Update.
                r.Delete()
            End If
        Next
        attachBL.Update(attchT)
    End Sub

    ''' <summary>
    ''' Uses the same two passes as DeleteAttachmentsByObjectID, limited to one plugin record. A row
    ''' counts when its table matches TableName ignoring case, or when its table is null.
    ''' </summary>
    Public Sub DeleteAttachment(ByVal ObjectID As Long, ByVal RecordID As Long, ByVal TableName As String)
        Dim attachBL As New TBLAttachmentsBL(Me.SQLTransaction, m_dbtype)

        Dim atType As Boolean = False
        Dim attchT As TLAttachments.tblAttachmentsDataTable = attachBL.GetAttachmentByRecordID(ObjectID, RecordID)

        For Each r As TLAttachments.tblAttachmentsRow In attchT.Rows
            If r.IsAttachment_Object_TableNull OrElse String.Equals(r.Attachment_Object_Table.ToUpper, TableName.ToUpper) Then
                atType = r.Attachment_Type_Flag
                If atType Then
                    Me.DeleteContainer(r.Attachment_Container_ID)
                End If
            End If
        Next

        attchT = attachBL.GetAttachmentByRecordID(ObjectID, RecordID)
        For Each r As TLAttachments.tblAttachmentsRow In attchT.Rows
            If r.IsAttachment_Object_TableNull OrElse String.Equals(r.Attachment_Object_Table.ToUpper, TableName.ToUpper) Then
                atType = r.Attachment_Type_Flag
                If Not atType Then
                    r.Delete()
                End If
            End If
        Next

        attachBL.Update(attchT)

    End Sub

    ''' <summary>
    ''' Returns Nothing when the container is missing, has no category, or its category row no
    ''' longer exists.
    ''' </summary>
    Public Function GetCategory(ByVal ContainerID As Long) As TLCategory.tblCategoryRow
        Dim CntT As tblContainersDataTable = GetByID(ContainerID)
        If CntT.Rows.Count > 0 Then
            Dim CntR As tblContainersRow = CType(CntT.Rows(0), tblContainersRow)
            If CntR.IsContainer_Category_IDNull Then
                Return Nothing
            End If
            Dim cbl As New TBLCategoryBL(Me.SQLTransaction, Me.m_dbtype)
            Dim ct As TLCategory.tblCategoryDataTable = cbl.GetByID(CntR.Container_Category_ID)
            If ct.Rows.Count > 0 Then
                Return CType(ct.Rows(0), TLCategory.tblCategoryRow)
            End If
        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Stores the category exactly as given; 0 is stored as 0, not as null.
    ''' </summary>
    Public Sub SetCategory(ByVal ContainerID As Long, ByVal CategoryID As Long)
        Dim CntT As tblContainersDataTable = GetByID(ContainerID)
        If CntT.Rows.Count > 0 Then
            Dim CntR As tblContainersRow = CType(CntT.Rows(0), tblContainersRow)
            CntR.Container_Category_ID = CategoryID
            Update(CntR)
        End If
    End Sub

    ''' <summary>
    ''' A PriorityID of 0 clears the priority to null instead of storing 0.
    ''' </summary>
    Public Sub SetPriority(ByVal ContainerID As Long, ByVal PriorityID As Long)
        Dim CntT As tblContainersDataTable = GetByID(ContainerID)
        If CntT.Rows.Count > 0 Then
            Dim CntR As tblContainersRow = CType(CntT.Rows(0), tblContainersRow)
            If PriorityID <> 0 Then
                CntR.Priority_ID = PriorityID
            Else
                CntR.SetPriority_IDNull()
            End If

            Update(CntR)
        End If
    End Sub

    Public Sub SetContainer_tender(ByVal ContainerID As Long, ByVal Container_tender As Int16)
        Dim CntT As tblContainersDataTable = GetByID(ContainerID)
        If CntT.Rows.Count > 0 Then
            Dim CntR As tblContainersRow = CType(CntT.Rows(0), tblContainersRow)
            CntR.Container_tender = Container_tender
            Update(CntR)
        End If
    End Sub

    ''' <summary>
    ''' Only the current owner's visit stamps ViewedDate. Views by other users, containers without
    ''' an owner, and containers whose dates record is missing change nothing.
    ''' </summary>
    Public Sub UpdateViewedDate(ByVal ContainerID As Long, ByVal User_ID As Long, ByVal TimeZoneOffset As Integer)
        Dim datesBL As New TBLContainerDatesBL(Me.SQLTransaction, m_dbtype)
        Dim CntT As tblContainersDataTable = GetByID(ContainerID)
        If CntT.Rows.Count > 0 Then
            Dim CntR As tblContainersRow = CType(CntT.Rows(0), tblContainersRow)
            If Not CntR.IsOwner_User_IDNull Then
                If CntR.Owner_User_ID = User_ID Then
                    Dim cdT As TLContainerDates.tblContainerDatesDataTable = datesBL.GetByID(CntR.ContainerDate_ID)
                    If cdT.Rows.Count > 0 Then
                        Dim cdR As TLContainerDates.tblContainerDatesRow = CType(cdT.Rows(0), TLContainerDates.tblContainerDatesRow)
                        cdR.ViewedDate = Now.ToUniversalTime
                        datesBL.Update(cdT)
                    End If
                End If
            End If
        End If
    End Sub

    Private Function GetUserAlias() As String
        Dim tbl As New TBLSystemSettingsBL(Me.SQLTransaction, m_dbtype)
        Return tbl.GetUserAlias
    End Function

    Private Function GetWorkshopAlias() As String
        Dim tbl As New TBLSystemSettingsBL(Me.SQLTransaction, m_dbtype)
        Return tbl.GetWorkshopAlias
    End Function

    ''' <summary>
    ''' Hands the container to another user. The old owner becomes Last_Owner_User_ID, the category
    ''' and workshop may move, the assigned date is stamped, a route history entry is written and
    ''' notifications are queued; the container row itself is saved last.
    ''' </summary>
    Public Sub AssignContainerToUser(ByVal containerID As Long, ByVal ownerUserID As Long, ByVal workshopID As Long, _
                                     ByVal notifyOriginalOwner As Boolean, ByVal isNewContainer As Boolean, _
                                     ByVal TimeZoneOffset As Integer)

        Dim usr As New TBLUsersBL(Me.SQLTransaction, m_dbtype)
        Dim UIDL As New TBLUsersBL(Me.SQLTransaction, m_dbtype)
        Dim useT As TLUsers.tblUsersDataTable = usr.GetByID(ownerUserID)
        ' A missing user or container throws ArgumentNullException before anything has been
        ' written.
        If useT.Rows.Count = 0 Then
            Throw New ArgumentNullException(GetUserAlias() & " not found")
        End If

        Dim tbl As TLContainers.tblContainersDataTable = GetByID(containerID)
        If tbl.Rows.Count = 0 Then
            Throw New ArgumentNullException("Container not found")
        End If

        Dim row As TLContainers.tblContainersRow = CType(tbl.Rows(0), TLContainers.tblContainersRow)

        Dim cOwnerID As Long

        ' Without a previous owner, cOwnerID stays 0, and that 0 is passed on as the "from" user
        ' to the history entry and the notifications.
        If Not row.IsOwner_User_IDNull Then
            row.Last_Owner_User_ID = row.Owner_User_ID
            cOwnerID = row.Owner_User_ID
        Else
            row.SetLast_Owner_User_IDNull()
            cOwnerID = 0
        End If
        row.Owner_User_ID = ownerUserID


        ' just in case if we need to update workshop
        If workshopID > 0 Then
            ' This runs only when the owner or the workshop changes. The new owner's private root
            ' category wins; otherwise a workshop change moves the container to the new workshop's
            ' default category, and a new owner in the same workshop keeps the old category. A
            ' workshopID of 0 leaves workshop and category untouched.
            If (cOwnerID <> ownerUserID Or workshopID <> row.Workshop_ID) Then
                Dim wscatBL As New TBLWorkshopUsersBL(Me.SQLTransaction, m_dbtype)
                ' Do we have a private container for this user?
                Dim private_cat As Long = wscatBL.GetRootCategory(workshopID, ownerUserID)
                If private_cat > 0 Then
                    row.Container_Category_ID = private_cat
                Else
                    If (workshopID <> row.Workshop_ID) Then
                        ' move to new default workshop category 
                        row.Container_Category_ID = Me.GetDefaultCategory(workshopID)
                    End If
                End If
            End If
            row.Workshop_ID = workshopID
        End If

        Dim datesBL As New TBLContainerDatesBL(Me.SQLTransaction, m_dbtype)
        ' The assigned date is written to the dates record right away, before the container row is
        ' saved at the end.
        datesBL.UpdateAssignedDate(row.ContainerDate_ID, Date.Now.ToUniversalTime)

        Dim UserFrom As String = UIDL.GetUsername(cOwnerID)
        Dim UserTo As String = UIDL.GetUsername(ownerUserID)
        Dim ContainerTitle As String = row.Container_Name
        Dim ContainerDescription As String = String.Empty
        If Not row.IsContainer_DescriptionNull Then
            ContainerDescription = row.Container_Description
        End If

        ' Example: UserFrom A and UserTo B give the message From 'A' to 'B'. The entry is recorded
        ' under the previous owner's ID.
        Dim msg As String = String.Format("From '{0}' to '{1}'", UserFrom, UserTo)
        Dim hBL As New TBLRouteHistoryBL(Me.SQLTransaction, m_dbtype)
        hBL.NewEntry(hBL.rhUserUser, msg, containerID, cOwnerID)
        hBL.SubmitEntry()

        ' For a new container, the new owner's new-item setting is tested. For a reassignment, the
        ' ownership-changed setting is tested, and the previous owner can be told as well when
        ' notifyOriginalOwner is set.
        If isNewContainer Then
            'SEND NOTIFY NewEntityAssigned
            If MustNotify(ownerUserID, TBLUserSettingsBL.NOTIFICATION_NEW_ITEM_ASSIGNED) Then
                'Add record to email notification queue
                Dim eBL As New TBLEmailNotificationQueueBL(Me.SQLTransaction, m_dbtype)
                eBL.AddNotification_NewEntityAssigned(ownerUserID, containerID, ContainerTitle, ContainerDescription, row.Workshop_ID)
            End If
        Else
            'SEND NOTIFY EntityAssigned
            If MustNotify(ownerUserID, TBLUserSettingsBL.NOTIFICATION_OWNERSHIP_CHANGED) Then
                'Add record to email notification queue
                Dim eBL As New TBLEmailNotificationQueueBL(Me.SQLTransaction, m_dbtype)
                eBL.AddNotification_EntityAssigned(ownerUserID, containerID, ContainerTitle, ContainerDescription, UserFrom, row.Workshop_ID)
            End If

            If notifyOriginalOwner Then
                'SEND NOTIFY EntityOwnerChangedToUser to notifyOriginalOwner
                If MustNotify(cOwnerID, TBLUserSettingsBL.NOTIFICATION_OWNERSHIP_CHANGED) Then
                    'Add record to email notification queue
                    Dim eBL As New TBLEmailNotificationQueueBL(Me.SQLTransaction, m_dbtype)
                    eBL.AddNotification_EntityOwnerChangedToUser(cOwnerID, containerID, ContainerTitle, ContainerDescription, _
                                                                    UserTo, row.Workshop_ID)
                End If
            End If
        End If

        ' The row edits made above reach the database only here, after the history and queue
        ' entries have been written in the same transaction.
        Update(tbl)
    End Sub

    ''' <summary>
    ''' Moves ownership of the container to a workshop: the first workshop admin becomes owner, or
    ''' the owner is cleared when there is no admin. An unknown workshop throws ECanNotFindWorkshop,
    ''' a missing container is ignored, and a container without a creator throws
    ''' ECanNotForwardFromWorkshop.
    ''' </summary>
    Public Sub AssignContainerToWorkshop(ByVal ContainerID As Long, ByVal WorkshopID As Long, ByVal TimeZoneOffset As Integer)
        Dim wsBL As New TBLWorkshopsBL(Me.SQLTransaction, m_dbtype)
        Dim sysVar As New TBLSystemSettingsBL(Me.SQLTransaction, m_dbtype)
        Dim hBL As New TBLRouteHistoryBL(Me.SQLTransaction, m_dbtype)
        Dim datesBL As New TBLContainerDatesBL(Me.SQLTransaction, m_dbtype)

        Dim wsT As TLWorkshops.tblWorkshopsDataTable = wsBL.GetByID(WorkshopID)
        If wsT.Rows.Count <= 0 Then
            Throw New ECanNotFindWorkshop(String.Format("{0} with ID = {1} not exist", sysVar.GetWorkshopAlias, WorkshopID))
        End If

        Dim cntT As TLContainers.tblContainersDataTable = GetByID(ContainerID)
        If cntT.Rows.Count <= 0 Then
            Exit Sub
        End If
        Dim cntR As TLContainers.tblContainersRow = CType(cntT.Rows(0), TLContainers.tblContainersRow)

        If cntR.IsUser_IDNull Then
            Throw New ECanNotForwardFromWorkshop("It is impossible to forward container from " & GetWorkshopAlias)
        End If

        ' Moving to a different workshop resets the category to that workshop's default; staying
        ' in the same workshop keeps the category.
        If cntR.Workshop_ID <> WorkshopID Then
            cntR.Container_Category_ID = GetDefaultCategory(WorkshopID)
        End If

        cntR.Workshop_ID = WorkshopID

        ' PrevOwnerID is read before Last_Owner_User_ID is overwritten just below, so it holds the
        ' owner before the current one. That is the user the ownership-changed notification goes
        ' to.
        Dim PrevOwnerID As Long
        If cntR.IsLast_Owner_User_IDNull Then
            PrevOwnerID = 0
        Else
            PrevOwnerID = cntR.Last_Owner_User_ID
        End If
        Dim ContainerTitle As String = cntR.Container_Name
        Dim ContainerDescription As String = Nothing
        If Not cntR.IsContainer_DescriptionNull Then ContainerDescription = cntR.Container_Description

        ' The current owner becomes the last owner. With no current owner, the last owner is
        ' cleared and CurrentUserID stays 0.
        Dim CurrentUserID As Long = 0
        If Not cntR.IsOwner_User_IDNull Then
            CurrentUserID = cntR.Owner_User_ID
            cntR.Last_Owner_User_ID = CurrentUserID
        Else
            cntR.SetLast_Owner_User_IDNull()
        End If

        Dim wsusBL As New TBLWorkshopUsersBL(Me.SQLTransaction, m_dbtype)
        Dim FirstAdminID As Long = wsusBL.GetFirstWorshopAdmin(WorkshopID)
        If FirstAdminID = 0 Then
            cntR.SetOwner_User_IDNull()
        Else
            cntR.Owner_User_ID = FirstAdminID
        End If

        Update(cntT)

        datesBL.UpdateAssignedDate(cntR.ContainerDate_ID, Date.Now.ToUniversalTime)

        ' The user and workshop aliases are concatenated into the format string, so {0} receives
        ' the numeric ID. Example: aliases User and Workshop with owner 12 give Assign User '12'
        ' to Workshop.
        hBL.NewEntry(hBL.rhUserWorkshop, _
                        String.Format("Assign " & GetUserAlias() & " '{0}' to " & GetWorkshopAlias(), CurrentUserID), _
                            ContainerID, CurrentUserID)
        hBL.SubmitEntry()

        'SEND NOTIFY EntityOwnerChangedToWorkshop
        If MustNotify(PrevOwnerID, TBLUserSettingsBL.NOTIFICATION_OWNERSHIP_CHANGED) Then
            'Add record to email notification queue
            Dim wsRow As TLWorkshops.tblWorkshopsRow = CType(wsT.Rows(0), TLWorkshops.tblWorkshopsRow)
            Dim eBL As New TBLEmailNotificationQueueBL(Me.SQLTransaction, m_dbtype)
            eBL.AddNotification_EntityOwnerChangedToWorkshop(PrevOwnerID, ContainerID, ContainerTitle, ContainerDescription, _
                                                wsRow.Workshop_Name, wsRow.Workshop_ID)
        End If
    End Sub

    ''' <summary>
    ''' Removes a container and everything that depends on it, in a fixed order. An unknown ID does
    ''' nothing.
    ''' </summary>
    Public Function DeleteContainer(ByVal ContainerID As Long) As Boolean
        Dim attch As New TBLAttachmentsBL(Me.SQLTransaction, m_dbtype)
        Dim histBL As New TBLRouteHistoryBL(Me.SQLTransaction, m_dbtype)
        Dim datesBL As New TBLContainerDatesBL(Me.SQLTransaction, m_dbtype)
        Dim CNTSBL As New TBLContainerSignatureBL(Me.SQLTransaction, m_dbtype)
        Dim cpBL As New TBLContainerPermissionsBL(Me.SQLTransaction, m_dbtype)
        Dim dbcBL As New TBLDBCntBL(Me.SQLTransaction, m_dbtype)
        Dim cntT As tblContainersDataTable = Me.GetByID(ContainerID)
        If cntT.Rows.Count > 0 Then
            Dim cntR As tblContainersRow = cntT.Rows(0)
            ' The dates ID is copied first because a deleted DataRow no longer gives access to its
            ' values. The dates record is removed only after the container row that references it.
            Dim DateID As Long = cntR.ContainerDate_ID
            ' 0. Delete history
            histBL.DeleteHistoryByContainer(ContainerID)
            ' 1. Delete signatures
            CNTSBL.DeleteByContainerID(ContainerID)
            ' 1. Delete Item container & sub containers
            attch.DeleteAllAttachments(ContainerID)
            ' 2. delete permissions
            cpBL.DeleteAllCP(ContainerID)
            ' 2.4. Delete DB Containers
            dbcBL.DeleteByCntID(ContainerID)
            ' 3. delete container record
            cntR.Delete()
            Update(cntT)
            ' 4. delete container dates
            datesBL.DeleteByID(DateID)
        End If
    End Function

    ''' <summary>
    ''' Deletes one attachment only if it belongs to ContainerID, then returns True; otherwise it
    ''' changes nothing and returns False. Removing the last attachment cancels the container, which
    ''' SetStatus does only when CurrentUserId is the owner.
    ''' </summary>
    Public Function DeleteAttachmentFromContainer(ByVal ContainerID As Long, ByVal AttachmentID As Long, _
                                                  ByVal CurrentUserId As Long, ByVal TimeZoneOffset As Integer) As Boolean
        Dim attchBL As New TBLAttachmentsBL(Me.SQLTransaction, m_dbtype)
        Dim atDT As TLAttachments.tblAttachmentsDataTable
        Dim atR As TLAttachments.tblAttachmentsRow

        Dim cntT As tblContainersDataTable = GetByID(ContainerID)
        If cntT.Rows.Count > 0 Then

            atDT = attchBL.GetByID(AttachmentID)
            If atDT.Rows.Count > 0 Then
                atR = CType(atDT.Rows(0), TLAttachments.tblAttachmentsRow)
                If atR.Attachment_Container_ID = ContainerID Then
                    atDT.Rows(0).Delete()
                    attchBL.Update(atDT)

                    ' The table is read again after the delete to see what is left. Example: a
                    ' container with attachments 3 and 8 stays as it is after 3 is removed, and is
                    ' cancelled once 8 is removed too.
                    atDT = attchBL.GetByContainerID(ContainerID)
                    If atDT.Rows.Count = 0 Then
                        Me.SetStatus(ContainerID, TLPluginUtils.Enumerations.Defines.TLContainerStatus.csCancelled, CurrentUserId, TimeZoneOffset)
                    End If
                    Return True
                End If
            End If
        End If

        Return False
    End Function


    ''' <summary>
    ''' Copies a container for another owner and returns the new ID. The copy keeps the creator,
    ''' name, description, tender, status, priority, lifecycle, stage and the source's last owner.
    ''' It gets its own cloned dates record, the source permissions and a copy of every attachment;
    ''' the route history entry goes to the source container.
    ''' </summary>
    Public Function CloneContainerToUser(ByVal containerID As Long, ByVal ownerUserID As Long, ByVal workshopID As Long, ByVal NewRecordID As Long) As Long
        Dim usr As New TBLUsersBL(Me.SQLTransaction, m_dbtype)
        Dim UIDL As New TBLUsersBL(Me.SQLTransaction, Me.m_dbtype)
        Dim useT As TLUsers.tblUsersDataTable

        Dim NewContainerID As Long = 0
        useT = usr.GetByID(ownerUserID)
        If useT.Rows.Count = 0 Then
            Throw New ArgumentNullException(Me.GetUserAlias & " not found")
        End If

        Dim tbl As tblContainersDataTable = GetByID(containerID)
        If tbl.Rows.Count = 0 Then
            Throw New ArgumentNullException("Container not found")
        End If

        Dim row As tblContainersRow = CType(tbl.Rows(0), tblContainersRow)

        ' prepare params
        Dim container_User_ID As Long = row.User_ID
        Dim PrevOwnerID As Long = 0
        If Not row.IsOwner_User_IDNull Then PrevOwnerID = row.Owner_User_ID

        Dim PrevOwnerLastID As Long = 0
        If Not row.IsLast_Owner_User_IDNull Then PrevOwnerLastID = row.Last_Owner_User_ID

        Dim ContainerName As String = row.Container_Name
        Dim Container_Description As String = Nothing
        If Not row.IsContainer_DescriptionNull Then Container_Description = row.Container_Description

        ' A source without a category leaves 0 here, which CreateNewContainer later resolves. A
        ' source category carries over unless the owner or workshop changes; in that case the new
        ' owner's private root category or, for a new workshop, that workshop's default category
        ' replaces it.
        Dim Container_Category_ID As Long = 0
        If Not row.IsContainer_Category_IDNull Then
            If (PrevOwnerID <> ownerUserID Or workshopID <> row.Workshop_ID) Then
                Dim wscatBL As New TBLWorkshopUsersBL(Me.SQLTransaction, m_dbtype)
                ' Do we have a private container for this user?
                Dim private_cat As Long = wscatBL.GetRootCategory(workshopID, ownerUserID)
                If private_cat > 0 Then
                    Container_Category_ID = private_cat
                Else
                    If (workshopID <> row.Workshop_ID) Then
                        ' move to new default workshop category 
                        Container_Category_ID = Me.GetDefaultCategory(workshopID)
                    Else
                        Container_Category_ID = row.Container_Category_ID
                    End If
                End If
            Else
                Container_Category_ID = row.Container_Category_ID
            End If
        End If

        Dim iTender As Int16 = 0
        If Not row.IsContainer_tenderNull Then iTender = row.Container_tender
        Dim eStatus As Byte = 0
        If Not row.IsStatusNull Then eStatus = row.Status
        Dim Priority_ID As Long = 0
        If Not row.IsPriority_IDNull Then Priority_ID = row.Priority_ID

        Dim LifecycleID As Long = 0
        Dim StageiD As Long = 0
        If Not row.IsLifeCycle_IDNull Then
            LifecycleID = row.LifeCycle_ID
            If Not row.IsStage_IDNull Then
                StageiD = row.Stage_ID
            End If
        End If

        Dim datesBL As New TBLContainerDatesBL(Me.SQLTransaction, m_dbtype)
        Dim DatesRecID As Long = row.ContainerDate_ID
        ' The clone gets its own dates record, so later due date or recurrence changes on the
        ' clone do not touch the source.
        Dim NewDatesRecordID As Long = datesBL.CloneContainerDate(DatesRecID)

        ' A workshopID of 0 keeps the source container's workshop, or 0 if the source has none.
        Dim WorkshopRecID As Long = 0
        If workshopID > 0 Then
            WorkshopRecID = workshopID
        Else
            If Not row.IsWorkshop_IDNull Then
                WorkshopRecID = row.Workshop_ID
            Else
                WorkshopRecID = 0
            End If
        End If

        ' This block runs whether or not the source had a category. So a new owner's private root
        ' category, or a new workshop's default category, is applied to uncategorised clones as
        ' well.
        If (PrevOwnerID <> ownerUserID Or workshopID <> row.Workshop_ID) Then
            Dim wscatBL As New TBLWorkshopUsersBL(Me.SQLTransaction, m_dbtype)
            ' Do we have a private container for this user?
            Dim private_cat As Long = wscatBL.GetRootCategory(workshopID, ownerUserID)
            If private_cat > 0 Then
                Container_Category_ID = private_cat
            Else
                If (workshopID <> row.Workshop_ID) Then
                    ' move to new default workshop category 
                    Container_Category_ID = Me.GetDefaultCategory(workshopID)
                End If
            End If
        End If

        ' Passing NewDatesRecordID stops CreateNewContainer from creating a fresh dates record.
        ' Its notifyOwnerUser default stays True, so the creator's new-item setting is checked for
        ' the clone.
        NewContainerID = CreateNewContainer(ContainerName, Container_Description, container_User_ID, WorkshopRecID, _
                                             Container_Category_ID, iTender, LifecycleID, StageiD, eStatus, NewDatesRecordID, _
                                             ownerUserID, PrevOwnerLastID, Priority_ID)

        ' CLONE ATTACHMENTS
        If NewContainerID > 0 Then
            ' Assigning to the function name sets the return value. When creation returns 0,
            ' nothing is copied and 0 is returned.
            CloneContainerToUser = NewContainerID
            ' CLONE permissions
            Dim cpBL As New TBLContainerPermissionsBL(Me.SQLTransaction, m_dbtype)
            cpBL.CloneCP(containerID, NewContainerID)

            Dim aBL As New TBLAttachmentsBL(Me.SQLTransaction, m_dbtype)
            Dim ATDT As TLAttachments.tblAttachmentsDataTable = aBL.GetByContainerID(containerID)
            Dim ATR As TLAttachments.tblAttachmentsRow
            For Each ATR In ATDT.Rows
                Dim objectData As String = Nothing
                If Not ATR.IsAttachment_DataNull Then objectData = ATR.Attachment_Data
                Dim AttachmentFileName As String = Nothing
                If Not ATR.IsAttachment_File_NameNull Then AttachmentFileName = ATR.Attachment_File_Name
                Dim objectTable As String = Nothing
                If Not ATR.IsAttachment_Object_TableNull Then objectTable = ATR.Attachment_Object_Table
                Dim Parent_Attachment_ID As Long = 0
                If Not ATR.IsParent_Attachment_IDNull Then Parent_Attachment_ID = ATR.Parent_Attachment_ID

                ' Only the main attachment takes the new record; the others keep their own object.
                Dim objectID As Long = NewRecordID
                ' Example: with NewRecordID 55, a main attachment on object 12 is copied as one on
                ' 55, while a side attachment on object 30 keeps 30. A NewRecordID of 0 keeps
                ' every object ID.
                If objectID = 0 Or Not ATR.Attachment_Type_Flag Then
                    objectID = ATR.Attachment_Object_ID
                End If

                aBL.AddAttachment(objectID, ATR.Attachment_Object_Type_ID, NewContainerID, ATR.Attachment_Type_Flag, AttachmentFileName, _
                                 objectData, ATR.Attachment_Publish, objectTable, _
                                 ATR.Attachment_Hidden, ATR.Attachment_Alone, Parent_Attachment_ID)
            Next
        End If

        Dim hBL As New TBLRouteHistoryBL(Me.SQLTransaction, m_dbtype)

        Dim UserFrom As String = UIDL.GetUsername(PrevOwnerID)
        Dim UserTo As String = UIDL.GetUsername(ownerUserID)
        Dim msg As String
        ' The message depends on whether the source had an owner. Without one, the "from" side of
        ' the message is the workshop alias.
        If row.IsOwner_User_IDNull Then
            msg = String.Format("Assigned " & GetWorkshopAlias() & " to " & GetUserAlias() & " '{0}'", UserTo)
            hBL.NewEntry(hBL.rhWorkshopUser, msg, containerID, ownerUserID)
        Else
            msg = String.Format("Assigned " & GetUserAlias() & " '{0}' To " & GetUserAlias() & " '{1}'", UserFrom, UserTo)
            hBL.NewEntry(hBL.rhUserUser, msg, containerID, ownerUserID)
        End If

        hBL.SubmitEntry()

    End Function

    ''' <summary>
    ''' Returns False for a container that does not exist, before either permission source is asked.
    ''' </summary>
    Public Function IsCanSign(ByVal UserID As Long, ByVal workshopID As Long, ByVal ContainerID As Long) As Boolean
        Dim cntT As TLContainers.tblContainersDataTable = GetByID(ContainerID)
        If cntT.Count = 0 Then
            Return False
        End If
        Dim cntR As TLContainers.tblContainersRow = cntT.Item(0)
        ' Containers with neither a work item nor a pelsalio step use the local workshop permission.
        ' Once either field is set, the workflow service decides.
        If cntR.Isnist_work_item_idNull And cntR.Isnist_stepNull Then
            Dim PMBL As New TBLPermissionsBL(Me.SQLTransaction, m_dbtype)
            Return PMBL.IsUserCanSign(UserID, workshopID)
        Else
            Return Me.PELSALIO_HasPermission(UserID, ContainerID, "CanSignContainer")
        End If
    End Function

    ''' <summary>
    ''' Dispatches a user action on a container. Without a lifecycle, yes and jump complete the
    ''' container, no marks it incompleted, and lifecycle end does nothing. With a lifecycle, they
    ''' go to the next stage, the first stage or the previous stage, or finish the lifecycle; cancel
    ''' always goes to SetStatus.
    ''' </summary>
    Public Sub ExecuteAction(ByVal ContainerID As Long, ByVal Action As ContainerAction, _
                                ByVal Value As Integer, ByVal SelfUserID As Long, ByVal TimeZoneOffset As Integer)
        Dim histBL As New TBLRouteHistoryBL(Me.SQLTransaction, m_dbtype)
        Dim cntT As tblContainersDataTable = Me.GetByID(ContainerID)
        If cntT.Rows.Count <= 0 Then Exit Sub


        Dim cntR As tblContainersRow = CType(cntT.Rows(0), tblContainersRow)
        Dim ContainerCreator As Long
        If cntR.IsUser_IDNull Then
            ContainerCreator = 0
            If Not cntR.IsOwner_User_IDNull Then ContainerCreator = cntR.Owner_User_ID
            ContainerCreator = ContainerCreator
        Else
            ContainerCreator = cntR.User_ID
        End If

        Select Case Action
            Case ContainerAction.caCancel
                SetStatus(ContainerID, TLPluginUtils.Enumerations.Defines.TLContainerStatus.csCancelled, SelfUserID, TimeZoneOffset)
                Dim CurrentUserID As Long = 0
                If Not cntR.IsOwner_User_IDNull Then CurrentUserID = cntR.Owner_User_ID
            Case ContainerAction.caYES
                If cntR.IsLifeCycle_IDNull Then
                    SetStatus(ContainerID, TLPluginUtils.Enumerations.Defines.TLContainerStatus.csCompleted, SelfUserID, TimeZoneOffset)
                    Dim CurrentUserID As Long = 0
                    If Not cntR.IsOwner_User_IDNull Then CurrentUserID = cntR.Owner_User_ID
                Else
                    GotoLCNextStep(ContainerID, SelfUserID, TimeZoneOffset)
                End If
            Case ContainerAction.caJump
                If cntR.IsLifeCycle_IDNull Then
                    SetStatus(ContainerID, TLPluginUtils.Enumerations.Defines.TLContainerStatus.csCompleted, SelfUserID, TimeZoneOffset)
                    Dim CurrentUserID As Long = 0
                    If Not cntR.IsOwner_User_IDNull Then CurrentUserID = cntR.Owner_User_ID
                Else
                    GotoFirstLCStage(ContainerID, SelfUserID, TimeZoneOffset)
                End If
            Case ContainerAction.caLCEnd
                If Not cntR.IsLifeCycle_IDNull Then FinishLC(ContainerID, SelfUserID, TimeZoneOffset)
            Case ContainerAction.caNO
                If cntR.IsLifeCycle_IDNull Then
                    SetStatus(ContainerID, TLPluginUtils.Enumerations.Defines.TLContainerStatus.csInompleted, SelfUserID, TimeZoneOffset)
                    Dim CurrentUserID As Long = 0
                    If Not cntR.IsOwner_User_IDNull Then CurrentUserID = cntR.Owner_User_ID
                Else
                    GotoLCPrevStep(ContainerID, SelfUserID, TimeZoneOffset)
                End If
            Case ContainerAction.caReopen
                ' Reopening acts only on a completed container; from any other status, such as
                ' cancelled, the action is ignored.
                If cntR.Status = TLPluginUtils.Enumerations.Defines.TLContainerStatus.csCompleted Then
                    SetStatus(ContainerID, TLPluginUtils.Enumerations.Defines.TLContainerStatus.csOpen, SelfUserID, TimeZoneOffset)
                    Dim CurrentUserID As Long = 0
                    If Not cntR.IsOwner_User_IDNull Then CurrentUserID = cntR.Owner_User_ID
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Changes a container's status and handles the side effects of closing. It does nothing unless
    ''' CurrentUserId is the current owner and both the container and its dates record exist.
    ''' Closing stamps the end date, clears recurrence and notifies the creator; any other status
    ''' clears the end date. A real change writes a history entry, and the last modified date is
    ''' stamped once the checks pass.
    ''' </summary>
    Public Sub SetStatus(ByVal ContainerID As Long, ByVal status As TLPluginUtils.Enumerations.Defines.TLContainerStatus, _
                         ByVal CurrentUserId As Long, ByVal TimeZoneOffset As Integer, _
                         Optional ByVal NewMainAttachmentID As Long = 0)
        Dim tbl As tblContainersDataTable = GetByID(ContainerID)
        If tbl.Rows.Count = 0 Then Exit Sub

        Dim row As tblContainersRow = CType(tbl.Rows(0), tblContainersRow)
        Dim ContainerCreator As Long = row.User_ID

        Dim ContainerOwner As Long = row.Owner_User_ID

        ' Only the owner may change the status. The workflow methods pass the row's own
        ' Owner_User_ID so that this check passes for them.
        If ContainerOwner <> CurrentUserId Then
            Exit Sub
        End If

        Dim cStatus As TLPluginUtils.Enumerations.Defines.TLContainerStatus = row.Status

        Dim ContainerTitle As String = row.Container_Name
        Dim ContainerDescription As String = ""
        If Not row.IsContainer_DescriptionNull Then ContainerDescription = row.Container_Description

        Dim DateID As Long = 0
        If Not row.IsContainerDate_IDNull Then DateID = row.ContainerDate_ID

        Dim datesBL As New TBLContainerDatesBL(Me.SQLTransaction, m_dbtype)
        Dim dt As TLContainerDates.tblContainerDatesDataTable = datesBL.GetByID(row.ContainerDate_ID)
        If dt.Rows.Count = 0 Then Exit Sub

        Dim row2 As TLContainerDates.tblContainerDatesRow = CType(dt.Rows(0), TLContainerDates.tblContainerDatesRow)

        ' Closing a recurring container that is still open, with a due date set, creates its next
        ' occurrence. Example: weekly adds 7 days to the due date; monthly from the 31st gives the
        ' last day of a shorter next month, because AddMonths clamps the day.
        If (status = TLPluginUtils.Enumerations.Defines.TLContainerStatus.csCompleted Or status = TLPluginUtils.Enumerations.Defines.TLContainerStatus.csInompleted) And _
            Not row2.IsRecurringNull And Not row2.IsDueDateNull And row.Status = TLPluginUtils.Enumerations.Defines.TLContainerStatus.csOpen Then
            Dim RecType As TLPluginUtils.Enumerations.RecurringType = CType(row2.Recurring, RecurringType)
            Dim dDue As Date = row2.DueDate
            ' Recurrence is cleared on the source and saved before cloning, so the cloned dates
            ' record starts without recurrence until UpdateRecuring sets it on the clone.
            row2.SetRecurringNull()
            datesBL.Update(dt)
            ' A recurring type outside the four cases below leaves dNext at the default Date
            ' value.
            Dim dNext As Date
            Select Case RecType
                Case RecurringType.rtAnnual
                    dNext = dDue.AddYears(1)
                Case RecurringType.rtDaily
                    dNext = dDue.AddDays(1)
                Case RecurringType.rtMonthly
                    dNext = dDue.AddMonths(1)
                Case RecurringType.rtWeekly
                    dNext = dDue.AddDays(7)
            End Select

            ' The clone is made before this row's new status is saved, so it reads the still-open
            ' status and starts open, with the same owner and workshop.
            Dim NewContainerID As Long = CloneContainerToUser(ContainerID, row.Owner_User_ID, row.Workshop_ID, NewMainAttachmentID)
            If NewContainerID > 0 Then
                UpdateDueDate(NewContainerID, dNext, CurrentUserId)
                UpdateRecuring(NewContainerID, RecType)
            End If
        End If

        row.Status = status
        Update(tbl)

        If status = TLPluginUtils.Enumerations.Defines.TLContainerStatus.csCompleted Or status = TLPluginUtils.Enumerations.Defines.TLContainerStatus.csInompleted Then
            ' clear recur too
            UpdateRecuring(ContainerID, RecurringType.rtNone)

            'Update Container End Date
            If DateID > 0 Then
                datesBL.UpdateEndDate(DateID, Now.ToUniversalTime)
            End If

            'SEND NOTIFY Closed
            If MustNotify(ContainerCreator, TBLUserSettingsBL.NOTIFICATION_REQUESTS_CLOSED) Then
                'Add record to email notification queue
                Dim eBL As New TBLEmailNotificationQueueBL(Me.SQLTransaction, m_dbtype)
                eBL.AddNotification_EntityClosed(ContainerCreator, ContainerID, ContainerTitle, ContainerDescription, row.Workshop_ID)
            End If

        Else
            If DateID > 0 Then
                ' Any status other than completed or incompleted, including reopening, clears the
                ' end date by passing Nothing.
                datesBL.UpdateEndDate(DateID, Nothing)
            End If
        End If

        Dim histBL As New TBLRouteHistoryBL(Me.SQLTransaction, m_dbtype)
        ' History is written only on an actual change, so cancelling an already cancelled
        ' container adds no entry. The entry is recorded under the owner.
        If cStatus <> status Then
            If status = TLPluginUtils.Enumerations.Defines.TLContainerStatus.csCancelled Then
                histBL.NewEntry(histBL.rhCancel, "Cancelled", ContainerID, ContainerOwner)
            ElseIf status = TLPluginUtils.Enumerations.Defines.TLContainerStatus.csCompleted Then
                histBL.NewEntry(histBL.rhYes, "Completed", ContainerID, ContainerOwner)
            ElseIf status = TLPluginUtils.Enumerations.Defines.TLContainerStatus.csInompleted Then
                histBL.NewEntry(histBL.rhNo, "Inompleted", ContainerID, ContainerOwner)
            ElseIf status = TLPluginUtils.Enumerations.Defines.TLContainerStatus.csOpen Then
                histBL.NewEntry(histBL.rhReopen, "Activated", ContainerID, ContainerOwner)
            End If
            histBL.SubmitEntry()
        End If

        'Update Last Modified Date
        datesBL.UpdateLastModifiedDate(DateID, Now.ToUniversalTime)
    End Sub

    ''' <summary>
    ''' Puts a container on the first stage of a lifecycle. It sets lifecycle and stage, takes the
    ''' workshop from the stage or else from the lifecycle, reopens the container, picks a new
    ''' owner, moves the category, writes history and clears that stage's action results. A missing
    ''' container is ignored; a missing lifecycle or first stage throws.
    ''' </summary>
    Public Sub BeginLC(ByVal ContainerID As Long, ByVal LifecyleID As Long)
        Dim cntT As tblContainersDataTable = Me.GetByID(ContainerID)
        If cntT.Rows.Count = 0 Then Exit Sub
        Dim cntR As tblContainersRow = CType(cntT.Rows(0), tblContainersRow)

        Dim lfBL As New TBLLifecyclesBL(Me.SQLTransaction, m_dbtype)
        Dim lfT As TLLifecycles.tblLifecyclesDataTable = lfBL.GetByID(LifecyleID)
        If lfT.Rows.Count = 0 Then
            Throw New ECanNotFindLifecycle(String.Format("Can not find Lifecycle with ID={0}", LifecyleID))
        End If
        Dim lfR As TLLifecycles.tblLifecyclesRow = CType(lfT.Rows(0), TLLifecycles.tblLifecyclesRow)
        Dim sBL As New TBLStagesBL(Me.SQLTransaction, m_dbtype)

        Dim stT As TLStages.tblStagesDataTable = sBL.GetFirstStageByLifecycleID(LifecyleID)
        If stT.Rows.Count = 0 Then
            Throw New ECanNotFindFristLifecycleStage(String.Format("Can not find first stage for Lifecycle '{0}'", lfR.Lifecycle_Name))
        End If
        Dim stR As TLStages.tblStagesRow = CType(stT.Rows(0), TLStages.tblStagesRow)

        cntR.LifeCycle_ID = lfR.Lifecycle_ID
        If stR.IsStage_Workshop_IDNull Then
            cntR.Workshop_ID = lfR.Lifecycle_Workshop_ID
        Else
            cntR.Workshop_ID = stR.Stage_Workshop_ID
        End If
        cntR.Stage_ID = stR.Stage_ID

        ' The current owner is moved to Last_Owner_User_ID before any new owner is chosen.
        Dim cuserID As Long = 0
        If Not cntR.IsOwner_User_IDNull Then
            cuserID = cntR.Owner_User_ID
            cntR.Last_Owner_User_ID = cuserID
        Else
            cntR.SetLast_Owner_User_IDNull()
        End If
        cntR.Status = TLPluginUtils.Enumerations.Defines.TLContainerStatus.csOpen

        Dim NewSSUser As Long = 0
        Dim Seq As Long = stR.Stage_Sequence_Number
        ' A stage rule may name the owner through NewSSUser. Any exception from tryCompile is
        ' swallowed and counts as no result, so the stage owner type decides instead.
        If Not stR.IsStage_Rule_IDNull Then
            Dim rlBL As New TBLRulesBL(Me.SQLTransaction, m_dbtype)
            Dim rT As TLRules.tblRulesDataTable = rlBL.GetByID(stR.Stage_Rule_ID)
            If rT.Rows.Count > 0 Then
                Dim rR As TLRules.tblRulesRow = CType(rT.Rows(0), TLRules.tblRulesRow)
                Try
                    If Not cntR.IsOwner_User_IDNull Then cuserID = cntR.Owner_User_ID
                    rlBL.tryCompile(rR.Rule_Specification, NewSSUser, Seq, cuserID, cntR.Workshop_ID, stR.Stage_Owner_ID)
                Catch
                    NewSSUser = 0
                End Try
            End If
        End If

        If NewSSUser = 0 Then
            If Not stR.IsStage_Owner_TypeNull Then

                ' Myself and User both take the stage's own workshop and owner ID. Workshop hands
                ' ownership to the workshop's first admin, or clears it when there is none.
                Select Case CType(stR.Stage_Owner_Type, Enumerations.StageOwnerType)
                    Case StageOwnerType.Myself
                        cntR.Workshop_ID = stR.Stage_Workshop_ID
                        cntR.Owner_User_ID = stR.Stage_Owner_ID
                    Case StageOwnerType.User
                        cntR.Workshop_ID = stR.Stage_Workshop_ID
                        cntR.Owner_User_ID = stR.Stage_Owner_ID
                    Case StageOwnerType.Workshop

                        ' WE HAVE CHANGE WORKSHOP
                        ' THAT'S MEAN THAT WE HAVE CHANGE USER TO WORSHOP OWNER

                        cntR.Workshop_ID = stR.Stage_Workshop_ID
                        Dim wsusBL As New TBLWorkshopUsersBL(Me.SQLTransaction, m_dbtype)
                        Dim FirstAdminID As Long = wsusBL.GetFirstWorshopAdmin(cntR.Workshop_ID)
                        If FirstAdminID = 0 Then
                            cntR.SetOwner_User_IDNull()
                        Else
                            cntR.Owner_User_ID = FirstAdminID
                        End If
                End Select

            End If
        Else
            cntR.Owner_User_ID = NewSSUser
        End If

        ' The category follows the lifecycle's workshop, not the stage's. No owner means the
        ' lifecycle workshop's default category; an owner with a private root category there gets
        ' that category; otherwise the default applies only when the container ended up in another
        ' workshop.
        If cntR.IsOwner_User_IDNull Then
            cntR.Container_Category_ID = GetDefaultCategory(lfR.Lifecycle_Workshop_ID)
        Else
            Dim wscatBL As New TBLWorkshopUsersBL(Me.SQLTransaction, m_dbtype)
            Dim private_cat As Long = wscatBL.GetRootCategory(lfR.Lifecycle_Workshop_ID, cntR.Owner_User_ID)
            If private_cat > 0 Then
                ' we have root category
                cntR.Container_Category_ID = private_cat
            Else
                If lfR.Lifecycle_Workshop_ID <> cntR.Workshop_ID Then
                    ' move to default category
                    cntR.Container_Category_ID = Me.GetDefaultCategory(lfR.Lifecycle_Workshop_ID)
                End If
            End If
        End If

        Update(cntT)

        ' The entry is recorded under the new owner, or under 0 when the stage left the container
        ' without an owner.
        Dim histBL As New TBLRouteHistoryBL(Me.SQLTransaction, m_dbtype)
        If Not cntR.IsOwner_User_IDNull Then
            histBL.NewEntry(histBL.rhLCBegin, String.Format("Entered Lifecycle {0}", lfR.Lifecycle_Name), ContainerID, cntR.Owner_User_ID)
        Else
            histBL.NewEntry(histBL.rhLCBegin, String.Format("Entered Lifecycle {0}", lfR.Lifecycle_Name), ContainerID, 0)
        End If
        histBL.SubmitEntry()

        'reset stage ations for new startage
        Dim saBL As New TBLStageActionsBL(Me.SQLTransaction, m_dbtype)
        ' Every stage action result of this container for the stage entered is set back to null.
        ' Mandatory actions therefore have to be done again before GotoLCNextStep lets the
        ' container move on.
        Dim arBL As New TBLStageActionResultsBL(Me.SQLTransaction, m_dbtype)
        Dim saT As TLStageActions.tblStageActionsDataTable = saBL.GetByStageID(cntR.Stage_ID)
        For Each saR As TLStageActions.tblStageActionsRow In saT.Rows
            Dim ararT As TLStageActionResults.tblStageActionResultsDataTable = arBL.GetByContainerIDActionID(ContainerID, saR.Action_ID)
            For Each araR As TLStageActionResults.tblStageActionResultsRow In ararT.Rows
                araR.SetResult_ValueNull()
            Next
            arBL.Update(ararT)
        Next

    End Sub

    ''' <summary>
    ''' Sends a lifecycle container back to its first stage, as the jump action does, without
    ''' checking any actions. Containers without a creator or a lifecycle are reopened through
    ''' SetStatus instead.
    ''' </summary>
    Public Sub GotoFirstLCStage(ByVal ContainerID As Long, ByVal CurrentUserId As Long, ByVal TimeZoneOffset As Integer)

        Dim JuSNB As Boolean = True
        Dim JuSB As Boolean = False

        Dim sBL As New TBLStagesBL(Me.SQLTransaction, m_dbtype)
        Dim cntT As tblContainersDataTable = Me.GetByID(ContainerID)
        If cntT.Rows.Count > 0 Then
            Dim cntR As tblContainersRow = CType(cntT.Rows(0), tblContainersRow)
            If Not cntR.IsUser_IDNull And Not cntR.IsLifeCycle_IDNull Then
                Dim stT As TLStages.tblStagesDataTable = sBL.GetByID(cntR.Stage_ID)
                Dim stR As TLStages.tblStagesRow = CType(stT.Rows(0), TLStages.tblStagesRow)
                Dim prevSNum As Long = stR.Stage_Sequence_Number

                Dim PrevOwnerUserID As Long = 0
                If Not cntR.IsOwner_User_IDNull Then PrevOwnerUserID = cntR.Owner_User_ID
                Dim prevOwner As Long = PrevOwnerUserID

                stT = sBL.GetFirstStageByLifecycleID(cntR.LifeCycle_ID)
                If stT.Rows.Count > 0 Then
                    stR = CType(stT.Rows(0), TLStages.tblStagesRow)

                    Dim cPrevWSID As Long = cntR.Workshop_ID

                    If stR.IsStage_Workshop_IDNull Then
                        Dim lfBL As New TBLLifecyclesBL(Me.SQLTransaction, m_dbtype)
                        cntR.Workshop_ID = lfBL.GetLCWorkshopID(stR.LifeCycle_ID)
                    Else
                        cntR.Workshop_ID = stR.Stage_Workshop_ID
                    End If

                    cntR.Status = TLPluginUtils.Enumerations.Defines.TLContainerStatus.csOpen
                    cntR.Stage_ID = stR.Stage_ID

                    ' User takes the stage owner, and Workshop takes the first workshop admin or
                    ' leaves no owner. Myself and any other type keep the current owner.
                    If Not stR.IsStage_Owner_TypeNull Then
                        If stR.Stage_Owner_Type = StageOwnerType.User Then
                            cntR.Owner_User_ID = stR.Stage_Owner_ID
                        ElseIf stR.Stage_Owner_Type = StageOwnerType.Workshop Then
                            Dim wsusBL As New TBLWorkshopUsersBL(Me.SQLTransaction, m_dbtype)
                            Dim FirstAdminID As Long = wsusBL.GetFirstWorshopAdmin(cntR.Workshop_ID)
                            If FirstAdminID = 0 Then
                                cntR.SetOwner_User_IDNull()
                            Else
                                cntR.Owner_User_ID = FirstAdminID
                            End If
                        End If

                        ' find Admin in WS and assign to..but without Email
                    End If

                    ' The category is chosen in the container's new workshop. The default category
                    ' is used when there is no owner, or when the workshop changed and the owner
                    ' has no private root category there.
                    If cntR.IsOwner_User_IDNull Then
                        cntR.Container_Category_ID = GetDefaultCategory(cntR.Workshop_ID)
                    Else
                        Dim wscatBL As New TBLWorkshopUsersBL(Me.SQLTransaction, m_dbtype)
                        Dim private_cat As Long = wscatBL.GetRootCategory(cntR.Workshop_ID, cntR.Owner_User_ID)
                        If private_cat > 0 Then
                            ' we have root category
                            cntR.Container_Category_ID = private_cat
                        Else
                            If cntR.Workshop_ID <> cPrevWSID Then
                                ' move to default category
                                cntR.Container_Category_ID = Me.GetDefaultCategory(cntR.Workshop_ID)
                            End If
                        End If
                    End If

                    Update(cntT)
                End If

                'reset stage ations for new startage
                Dim saBL As New TBLStageActionsBL(Me.SQLTransaction, m_dbtype)
                Dim arBL As New TBLStageActionResultsBL(Me.SQLTransaction, m_dbtype)
                Dim saT As TLStageActions.tblStageActionsDataTable = saBL.GetByStageID(cntR.Stage_ID)
                For Each saR As TLStageActions.tblStageActionsRow In saT.Rows
                    Dim ararT As TLStageActionResults.tblStageActionResultsDataTable = arBL.GetByContainerIDActionID(ContainerID, saR.Action_ID)
                    For Each araR As TLStageActionResults.tblStageActionResultsRow In ararT.Rows
                        araR.SetResult_ValueNull()
                    Next
                    arBL.Update(ararT)
                Next

                Dim histBL As New TBLRouteHistoryBL(Me.SQLTransaction, m_dbtype)
                ' The entry is recorded under the new owner, or under the previous owner when the
                ' first stage left the container without an owner. Example: leaving stage 3 for a
                ' first stage numbered 1 gives LC Step '3' to Step '1'.
                If Not cntR.IsOwner_User_IDNull Then PrevOwnerUserID = cntR.Owner_User_ID
                histBL.NewEntry(histBL.rhJump, _
                        String.Format("LC Step '{0}' to Step '{1}'", prevSNum, stR.Stage_Sequence_Number), _
                            ContainerID, PrevOwnerUserID)
                histBL.SubmitEntry()

            Else
                'Container is not a part of Lifecycle
                'Change status to Open
                SetStatus(ContainerID, TLPluginUtils.Enumerations.Defines.TLContainerStatus.csOpen, CurrentUserId, TimeZoneOffset)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Advances a lifecycle container on a yes action. Containers without a creator or a lifecycle
    ''' are simply completed. Otherwise the move depends on who holds the container and whether its
    ''' mandatory actions are done.
    ''' </summary>
    Public Sub GotoLCNextStep(ByVal ContainerID As Long, ByVal SelfUserID As Long, ByVal TimeZoneOffset As Integer)
        Dim JuSNB As Boolean = True
        Dim JuSB As Boolean = False
        Dim lfBL As New TBLLifecyclesBL(Me.SQLTransaction, m_dbtype)

        Dim sBL As New TBLStagesBL(Me.SQLTransaction, m_dbtype)
        Dim cntT As tblContainersDataTable = Me.GetByID(ContainerID)
        If cntT.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim cntR As tblContainersRow = CType(cntT.Rows(0), tblContainersRow)
        If cntR.IsUser_IDNull Or cntR.IsLifeCycle_IDNull Then
            'Container is not a part of Lifecycle
            'Change status to Completed
            SetStatus(ContainerID, TLPluginUtils.Enumerations.Defines.TLContainerStatus.csCompleted, SelfUserID, TimeZoneOffset)
            Exit Sub
        End If
        Dim stT As TLStages.tblStagesDataTable = sBL.GetByID(cntR.Stage_ID)
        Dim stR As TLStages.tblStagesRow = CType(stT.Rows(0), TLStages.tblStagesRow)

        Dim prevSNum As Integer = stR.Stage_Sequence_Number

        ' When the container owner is the stage owner, every mandatory action needs a result row
        ' whose value is True. A single missing, null or False result clears JuSNB, and the method
        ' returns without any change. When the owner differs, JuSB is set and the checks are
        ' skipped.
        If cntR.Owner_User_ID = stR.Stage_Owner_ID Then
            'Check conditions for current stage
            Dim saBL As New TBLStageActionsBL(Me.SQLTransaction, m_dbtype)
            Dim arBL As New TBLStageActionResultsBL(Me.SQLTransaction, m_dbtype)
            Dim saT As TLStageActions.tblStageActionsDataTable = saBL.GetByStageID(stR.Stage_ID)
            For Each saR As TLStageActions.tblStageActionsRow In saT.Rows
                If saR.Action_Mandatory Then
                    Dim ararT As TLStageActionResults.tblStageActionResultsDataTable = arBL.GetByContainerIDActionID(ContainerID, saR.Action_ID)
                    If ararT.Rows.Count > 0 Then
                        Dim araR As TLStageActionResults.tblStageActionResultsRow = CType(ararT.Rows(0), TLStageActionResults.tblStageActionResultsRow)
                        If araR.IsResult_ValueNull OrElse Not araR.Result_Value Then
                            'We have to know that this is JUMP
                            JuSNB = False
                            Exit For
                        End If
                    Else
                        'We have to know that this is JUMP
                        JuSNB = False
                        Exit For
                    End If
                End If
            Next
        Else
            JuSB = True
        End If

        If JuSNB Then
            Dim creatorUserID As Long = cntR.User_ID

            ' With JuSB the sequence number stays the same, so the container re-enters its current
            ' stage and goes back to the stage owner. Example: stage 2 is owned by user 7 but held
            ' by user 9, so it stays on 2 with owner 7; held by 7 with all mandatory actions done,
            ' it moves to 3.
            If Not JuSB Then
                stT = sBL.GetByStageSequenceNumberLifecycleID(prevSNum + 1, cntR.LifeCycle_ID)
            Else
                stT = sBL.GetByStageSequenceNumberLifecycleID(prevSNum, cntR.LifeCycle_ID)
            End If

            ' Exactly one stage must match. No match, as past the last stage, or several matches
            ' end the lifecycle through the completion branch below.
            If stT.Rows.Count = 1 Then
                ' Update Container
                stR = CType(stT.Rows(0), TLStages.tblStagesRow)

                Dim cPrevWSID As Long = cntR.Workshop_ID

                If stR.IsStage_Workshop_IDNull Then
                    cntR.Workshop_ID = lfBL.GetLCWorkshopID(stR.LifeCycle_ID)
                Else
                    cntR.Workshop_ID = stR.Stage_Workshop_ID
                End If

                cntR.Stage_ID = stR.Stage_ID
                Dim NewWSUser As Long = 0
                Dim Seq As Long = stR.Stage_Sequence_Number
                If Not stR.IsStage_Rule_IDNull Then
                    Dim rlBL As New TBLRulesBL(Me.SQLTransaction, m_dbtype)
                    Dim rT As TLRules.tblRulesDataTable = rlBL.GetByID(stR.Stage_Rule_ID)
                    If rT.Rows.Count = 1 Then
                        Dim rR As TLRules.tblRulesRow = CType(rT.Rows(0), TLRules.tblRulesRow)
                        ' The rule receives the creator (User_ID) as creatorUserID. tryCompile is
                        ' not wrapped in Try here, unlike in BeginLC, so a failing rule aborts the
                        ' step.
                        rlBL.tryCompile(rR.Rule_Specification, NewWSUser, Seq, creatorUserID, cntR.Workshop_ID, stR.Stage_Owner_ID)
                    End If
                End If

                ' Without JuSB, a rule result wins first, then the stage owner type: User gives
                ' the stage owner, Workshop gives the first admin or no owner, and Myself gives
                ' the acting user.
                If Not JuSB Then
                    ' find user by stage owner type 
                    If NewWSUser = 0 Then
                        If Not stR.IsStage_Owner_TypeNull Then
                            If stR.Stage_Owner_Type = StageOwnerType.User Then
                                cntR.Owner_User_ID = stR.Stage_Owner_ID
                            ElseIf stR.Stage_Owner_Type = StageOwnerType.Workshop Then
                                ' find WS admin
                                Dim wsusBL As New TBLWorkshopUsersBL(Me.SQLTransaction, m_dbtype)
                                Dim FirstAdminID As Long = wsusBL.GetFirstWorshopAdmin(cntR.Workshop_ID)
                                If FirstAdminID = 0 Then
                                    cntR.SetOwner_User_IDNull()
                                Else
                                    cntR.Owner_User_ID = FirstAdminID
                                End If
                            ElseIf stR.Stage_Owner_Type = StageOwnerType.Myself Then
                                ' use current user
                                cntR.Owner_User_ID = SelfUserID
                            End If
                        End If
                    Else
                        cntR.Owner_User_ID = NewWSUser
                    End If
                Else
                    ' OWNER of this container was change from prev stage, thats why we will use current owner from stage
                    cntR.Owner_User_ID = stR.Stage_Owner_ID
                End If


                ' Same category rule as in GotoFirstLCStage, applied in the workshop of the stage
                ' just entered.
                If cntR.IsOwner_User_IDNull Then
                    cntR.Container_Category_ID = GetDefaultCategory(cntR.Workshop_ID)
                Else
                    Dim wscatBL As New TBLWorkshopUsersBL(Me.SQLTransaction, m_dbtype)
                    Dim private_cat As Long = wscatBL.GetRootCategory(cntR.Workshop_ID, cntR.Owner_User_ID)
                    If private_cat > 0 Then
                        ' we have root category
                        cntR.Container_Category_ID = private_cat
                    Else
                        If cntR.Workshop_ID <> cPrevWSID Then
                            ' move to default category
                            cntR.Container_Category_ID = Me.GetDefaultCategory(cntR.Workshop_ID)
                        End If
                    End If
                End If
                Update(cntT)

                'reset stage ations for new startage
                Dim saBL As New TBLStageActionsBL(Me.SQLTransaction, m_dbtype)
                Dim arBL As New TBLStageActionResultsBL(Me.SQLTransaction, m_dbtype)
                Dim saT As TLStageActions.tblStageActionsDataTable = saBL.GetByStageID(cntR.Stage_ID)
                For Each saR As TLStageActions.tblStageActionsRow In saT.Rows
                    Dim ararT As TLStageActionResults.tblStageActionResultsDataTable = arBL.GetByContainerIDActionID(ContainerID, saR.Action_ID)
                    For Each araR As TLStageActionResults.tblStageActionResultsRow In ararT.Rows
                        araR.SetResult_ValueNull()
                    Next
                    arBL.Update(ararT)
                Next

                Dim histBL As New TBLRouteHistoryBL(Me.SQLTransaction, m_dbtype)
                Dim CurrentUserID As Long = 0
                If Not cntR.IsOwner_User_IDNull Then CurrentUserID = cntR.Owner_User_ID
                histBL.NewEntry(histBL.rhYes, _
                        String.Format("Go Step '{0}' to Step '{1}'", prevSNum, stR.Stage_Sequence_Number), _
                            ContainerID, CurrentUserID)
                histBL.SubmitEntry()
            Else

                ' The completion goes through SetStatus, so it takes effect only if SelfUserID
                ' owns the container. The EOL history entry below is written either way.
                SetStatus(ContainerID, TLPluginUtils.Enumerations.Defines.TLContainerStatus.csCompleted, SelfUserID, TimeZoneOffset)
                Dim CurrentUserID As Long = 0
                If Not cntR.IsOwner_User_IDNull Then CurrentUserID = cntR.Owner_User_ID

                Dim histBL As New TBLRouteHistoryBL(Me.SQLTransaction, m_dbtype)
                histBL.NewEntry(histBL.rhYes, _
                        String.Format("Jump Step '{0}' to EOL", prevSNum), _
                            ContainerID, CurrentUserID)
                histBL.SubmitEntry()
                ' Change STATUS OF CONTAINER TO COMPLETED
                ' THATS MEAN THAT WE HAVE LAST STEP
            End If
        End If
    End Sub

    ''' <summary>
    ''' Moves a lifecycle container back on a no action, without checking any action results.
    ''' Containers without a creator or a lifecycle are marked incompleted instead.
    ''' </summary>
    Public Sub GotoLCPrevStep(ByVal ContainerID As Long, ByVal SelfUserID As Long, ByVal TimeZoneOffset As Integer)
        Dim JuSB As Boolean = False
        Dim lfBL As New TBLLifecyclesBL(Me.SQLTransaction, m_dbtype)

        Dim sBL As New TBLStagesBL(Me.SQLTransaction, m_dbtype)
        Dim cntT As tblContainersDataTable = Me.GetByID(ContainerID)
        If cntT.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim cntR As tblContainersRow = CType(cntT.Rows(0), tblContainersRow)
        If cntR.IsUser_IDNull Or cntR.IsLifeCycle_IDNull Then
            ' Change status to incompleted
            SetStatus(ContainerID, TLPluginUtils.Enumerations.Defines.TLContainerStatus.csInompleted, SelfUserID, TimeZoneOffset)
            Exit Sub
        End If
        Dim stT As TLStages.tblStagesDataTable = sBL.GetByID(cntR.Stage_ID)
        Dim stR As TLStages.tblStagesRow = CType(stT.Rows(0), TLStages.tblStagesRow)

        Dim prevSNum As Integer = stR.Stage_Sequence_Number

        If prevSNum = 0 Then
            'It is first step
            ' SET ITEM DRAFT
            cntR.SetStage_IDNull()
            cntR.SetLifeCycle_IDNull()
            ' Leaving the lifecycle returns the container to its creator. The SetStatus call that
            ' follows reopens it only if SelfUserID is that creator.
            cntR.Owner_User_ID = cntR.User_ID
            Me.Update(cntT)
            Me.SetStatus(ContainerID, TLPluginUtils.Enumerations.Defines.TLContainerStatus.csOpen, SelfUserID, TimeZoneOffset)
            Exit Sub
        End If

        ' A completed container reopens its own stage, while an open one steps back one stage.
        ' Example: completed on stage 4 reopens 4; open on stage 4 goes to 3. If no stage matches,
        ' nothing changes.
        If cntR.Status = TLPluginUtils.Enumerations.Defines.TLContainerStatus.csCompleted Then
            stT = sBL.GetByStageSequenceNumberLifecycleID(prevSNum, cntR.LifeCycle_ID)
        Else
            stT = sBL.GetByStageSequenceNumberLifecycleID(prevSNum - 1, cntR.LifeCycle_ID)
        End If

        If stT.Rows.Count > 0 Then
            ' update container
            stR = CType(stT.Rows(0), TLStages.tblStagesRow)

            Dim cPrevWSID As Long = cntR.Workshop_ID

            If stR.IsStage_Workshop_IDNull Then
                cntR.Workshop_ID = lfBL.GetLCWorkshopID(stR.LifeCycle_ID)
            Else
                cntR.Workshop_ID = stR.Stage_Workshop_ID
            End If

            cntR.Stage_ID = stR.Stage_ID
            cntR.Status = TLPluginUtils.Enumerations.Defines.TLContainerStatus.csOpen

            ' Unlike GotoLCNextStep, a Workshop-type stage clears the owner here instead of
            ' picking the first admin.
            If Not stR.IsStage_Owner_TypeNull Then
                If stR.Stage_Owner_Type = StageOwnerType.User Then
                    cntR.Owner_User_ID = stR.Stage_Owner_ID
                ElseIf stR.Stage_Owner_Type = StageOwnerType.Workshop Then
                    cntR.SetOwner_User_IDNull()
                ElseIf stR.Stage_Owner_Type = StageOwnerType.Myself Then
                    ' use current user
                    cntR.Owner_User_ID = SelfUserID
                End If
                ' find Admin in WS and assign to..but without Email
            End If

            If cntR.IsOwner_User_IDNull Then
                cntR.Container_Category_ID = GetDefaultCategory(cntR.Workshop_ID)
            Else
                Dim wscatBL As New TBLWorkshopUsersBL(Me.SQLTransaction, m_dbtype)
                Dim private_cat As Long = wscatBL.GetRootCategory(cntR.Workshop_ID, cntR.Owner_User_ID)
                If private_cat > 0 Then
                    ' we have root category
                    cntR.Container_Category_ID = private_cat
                Else
                    If cntR.Workshop_ID <> cPrevWSID Then
                        ' move to default category
                        cntR.Container_Category_ID = Me.GetDefaultCategory(cntR.Workshop_ID)
                    End If
                End If
            End If

            Update(cntT)

            'reset stage ations for new startage
            Dim saBL As New TBLStageActionsBL(Me.SQLTransaction, m_dbtype)
            Dim arBL As New TBLStageActionResultsBL(Me.SQLTransaction, m_dbtype)
            Dim saT As TLStageActions.tblStageActionsDataTable = saBL.GetByStageID(cntR.Stage_ID)
            For Each saR As TLStageActions.tblStageActionsRow In saT.Rows
                Dim ararT As TLStageActionResults.tblStageActionResultsDataTable = arBL.GetByContainerIDActionID(ContainerID, saR.Action_ID)
                For Each araR As TLStageActionResults.tblStageActionResultsRow In ararT.Rows
                    araR.SetResult_ValueNull()
                Next
                arBL.Update(ararT)
            Next

            ' The entry is recorded under the new owner, or under 0 when the earlier stage left
            ' the container without an owner.
            Dim histBL As New TBLRouteHistoryBL(Me.SQLTransaction, m_dbtype)
            Dim CurrentUserID As Long = 0
            If Not cntR.IsOwner_User_IDNull Then CurrentUserID = cntR.Owner_User_ID
            histBL.NewEntry(histBL.rhNo, _
                    String.Format("Go back Step '{0}' to Step {1}", prevSNum, stR.Stage_Sequence_Number), _
                        ContainerID, CurrentUserID)
            histBL.SubmitEntry()
        End If
    End Sub

    ''' <summary>
    ''' Completes a lifecycle container in one go, but only when every mandatory action of every
    ''' stage in the lifecycle has a True result; otherwise nothing changes. A container that is
    ''' already completed is left alone.
    ''' </summary>
    Public Sub FinishLC(ByVal ContainerID As Long, ByVal CurrentUserId As Long, ByVal TimeZoneOffset As Integer)
        Dim sBL As New TBLStagesBL(Me.SQLTransaction, m_dbtype)
        Dim saBL As New TBLStageActionsBL(Me.SQLTransaction, m_dbtype)
        Dim arBL As New TBLStageActionResultsBL(Me.SQLTransaction, m_dbtype)
        Dim histBL As New TBLRouteHistoryBL(Me.SQLTransaction, m_dbtype)

        Dim JuSNB As Boolean = True
        Dim LastSeq As Long = 0

        Dim cntT As tblContainersDataTable = Me.GetByID(ContainerID)

        If cntT.Rows.Count > 0 Then
            Dim cntR As tblContainersRow = CType(cntT.Rows(0), tblContainersRow)
            If Not cntR.IsLifeCycle_IDNull Then
                Dim stT As TLStages.tblStagesDataTable = sBL.GetByLifecycleID(cntR.LifeCycle_ID)
                For Each stR As TLStages.tblStagesRow In stT.Rows
                    ' LastSeq ends as the highest sequence number, which is used to write one
                    ' history line per stage transition.
                    If stR.Stage_Sequence_Number > LastSeq Then
                        LastSeq = stR.Stage_Sequence_Number
                    End If

                    ' go from 1 to LAST Stage
                    Dim saT As TLStageActions.tblStageActionsDataTable = saBL.GetByStageID(stR.Stage_ID)
                    ' check container action (realization for this stage - to see how many check was done)
                    ' JuSNB - Can Jump To Next Step
                    Dim bTempJump As Boolean = True
                    ' Unlike GotoLCNextStep, the scan does not stop at the first unmet action. Any
                    ' unmet action sets bTempJump to False for its stage and JuSNB to False for
                    ' the whole call.
                    For Each saR As TLStageActions.tblStageActionsRow In saT.Rows
                        If saR.Action_Mandatory Then
                            Dim ararT As TLStageActionResults.tblStageActionResultsDataTable = arBL.GetByContainerIDActionID(ContainerID, saR.Action_ID)
                            If ararT.Rows.Count > 0 Then
                                Dim araR As TLStageActionResults.tblStageActionResultsRow = CType(ararT.Rows(0), TLStageActionResults.tblStageActionResultsRow)
                                If araR.IsResult_ValueNull OrElse Not araR.Result_Value Then
                                    'We have to know that this is JUMP
                                    bTempJump = False
                                End If
                            Else
                                'We have to know that this is JUMP
                                bTempJump = False
                            End If
                        End If
                    Next
                    If Not bTempJump Then
                        JuSNB = False
                    End If

                Next

                If (JuSNB) And (cntR.Status <> TLPluginUtils.Enumerations.Defines.TLContainerStatus.csCompleted) Then
                    SetStatus(ContainerID, TLPluginUtils.Enumerations.Defines.TLContainerStatus.csCompleted, CurrentUserId, TimeZoneOffset)
                    Dim HistUserID As Long = 0

                    Dim st As Long
                    ' Example: LastSeq 3 writes Go from Step '1' to Step '2' and Go from Step '2'
                    ' to Step '3', then Lifecycle finished; LastSeq 1 or 0 writes only the last
                    ' line. All entries are added before the single SubmitEntry.
                    For st = 1 To LastSeq - 1
                        If Not cntR.IsOwner_User_IDNull Then HistUserID = cntR.Owner_User_ID
                        histBL.NewEntry(histBL.rhYes, _
                                String.Format("Go from Step '{0}' to Step '{1}'", st, st + 1), _
                                    ContainerID, HistUserID)
                    Next
                    histBL.NewEntry(histBL.rhLCEnd, _
                                  String.Format("Lifecycle finished"), _
                                      ContainerID, cntR.Owner_User_ID)

                    histBL.SubmitEntry()
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Asks the workflow service whether UserID holds PermissionKey in any active operation of the
    ''' container's workflow instance. The user must be in an operation's active user list, and that
    ''' same operation must list the key; both comparisons ignore case.
    ''' </summary>
    Public Function PELSALIO_HasPermission(ByVal UserID As Long, _
                                    ByVal ContainerID As Long, _
                                    ByVal PermissionKey As String) As Boolean
        Dim cntT As tblContainersDataTable
        Dim cntR As tblContainersRow

        ' The service returns user IDs as text, so the ID is compared in string form. Example:
        ' user 15 is compared as "15".
        Dim UserKey As String = UserID.ToString
        Dim Service As New nistws.SolteDorService

        ' Each workflow method builds a fresh service client and points it at the URL from system
        ' settings.
        Service.Url = Defines.SystemSettings.NISTWSURL

        cntT = Me.GetByID(ContainerID)

        If cntT.Rows.Count = 0 Then
            Return False
        End If

        cntR = cntT.Item(0)

        If cntR.Isnist_wfi_idNull Then
            Return False
        End If

        Dim OpList As nistws.PELSALIOOperationList = Nothing
        Dim UserList() As String = New String() {}
        Dim PermList() As String = New String() {}

        ' Any service error returns False at once, also in the middle of the operation loop, so
        ' later operations are not checked.
        Try
            OpList = Service.GetActiveOperations(cntR.pelsalio_wfi_id)
        Catch ex As Exception
            Return False
        End Try
        If OpList Is Nothing Then Return False

        Dim OpIdx As Integer

        For OpIdx = 0 To OpList.opList.Length - 1
            Try
                UserList = Service.GetActiveUsers(OpList.opList(OpIdx).opID)
            Catch ex As Exception
                Return False
            End Try
            Dim bIsOK As Boolean = False
            If UserList.Length > 0 Then
                Dim iUser As Integer
                For iUser = 0 To UserList.Length - 1
                    If String.Compare(UserList(iUser), UserKey, True) = 0 Then
                        bIsOK = True
                        Exit For
                    End If
                Next
            End If
            If bIsOK Then
                Try
                    PermList = Service.GetActivePermissions(OpList.opList(OpIdx).opID)
                    Dim i As Integer
                    For i = 0 To PermList.Length - 1
                        If String.Compare(PermList(i), PermissionKey, True) = 0 Then
                            Return True
                        End If
                    Next
                Catch ex As Exception
                    Return False
                End Try
            End If
        Next

        Return False
    End Function

    ''' <summary>
    ''' Returns the ID of the first active operation whose active user list contains UserID, or 0.
    ''' An error inside one operation, including a user key that CLng cannot parse, only skips that
    ''' operation; an error outside the loop ends in the function's default of 0.
    ''' </summary>
    Friend Function GetFirstActiveOP(ByVal UserID As Long, ByVal ContainerID As Long) As Long

        Dim Service As New nistws.SolteDorService

        Service.Url = Defines.SystemSettings.NISTWSURL

        Dim OpList As nistws.PELSALIOOperationList = Nothing
        Try

            Dim cntT As tblContainersDataTable = Me.GetByID(ContainerID)
            If cntT.Rows.Count = 0 Then
                Return 0
            End If

            Dim cntR As tblContainersRow = cntT.Item(0)

            OpList = Service.GetActiveOperations(cntR.pelsalio_wfi_id)

            If OpList Is Nothing OrElse OpList.opList.Length = 0 Then Return 0

            Dim OP As nistws.PELSALIOOperation

            For Each OP In OpList.opList
                Dim UserList() As String = New String() {}
                Try
                    UserList = Service.GetActiveUsers(OP.opID)
                    Dim x As Integer
                    For x = 0 To UserList.Length - 1
                        If (CLng(UserList(x))) = UserID Then
                            Return OP.opID
                        End If
                    Next
                Catch ex As Exception

                End Try

            Next
            Return 0
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Completes operation opID for the requester and moves the container on in the workflow. It
    ''' returns early unless work item, instance and segment key are all set, and a refused or
    ''' failed completion only sets the step back to 2. With no active operations left, the workflow
    ''' is over; otherwise the next operations are handed out to users (owner type) or to one group
    ''' per operation (role type).
    ''' </summary>
    Friend Sub PELSALIO_CompleteOperation(ByVal Request_User_ID As Long, _
                ByVal ContainerID As Long, _
                ByVal opID As Long, _
                ByVal TimeZoneOffset As Integer)

        Dim Service As New nistws.SolteDorService
        Service.Url = Defines.SystemSettings.NISTWSURL
        Dim cntT As tblContainersDataTable = Me.GetByID(ContainerID)
        If cntT.Rows.Count = 0 Then Exit Sub

        Dim cntR As tblContainersRow

        cntR = cntT.Item(0)

        If cntR.Isnist_work_item_idNull Then Exit Sub
        If cntR.Isnist_wfi_idNull Then Exit Sub
        If cntR.Isnist_segment_keyNull Then Exit Sub

        Dim CanMove As Boolean = False

        ' The type is read before any change, from the main real object's options. It decides how
        ' the next operations are handed out and whether groups are deleted.
        Dim NewPELSALIOType As TLPelsalioType = GetPelsalioType(ContainerID)

        Dim ActiveOps As nistws.PELSALIOOperationList = Nothing

        Try
            ' A service exception leaves CanMove False, so it is handled the same way as a
            ' refusal.
            CanMove = Service.SuccessCompleteOperation(opID, Request_User_ID.ToString)
        Catch ex As Exception

        End Try

        ' Step 2 is saved even when the completion failed, so the container no longer shows step
        ' 3, operation current.
        cntR.pelsalio_step = PELSALIOStep.nsWFStart
        Update(cntT)

        If CanMove = False Then Exit Sub

        'get opened list of operations of this workflow
        ActiveOps = Nothing
        Try
            ActiveOps = Service.GetActiveOperations(cntR.pelsalio_wfi_id)
        Catch ex As Exception

        End Try

        Dim grp As New TBLGroupsBL(Me.SQLTransaction, m_dbtype)
        ' Read again because the row was saved above; the edits below continue on the stored
        ' version.
        cntT = Me.GetByID(ContainerID)
        cntR = cntT.Item(0)
        'if list is null then workflow completed and finished
        If ActiveOps Is Nothing OrElse ActiveOps.opList.Length = 0 Then

            cntR.Setnist_stepNull()
            cntR.Setnist_wfi_idNull()
            cntR.Setnist_session_guidNull()
            cntR.Setnist_work_item_idNull()
            cntR.Setnist_segment_keyNull()
            cntR.Setnist_op_descriptionNull()
            Update(cntT)

            ' The owner is passed as the acting user so that the owner check in SetStatus passes
            ' and the container is completed.
            Me.SetStatus(ContainerID, TLPluginUtils.Enumerations.Defines.TLContainerStatus.csCompleted, cntR.Owner_User_ID, TimeZoneOffset)
            If NewPELSALIOType = TLPelsalioType.ntRole Then

                ' The group name joins container and operation IDs. Example: container 42 and
                ' operation 7 give "42_7", the name PELSALIO_GotoOperaiton used when it created the
                ' group.
                Dim GroupName As String = ContainerID.ToString & "_" & opID
                grp.DeletePelsalioGroup(GroupName)
            End If
        Else
            'we found next operation 
            Dim NewSegmentKey As String = Me.ExtractSegmentKey(ActiveOps.segmentKey)


            'this is a loop inside of current segment
            If String.Compare(NewSegmentKey, cntR.pelsalio_segment_key, False) = 0 And ActiveOps.opListType = 1 Then
                'if container owned by its own user then close them all
                If NewPELSALIOType = TLPelsalioType.ntOwner Then
                    'Update records
                    cntR.Setnist_stepNull()
                    ' This branch runs when the next operations stay in the same segment (compared
                    ' case-sensitively) and the list type is 1, and only for owner-type
                    ' containers. It clears all workflow fields, completes this container and
                    ' every container pointing at opID, and assigns nothing new. A role-type
                    ' container in the same situation falls through to the group assignment below
                    ' and keeps its current work item.
                    cntR.Setnist_wfi_idNull()
                    cntR.Setnist_session_guidNull()
                    cntR.Setnist_work_item_idNull()
                    cntR.Setnist_segment_keyNull()
                    cntR.Setnist_op_descriptionNull()
                    Update(cntT)

                    Me.SetStatus(ContainerID, TLPluginUtils.Enumerations.Defines.TLContainerStatus.csCompleted, cntR.Owner_User_ID, TimeZoneOffset)

                    'Close all childs
                    Dim childt As tblContainersDataTable = Me.GetByPELSALIOOpID(opID)
                    ' Child containers are found by the operation just completed. Each one is
                    ' completed with its own owner as the acting user, so SetStatus accepts it.
                    For Each childr As tblContainersRow In childt
                        Me.SetStatus(childr.Container_ID, TLPluginUtils.Enumerations.Defines.TLContainerStatus.csCompleted, childr.Owner_User_ID, TimeZoneOffset)
                    Next
                    Exit Sub
                End If
            Else
                ' we found next segment
                cntR.pelsalio_step = PELSALIOStep.nsOpStart
                ' A new segment sets step 3 and points the container at the first returned
                ' operation. PELSALIO_GotoOperaiton handles the rest of the list below.
                cntR.pelsalio_work_item_id = ActiveOps.opList(0).opID
                cntR.pelsalio_op_description = ActiveOps.opList(0).opDescription

            End If

            Update(cntT)

            'generate or continue
            Dim x As Integer
            ' Owner type: containers that worked on the old operation are completed. Then the
            ' first new operation reuses this container, and every further operation clones it for
            ' its users with bNewContainer True.
            If NewPELSALIOType = TLPelsalioType.ntOwner Then

                'Get all kids of the current OP
                Dim childt As tblContainersDataTable = Me.GetByPELSALIOOpID(opID)
                For Each childr As tblContainersRow In childt
                    Me.SetStatus(childr.Container_ID, TLPluginUtils.Enumerations.Defines.TLContainerStatus.csCompleted, childr.Owner_User_ID, TimeZoneOffset)
                Next


                For x = 0 To ActiveOps.opList.Length - 1
                    If x = 0 Then
                        'put Permissions and update container
                        Me.PELSALIO_GotoOperaiton(ContainerID, ActiveOps.opList(x).opID, False, TimeZoneOffset, NewSegmentKey, ActiveOps.opList(x).opDescription)
                    Else
                        Me.PELSALIO_GotoOperaiton(ContainerID, ActiveOps.opList(x).opID, True, TimeZoneOffset, NewSegmentKey, ActiveOps.opList(x).opDescription)
                    End If
                Next
            Else
                'Delete group from previous step
                Dim GroupName As String = ContainerID.ToString & "_" & opID
                ' Role type: the group of the finished operation is removed. Then every new
                ' operation gets its own group on this same container, with bNewContainer False
                ' for all of them.
                grp.DeletePelsalioGroup(GroupName)
                For x = 0 To ActiveOps.opList.Length - 1
                    'put Permissions and update the container
                    Me.PELSALIO_GotoOperaiton(ContainerID, ActiveOps.opList(x).opID, False, TimeZoneOffset, NewSegmentKey, ActiveOps.opList(x).opDescription, NewPELSALIOType)
                Next

            End If

        End If

    End Sub

    Private Sub PELSALIOAssignToUserList(ByVal containerID As Long, ByVal OpID As Long, ByVal UserKey() As String, _
                                     ByVal bNewContainer As Boolean, ByVal TimeZoneOffset As Integer, _
                                     ByVal SegmentKey As String, ByVal OpDescription As String, _
                                     Optional ByVal RecList As List(Of Long) = Nothing)

        'assign to first user of list current container and
        'creates clons for other users with attachment
        Dim cntDt As tblContainersDataTable = Me.GetByID(containerID)
        If cntDt.Rows.Count = 0 Then Exit Sub
        Dim cntR As tblContainersRow = CType(cntDt.Rows(0), tblContainersRow)

        ' An empty user list detaches the container from the workflow by clearing all pelsalio fields.
        If UserKey.Length = 0 Then
            cntR.Setnist_stepNull()
            cntR.Setnist_session_guidNull()
            cntR.Setnist_work_item_idNull()
            cntR.Setnist_wfi_idNull()
            cntR.Setnist_segment_keyNull()
            cntR.Setnist_op_descriptionNull()
            Update(cntDt)

            Exit Sub
        End If

        Dim iUser As Integer
        Dim usrBL As New TBLUsersBL(Me.SQLTransaction, m_dbtype)
        Dim NewUserID As Long
        Dim usrDT As TLUsers.tblUsersDataTable = Nothing
        Dim NewContainerID As Long
        Dim WorkshopID As Long = cntR.Workshop_ID
        Dim NewWorkflowID As Long = cntR.pelsalio_wfi_id
        Dim NewSessionID As String = cntR.pelsalio_session_guid


        NewUserID = 0
        NewContainerID = 0

        ' Keys that are not numeric, or that name no existing user, are skipped but still use up
        ' their index. Example: keys "x", "5", "8" with bNewContainer False give clones to users 5
        ' and 8 and leave the original container with its current owner, because only index 0
        ' takes it over.
        For iUser = 0 To UserKey.Length - 1
            If IsNumeric(UserKey(iUser)) Then
                usrDT = usrBL.GetByID(CLng(UserKey(iUser)))
                If usrDT.Count > 0 Then
                    NewUserID = usrDT.Item(0).User_ID
                    ' With bNewContainer True, every user gets a clone. RecList supplies per-user
                    ' record IDs by the same index: keys "5", "8", "9" with RecList {100, 200}
                    ' give user 8 a clone on record 200 and user 9 a clone with 0, which keeps the
                    ' source's main object.
                    If bNewContainer = False And iUser = 0 Then
                        'assign to current
                        AssignContainerToUser(containerID, NewUserID, WorkshopID, True, False, TimeZoneOffset)
                        ' Read again after AssignContainerToUser has saved its own copy, so these
                        ' edits build on the new owner instead of the stale row. The workflow
                        ' instance, session and work item stay as they were on this container.
                        cntDt = Me.GetByID(containerID)
                        cntR = cntDt.Item(0)
                        cntR.pelsalio_segment_key = SegmentKey
                        cntR.pelsalio_step = PELSALIOStep.nsContainerUpdated
                        Me.Update(cntDt)
                    Else
                        'assign to others
                        ' check RecList, whether we have custom attachemnts for user
                        If Not RecList Is Nothing AndAlso RecList.Count - 1 >= iUser Then
                            'clone with Custom _RecordID from attachemnt data
                            NewContainerID = CloneContainerToUser(containerID, NewUserID, WorkshopID, RecList(iUser))
                        Else
                            ' Clone with just main attachemnt custom RecordID
                            NewContainerID = CloneContainerToUser(containerID, NewUserID, WorkshopID, 0)
                        End If

                        ' A clone copies container fields only, so the workflow instance, session,
                        ' segment, step 4, operation ID and description are written onto it here.
                        cntDt = Me.GetByID(NewContainerID)
                        cntR = cntDt.Item(0)
                        cntR.pelsalio_wfi_id = NewWorkflowID
                        cntR.pelsalio_session_guid = NewSessionID
                        cntR.pelsalio_segment_key = SegmentKey
                        cntR.pelsalio_step = PELSALIOStep.nsContainerUpdated
                        cntR.pelsalio_work_item_id = OpID
                        cntR.pelsalio_op_description = OpDescription
                        Me.Update(cntDt)
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Resolves the object behind the main attachment. With a table name, the object is looked up
    ''' by virtual parameters built from the name minus its first three characters; for example
    ''' "tblOrders" gives "tbl=Orders". A null table or a lookup result of 0 falls back to the
    ''' attachment's object type ID.
    ''' </summary>
    Private Function GetMainRealObjectID(ByVal container_id As Long) As Long
        If container_id = 0 Then Return 0
        Dim attachBL As New TBLAttachmentsBL(Me.SQLTransaction, m_dbtype)
        Dim attch As TLAttachments.tblAttachmentsDataTable = attachBL.GetMainByContainerID(container_id)
        If attch.Rows.Count = 0 Then Return 0

        Dim attachRow As TLAttachments.tblAttachmentsRow = CType(attch.Rows(0), TLAttachments.tblAttachmentsRow)
        If attachRow.IsAttachment_Object_TableNull Then
            Return attachRow.Attachment_Object_Type_ID
        End If

        Dim objBl As New TBLObjectsBL(Me.SQLTransaction, m_dbtype)

        Dim res As Long = objBl.GetObjectIDByVirtualParams("tbl=" & attachRow.Attachment_Object_Table.Substring(3))
        If res = 0 Then
            Return attachRow.Attachment_Object_Type_ID

        End If
        Return res

    End Function

    ''' <summary>
    ''' Reads the FORMS_VMODE option of the main real object. Exactly "grid" (case-sensitive) gives
    ''' ntRole; a missing option or any other value gives ntOwner.
    ''' </summary>
    Friend Function GetPelsalioType(ByVal cntID As Long) As TLPelsalioType

        Dim objectID As Long = Me.GetMainRealObjectID(cntID)
        Dim objBL As New TBLObjectOptionsBL(Me.SQLTransaction, Me.m_dbtype)
        Dim objT As TLObjectOptions.tblObjectOptionsDataTable = objBL.GetByOptionName(objectID, "FORMS_VMODE")
        If objT.Count = 0 Then
            Return TLPelsalioType.ntOwner
        End If
        If String.Equals(objT.Item(0).Option_Value, "grid") Then
            Return TLPelsalioType.ntRole
        End If
        Return TLPelsalioType.ntOwner

    End Function

    ''' <summary>
    ''' Starts workflow WFID for a container that is not yet in one and hands out its first
    ''' operations. Progress is saved as steps 1, 2 and 3 around the service calls. A start that
    ''' returns 0 or throws, or that yields no active operations, clears the workflow fields and
    ''' ends the method.
    ''' </summary>
    Public Sub PELSALIO_StartWorkflow(ByVal Request_User_ID As Long, _
                ByVal ContainerID As Long, _
                ByVal WFID As Long, _
                ByVal TimeZoneOffset As Integer)

        ' The same new session GUID is stored on the container and sent to StartWorkflowProcess.
        Dim NewSessionID As Guid = Guid.NewGuid
        Dim Service As New nistws.SolteDorService
        Dim vInfo() As Object

        Service.Url = Defines.SystemSettings.NISTWSURL

        Dim cntT As tblContainersDataTable = Me.GetByID(ContainerID)
        If cntT.Rows.Count = 0 Then Exit Sub

        Dim cntR As tblContainersRow

        cntR = cntT.Item(0)

        ' A container already in a workflow (pelsalio_step set) cannot start another one.
        If cntR.Isnist_stepNull = False Then Exit Sub

        ' Step 1, a new session GUID and open status are saved before calling the service. Every
        ' failure below clears the pelsalio fields again, so a container is never left half started.
        cntR.pelsalio_session_guid = NewSessionID.ToString
        cntR.pelsalio_step = PELSALIOStep.nsInitWF
        cntR.Status = TLPluginUtils.Enumerations.Defines.TLContainerStatus.csOpen
        Update(cntT)

        Dim NewWorkflowID As Long = 0

        ' The service receives the requester ID, as text, as its single start parameter.
        ReDim vInfo(0)

        vInfo(0) = Request_User_ID.ToString


        ' A start that throws is swallowed and leaves NewWorkflowID at 0, which the check below
        ' treats as a failure.
        Try
            'Start PELSALIO
            NewWorkflowID = Service.StartWorkflowProcess(NewSessionID, WFID, vInfo)
        Catch ex As Exception
        End Try

        If NewWorkflowID = 0 Then
            cntT = Me.GetByID(ContainerID)
            cntR = cntT.Item(0)
            cntR.Setnist_stepNull()
            cntR.Setnist_wfi_idNull()
            cntR.Setnist_session_guidNull()
            cntR.Setnist_work_item_idNull()
            cntR.Setnist_segment_keyNull()
            cntR.Setnist_op_descriptionNull()
            Update(cntT)
            Exit Sub
        End If

        ' Each save is preceded by a fresh GetByID, so the edit starts from the row that was last
        ' stored.
        cntT = Me.GetByID(ContainerID)
        cntR = cntT.Item(0)
        cntR.pelsalio_step = PELSALIOStep.nsWFStart
        cntR.pelsalio_wfi_id = NewWorkflowID
        Update(cntT)

        Dim ActiveOps As nistws.PELSALIOOperationList = Nothing

        Try
            ActiveOps = Service.GetActiveOperations(NewWorkflowID)
        Catch ex As Exception

        End Try

        If ActiveOps Is Nothing OrElse ActiveOps.opList.Length = 0 Then
            'SOMETHING IS WRONG
            cntT = Me.GetByID(ContainerID)
            cntR = cntT.Item(0)
            cntR.Setnist_stepNull()
            cntR.Setnist_session_guidNull()
            cntR.Setnist_work_item_idNull()
            cntR.Setnist_wfi_idNull()
            cntR.Setnist_segment_keyNull()
            cntR.Setnist_op_descriptionNull()
            Update(cntT)
            Exit Sub
        Else
            'WF STARTED OPERATION GENERATED
            ' SegmentKey -"Session"+"item id"

            Dim SegmentKey As String = Me.ExtractSegmentKey(ActiveOps.segmentKey)

            cntT = Me.GetByID(ContainerID)
            cntR = cntT.Item(0)
            cntR.pelsalio_step = PELSALIOStep.nsOpStart
            cntR.pelsalio_wfi_id = NewWorkflowID
            cntR.pelsalio_work_item_id = ActiveOps.opList(0).opID
            cntR.pelsalio_op_description = ActiveOps.opList(0).opDescription
            Update(cntT)

            ' Check type of this segment
            ' if Owner - do owner loop
            ' if Role - generate users in group and point their container to this operation

            Dim NewType As TLPelsalioType = Me.GetPelsalioType(ContainerID)

            ' Owner type: the first operation reuses this container, and each further operation
            ' clones it. Role type: every operation gets its own group on this same container.
            If NewType = TLPelsalioType.ntOwner Then

                Dim x As Integer = 0
                For x = 0 To ActiveOps.opList.Length - 1

                    If x = 0 Then
                        'put Permissions and update container
                        Me.PELSALIO_GotoOperaiton(ContainerID, ActiveOps.opList(x).opID, False, TimeZoneOffset, SegmentKey, ActiveOps.opList(x).opDescription, TLPelsalioType.ntOwner)
                    Else
                        Me.PELSALIO_GotoOperaiton(ContainerID, ActiveOps.opList(x).opID, True, TimeZoneOffset, SegmentKey, ActiveOps.opList(x).opDescription, TLPelsalioType.ntOwner)
                    End If

                Next
            Else
                Dim x As Integer
                For x = 0 To ActiveOps.opList.Length - 1
                    'put Permissions and update the container

                    Me.PELSALIO_GotoOperaiton(ContainerID, ActiveOps.opList(x).opID, False, TimeZoneOffset, SegmentKey, ActiveOps.opList(x).opDescription, NewType)
                Next

            End If

        End If

    End Sub


    ''' <summary>
    ''' Takes the text before the first semicolon. Example: "abc;def" gives "abc"; a key without a
    ''' semicolon, a key starting with one, or a null key gives an empty string.
    ''' PELSALIO_CompleteOperation compares this prefix with the stored segment key to tell a loop
    ''' in the same segment from a new segment.
    ''' </summary>
    Private Function ExtractSegmentKey(ByVal roleStepKey As String) As String
        Dim sKey As String = Nothing
        Dim iPos As Integer = InStr(roleStepKey, ";", CompareMethod.Binary)
        If iPos < 1 Then Return ""
        sKey = Left(roleStepKey, iPos - 1)
        If sKey.Length < 1 Then Return ""
        Return sKey
    End Function

    ''' <summary>
    ''' Applies one active operation to a container. Owner type assigns the container to the
    ''' operation's users and rewrites its owner permissions. Role type builds a group named
    ''' containerID_opID from those users and gives the permissions to that group.
    ''' </summary>
    Private Sub PELSALIO_GotoOperaiton(ByVal containerID As Long, ByVal op_ID As Long, ByVal bNewContainer As Boolean, _
                                   ByVal TimeZoneOffset As Integer, ByVal SegmentKey As String, _
                                   ByVal OpDescription As String, _
                                   Optional ByVal CntPelsalioType As TLPelsalioType = TLPelsalioType.ntOwner)
        Dim Service As New nistws.SolteDorService
        Service.Url = Defines.SystemSettings.NISTWSURL

        'create GROUP IF IT'S Role PELSALIO
        'ADD Users to this GROUP
        Dim UserKeyCurrList() As String = New String() {}

        ' A failed user lookup leaves an empty list. For owner type this skips the assignment, so
        ' the container keeps its owner, and the empty-list branch of PELSALIOAssignToUserList is
        ' not reached from here.
        Try
            UserKeyCurrList = Service.GetActiveUsers(op_ID)
        Catch ex As Exception
        End Try

        ' get First GroupID in PELSALIO_SYSTEM
        Dim GroupID As Long = 0

        If CntPelsalioType = TLPelsalioType.ntOwner Then
            If UserKeyCurrList.Length > 0 Then
                Me.PELSALIOAssignToUserList(containerID, op_ID, UserKeyCurrList, bNewContainer, TimeZoneOffset, SegmentKey, OpDescription)
            End If
        End If

        Dim PermList() As String
        ' The seven known permission names. Each name the operation grants is removed from this
        ' list, and whatever remains is saved as denied.
        Dim lType As List(Of String) = New List(Of String)
        lType.Add("CanViewContainer")
        lType.Add("CanEditContainer")
        lType.Add("CanAssignContainer")
        lType.Add("CanStatusContainer")
        lType.Add("CanSignContainer")
        lType.Add("CanAssignPrevilegesContainer")
        lType.Add("CanLookupContainer")

        PermList = New String() {}
        Try
            PermList = Service.GetActivePermissions(op_ID)
        Catch ex As Exception

        End Try

        Dim permBL As New TBLContainerPermissionsBL(Me.SQLTransaction, m_dbtype)
        If CntPelsalioType = TLPelsalioType.ntOwner Then
            ' Every previous permission of the container is dropped first. Example: granted
            ' CanViewContainer and CanSignContainer are saved True and the other five are saved
            ' False; a granted name outside the seven is still saved True.
            permBL.DeleteAllCP(containerID)
            'SET PERMISSIONS
            If PermList.Length > 0 Then
                Dim i As Integer = 0

                For i = 0 To PermList.Length - 1
                    permBL.SaveOwnerPermission(containerID, PermList(i), True)
                    lType.Remove(PermList(i))
                Next
            End If

            Dim x As Integer = 0
            For x = 0 To lType.Count - 1
                permBL.SaveOwnerPermission(containerID, lType(x), False)
            Next

        Else

            'if grid then save w/o Owner
            'Set all Permissions for this GROUP

            Dim grpT As TLGroups.tblGroupsDataTable
            Dim grpR As TLGroups.tblGroupsRow
            Dim grpName As String
            Dim grpBL As New TBLGroupsBL(Me.SQLTransaction, m_dbtype)

            'create Group
            grpName = containerID.ToString & "_" & op_ID
            ' Any group of the same name from an earlier pass is removed first, and the table from
            ' GetPelsalioGroup then receives the new row. Group_ID is read after Update, once the
            ' insert has filled it in.
            grpBL.DeletePelsalioGroup(grpName)
            grpT = grpBL.GetPelsalioGroup(grpName)
            grpR = grpT.NewtblGroupsRow
            grpR.Group_Name = grpName
            grpR.Group_Description = grpName
            grpR.Group_Pelsalio = True
            grpR.Group_Predefined = False
            grpT.AddtblGroupsRow(grpR)
            grpBL.Update(grpT)

            GroupID = grpR.Group_ID

            If GroupID > 0 Then
                Dim membBL As New TBLGroupMembershipBL(Me.SQLTransaction, m_dbtype)
                Dim mbrT As New TLGroupMembership.tblGroupMembershipDataTable
                Dim mbrR As TLGroupMembership.tblGroupMembershipRow = Nothing
                Dim ix As Integer
                ' Each user key becomes a member row and is saved at once. Rows from earlier
                ' iterations were accepted by the previous Update, so each call sends only the row
                ' just added.
                For ix = 0 To UserKeyCurrList.Length - 1
                    mbrR = mbrT.NewtblGroupMembershipRow
                    mbrR.Group_ID = GroupID
                    mbrR.User_ID = CLng(UserKeyCurrList(ix))
                    mbrT.AddtblGroupMembershipRow(mbrR)
                    membBL.Update(mbrT)
                Next
            End If

            Dim cntR As tblContainersRow
            Dim cntDT As tblContainersDataTable

            cntDT = Me.GetByID(containerID)
            cntR = cntDT.Item(0)

            ' Role type sets the segment key and step 4 on this container, but leaves its owner
            ' and owner permissions as they are.
            cntR.pelsalio_segment_key = SegmentKey
            cntR.pelsalio_step = PELSALIOStep.nsContainerUpdated
            Update(cntDT)
            'Container segment key is remembered for next step

            If GroupID > 0 Then
                Dim i As Integer = 0

                ' The same grant-then-deny pass as for owner type, aimed at the group instead of
                ' the owner.
                For i = 0 To PermList.Length - 1
                    permBL.SavePermissionToGroup(containerID, PermList(i), GroupID, True)
                    lType.Remove(PermList(i))
                Next

                Dim x As Integer
                For x = 0 To lType.Count - 1
                    permBL.SavePermissionToGroup(containerID, lType(x), GroupID, False)
                Next
            End If


        End If
    End Sub

End Class

End Namespace
