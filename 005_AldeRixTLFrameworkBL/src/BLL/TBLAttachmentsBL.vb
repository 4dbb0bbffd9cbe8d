' Manages attachment rows that link a plugin object to a container; a row with
' Attachment_Type_Flag set acts as the main attachment, and other rows may point to it through
' Parent_Attachment_ID. Each helper adapter built inside gets this instance's SQLTransaction and
' m_dbtype, so one call's reads and writes share the caller's transaction. Deleting a main
' attachment removes its children and its container, and deleting the last child can remove a
' parent that is not displayed. Publish and hidden changes spread between a child and its main
' attachment, which GetMainAttachmentIDByAttachmentID finds one level up.
Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLFrameworkBL.DAL.TLAttachmentsTableAdapters
Imports System.Data.OleDb
Imports System.Text.RegularExpressions
Imports AldeRix.TLFrameworkBL.DAL.TLAttachments
Imports AldeRix.TLFrameworkBL.Exceptions
Imports AldeRix.TLDBUtils

Namespace BLL
Public Class TBLAttachmentsBL
	Inherits tblAttachmentsTableAdapter

    ''' <summary>
    ''' Public switches, each reset to False by InitAttachment when an instance is constructed.
    ''' </summary>
    Public NotifyDueDateChange As Boolean
    Public NotifyNewEntityAssigned As Boolean
    Public NotifyOwnershipChanged As Boolean
    Public NotifyClosed As Boolean
    Public NotifyTeamEntityAssigned As Boolean

    ''' <summary>
    ''' Stores the database type and transaction on the base adapter first, because every BL object
    ''' this class creates later is given these same two values.
    ''' </summary>
    Public Sub New(ByVal tran As OleDbTransaction, ByVal dbtype As TLDBUtils.Enumerations.TLDBTYPE)
        MyBase.New()
        m_dbtype = dbtype
        SQLTransaction = tran
        InitAttachment()
    End Sub

    Private Sub InitAttachment()
        NotifyDueDateChange = False
        NotifyNewEntityAssigned = False
        NotifyOwnershipChanged = False
        NotifyClosed = False
        NotifyTeamEntityAssigned = False
    End Sub

    ''' <summary>
    ''' Removes every attachment of a container. Main attachments are only marked deleted here and
    ''' written by the final Update, while other rows go through DeleteAttachment, which writes on
    ''' its own and may also remove their parent.
    ''' </summary>
    Public Sub DeleteAllAttachments(ByVal ContainerID As Long)
        Dim tblTLMailAttachment As TBLTLMailAttachmentBL
        Dim atts As TLAttachments.tblAttachmentsDataTable
        Dim att As TLAttachments.tblAttachmentsRow
        tblTLMailAttachment = New TBLTLMailAttachmentBL(SQLTransaction, m_dbtype)
        atts = GetByContainerID(ContainerID)
        If atts.Rows.Count > 0 Then
            ' Walking from the last row down keeps the index valid whether a deleted row stays in
            ' Rows or is removed from it.
            For i As Integer = atts.Rows.Count - 1 To 0 Step -1
                att = CType(atts.Rows(i), TLAttachments.tblAttachmentsRow)
                ' Mail-attachment entries are cleared through TBLTLMailAttachmentBL for both kinds
                ' of row before the row itself goes.
                tblTLMailAttachment.DeleteAttachmentsByID(att.Attachment_ID)
                If att.Attachment_Type_Flag Then
                    att.Delete()
                Else
                    DeleteAttachment(att.Attachment_ID)
                End If
            Next
            ' Commits the rows marked deleted above; rows handed to DeleteAttachment stay
            ' unchanged in this copy, so this Update does not send them.
            Update(atts)
        End If
    End Sub

    ''' <summary>
    ''' Deletes one attachment and cascades: a main attachment takes its children and its container
    ''' with it, and a child can take its parent when that parent is not displayed and has no
    ''' children left. Throws EAttachmentNotFound when the ID has no row.
    ''' </summary>
    Public Sub DeleteAttachment(ByVal AttachmentID As Long)
        Dim containerID As Long
        Dim att As TLAttachments.tblAttachmentsRow
        Dim atts As TLAttachments.tblAttachmentsDataTable
        Dim blMainAttachment As Boolean
        Dim tblContainers As TBLContainersBL
        Dim bDisplayAttachment As Boolean = True
        atts = GetByID(AttachmentID)
        If atts.Rows.Count = 0 Then
            Throw New EAttachmentNotFound(String.Format("Attachment with ID={0} not found", AttachmentID))
        End If
        att = CType(atts.Rows(0), TLAttachments.tblAttachmentsRow)
        containerID = att.Attachment_Container_ID
        blMainAttachment = att.Attachment_Type_Flag
        If blMainAttachment Then

            Dim tblAttachments As TBLAttachmentsBL
            Dim attachmentTbl As TLAttachments.tblAttachmentsDataTable
            Dim attachment As TLAttachments.tblAttachmentsRow
            Dim mailAttachments As TBLTLMailAttachmentBL
            tblAttachments = New TBLAttachmentsBL(SQLTransaction, m_dbtype)
            ' Children are fetched through a second instance that shares the transaction, and each
            ' child's mail-attachment entries are cleared before the child is marked deleted and
            ' the batch is written.
            attachmentTbl = tblAttachments.GetByParentAttachmentID(AttachmentID)
            mailAttachments = New TBLTLMailAttachmentBL(SQLTransaction, m_dbtype)
            For Each attachment In attachmentTbl.Rows
                mailAttachments.DeleteAttachmentsByID(attachment.Attachment_ID)
                attachment.Delete()
            Next
            tblAttachments.Update(attachmentTbl)
            tblContainers = New TBLContainersBL(SQLTransaction, m_dbtype)
            tblContainers.DeleteContainer(containerID)
        Else
            Dim parentAttachmentID As Long
            Dim tblAttachments As TBLAttachmentsBL
            Dim attachmentTbl As TLAttachments.tblAttachmentsDataTable
            Dim attachment As TLAttachments.tblAttachmentsRow

            parentAttachmentID = 0
            ' The parent ID is read before Delete because a deleted row's fields can no longer be
            ' read; 0 stands in for a missing parent.
            If Not (att.IsParent_Attachment_IDNull) Then
                parentAttachmentID = att.Parent_Attachment_ID
            End If

            att.Delete()
            Update(atts)
            ' The parent is looked up only after the child's deletion is written, so the child
            ' count checked below no longer includes it.
            attachmentTbl = GetByID(parentAttachmentID)
            If attachmentTbl.Rows.Count > 0 Then
                attachment = CType(attachmentTbl.Rows(0), TLAttachments.tblAttachmentsRow)
                If Not attachment Is Nothing Then
                    If Not attachment.IsAttachment_AloneNull Then
                        ' Display stays True when Attachment_Alone is null; otherwise the parent
                        ' counts as displayed only when both Alone and Publish are set. Example:
                        ' Alone=True with Publish=False gives False, and so does Alone=False with
                        ' any Publish value.
                        bDisplayAttachment = attachment.Attachment_Alone And attachment.Attachment_Publish
                    End If
                End If
                If Not bDisplayAttachment Then
                    tblAttachments = New TBLAttachmentsBL(SQLTransaction, m_dbtype)
                    Dim db_attachments As TLAttachments.tblAttachmentsDataTable
                    db_attachments = tblAttachments.GetByParentAttachmentID(parentAttachmentID)
                    If db_attachments.Rows.Count = 0 Then
                        ' The recursive call deletes the parent; if the parent's
                        ' Attachment_Type_Flag is set, that call also deletes its container.
                        DeleteAttachment(attachment.Attachment_ID)
                    End If
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Drops the first three characters of the table name, so "Tbl42" gives "42"; Right throws for
    ''' names shorter than three characters.
    ''' </summary>
    Private Function GetTableID(tableName As String) As String
        Return Right(tableName, tableName.Length - 3)
    End Function

   ''' <summary>
   ''' Builds a text value from one record of a plugin table: it reads the table's column list from
   ''' X_TLDATABASEPLUGIN_columns, keeps columns by datatype code, then selects those columns at
   ''' Row_ID = ObjectID. Returns "" when the table name is empty or fails the pattern, and Nothing
   ''' when no record is found.
   ''' </summary>
   Friend Function GetFormsData(ByVal ObjectID As Long, Attachment_Object_Table As String, ByVal tran As OleDbTransaction) As String
        Dim da As OleDbDataAdapter
        Dim builder As OleDbCommandBuilder
        Dim dt As DataTable
        Dim dr As DataRow
        Dim sData As String = ""
        Dim sDBData As String = ""
        Dim columnNames As List(Of String)
        Dim iCol As Integer
        If String.IsNullOrEmpty(Attachment_Object_Table) Then
            Return ""
        End If
        ' Only letters, digits and underscores pass, since the name is written straight into both
        ' SQL texts.
        If Not Regex.IsMatch(Attachment_Object_Table, "^[A-Za-z0-9_]+$") Then
            Return ""
        End If
        da = New OleDbDataAdapter("Select column_datatype, column_ID from X_TLDATABASEPLUGIN_columns where table_id=" & GetTableID(Attachment_Object_Table), tran.Connection)
        builder = New OleDbCommandBuilder(da)
        dt = New DataTable
        da.SelectCommand.Transaction = tran
        da.Fill(dt)
        columnNames = New List(Of String)
        For Each dr In dt.Rows
            ' Only columns with datatype code 0, 10, 5 or 11 are kept, each named Col plus its
            ' column_ID.
            If (CInt(dr(0)) = 0) Or (CInt(dr(0)) = 10) Then
                columnNames.Add("Col" & dr(1).ToString)
            ElseIf (CInt(dr(0)) = 5) Or (CInt(dr(0)) = 11) Then
                columnNames.Add("Col" & dr(1).ToString)
            End If
        Next
        sData = ""
        ' With no matching column the first listed column is used, which needs the column query to
        ' have returned at least one row.
        If columnNames.Count = 0 Then
            columnNames.Add("Col" & dt.Rows(0)(1).ToString)
        End If
        For i As Integer = 0 To columnNames.Count - 1
            If i > 0 Then
                sData = sData & "," & columnNames(i)
            Else
                sData = sData & columnNames(i)
            End If
        Next
        sDBData = Nothing
        da = New OleDbDataAdapter("Select " & sData & " from X_TLDATABASEPLUGIN_" & Attachment_Object_Table & " where Row_ID=" & ObjectID, tran.Connection)
        builder = New OleDbCommandBuilder(da)
        dt = New DataTable
        da.SelectCommand.Transaction = tran
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            dr = dt.Rows(0)
            For iCol = 0 To dt.Columns.Count - 1
                ' Binary values are decoded as UTF-8 and other values use ToString, each with a
                ' space in front; values "a" and 5 give " a 5".
                If TypeOf (dr(iCol)) Is Byte() Then
                    sDBData &= " " & System.Text.Encoding.UTF8.GetString(dr(iCol))
                Else
                    sDBData &= " " & dr(iCol).ToString
                End If
            Next
        End If
        Return sDBData
    End Function

    ''' <summary>
    ''' Inserts an attachment row and returns its Attachment_ID. For database-plugin objects with a
    ''' table name, GetFormsData replaces the given data. Throws when ContainerID, ObjectTypeID or
    ''' ObjectID is 0, when the plugin type has no row, or when the same object, type and container
    ''' is already attached.
    ''' </summary>
    Public Function AddAttachment(ByVal ObjectID As Long, ByVal ObjectTypeID As Long, ByVal ContainerID As Long, ByVal Attachment_Type As Boolean, ByVal Attachment_File_Name As String, ByVal Attachment_Data As String, ByVal Attachment_Publish As Boolean, ByVal Attachment_Object_Table As String, ByVal Attachment_Hidden As Boolean, ByVal Attachment_Alone As Boolean, Optional ByVal ParentAttachmentID As Long = 0) As Long
        Dim att As TLAttachments.tblAttachmentsRow
        Dim atts_tmp As New TLAttachments.tblAttachmentsDataTable
        Dim plugins As TBLObjectsBL
        Dim pluginRow As TLObjects.tblObjectsRow
        Dim pluginTbl As TLObjects.tblObjectsDataTable
        Dim ID As Long
        plugins = New TBLObjectsBL(SQLTransaction, m_dbtype)
        If (ObjectTypeID = plugins.GetObjectID("TLDatabasePlugin", False)) Then
            'we should read  data from plugin table
            If (Not String.IsNullOrEmpty(Attachment_Object_Table)) Then
                Attachment_Data = GetFormsData(ObjectID, Attachment_Object_Table, SQLTransaction)
            End If
        End If
        ID = 0


        If ContainerID = 0 Then

            Throw New EContainerIDZero(String.Format("ContainerID parameter can not be zero"))

        End If

        If ObjectTypeID = 0 Then

            Throw New EObjectTypeIDZero(String.Format("ObjectTypeID parameter can not be zero"))

        End If
        If ObjectID = 0 Then

            Throw New EObjectIDZero(String.Format("ObjectID parameter can not be zero"))

        End If
        pluginTbl = plugins.GetByObjectID(ObjectTypeID)
        If pluginTbl.Rows.Count = 0 Then

            Throw New EObjectTypeIDNotFound(String.Format("Plugin with ID = {0} not found", ObjectTypeID))

        End If
        ' Every attachment found for the object is compared. A match on type, container
        ' and object throws EAttachmentAlreadyExists.
        atts_tmp = GetByObjectID(ObjectID)
        For Each att In atts_tmp.Rows
            If att.Attachment_Object_Type_ID = ObjectTypeID And att.Attachment_Container_ID = ContainerID And att.Attachment_Object_ID = ObjectID Then

                Throw New EAttachmentAlreadyExists("Attachment already exists")

            End If
        Next
        pluginRow = CType(pluginTbl.Rows(0), TLObjects.tblObjectsRow)


        ' The new row is added to the table that GetByObjectID returned; the rows already there
        ' are unchanged, so Update inserts only the new row.
        att = atts_tmp.NewtblAttachmentsRow
        att.Attachment_Object_ID = ObjectID
        att.Attachment_Object_Type_ID = ObjectTypeID
        att.Attachment_Type_Flag = Attachment_Type
        att.Attachment_Container_ID = ContainerID
        att.Attachment_Publish = Attachment_Publish
        att.Attachment_Hidden = Attachment_Hidden
        att.Attachment_Alone = Attachment_Alone
        ' A ParentAttachmentID of 0 is stored as null, so GetMainAttachmentIDByAttachmentID treats
        ' the row as its own main attachment.
        If ParentAttachmentID = 0 Then
            att.SetParent_Attachment_IDNull()
        Else
            att.Parent_Attachment_ID = ParentAttachmentID
        End If

        ' Blank and whitespace-only names are stored as null; Trim of Nothing gives "", so Nothing
        ' is stored as null too.
        If Trim(Attachment_File_Name) = "" Then

            att.SetAttachment_File_NameNull()

        Else

            att.Attachment_File_Name = Attachment_File_Name

        End If

        ' Nothing, which GetFormsData returns when no record matches, becomes null, while "" is
        ' kept as an empty string.
        If Attachment_Data Is Nothing Then

            att.SetAttachment_DataNull()

        Else
            att.Attachment_Data = Attachment_Data

        End If

        If Attachment_Object_Table Is Nothing Then

            att.SetAttachment_Object_TableNull()

        Else
            att.Attachment_Object_Table = Attachment_Object_Table

        End If
        atts_tmp.Rows.Add(att)
        Update(atts_tmp)
        ID = att.Attachment_ID
        Return ID
    End Function

    ''' <summary>
    ''' Applies a publish value to the main attachment of AttachmentID and does nothing when that
    ''' row is missing. Publishing is always written, but unpublishing only when Attachment_Alone is
    ''' present and False.
    ''' </summary>
    Private Sub UpdateMainAttachmentByRecordID(ByVal AttachmentID As Long, ByVal bPublish As Boolean)
        Dim att As TLAttachments.tblAttachmentsRow
        Dim atts_tmp As TLAttachments.tblAttachmentsDataTable
        Dim mainAttachment As Long

        mainAttachment = GetMainAttachmentIDByAttachmentID(AttachmentID)
        atts_tmp = GetByID(mainAttachment)
        If atts_tmp.Rows.Count = 0 Then
            Return
        Else
            att = CType(atts_tmp.Rows(0), TLAttachments.tblAttachmentsRow)

            If bPublish = False Then
                If Not att.IsAttachment_AloneNull Then
                    If Not att.Attachment_Alone Then
                        att.Attachment_Publish = bPublish
                        Update(atts_tmp)
                    End If
                End If
            Else
                att.Attachment_Publish = bPublish
                Update(atts_tmp)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets the publish flag of one attachment and then recomputes its main attachment's flag.
    ''' Publishing always publishes the main attachment. When unpublishing, the main attachment
    ''' stays published if another non-main child is still published: with children A and B
    ''' published, unpublishing A passes True, and then unpublishing B passes False.
    ''' </summary>
    Public Sub ChangePublishFlag(ByVal attachmentID As Long, ByVal publishFlag As Boolean)
        Dim att As TLAttachments.tblAttachmentsRow
        Dim atts As TLAttachments.tblAttachmentsDataTable
        Dim parentAttachment As Long
        Dim mainAttachmentsPublish As Boolean
        atts = GetByID(attachmentID)
        If atts.Rows.Count = 0 Then
            Return
        End If
        att = CType(atts.Rows(0), TLAttachments.tblAttachmentsRow)

        att.Attachment_Publish = publishFlag
        Update(atts)
        mainAttachmentsPublish = False
        If publishFlag = False Then
            parentAttachment = GetMainAttachmentIDByAttachmentID(attachmentID)
            atts = GetByParentAttachmentID(parentAttachment)
            For Each att In atts.Rows
                ' The attachment being changed is skipped, and main attachments in the list do not
                ' count.
                If Not att.Attachment_ID = attachmentID Then
                    If (Not att.Attachment_Type_Flag) And att.Attachment_Publish Then
                        mainAttachmentsPublish = True
                    End If
                End If
            Next
        Else
            mainAttachmentsPublish = True
        End If
        UpdateMainAttachmentByRecordID(attachmentID, mainAttachmentsPublish)
    End Sub

    ''' <summary>
    ''' A main attachment takes the flag together with all its children. A child with a parent
    ''' passes the call to that parent, so the whole group changes, and a row without a parent
    ''' changes only itself. If the parent row is gone, the recursive call finds no row and returns.
    ''' </summary>
    Public Sub ChangeHiddenFlag(ByVal attachmentID As Long, ByVal hiddenFlag As Boolean)
        Dim att As TLAttachments.tblAttachmentsRow
        Dim atts, subatts As tblAttachmentsDataTable
        Dim mainattachment As Long
        atts = GetByID(attachmentID)
        If atts.Rows.Count = 0 Then
            Return
        End If

        att = CType(atts.Rows(0), TLAttachments.tblAttachmentsRow)

        If (att.Attachment_Type_Flag) Then
            att.Attachment_Hidden = hiddenFlag
            Me.Update(atts)
            subatts = GetByParentAttachmentID(attachmentID)
            For Each att In subatts.Rows
                att.Attachment_Hidden = hiddenFlag
            Next
            Me.Update(subatts)
        Else
            mainattachment = GetMainAttachmentIDByAttachmentID(attachmentID)
            If mainattachment = attachmentID Then
                att.Attachment_Hidden = hiddenFlag
                Me.Update(atts)
            Else
                ChangeHiddenFlag(mainattachment, hiddenFlag)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns 0 for an unknown ID, the ID itself when the row has no parent, and the parent ID
    ''' otherwise; only one level is followed, and the parent row is not looked up.
    ''' </summary>
    Public Function GetMainAttachmentIDByAttachmentID(ByVal attachmentID As Long) As Long
        Dim att As TLAttachments.tblAttachmentsRow
        Dim atts As TLAttachments.tblAttachmentsDataTable
        atts = GetByID(attachmentID)
        If atts.Rows.Count = 0 Then
            Return 0
        End If

        att = CType(atts.Rows(0), TLAttachments.tblAttachmentsRow)
        If att.IsParent_Attachment_IDNull Then
            Return attachmentID
        Else
            Return att.Parent_Attachment_ID
        End If
    End Function


End Class
End Namespace
