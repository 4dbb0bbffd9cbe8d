' Builds the full set of table definitions that the upgrade manager works from, one TLTableDef per
' application table, using the types imported below. The constructor calls one private Init method
' per table. Each method creates a definition, records that table's changes as an ordered run of
' add and drop calls, and appends the result to the shared private list that TableDefs exposes.
' Within a method the call order is the change sequence. A column that is dropped and then added
' under the same name ends with its later definition, as the calls read. New changes therefore go
' at the end of the method for the table they touch.
Imports AldeRix.TLUpgradeManager

''' <summary>
''' class used to handle incremental update on the Database 
''' </summary>
''' <remarks>
'''  Never override this file because it is used to upgrade previously installed databases 
'''  This file is going to be updated with each incremental database upgrade
'''  You have to add new code here corresponding to all table changes, such as creating new tables, renaming, changing column properties, adding or deleting columns, changing primary keys...
'''  You can debug here you script code with Visual Studio. The debugging results will and up in the incremental scripts generated in the MiscInternal\UpgradeScripts folder and are available for SVN check in with the code
'''  Do not check in unless the scripts work. ( test the updated database on a fresh installati when checking in )
'''  To test the Database update, open project TLInstaller, open the File TLInstaller/Gui/frmTLInstaller.vb and add a call to ExecuteDBVersionUpdate(Ne TLDatabaseVersions ...) after the end of the "TLInstallerScripts.set_FilePath( strUpgrade_filepath )" statement
''' </remarks>
Public Class TLDatabaseVersions

    'variables
#Region "Variables"
    ''' <summary>
    ''' Holds every table definition this instance builds. Only the Init methods write to it, and
    ''' only while the constructor runs. Each Init method appends exactly one TLTableDef. After New,
    ''' the list therefore has one entry per Init call, in the order the constructor makes those
    ''' calls rather than the order the methods appear in this class.
    ''' </summary>
    Private _tables As New TLTableDefArray()

#End Region

#Region "Properties"
    ''' <summary>list of Table classes with all the commands registered for the DB Version update</summary>
    Public ReadOnly Property TableDefs() As TLTableDefArray
        Get
            ' Exposes the same field the Init methods fill. The list is complete before any caller
            ' can reach this property, because every Init method runs inside New. The property has
            ' no setter, so callers cannot swap in a different list object.
            Return _tables
        End Get
    End Property
#End Region

#Region "Constructors"

    ''' <summary>
    ''' Runs every Init method once, and each call registers one table, so the order here fixes the
    ''' order of TableDefs. That order does not follow foreign-key dependencies. tblAttachments is
    ''' registered first but references tblObjects and tblContainers, which come later.
    ''' tblContainers references tblPriority, which is registered near the end. A consumer that
    ''' walks TableDefs in list order meets these forward references. A new table needs both its
    ''' Init method and a call here, or its definition is never built. Calling an Init method a
    ''' second time would append a second definition of the same table.
    ''' </summary>
    Public Sub New()
        'in this function we create all the objects and initialize the variables
        'usually this functiuon should be purged of all code for new releases
        InitAttachments()
        InitAuditEvents()
        InitCategory()
        InitCheckItems()
        InitChecklist()
        InitContainers()
        InitContainerDates()
        InitContainerPermissions()
        InitCustomizableAreas()
        InitEmailNotificationQueue()
        InitFolders()
        InitGroupMembership()
        InitUserDevices()
        InitGroupPermission()
        InitGroups()
        InitLifecycles()
        InitMail()
        InitMailFolders()
        InitObjects()
        InitPermissions()
        InitRouteHistory()
        InitRules()
        InitStageActionResults()
        InitStageActions()
        InitStages()
        InitUsers()
        InitWorkshopObjects()
        InitWorkshops()
        InitWorkshopUsers()
        InitUserSettings()
        InitUserGrid()
        InitUserProfiles()
        InitUserProfileSelection()
        InitBusIntellSavedReports()
        InitBusIntellChartTypes()
        InitBusIntellChartTypeValues()
        InitDashboard()
        InitReports()
        InitSystemSettings()
        InitPluginGroups()
        InitContainerSignatures()
        InitPriority()
        InitMailAttachments()
        InitMailFiles()
        InitMailFileAttachment()
        InitStatusReport()
        InitObjectOptions()
        InitUserPref()
        InitDBCnt()
        InitLookup()
        InitPreviewMemberships()
        'if you are the first one to do incremental update in a new build you can create here the new table definitions
        'there is no need to remove or clean this code, just add to it

    End Sub

#End Region

    ''' <summary>
    ''' Registers tblDB_Cnt. It has a Long surrogate key named ID and three Int columns:
    ''' Container_ID, DB_Table_ID and DB_Row_ID. No foreign key is registered for any of them, so
    ''' nothing in this definition ties Container_ID to tblContainers. Each column gets its own
    ''' single-column index, so a query filtering on two of them together gets no composite index
    ''' from this definition.
    ''' </summary>
    Private Sub InitDBCnt()
        Dim tbl As New TLTableDef("tblDB_Cnt")

        ' Several conventions hold across every call in this class. The length argument is -1 for
        ' types that take no size. The third argument is -1 in every call. The final flag is False
        ' on every primary-key column. Single-column surrogate keys like this one are declared
        ' Long, while the columns in other tables that point at such keys are declared Int.
        tbl.AddColumn("ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("pk_DB_Cnt", "ID")
        tbl.AddColumn("Container_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("DB_Table_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("DB_Row_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddIndex("DB_Cnt_Container_IDX", "Container_ID")
        tbl.AddIndex("DB_Cnt_DB_Table_IDX", "DB_Table_ID")
        tbl.AddIndex("DB_Cnt_DB_Row_IDX", "DB_Row_ID")

        _tables.Add(tbl)
    End Sub

    ''' <summary>
    ''' Registers tblLookup. Each row holds a workshop id, a user id, a table id, a row id and a
    ''' timestamp. No foreign keys are registered, so these ids are stored as plain numbers with no
    ''' check against tblWorkshops or tblUsers, unlike the links in tblPreviewMemberships below.
    ''' </summary>
    Private Sub InitLookup()
        Dim tbl As New TLTableDef("tblLookup")

        tbl.AddColumn("Lookup_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("pk_Lookup", "Lookup_ID")

        tbl.AddColumn("Lookup_Workshop_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("Lookup_User_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("Lookup_DBTable_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("Lookup_Row_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("Lookup_datetime", New TLColumnDataType(TLDataType.DateTimeType, -1, -1, True))

        ' The four ids each get a separate index, so a lookup by workshop, user, table or row
        ' alone can use an index. Combined filters get no composite index from these calls.
        tbl.AddIndex("Lookup_Workshop_IDX", "Lookup_Workshop_ID")
        tbl.AddIndex("Lookup_User_IDX", "Lookup_User_ID")
        tbl.AddIndex("Lookup_DBTable_IDX", "Lookup_DBTable_ID")
        tbl.AddIndex("Lookup_Row_IDX", "Lookup_Row_ID")

        ' This column is registered after the first group of indexes and is indexed in the very
        ' next call. Every method in this class follows the same rule: an index, key or foreign
        ' key names only a column already added earlier in the same definition.
        tbl.AddColumn("Lookup_Req_Table_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddIndex("Lookup_Req_IDX", "Lookup_Req_Table_ID")

        _tables.Add(tbl)
    End Sub

    ''' <summary>
    ''' Registers tblPreviewMemberships. It is keyed by its own Long id and links a user, a group
    ''' and a workshop through three foreign keys. Unlike tblGroupMembership, where Group_ID and
    ''' User_ID form the primary key, nothing in this definition makes the user, group and workshop
    ''' combination unique. The same combination can therefore appear in several rows.
    ''' </summary>
    Private Sub InitPreviewMemberships()
        Dim tbl As New TLTableDef("tblPreviewMemberships")

        tbl.AddColumn("PreviewMemberships_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("pk_PreviewMemberships", "PreviewMemberships_ID")

        tbl.AddColumn("User_id", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("Group_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))

        ' The referencing column is spelled User_id here while the target key is User_ID. The
        ' foreign key is declared with exactly these strings, so renaming either column means
        ' updating this call as well.
        tbl.AddForeignKey("FK_PreviewMemberships1", "User_id", "tblUsers", "User_ID")
        tbl.AddForeignKey("FK_PreviewMemberships2", "Group_ID", "tblGroups", "Group_ID")

        ' Workshop_ID is registered after the first two foreign keys and gets its own numbered
        ' key, FK_PreviewMemberships3, immediately afterwards. This keeps the rule that a
        ' constraint follows the column it names.
        tbl.AddColumn("Workshop_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))

        tbl.AddForeignKey("FK_PreviewMemberships3", "Workshop_ID", "tblWorkshops", "Workshop_ID")

        _tables.Add(tbl)
    End Sub

    ''' <summary>Function is used to create functions related to tblAttachments</summary>
    Private Sub InitAttachments()

        ' Attachments hang off an object type and a container. Attachment_Type_Flag is the only
        ' column after the key that passes the final flag as False. The file name allows up to 300
        ' characters.
        Dim tbl As New TLTableDef("tblAttachments")

        tbl.AddColumn("Attachment_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblAttachments", "Attachment_ID")
        ' The column tied to tblObjects.Object_ID by foreign key is Attachment_Object_Type_ID, not
        ' Attachment_Object_ID. Attachment_Object_ID has no foreign key and only gains the
        ' tblAttachments_IDX1 index at the end of this method.
        tbl.AddColumn("Attachment_Object_Type_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("Attachment_Object_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("Attachment_Container_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("Attachment_Type_Flag", New TLColumnDataType(TLDataType.Boolean, -1, -1, False))
        tbl.AddColumn("Attachment_File_Name", New TLColumnDataType(TLDataType.VarChar, 300, -1, True))
        tbl.AddColumn("Attachment_Data", New TLColumnDataType(TLDataType.EntireData, Integer.MaxValue, -1, True))

        ' Both foreign keys are registered after their columns exist. tblObjects and tblContainers
        ' are defined by other Init methods that the constructor runs later.
        tbl.AddForeignKey("FK_tblAttachments_tblObjects", "Attachment_Object_Type_ID", "tblObjects", "Object_ID")
        tbl.AddForeignKey("FK_tblAttachments_tblContainers", "Attachment_Container_ID", "tblContainers", "Container_ID")

        ' Attachment_Publish, Attachment_Object_Table and Attachment_Hidden are each registered
        ' after the foreign keys. That places them later in the change sequence than the original
        ' columns. New attachment columns belong after the last call, not among these.
        tbl.AddColumn("Attachment_Publish", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))

        tbl.AddColumn("Attachment_Object_Table", New TLColumnDataType(TLDataType.VarString, 100, -1, True))

        tbl.AddColumn("Attachment_Hidden", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))

        ' Attachment_Data is replaced rather than altered. The drop comes first so that no point
        ' in the sequence has two columns named Attachment_Data registered at once. Nothing in
        ' this sequence copies values from the old EntireData column into the new VarString
        ' column. Whatever that column held is not carried across by these calls.
        tbl.DropColumn("Attachment_Data")

        ' The re-added Attachment_Data is a VarString with Integer.MaxValue as its length, the
        ' same unbounded sizing used for other large text columns in this class.
        tbl.AddColumn("Attachment_Data", New TLColumnDataType(TLDataType.VarString, Integer.MaxValue, -1, True))
        tbl.AddColumn("Attachment_Alone", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))

        ' Parent_Attachment_ID makes tblAttachments refer to itself. An attachment row can point
        ' at another attachment row through FK_Attachments_Attachments, which is registered right
        ' after the column as the file's ordering rule requires.
        tbl.AddColumn("Parent_Attachment_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddForeignKey("FK_Attachments_Attachments", "Parent_Attachment_ID", "tblAttachments", "Attachment_ID")

        ' This is the only index on tblAttachments. It covers Attachment_Object_ID, the object
        ' column that has no foreign key.
        tbl.AddIndex("tblAttachments_IDX1", "Attachment_Object_ID")

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Audit Event functions</summary>
    Private Sub InitAuditEvents()
        ' new table
        'columns
        Dim tbl As New TLTableDef("tblAuditEvents")

        ' Registers tblAuditEvents, one row per event. Every column except AuditEvent_Details
        ' passes False as the final flag, the same flag every primary-key column uses. The three
        ' classifier columns (source, category and type) are each capped at 80 characters, and the
        ' details at 500.
        tbl.AddColumn("AuditEvent_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblAuditEvents", "AuditEvent_ID")
        tbl.AddColumn("AuditEvent_DateTime", New TLColumnDataType(TLDataType.DateTimeType, -1, -1, False))
        tbl.AddColumn("AuditEvent_Source", New TLColumnDataType(TLDataType.VarChar, 80, -1, False))
        tbl.AddColumn("AuditEvent_Category", New TLColumnDataType(TLDataType.VarChar, 80, -1, False))
        tbl.AddColumn("AuditEvent_Type", New TLColumnDataType(TLDataType.VarChar, 80, -1, False))
        tbl.AddColumn("AuditEvent_User_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("AuditEvent_Details", New TLColumnDataType(TLDataType.VarChar, 500, -1, True))

        ' Every audit row's user id is tied to tblUsers through this key. A user referenced by
        ' audit events is therefore constrained by this relationship when rows in tblUsers change.
        tbl.AddForeignKey("FK_tblAuditEvents_tblUsers", "AuditEvent_User_ID", "tblUsers", "User_ID")

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Category related functions</summary>
    Private Sub InitCategory()
        ' new table
        'columns
        Dim tbl As New TLTableDef("tblCategory")

        ' tblCategory forms a tree. Parent_Category_ID points back at Category_ID in the same
        ' table through FK_tblCategory_tblCategory, so categories can nest under other categories
        ' to any depth.
        tbl.AddColumn("Category_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblCategory", "Category_ID")
        tbl.AddColumn("Category_Name", New TLColumnDataType(TLDataType.VarChar, 255, -1, False))
        tbl.AddColumn("Parent_Category_ID", New TLColumnDataType(TLDataType.Int, 50, -1, True))
        tbl.AddForeignKey("FK_tblCategory_tblCategory", "Parent_Category_ID", "tblCategory", "Category_ID")
        ' Inherits_Permission is declared Int here and in tblFolders, not Boolean. Disabled is a
        ' Boolean. Code reading Inherits_Permission has to treat it as a number.
        tbl.AddColumn("Inherits_Permission", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("Disabled", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Checklist items related functions</summary>
    Private Sub InitCheckItems()
        ' new table
        'columns
        Dim tbl As New TLTableDef("tblCheckItems")

        ' Each check item belongs to a checklist and has two separate user links, an owner and a
        ' signer. Each link gets its own foreign key to tblUsers. Two keys to the same target
        ' table need distinct constraint names, which is why the second one ends in 1.
        tbl.AddColumn("CheckItem_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblCheckItems", "CheckItem_ID")
        tbl.AddColumn("CheckItem_Name", New TLColumnDataType(TLDataType.VarChar, Integer.MaxValue, -1, True))
        tbl.AddColumn("Checklist_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        ' CheckItem_Sequence and CheckItem_Mandatory are both SmallInt. CheckItem_Mandatory is a
        ' number here, while the similarly named Action_Mandatory in tblStageActions is a Boolean.
        tbl.AddColumn("CheckItem_Sequence", New TLColumnDataType(TLDataType.SmallInt, -1, -1, True))
        tbl.AddColumn("CheckItem_Mandatory", New TLColumnDataType(TLDataType.SmallInt, -1, -1, True))
        tbl.AddColumn("CheckItem_Owner_User_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("CheckItem_Signed_User_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        ' Checkitem_Checked_Date is the only date on a check item. Its name uses a different
        ' capitalisation from the other CheckItem_ columns, and the name must be passed exactly as
        ' written wherever it is referenced.
        tbl.AddColumn("Checkitem_Checked_Date", New TLColumnDataType(TLDataType.DateTimeType, -1, -1, True))

        tbl.AddForeignKey("FK_tblCheckItems_tblChecklist", "Checklist_ID", "tblChecklist", "Checklist_ID")
        tbl.AddForeignKey("FK_tblCheckItems_tblUsers", "CheckItem_Owner_User_ID", "tblUsers", "User_ID")
        tbl.AddForeignKey("FK_tblCheckItems_tblUsers1", "CheckItem_Signed_User_ID", "tblUsers", "User_ID")

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Checklist related functions</summary>
    Private Sub InitChecklist()
        ' new table 
        'columns
        Dim tbl As New TLTableDef("tblChecklist")

        ' A checklist belongs to one workshop through Workshop_ID, which passes the final flag as
        ' False. It can optionally point at a stage through Stage_ID, which is added after the
        ' workshop foreign key.
        tbl.AddColumn("Checklist_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblChecklist", "Checklist_ID")
        tbl.AddColumn("Checklist_Name", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
        tbl.AddColumn("Workshop_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))

        tbl.AddForeignKey("FK_tblChecklist_tblWorkshops", "Workshop_ID", "tblWorkshops", "Workshop_ID")

        tbl.AddColumn("Stage_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))

        ' This foreign key carries the generic name FK_Stage_ID rather than the table-prefixed
        ' style used elsewhere. Any new constraint in the schema has to avoid reusing this name.
        tbl.AddForeignKey("FK_Stage_ID", "Stage_ID", "tblStages", "Stage_ID")

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Container related functions</summary>
    Private Sub InitContainers()
        ' new table
        'columns
        Dim tbl As New TLTableDef("tblContainers")

        ' tblContainers is the most heavily linked table in this class. It points at lifecycles,
        ' stages, workshops, categories, container dates, priorities, and through three separate
        ' columns (User_ID, Owner_User_ID and Last_Owner_User_ID) at tblUsers.
        tbl.AddColumn("Container_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblContainers", "Container_ID")
        tbl.AddColumn("Container_Name", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        tbl.AddColumn("Container_Description", New TLColumnDataType(TLDataType.VarChar, Integer.MaxValue, -1, True))
        tbl.AddColumn("User_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("Workshop_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("LifeCycle_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("Stage_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("Status", New TLColumnDataType(TLDataType.VarChar, 3, -1, True))
        tbl.AddColumn("Owner_User_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))

        ' The first five foreign keys cover the columns declared above them. Each later column
        ' gets its foreign key right after being added, following the file's ordering rule.
        tbl.AddForeignKey("FK_tblContainers_tblLifecycles", "LifeCycle_ID", "tblLifecycles", "Lifecycle_ID")
        tbl.AddForeignKey("FK_tblContainers_tblStages", "Stage_ID", "tblStages", "Stage_ID")
        tbl.AddForeignKey("FK_tblContainers_tblUsers", "User_ID", "tblUsers", "User_ID")
        tbl.AddForeignKey("FK_tblContainers_tblUsers1", "Owner_User_ID", "tblUsers", "User_ID")
        tbl.AddForeignKey("FK_tblContainers_tblWorkshops", "Workshop_ID", "tblWorkshops", "Workshop_ID")
        tbl.AddColumn("Container_Category_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddForeignKey("FK_tblContainers_tblCategory", "Container_Category_ID", "tblCategory", "Category_ID")
        ' Last_Owner_User_ID is the third user link on this table. Its constraint name must differ
        ' from FK_tblContainers_tblUsers and FK_tblContainers_tblUsers1, which already exist on
        ' this definition.
        tbl.AddColumn("Last_Owner_User_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddForeignKey("FK_tblContainers_tblUsers3", "Last_Owner_User_ID", "tblUsers", "User_ID")
        tbl.AddColumn("Container_tender", New TLColumnDataType(TLDataType.MultiLineText, -1, -1, True))
        ' The link between a container and its dates runs from the container to the dates row.
        ' tblContainerDates holds no container column, so each container reaches its dates only
        ' through ContainerDate_ID.
        tbl.AddColumn("ContainerDate_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddForeignKey("FK_tblC_tblCD", "ContainerDate_ID", "tblContainerDates", "ContainerDate_ID")

        ' Status changes from a three-character VarChar to TinyInt by being dropped and added
        ' again. Nothing in the sequence converts existing text values, so whatever text the old
        ' column held is not carried into the numeric column.
        tbl.DropColumn("Status")
        tbl.AddColumn("Status", New TLColumnDataType(TLDataType.TinyInt, -1, -1, True))
        ' Priority_ID points at tblPriority. That table is registered near the end of the
        ' constructor, well after tblContainers.
        tbl.AddColumn("Priority_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddForeignKey("FK_tblContainers_Priority", "Priority_ID", "tblPriority", "Priority_ID")
        ' Comments is unbounded VarChar text, added after the status and priority changes.
        tbl.AddColumn("Comments", New TLColumnDataType(TLDataType.VarChar, Integer.MaxValue, -1, True))
        ' 36 characters holds a GUID in hyphenated form without braces (32 hex digits + 4
        ' hyphens). That is two fewer than the Char(38) used for Workshop_GUID and
        ' Notification_GUID. None of the pelsalio_ columns has a foreign key.
        tbl.AddColumn("pelsalio_session_guid", New TLColumnDataType(TLDataType.VarChar, 36, -1, True))
        ' pelsalio_work_item_id and pelsalio_wfi_id are plain Int columns and pelsalio_step is a
        ' SmallInt. pelsalio_segment_key (up to 250) and pelsalio_op_description (up to 1024) use
        ' VarString, where most text columns on this table use VarChar.
        tbl.AddColumn("pelsalio_work_item_id", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("pelsalio_step", New TLColumnDataType(TLDataType.SmallInt, -1, -1, True))
        tbl.AddColumn("pelsalio_wfi_id", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("pelsalio_segment_key", New TLColumnDataType(TLDataType.VarString, 250, -1, True))
        tbl.AddColumn("pelsalio_op_description", New TLColumnDataType(TLDataType.VarString, 1024, -1, True))

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Container Permission related functions</summary>
    Private Sub InitContainerPermissions()
        ' new table
        'columns
        Dim tbl As New TLTableDef("tblContainerPermissions")

        ' Each row stores a Boolean CP_Value for one container, permission and group combination,
        ' with a foreign key on each of the three links. The primary key is the separate CP_ID.
        ' Nothing in this definition stops two rows from holding the same container, permission
        ' and group.
        tbl.AddColumn("CP_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblCP", "CP_ID")
        tbl.AddColumn("CP_Container_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("CP_Permission_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("CP_Group_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("CP_Value", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))

        tbl.AddForeignKey("FK_tblCP_Container", "CP_Container_ID", "tblContainers", "Container_ID")
        tbl.AddForeignKey("FK_tblCP_Permission", "CP_Permission_ID", "tblPermissions", "Permission_ID")
        tbl.AddForeignKey("FK_tblCP_Group", "CP_Group_ID", "tblGroups", "Group_ID")

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Container Dates related functions</summary>
    Private Sub InitContainerDates()
        'nwe table
        'columns
        Dim tbl As New TLTableDef("tblContainerDates")

        ' StartDate and CreatedDate pass the final flag as False, as key columns do. The other
        ' dates, the Recurring TinyInt and the FirmTargetDate Boolean pass True. The table has no
        ' foreign keys of its own, and containers reach it through tblContainers.ContainerDate_ID.
        tbl.AddColumn("ContainerDate_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblContainerDates", "ContainerDate_ID")

        tbl.AddColumn("StartDate", New TLColumnDataType(TLDataType.DateTimeType, -1, -1, False))
        tbl.AddColumn("DueDate", New TLColumnDataType(TLDataType.DateTimeType, -1, -1, True))
        tbl.AddColumn("EndDate", New TLColumnDataType(TLDataType.DateTimeType, -1, -1, True))
        tbl.AddColumn("Recurring", New TLColumnDataType(TLDataType.TinyInt, -1, -1, True))
        tbl.AddColumn("ViewedDate", New TLColumnDataType(TLDataType.DateTimeType, -1, -1, True))
        tbl.AddColumn("AssignedDate", New TLColumnDataType(TLDataType.DateTimeType, -1, -1, True))
        tbl.AddColumn("FirmTargetDate", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("CreatedDate", New TLColumnDataType(TLDataType.DateTimeType, -1, -1, False))
        tbl.AddColumn("LastModifiedDate", New TLColumnDataType(TLDataType.DateTimeType, -1, -1, True))

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Email Notification Queue table related functions</summary>
    Private Sub InitEmailNotificationQueue()
        ' new table
        'columns
        Dim tbl As New TLTableDef("tblEmailNotificationQueue")

        ' Unlike the Long surrogate keys elsewhere, queued notifications are identified by the
        ' Char(38) Notification_GUID string itself. The user id is the only column given a foreign
        ' key.
        tbl.AddColumn("Notification_GUID", New TLColumnDataType(TLDataType.Char, 38, -1, False))
        tbl.AddPrimaryKey("PK_tblNotificationQueue", "Notification_GUID")
        tbl.AddColumn("Notification_UserID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("Notification_Subject", New TLColumnDataType(TLDataType.VarChar, 50, -1, False))
        tbl.AddColumn("Notification_Body", New TLColumnDataType(TLDataType.VarChar, 50, -1, False))
        tbl.AddColumn("Notification_QueueType", New TLColumnDataType(TLDataType.TinyInt, -1, -1, False))
        tbl.AddColumn("Notification_DateCreated", New TLColumnDataType(TLDataType.DateTimeType, -1, -1, False))

        tbl.AddForeignKey("FK_tblENQ_tblU", "Notification_UserID", "tblUsers", "User_ID")

        ' Notification_Body grows from 50 to 250 characters and switches its final flag from False
        ' to True, using the same drop-then-add pattern. Values in the old column are not copied
        ' by these calls.
        tbl.DropColumn("Notification_Body")

        tbl.AddColumn("Notification_Body", New TLColumnDataType(TLDataType.VarChar, 250, -1, True))
        ' The container, workshop and action-user ids added here have no foreign keys, unlike
        ' Notification_UserID. Nothing in this definition checks them against tblContainers,
        ' tblWorkshops or tblUsers.
        tbl.AddColumn("Notification_Container_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("Notification_Workshop_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("Notification_Action_User_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Folders table related functions</summary>
    Private Sub InitFolders()
        ' new table
        'columns
        Dim tbl As New TLTableDef("tblFolders")

        ' Folders nest through Folder_Parent_ID. Unlike tblCategory, no foreign key is registered
        ' on the parent column, so nothing in this definition requires the parent id to match an
        ' existing folder. The object, owner and workshop columns do get foreign keys.
        tbl.AddColumn("Folder_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblFolders", "Folder_ID")
        tbl.AddColumn("Folder_Parent_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("Folder_Name", New TLColumnDataType(TLDataType.VarChar, 100, -1, False))
        tbl.AddColumn("Folder_Object_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("Folder_Owner_User_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("Folder_Workshop_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))

        tbl.AddForeignKey("FK_tblFolders_tblObjects", "Folder_Object_ID", "tblObjects", "Object_ID")
        tbl.AddForeignKey("FK_tblFolders_tblUsers", "Folder_Owner_User_ID", "tblUsers", "User_ID")
        tbl.AddForeignKey("FK_tblFolders_tblWorkshops", "Folder_Workshop_ID", "tblWorkshops", "Workshop_ID")

        ' Inherits_Permission is added after the foreign keys. It uses the same Int type as the
        ' column of the same name in tblCategory.
        tbl.AddColumn("Inherits_Permission", New TLColumnDataType(TLDataType.Int, -1, -1, True))

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes User Device related functions</summary>
    Private Sub InitUserDevices()
        ' new table
        'columns
        Dim tbl As New TLTableDef("tblUserDevices")

        ' Each row records one device for a user. deviceId and deviceName allow up to 1024
        ' characters and deviceType is a SmallInt. Nothing here makes deviceId unique, so the same
        ' device id can appear in several rows for one or many users.
        tbl.AddColumn("UserDevices_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblUserDevices", "UserDevices_ID")
        tbl.AddColumn("User_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("deviceId", New TLColumnDataType(TLDataType.VarChar, 1024, -1, True))
        tbl.AddColumn("deviceType", New TLColumnDataType(TLDataType.SmallInt, -1, -1, True))
        tbl.AddColumn("deviceName", New TLColumnDataType(TLDataType.VarChar, 1024, -1, True))

        tbl.AddForeignKey("FK_tblUserDevices_tblUsers", "User_ID", "tblUsers", "User_ID")

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Group Membership related functions</summary>
    Private Sub InitGroupMembership()
        ' new table
        'columns
        Dim tbl As New TLTableDef("tblGroupMembership")

        ' A pure link table with no surrogate id. Group_ID and User_ID together form the primary
        ' key, so a given user appears in a given group at most once. Both columns are declared
        ' before AddPrimaryKey names them.
        tbl.AddColumn("Group_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("User_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))

        tbl.AddPrimaryKey("PK_tblGroupMembership", "Group_ID", "User_ID")

        tbl.AddForeignKey("FK_tblGroupMembership_tblGroups", "Group_ID", "tblGroups", "Group_ID")
        tbl.AddForeignKey("FK_tblGroupMembership_tblUsers", "User_ID", "tblUsers", "User_ID")

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Group Permission related functions</summary>
    Private Sub InitGroupPermission()
        ' new table
        'columns
        Dim tbl As New TLTableDef("tblGroupPermission")

        ' Has the same link-table shape as tblGroupMembership. The composite key lets each group
        ' and permission pair appear once, and each side has its own foreign key.
        tbl.AddColumn("Group_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("Permission_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))

        tbl.AddPrimaryKey("PK_tblGroupPermission", "Group_ID", "Permission_ID")

        tbl.AddForeignKey("FK_tblGP_tblG", "Group_ID", "tblGroups", "Group_ID")
        tbl.AddForeignKey("FK_tblGP_tblP", "Permission_ID", "tblPermissions", "Permission_ID")

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Group related functions</summary>
    Private Sub InitGroups()
        ' new table
        'columns
        Dim tbl As New TLTableDef("tblGroups")

        ' A group can belong to a workshop through Group_Workshop_ID. Group_Menu_Visibility is
        ' unbounded VarChar. The three Boolean flags after it (predefined, disabled and
        ' Group_Pelsalio) pass the final flag as True.
        tbl.AddColumn("Group_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblGroups", "Group_ID")
        tbl.AddColumn("Group_Name", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
        tbl.AddColumn("Group_Description", New TLColumnDataType(TLDataType.VarChar, Integer.MaxValue, -1, True))
        tbl.AddColumn("Group_Workshop_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))

        tbl.AddForeignKey("FK_tblGroups_tblWorkshops", "Group_Workshop_ID", "tblWorkshops", "Workshop_ID")

        tbl.AddColumn("Group_Menu_Visibility", New TLColumnDataType(TLDataType.VarChar, Integer.MaxValue, -1, True))
        tbl.AddColumn("Group_Predefined", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Group_Disabled", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Group_Pelsalio", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Plugin Group  related functions</summary>
    Private Sub InitPluginGroups()
        ' new table
        'columns
        Dim tbl As New TLTableDef("tblPluginGroups")

        ' Plugin groups belong to a workshop, and both the workshop id and PluginGroup_Order pass
        ' False as the final flag. tblWorkshopObjects.Object_PluginGroup points back at
        ' PluginGroup_ID.
        tbl.AddColumn("PluginGroup_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblPluginGroups", "PluginGroup_ID")
        tbl.AddColumn("PluginGroup_Name", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        tbl.AddColumn("PluginGroup_Description", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
        tbl.AddColumn("PluginGroup_Workshop_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("PluginGroup_Order", New TLColumnDataType(TLDataType.SmallInt, -1, -1, False))
        tbl.AddForeignKey("FK_tblPluginGroups_tblWorkshops", "PluginGroup_Workshop_ID", "tblWorkshops", "Workshop_ID")

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Container Signature related functions</summary>
    Private Sub InitContainerSignatures()
        ' new table
        'columns
        Dim tbl As New TLTableDef("tblContainerSignatures")

        ' All four columns are declared before the key is named. That still satisfies the rule the
        ' whole class keeps, that a key follows its column. The user and container links each get
        ' a foreign key.
        tbl.AddColumn("ContainerSignature_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddColumn("ContainerSignature_Comment", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
        tbl.AddColumn("ContainerSignature_User_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("ContainerSignature_Container_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblContainerSignatures", "ContainerSignature_ID")

        tbl.AddForeignKey("FK_tblCS_tblU", "ContainerSignature_User_ID", "tblUsers", "User_ID")
        tbl.AddForeignKey("FK_tblCS_tblC", "ContainerSignature_Container_ID", "tblContainers", "Container_ID")

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Priority related functions</summary>
    Private Sub InitPriority()
        'new table 
        'colums
        Dim tbl As New TLTableDef("tblPriority")

        ' Priorities can be scoped to a workshop and ordered by Priority_Seq. Containers reach
        ' them through tblContainers.Priority_ID, and the Workshop_ID link is registered after the
        ' key.
        tbl.AddColumn("Priority_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddColumn("Priority_Name", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        tbl.AddColumn("Priority_Seq", New TLColumnDataType(TLDataType.SmallInt, -1, -1, True))
        tbl.AddPrimaryKey("PK_tblPriority", "Priority_ID")
        tbl.AddColumn("Workshop_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddForeignKey("FK_tblPriority_tblWorkshops", "Workshop_ID", "tblWorkshops", "Workshop_ID")

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Mail Attachment related functions</summary>
    Private Sub InitMailAttachments()
        'new table 
        'colums
        Dim tbl As New TLTableDef("tblMailAttachments")

        ' Links mails to attachments. The pair (Mail_ID, Attachment_ID) is the primary key, so a
        ' given attachment is listed once per mail, and each side has a foreign key.
        tbl.AddColumn("Mail_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("Attachment_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))

        tbl.AddPrimaryKey("PK_MailAttachments", "Mail_ID", "Attachment_ID")
        tbl.AddForeignKey("FK_MailAttachments_Mail", "Mail_ID", "tblMail", "Mail_ID")
        tbl.AddForeignKey("FK_MailAttachments_Attachments", "Attachment_ID", "tblAttachments", "Attachment_ID")

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Mail File related functions</summary>
    Private Sub InitMailFiles()
        'new table 
        'colums
        Dim tbl As New TLTableDef("tblMailFiles")

        ' Holds a file name (up to 250 characters) and the file contents as EntireData at maximum
        ' length. It has no link columns of its own. Mails reach these files only through
        ' tblMailFileAttachment.
        tbl.AddColumn("MailFile_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblMailFiles", "MailFile_ID")
        tbl.AddColumn("MailFile_Name", New TLColumnDataType(TLDataType.VarString, 250, -1, True))
        tbl.AddColumn("MailFile_Data", New TLColumnDataType(TLDataType.EntireData, Integer.MaxValue, -1, True))

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Mail File Attachment related functions</summary>
    Private Sub InitMailFileAttachment()
        'new table 
        'colums
        Dim tbl As New TLTableDef("tblMailFileAttachment")

        ' Links mails to mail files in the same way tblMailAttachments links mails to attachments.
        ' The composite key prevents listing the same file twice on one mail.
        tbl.AddColumn("Mail_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("MailFile_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))

        tbl.AddPrimaryKey("PK_tblMFA", "Mail_ID", "MailFile_ID")
        tbl.AddForeignKey("FK_tblMFA_tblM", "Mail_ID", "tblMail", "Mail_ID")
        tbl.AddForeignKey("FK_tblMFA_tblMF", "MailFile_ID", "tblMailFiles", "MailFile_ID")

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Status Report related functions</summary>
    Private Sub InitStatusReport()
        'new table 
        'colums
        Dim tbl As New TLTableDef("tblStatusReport")

        ' Each status report belongs to a user and a workshop, both of which pass the False flag.
        ' The report parameters are stored as EntireData. ExecType uses MultiLineText.
        tbl.AddColumn("StatusReport_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblSR_tblSR", "StatusReport_ID")
        tbl.AddColumn("User_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("Workshop_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("ReportParams", New TLColumnDataType(TLDataType.EntireData, Integer.MaxValue, -1, True))
        tbl.AddColumn("LastExec", New TLColumnDataType(TLDataType.DateTimeType, 200, -1, True))
        tbl.AddColumn("ExecType", New TLColumnDataType(TLDataType.MultiLineText, -1, -1, True))

        tbl.AddForeignKey("FK_tblSR_tblUsers", "User_ID", "tblUsers", "User_ID")
        tbl.AddForeignKey("FK_tblSR_tblWorkshop", "Workshop_ID", "tblWorkshops", "Workshop_ID")

        ' DayOfWeek (SmallInt) and GUID (VarString up to 50) come after the foreign keys. They are
        ' the last changes to tblStatusReport.
        tbl.AddColumn("DayOfWeek", New TLColumnDataType(TLDataType.SmallInt, -1, -1, True))
        tbl.AddColumn("GUID", New TLColumnDataType(TLDataType.VarString, 50, -1, True))

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Lifecycle related functions</summary>
    Private Sub InitLifecycles()
        'new table 
        'colums
        Dim tbl As New TLTableDef("tblLifecycles")

        ' Lifecycles belong to a workshop. tblStages.LifeCycle_ID and tblContainers.LifeCycle_ID
        ' point at Lifecycle_ID, and each foreign key spells both names exactly as written there.
        tbl.AddColumn("Lifecycle_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblLifecycles", "Lifecycle_ID")
        tbl.AddColumn("Lifecycle_Name", New TLColumnDataType(TLDataType.VarChar, 100, -1, False))
        tbl.AddColumn("Lifecycle_Description", New TLColumnDataType(TLDataType.VarChar, Integer.MaxValue, -1, True))
        tbl.AddColumn("Lifecycle_Workshop_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))

        tbl.AddForeignKey("FK_tblLifecycles_tblWorkshops", "Lifecycle_Workshop_ID", "tblWorkshops", "Workshop_ID")
        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Mail related functions</summary>
    Private Sub InitMail()
        'table
        Dim tbl As New TLTableDef("tblMail")

        ' A mail's folder link points at tblMailFolders.Folder_ID, not at tblFolders, which has a
        ' key column of the same name. The body is stored as EntireData.
        tbl.AddColumn("Mail_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblMail", "Mail_ID")
        tbl.AddColumn("Mail_Sender", New TLColumnDataType(TLDataType.VarChar, 500, -1, False))
        tbl.AddColumn("Mail_Recipient", New TLColumnDataType(TLDataType.VarChar, 500, -1, False))
        tbl.AddColumn("Mail_Date", New TLColumnDataType(TLDataType.DateTimeType, 200, -1, True))
        tbl.AddColumn("Mail_Subject", New TLColumnDataType(TLDataType.VarChar, 200, -1, True))
        tbl.AddColumn("Mail_Body", New TLColumnDataType(TLDataType.EntireData, Integer.MaxValue, -1, True))
        tbl.AddColumn("Mail_Folder_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))

        tbl.AddForeignKey("FK_tblMail_tblMailFolders", "Mail_Folder_ID", "tblMailFolders", "Folder_ID")

        ' Mail_Viewed is a Boolean added after the folder foreign key. New mail columns follow it
        ' at the end of the method.
        tbl.AddColumn("Mail_Viewed", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))

        tbl.AddColumn("Mail_CC", New TLColumnDataType(TLDataType.VarChar, 500, -1, False))

        ' Mail_CC is added, dropped and added again within this one method. The only difference
        ' between the two definitions is the final flag, which goes from False to True. The length
        ' stays at 500.
        tbl.DropColumn("Mail_CC")
        tbl.AddColumn("Mail_CC", New TLColumnDataType(TLDataType.VarChar, 500, -1, True))

        _tables.Add(tbl)

    End Sub

    ''' <summary>Initializes Mail Folders related functions</summary>
    Private Sub InitMailFolders()
        ' new table
        'columns
        Dim tbl As New TLTableDef("tblMailFolders")

        ' Mail folders mirror tblFolders without the object link and without Inherits_Permission.
        ' The parent column again has no foreign key, while the owner and workshop columns do.
        tbl.AddColumn("Folder_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblMailFolders", "Folder_ID")
        tbl.AddColumn("Folder_Parent_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("Folder_Name", New TLColumnDataType(TLDataType.VarChar, 100, -1, False))
        tbl.AddColumn("Folder_Owner_User_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("Folder_Workshop_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))

        tbl.AddForeignKey("FK_tblMailFolders_tblUsers", "Folder_Owner_User_ID", "tblUsers", "User_ID")
        tbl.AddForeignKey("FK_tblMailFolders_tblWorkshops", "Folder_Workshop_ID", "tblWorkshops", "Workshop_ID")

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Object related functions</summary>
    Private Sub InitObjects()
        'new table 
        'colums
        Dim tbl As New TLTableDef("tblObjects")

        ' tblObjects has no foreign keys of its own, but many tables point at Object_ID:
        ' attachments, folders, user profiles, profile selections, user grids, workshop objects
        ' and object options. Object_DefaultFilePath and Object_Icon_Path pass False as the final
        ' flag.
        tbl.AddColumn("Object_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblObjects", "Object_ID")
        tbl.AddColumn("Object_Name", New TLColumnDataType(TLDataType.VarChar, 100, -1, False))
        tbl.AddColumn("Object_Description", New TLColumnDataType(TLDataType.VarChar, 500, -1, True))
        tbl.AddColumn("Object_DefaultFilePath", New TLColumnDataType(TLDataType.VarChar, 150, -1, False))
        tbl.AddColumn("Object_Icon_Path", New TLColumnDataType(TLDataType.VarChar, 150, -1, False))
        tbl.AddColumn("Object_Version", New TLColumnDataType(TLDataType.SmallInt, -1, -1, True))
        tbl.AddColumn("Object_HasItems", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Object_Icon", New TLColumnDataType(TLDataType.VarChar, 150, -1, True))
        tbl.AddColumn("ObjectSystemControl", New TLColumnDataType(TLDataType.VarChar, 150, -1, True))
        tbl.AddColumn("ObjectUserControl", New TLColumnDataType(TLDataType.VarChar, 150, -1, True))
        tbl.AddColumn("Object_VirtualParams", New TLColumnDataType(TLDataType.VarChar, 1000, -1, True))
        tbl.AddColumn("Object_ItemCaption", New TLColumnDataType(TLDataType.VarChar, 200, -1, True))
        tbl.AddColumn("Object_Items_Name", New TLColumnDataType(TLDataType.VarChar, 200, -1, True))
        tbl.AddColumn("Disabled", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Activated", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Object_Human_Name", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        tbl.AddColumn("Object_store", New TLColumnDataType(TLDataType.MultiLineText, -1, -1, True))

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Permission related tables</summary>
    Private Sub InitPermissions()
        'new table 
        'colums
        Dim tbl As New TLTableDef("tblPermissions")

        ' A permission names an action and can point at an object id, an object type name and a
        ' workshop. Only the workshop link has a foreign key, so Permission_Object_ID is not
        ' checked against tblObjects by this definition.
        tbl.AddColumn("Permission_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblPermissions", "Permission_ID")
        tbl.AddColumn("Permission_Object_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("Permission_Object_TypeName", New TLColumnDataType(TLDataType.VarChar, 200, -1, True))
        tbl.AddColumn("Permission_ActionName", New TLColumnDataType(TLDataType.VarChar, 200, -1, False))
        tbl.AddColumn("Permission_Description", New TLColumnDataType(TLDataType.VarChar, Integer.MaxValue, -1, True))
        tbl.AddColumn("Permission_Workshop_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))

        tbl.AddForeignKey("FK_tblPermissions_tblWorkshops", "Permission_Workshop_ID", "tblWorkshops", "Workshop_ID")

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Route History related functions</summary>
    Private Sub InitRouteHistory()
        'new table 
        'colums
        Dim tbl As New TLTableDef("tblRouteHistory")

        ' Each row records one routing action on a container, with an optional owner. Action_Date
        ' is added after both foreign keys, as the last change to this table.
        tbl.AddColumn("Route_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblRouteHistory", "Route_ID")
        tbl.AddColumn("Route_Container_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("Route_Owner_User_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("Route_Action", New TLColumnDataType(TLDataType.VarChar, 50, -1, False))
        tbl.AddColumn("Route_Description", New TLColumnDataType(TLDataType.VarChar, 200, -1, True))

        tbl.AddForeignKey("FK_tblRH_tblC", "Route_Container_ID", "tblContainers", "Container_ID")
        tbl.AddForeignKey("FK_tblRH_tblU", "Route_Owner_User_ID", "tblUsers", "User_ID")
        tbl.AddColumn("Action_Date", New TLColumnDataType(TLDataType.DateTimeType, -1, -1, True))

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Rules related functions</summary>
    Private Sub InitRules()
        'new table 
        'colums
        Dim tbl As New TLTableDef("tblRules")

        ' Rules hold a name and an unbounded specification text. Stages refer to them through
        ' Stage_Rule_ID. The table has no foreign keys of its own.
        tbl.AddColumn("Rule_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblRules", "Rule_ID")
        tbl.AddColumn("Rule_Name", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
        tbl.AddColumn("Rule_Specification", New TLColumnDataType(TLDataType.VarChar, Integer.MaxValue, -1, True))

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Stage Action result related functions</summary>
    Private Sub InitStageActionResults()
        'new table 
        'colums
        Dim tbl As New TLTableDef("tblStageActionResults")

        ' Stores a Boolean result per container and stage action. The key is the separate
        ' Result_ID, so nothing in this definition limits a container to one result per action.
        tbl.AddColumn("Result_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblStageActionResults", "Result_ID")
        tbl.AddColumn("Result_Container_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("Result_Action_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("Result_Value", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))

        tbl.AddForeignKey("FK_tblSAR_tblSA", "Result_Action_ID", "tblStageActions", "Action_ID")
        tbl.AddForeignKey("FK_tblSAR_tblC", "Result_Container_ID", "tblContainers", "Container_ID")

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Stage Action related functions</summary>
    Private Sub InitStageActions()
        'new table 
        'colums
        Dim tbl As New TLTableDef("tblStageActions")

        ' Every stage action belongs to a stage through Action_Stage_ID. Action_Mandatory is a
        ' Boolean that passes False as the final flag.
        tbl.AddColumn("Action_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblStageActions", "Action_ID")
        tbl.AddColumn("Action_Name", New TLColumnDataType(TLDataType.VarChar, 100, -1, False))
        tbl.AddColumn("Action_Stage_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("Action_Mandatory", New TLColumnDataType(TLDataType.Boolean, -1, -1, False))

        tbl.AddForeignKey("FK_tblStageActions_tblStages", "Action_Stage_ID", "tblStages", "Stage_ID")
        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Stage related functions</summary>
    Private Sub InitStages()
        'new table 
        'colums
        Dim tbl As New TLTableDef("tblStages")

        ' Stages belong to a lifecycle and can name a rule. Stage_Owner_ID has a foreign key to
        ' tblUsers while Stage_Owner_Type beside it is a plain Int, so any owner id stored must be
        ' a user id whatever the type column holds.
        tbl.AddColumn("Stage_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblStages", "Stage_ID")
        tbl.AddColumn("Stage_Name", New TLColumnDataType(TLDataType.VarChar, 100, -1, False))
        tbl.AddColumn("Stage_Description", New TLColumnDataType(TLDataType.VarChar, Integer.MaxValue, -1, True))
        tbl.AddColumn("Stage_Sequence_Number", New TLColumnDataType(TLDataType.SmallInt, -1, -1, False))
        tbl.AddColumn("Stage_Proc_Received", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Stage_Proc_Approved", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Stage_Proc_Declined", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Stage_Rule_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("Stage_Owner_Type", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("Stage_Owner_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("Stage_Expected_Length", New TLColumnDataType(TLDataType.SmallInt, -1, -1, True))
        tbl.AddColumn("LifeCycle_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))

        tbl.AddForeignKey("FK_tblStages_tblLifecycles", "LifeCycle_ID", "tblLifecycles", "Lifecycle_ID")
        tbl.AddForeignKey("FK_tblStages_tblRules", "Stage_Rule_ID", "tblRules", "Rule_ID")
        tbl.AddForeignKey("FK_tblStages_tblUsers", "Stage_Owner_ID", "tblUsers", "User_ID")
        ' The workshop link is added after the first three foreign keys and gets its own key right
        ' after, keeping the column-before-constraint order.
        tbl.AddColumn("Stage_Workshop_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))

        tbl.AddForeignKey("FK_tblStages_tblWorkshops", "Stage_Workshop_ID", "tblWorkshops", "Workshop_ID")

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes User related functions</summary>
    Private Sub InitUsers()
        'new table
        'columns
        Dim tbl As New TLTableDef("tblUsers")

        ' Username, password and salt pass False as the final flag. Most profile and contact
        ' fields pass True. Username is also covered by IX_tblUsers, registered further down.
        tbl.AddColumn("User_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblUsers", "User_ID")
        tbl.AddColumn("Username", New TLColumnDataType(TLDataType.VarChar, 50, -1, False))
        tbl.AddColumn("User_Password", New TLColumnDataType(TLDataType.VarChar, 50, -1, False))
        tbl.AddColumn("User_PasswordSalt", New TLColumnDataType(TLDataType.VarChar, 50, -1, False))
        tbl.AddColumn("User_FirstName", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        tbl.AddColumn("User_LastName", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        tbl.AddColumn("User_FullName", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
        tbl.AddColumn("User_Title", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        tbl.AddColumn("User_CompanyName", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
        tbl.AddColumn("User_Email", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
        tbl.AddColumn("User_Address", New TLColumnDataType(TLDataType.VarChar, 200, -1, True))
        tbl.AddColumn("User_City", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
        tbl.AddColumn("User_State", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        tbl.AddColumn("User_Zip", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        tbl.AddColumn("User_Phone_Home", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        tbl.AddColumn("User_Phone_Work", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        tbl.AddColumn("User_Phone_Mobile", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        tbl.AddColumn("User_Fax", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        tbl.AddColumn("User_Pager", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        tbl.AddColumn("User_Question", New TLColumnDataType(TLDataType.VarChar, 250, -1, True))
        tbl.AddColumn("User_Answer", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        tbl.AddColumn("User_Disabled", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("User_Expiration_Date", New TLColumnDataType(TLDataType.DateTimeType, -1, -1, True))
        tbl.AddColumn("User_LogOnAttempts", New TLColumnDataType(TLDataType.SmallInt, -1, -1, True))
        tbl.AddColumn("User_LastLogOnAttempt", New TLColumnDataType(TLDataType.DateTimeType, -1, -1, True))
        tbl.AddColumn("User_Deleted", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("User_NotificationType", New TLColumnDataType(TLDataType.TinyInt, -1, -1, True))
        tbl.AddColumn("User_Country", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
        tbl.AddColumn("User_AutoLogon", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))

        ' This is the only AddConstraint call in this class. It names Username with the flag True
        ' and sits after User_AutoLogon, so it is registered after the column it names exists.
        tbl.AddConstraint("IX_tblUsers", "Username", True)

        ' User_UseRSA and USER_PASSWORDSTRENGTH are the last additions. USER_PASSWORDSTRENGTH is
        ' written in upper case and has to be referenced with that exact string.
        tbl.AddColumn("User_UseRSA", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("USER_PASSWORDSTRENGTH", New TLColumnDataType(TLDataType.SmallInt, -1, -1, True))

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes User Profile related functions</summary>
    Private Sub InitUserProfiles()
        ' new table
        'colums
        Dim tbl As New TLTableDef("tblUserProfiles")

        ' Profiles hold six font groups, each with the same six attributes. The tree-view groups
        ' are user, folder and category, and the grid-view groups are normal, unviewed and
        ' overdue. Each group stores a name, size, colour string, bold, italic and underline.
        ' Colours are kept as 50-character VarString text, not numbers.
        tbl.AddColumn("UserProfile_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblUserProfiles", "UserProfile_ID")
        tbl.AddColumn("User_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("UserProfile_Name", New TLColumnDataType(TLDataType.VarString, 50, -1, False))
        tbl.AddColumn("TreeView_UserFontName", New TLColumnDataType(TLDataType.VarString, 50, -1, True))
        tbl.AddColumn("TreeView_UserFontSize", New TLColumnDataType(TLDataType.SmallInt, -1, -1, True))
        tbl.AddColumn("TreeView_UserFontColor", New TLColumnDataType(TLDataType.VarString, 50, -1, True))
        tbl.AddColumn("TreeView_UserFontBold", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("TreeView_UserFontItalic", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("TreeView_UserFontUnderline", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))

        tbl.AddColumn("TreeView_FolderFontName", New TLColumnDataType(TLDataType.VarString, 50, -1, True))
        tbl.AddColumn("TreeView_FolderFontSize", New TLColumnDataType(TLDataType.SmallInt, -1, -1, True))
        tbl.AddColumn("TreeView_FolderFontColor", New TLColumnDataType(TLDataType.VarString, 50, -1, True))
        tbl.AddColumn("TreeView_FolderFontBold", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("TreeView_FolderFontItalic", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("TreeView_FolderFontUnderline", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))

        tbl.AddColumn("TreeView_CategoryFontName", New TLColumnDataType(TLDataType.VarString, 50, -1, True))
        tbl.AddColumn("TreeView_CategoryFontSize", New TLColumnDataType(TLDataType.SmallInt, -1, -1, True))
        tbl.AddColumn("TreeView_CategoryFontColor", New TLColumnDataType(TLDataType.VarString, 50, -1, True))
        tbl.AddColumn("TreeView_CategoryFontBold", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("TreeView_CategoryFontItalic", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("TreeView_CategoryFontUnderline", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))

        tbl.AddColumn("GridView_NormalFontName", New TLColumnDataType(TLDataType.VarString, 50, -1, True))
        tbl.AddColumn("GridView_NormalFontSize", New TLColumnDataType(TLDataType.SmallInt, -1, -1, True))
        tbl.AddColumn("GridView_NormalFontColor", New TLColumnDataType(TLDataType.VarString, 50, -1, True))
        tbl.AddColumn("GridView_NormalFontBold", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("GridView_NormalFontItalic", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("GridView_NormalFontUnderline", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))

        tbl.AddColumn("GridView_UnviewedFontName", New TLColumnDataType(TLDataType.VarString, 50, -1, True))
        tbl.AddColumn("GridView_UnviewedFontSize", New TLColumnDataType(TLDataType.SmallInt, -1, -1, True))
        tbl.AddColumn("GridView_UnviewedFontColor", New TLColumnDataType(TLDataType.VarString, 50, -1, True))
        tbl.AddColumn("GridView_UnviewedFontBold", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("GridView_UnviewedFontItalic", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("GridView_UnviewedFontUnderline", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))

        tbl.AddColumn("GridView_OverdueFontName", New TLColumnDataType(TLDataType.VarString, 50, -1, True))
        tbl.AddColumn("GridView_OverdueFontSize", New TLColumnDataType(TLDataType.SmallInt, -1, -1, True))
        tbl.AddColumn("GridView_OverdueFontColor", New TLColumnDataType(TLDataType.VarString, 50, -1, True))
        tbl.AddColumn("GridView_OverdueFontBold", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("GridView_OverdueFontItalic", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("GridView_OverdueFontUnderline", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))


        tbl.AddForeignKey("FK_tblUserProfiles_tblUsers", "User_ID", "tblUsers", "User_ID")

        ' Workshop_ID and Object_ID pass the False flag and each gets a foreign key. A profile is
        ' therefore scoped to a user, a workshop and an object together.
        tbl.AddColumn("Workshop_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("Object_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))

        tbl.AddForeignKey("FK_tblUserProfiles_tblWorkshops", "Workshop_ID", "tblWorkshops", "Workshop_ID")
        tbl.AddForeignKey("FK_tblUserProfiles_tblObjects", "Object_ID", "tblObjects", "Object_ID")

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes UserProfile Selection related functions</summary>
    Private Sub InitUserProfileSelection()
        ' new table
        'colums
        Dim tbl As New TLTableDef("tblUserProfileSelection")

        ' A selection row ties a user, workshop and object to a chosen profile, with a foreign key
        ' on every link.
        tbl.AddColumn("UserProfileSelection_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblUserProfileSelection", "UserProfileSelection_ID")
        tbl.AddColumn("User_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("UserProfile_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("Workshop_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("Object_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))

        tbl.AddForeignKey("FK_tblUSP_tblUsers", "User_ID", "tblUsers", "User_ID")
        tbl.AddForeignKey("FK_tblUSP_tblUserprofiles", "UserProfile_ID", "tblUserProfiles", "UserProfile_ID")
        tbl.AddForeignKey("FK_tblUSP_tblWorkshops", "Workshop_ID", "tblWorkshops", "Workshop_ID")
        tbl.AddForeignKey("FK_tblUSP_tblObjects", "Object_ID", "tblObjects", "Object_ID")

        ' UserProfile_ID is replaced so that its final flag becomes True. The foreign key on it is
        ' dropped before the column and re-created under the same name once the new column exists.
        ' This keeps the rule that a constraint never names a column that is not registered at
        ' that point.
        tbl.DropForeignKey("FK_tblUSP_tblUserprofiles")
        tbl.DropColumn("UserProfile_ID")

        tbl.AddColumn("UserProfile_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddForeignKey("FK_tblUSP_tblUserprofiles", "UserProfile_ID", "tblUserProfiles", "UserProfile_ID")

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes User Grid related functions</summary>
    Private Sub InitUserGrid()
        ' new table
        'colums
        Dim tbl As New TLTableDef("tblUserGrid")

        ' Stores one unbounded VarString grid layout per row for a user and object. Nothing in
        ' this definition makes the user and object pair unique.
        tbl.AddColumn("UserGrid_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblUserGrid", "UserGrid_ID")
        tbl.AddColumn("User_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("Object_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("Grid", New TLColumnDataType(TLDataType.VarString, Integer.MaxValue, -1, True))

        tbl.AddForeignKey("FK_tblUserGrid_tblUsers", "User_ID", "tblUsers", "User_ID")
        tbl.AddForeignKey("FK_tblUserGrid_tblObjects", "Object_ID", "tblObjects", "Object_ID")

        _tables.Add(tbl)
    End Sub

    'WORKSHOP STUFF
    ''' <summary>Initializes Workshop Object realted functions</summary>
    Private Sub InitWorkshopObjects()
        ' new table
        'colums
        Dim tbl As New TLTableDef("tblWorkshopObjects")

        ' Each object appears once per workshop because Workshop_ID and Object_ID form the primary
        ' key. Object_Order passes the False flag.
        tbl.AddColumn("Workshop_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("Object_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("Object_Order", New TLColumnDataType(TLDataType.SmallInt, -1, -1, False))

        tbl.AddPrimaryKey("PK_tblWorkshopObjects", "Workshop_ID", "Object_ID")
        tbl.AddForeignKey("FK_tblWO_tblO", "Object_ID", "tblObjects", "Object_ID")
        tbl.AddForeignKey("FK_tblWO_tblW", "Workshop_ID", "tblWorkshops", "Workshop_ID")

        ' Object_PluginGroup optionally places the object in a plugin group. The two MultiLineText
        ' columns added after it carry no constraints.
        tbl.AddColumn("Object_PluginGroup", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddForeignKey("FK_tblWO_tblPG", "Object_PluginGroup", "tblPluginGroups", "PluginGroup_ID")

        tbl.AddColumn("Item_Sensitive", New TLColumnDataType(TLDataType.MultiLineText, -1, -1, True))
        tbl.AddColumn("IsWorkshopTemplate", New TLColumnDataType(TLDataType.MultiLineText, -1, -1, True))

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Workshop related functions</summary>
    Private Sub InitWorkshops()
        ' new table
        'colums
        Dim tbl As New TLTableDef("tblWorkshops")

        ' A workshop can point at the root of a category tree through Workshop_Root_Category_ID.
        ' Workshop_Parent_ID has no foreign key, so nothing in this definition checks it against
        ' another workshop row.
        tbl.AddColumn("Workshop_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddPrimaryKey("PK_tblWorkshops", "Workshop_ID")
        tbl.AddColumn("Workshop_Name", New TLColumnDataType(TLDataType.VarChar, 100, -1, False))
        tbl.AddColumn("Workshop_Description", New TLColumnDataType(TLDataType.VarChar, Integer.MaxValue, -1, True))
        tbl.AddColumn("Workshop_Parent_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddColumn("Workshop_Root_Category_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))

        tbl.AddForeignKey("FK_tblWorkshops_tblCategory", "Workshop_Root_Category_ID", "tblCategory", "Category_ID")

        tbl.AddColumn("Workshop_GUID", New TLColumnDataType(TLDataType.UniqueIdentifier, -1, -1, True))

        ' Workshop_GUID is first registered as UniqueIdentifier, then dropped and added as a
        ' fixed-length Char column. Code reading the final column gets a string rather than a
        ' native identifier value.
        tbl.DropColumn("Workshop_GUID")
        tbl.AddColumn("Workshop_GUID", New TLColumnDataType(TLDataType.Char, 38, -1, True))

        tbl.AddColumn("Workshop_Disabled", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Workshop User Grid related functions</summary>
    Private Sub InitWorkshopUsers()
        ' new table
        'colums
        Dim tbl As New TLTableDef("tblWorkshopUsers")

        ' Workshop membership is keyed by the pair (Workshop_ID, User_ID), so a user is listed
        ' once per workshop. The optional Category_ID added afterwards gets its own foreign key to
        ' tblCategory.
        tbl.AddColumn("Workshop_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("User_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))

        tbl.AddPrimaryKey("PK_tblWorkshopUsers", "Workshop_ID", "User_ID")
        tbl.AddForeignKey("FK_tblWorkshopUsers_tblUsers", "User_ID", "tblUsers", "User_ID")
        tbl.AddForeignKey("FK_tblWU_tblW", "Workshop_ID", "tblWorkshops", "Workshop_ID")

        tbl.AddColumn("Category_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddForeignKey("FK_tblWU_tblC", "Category_ID", "tblCategory", "Category_ID")
        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes User Setting related functions</summary>
    Private Sub InitUserSettings()
        ' new table
        'colums
        Dim tbl As New TLTableDef("tblUserSettings")

        ' Stores free-form name and value pairs per user. The value is unbounded VarChar. Nothing
        ' here makes the user and setting name pair unique, so reading a setting by name can match
        ' more than one row.
        tbl.AddColumn("UserSettings_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddColumn("UserSettings_User_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("UserSettings_Setting_Name", New TLColumnDataType(TLDataType.VarChar, 100, -1, False))
        tbl.AddColumn("UserSettings_Setting_Value", New TLColumnDataType(TLDataType.VarChar, Integer.MaxValue, -1, False))

        tbl.AddPrimaryKey("PK_tblUserSettings", "UserSettings_ID")
        tbl.AddForeignKey("FK_tblUserSettings_tblUsers", "UserSettings_User_ID", "tblUsers", "User_ID")
        _tables.Add(tbl)
    End Sub


    ''' <summary>
    ''' tblUsers_Pref has the same shape as tblUserSettings, a user id plus a named value. The
    ''' difference is that User_Pref_Value is EntireData rather than text, and the final flag is
    ''' False on every column.
    ''' </summary>
    Private Sub InitUserPref()
        Dim tbl As New TLTableDef("tblUsers_Pref")

        tbl.AddColumn("User_Pref_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddColumn("User_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("User_Pref_Name", New TLColumnDataType(TLDataType.VarChar, 100, -1, False))
        tbl.AddColumn("User_Pref_Value", New TLColumnDataType(TLDataType.EntireData, Integer.MaxValue, -1, False))

        tbl.AddPrimaryKey("PK_tblUserPref", "User_Pref_ID")
        tbl.AddForeignKey("FK_tblPref_tblUsers", "User_ID", "tblUsers", "User_ID")
        _tables.Add(tbl)


    End Sub

    ''' <summary>Initializes Customizable Areas related functions</summary>
    Private Sub InitCustomizableAreas()
        ' new table
        'colums
        Dim tbl As New TLTableDef("tblCustomizableAreas")

        ' The key starts as an Int column with its own primary key. Later in this method the key
        ' is rebuilt as Long under the same constraint name.
        tbl.AddColumn("CustomizableArea_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("CustomizableArea_Content", New TLColumnDataType(TLDataType.VarChar, Integer.MaxValue, -1, True))
        tbl.AddPrimaryKey("PK_tblCustomizableAreas", "CustomizableArea_ID")

        ' Content is dropped and added again with the same VarChar maximum type and True flag. The
        ' pair leaves the column's declared type unchanged.
        tbl.DropColumn("CustomizableArea_Content")

        tbl.AddColumn("CustomizableArea_Content", New TLColumnDataType(TLDataType.VarChar, Integer.MaxValue, -1, True))
        tbl.AddColumn("CustomizableArea_ID_Workshop", New TLColumnDataType(TLDataType.Int, -1, -1, True))

        ' The workshop foreign key is registered right after its column, before the primary-key
        ' rebuild that follows.
        tbl.AddForeignKey("FK_tblCA_tblW", "CustomizableArea_ID_Workshop", "tblWorkshops", "Workshop_ID")

        ' The primary key has to be dropped before its column. The new Long column must be added
        ' before PK_tblCustomizableAreas is re-created. Reversing either step would leave a key
        ' naming a column that is not registered at that point.
        tbl.DropPrimaryKey("PK_tblCustomizableAreas")
        tbl.DropColumn("CustomizableArea_ID")

        tbl.AddColumn("CustomizableArea_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddColumn("CustomizableArea_Index", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.AddPrimaryKey("PK_tblCustomizableAreas", "CustomizableArea_ID")

        _tables.Add(tbl)


        ' VirtualPlugin_ID is added and immediately dropped, so as the calls read it leaves no
        ' column behind. The four columns after it are the last changes to tblCustomizableAreas: a
        ' name, a public flag, an EntireData payload and a 20-character language code.
        tbl.AddColumn("VirtualPlugin_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        tbl.DropColumn("VirtualPlugin_ID")

        tbl.AddColumn("CustomizableArea_Name", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
        tbl.AddColumn("CustomizableArea_Public", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("CustomizableArea_Data", New TLColumnDataType(TLDataType.EntireData, Integer.MaxValue, -1, True))
        tbl.AddColumn("CustomizableArea_Lang", New TLColumnDataType(TLDataType.VarChar, 20, -1, True))

    End Sub

    ''' <summary>Initializes Business Intelligence Saved Reports related functions</summary>
    Private Sub InitBusIntellSavedReports()
        'new table 
        'colums
        Dim tbl As New TLTableDef("tblBusIntellSavedReports")

        ' Saved reports hold an owner, a plugin id and the SQL text of the report, all passing the
        ' False flag. Only the owner link gets a foreign key; Plugin_ID is a plain Int.
        tbl.AddColumn("Report_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddColumn("Report_Name", New TLColumnDataType(TLDataType.VarChar, 1000, -1, False))
        tbl.AddColumn("Report_Creation_Date", New TLColumnDataType(TLDataType.DateTimeType, -1, -1, False))
        tbl.AddColumn("Report_Last_Accessed_Date", New TLColumnDataType(TLDataType.DateTimeType, -1, -1, False))
        tbl.AddColumn("Report_Owner_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("Plugin_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("SQL_Statement", New TLColumnDataType(TLDataType.VarChar, Integer.MaxValue, -1, False))

        tbl.AddPrimaryKey("PK_tblBusIntellSavedReports", "Report_ID")
        tbl.AddForeignKey("FK_BusIntell_Users", "Report_Owner_ID", "tblUsers", "User_ID")

        ' Chart settings follow. These are a date range, a 5-character chart type code with the
        ' False flag, four title groups, visibility and grid-line flags for three axes, a legend
        ' and an aggregate function name.
        tbl.AddColumn("Report_Date_Range_All", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Report_Date_Range_Start", New TLColumnDataType(TLDataType.DateTimeType, -1, -1, True))
        tbl.AddColumn("Report_Date_Range_End", New TLColumnDataType(TLDataType.DateTimeType, -1, -1, True))
        tbl.AddColumn("Report_Chart_Type", New TLColumnDataType(TLDataType.VarChar, 5, -1, False))
        tbl.AddColumn("Report_Top_Title_Visible", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Report_Top_Title", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
        tbl.AddColumn("Report_Top_Title_Bold", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Report_Top_Title_Italic", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Report_Top_Title_Alignment", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
        tbl.AddColumn("Report_Bottom_Title_Visible", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Report_Bottom_Title", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
        tbl.AddColumn("Report_Bottom_Title_Bold", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Report_Bottom_Title_Italic", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Report_Bottom_Title_Alignment", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
        tbl.AddColumn("Report_Left_Title_Visible", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Report_Left_Title", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
        tbl.AddColumn("Report_Left_Title_Bold", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Report_Left_Title_Italic", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Report_Left_Title_Alignment", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
        tbl.AddColumn("Report_Right_Title_Visible", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Report_Right_Title", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
        tbl.AddColumn("Report_Right_Title_Bold", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Report_Right_Title_Italic", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Report_Right_Title_Alignment", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
        tbl.AddColumn("Report_XAxis_Visible", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Report_XAxis_MinorLines_Visible", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Report_XAxis_MajorLines_Visible", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Report_YAxis_Visible", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Report_YAxis_MinorLines_Visible", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Report_YAxis_MajorLines_Visible", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Report_ZAxis_Visible", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Report_ZAxis_MinorLines_Visible", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Report_ZAxis_MajorLines_Visible", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Report_Legend_Visible", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))
        tbl.AddColumn("Report_Legend_Location", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
        tbl.AddColumn("Report_Aggregate_Function", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))

        ' The Bold and Italic columns for all four titles are dropped again. Each title is left
        ' with only its Visible, text and Alignment columns.
        tbl.DropColumn("Report_Top_Title_Bold")
        tbl.DropColumn("Report_Top_Title_Italic")
        tbl.DropColumn("Report_Bottom_Title_Bold")
        tbl.DropColumn("Report_Bottom_Title_Italic")
        tbl.DropColumn("Report_Left_Title_Bold")
        tbl.DropColumn("Report_Left_Title_Italic")
        tbl.DropColumn("Report_Right_Title_Bold")
        tbl.DropColumn("Report_Right_Title_Italic")

        ' Workshop_ID is added without a foreign key, unlike tblReports.Workshop_ID. A saved
        ' report's workshop id is therefore not checked against tblWorkshops by this definition.
        tbl.AddColumn("Workshop_ID", New TLColumnDataType(TLDataType.Int, -1, -1, True))


        _tables.Add(tbl)


    End Sub

    ''' <summary>Initliazes Busy Intell Cahrt related functions</summary>
    Private Sub InitBusIntellChartTypes()
        'new table 
        'colums
        Dim tbl As New TLTableDef("tblBusIntellChartTypes")

        ' Chart types point at a value row through Chart_Type_Value_ID.
        ' tblBusIntellChartTypeValues is registered by the very next constructor call, after this
        ' table. Chart_Type_Name_ID, added later, is a plain Int with no foreign key.
        tbl.AddColumn("Chart_Type_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddColumn("Chart_Type_Name", New TLColumnDataType(TLDataType.VarChar, 100, -1, False))
        tbl.AddColumn("Chart_Type_Value_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("Chart_Type_Image_URL", New TLColumnDataType(TLDataType.VarChar, 100, -1, False))

        tbl.AddPrimaryKey("PK_tblBusIntellChartTypes", "Chart_Type_ID")
        tbl.AddForeignKey("FK_BusIntellChartTypes_Value_ID", "Chart_Type_Value_ID", "tblBusIntellChartTypeValues", "Value_ID")

        tbl.AddColumn("Chart_Type_Name_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("Chart_Type_Description", New TLColumnDataType(TLDataType.VarChar, 200, -1, True))

        _tables.Add(tbl)


    End Sub

    ''' <summary>Initliazes Busy Intell Chart Value related functions</summary>
    Private Sub InitBusIntellChartTypeValues()
        'new table 
        'colums
        Dim tbl As New TLTableDef("tblBusIntellChartTypeValues")

        ' A minimal lookup table of id and name, referenced by tblBusIntellChartTypes. It has no
        ' links of its own.
        tbl.AddColumn("Value_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddColumn("Value_Name", New TLColumnDataType(TLDataType.VarChar, 100, -1, False))

        tbl.AddPrimaryKey("PK_tblBusIntellChartTypeValues", "Value_ID")
        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Dashboard related functions</summary>
    Private Sub InitDashboard()
        'new table 
        'colums
        Dim tbl As New TLTableDef("tblDashboard")

        ' Keeps one unbounded text state per dashboard row for a user and workshop. The pair is
        ' not unique in this definition.
        tbl.AddColumn("Dashboard_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddColumn("User_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("Workshop_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("Dashboard_State", New TLColumnDataType(TLDataType.VarChar, Integer.MaxValue, -1, False))

        tbl.AddPrimaryKey("PK_tblDashboard", "Dashboard_ID")
        tbl.AddForeignKey("FK_tblD_tblU", "User_ID", "tblUsers", "User_ID")
        tbl.AddForeignKey("FK_tblD_tblW", "Workshop_ID", "tblWorkshops", "Workshop_ID")

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initializes Report related functions</summary>
    Private Sub InitReports()
        ' new table
        'colums
        Dim tbl As New TLTableDef("tblReports")

        ' Each report belongs to a workshop and stores its SQL, builder array, XML and dataset as
        ' unbounded VarChar text. All of these pass the False flag.
        tbl.AddColumn("Report_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddColumn("Workshop_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("Report_Name", New TLColumnDataType(TLDataType.VarChar, 100, -1, False))
        tbl.AddColumn("Report_SQL", New TLColumnDataType(TLDataType.VarChar, Integer.MaxValue, -1, False))
        tbl.AddColumn("Report_BuilderArray", New TLColumnDataType(TLDataType.VarChar, Integer.MaxValue, -1, False))
        tbl.AddColumn("Report_XML", New TLColumnDataType(TLDataType.VarChar, Integer.MaxValue, -1, False))
        tbl.AddColumn("Report_Dataset", New TLColumnDataType(TLDataType.VarChar, Integer.MaxValue, -1, False))


        tbl.AddPrimaryKey("PK_tblReports", "Report_ID")
        tbl.AddForeignKey("FK_tblR_tblW", "Workshop_ID", "tblWorkshops", "Workshop_ID")

        ' The filter array and plugin id also pass False. Report_MainTable (up to 50 characters)
        ' and the SmallInt Report_Global pass True.
        tbl.AddColumn("Report_FilterArray", New TLColumnDataType(TLDataType.VarChar, Integer.MaxValue, -1, False))
        tbl.AddColumn("Report_PluginID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("Report_MainTable", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        tbl.AddColumn("Report_Global", New TLColumnDataType(TLDataType.SmallInt, -1, -1, True))

        _tables.Add(tbl)
    End Sub

    ''' <summary>Initilaizes System Setting related function</summary>
    Private Sub InitSystemSettings()
        'new table 
        'colums
        Dim tbl As New TLTableDef("tblSystemSettings")

        ' System settings are name and value pairs. Setting_hidden is the last column added, and
        ' the seed scripts come after it.
        tbl.AddColumn("Setting_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddColumn("Setting_Name", New TLColumnDataType(TLDataType.VarChar, 100, -1, False))
        tbl.AddColumn("Setting_Value", New TLColumnDataType(TLDataType.VarChar, Integer.MaxValue, -1, False))
        tbl.AddPrimaryKey("PK_tblSettings", "Setting_ID")
        tbl.AddColumn("Setting_hidden", New TLColumnDataType(TLDataType.Boolean, -1, -1, True))

        ' Four seed rows are inserted, each marked TLServerType.All. The inserts supply only
        ' SETTING_NAME and SETTING_VALUE. Nothing in this definition makes Setting_Name unique, so
        ' applying the same script again would add a second row with that name.
        tbl.AddScript("insert into TBLSYSTEMSETTINGS (SETTING_NAME, SETTING_VALUE) values('Velrorex.SystemSettings.TLCompanyCaption', 'Company')", TLServerType.All)
        tbl.AddScript("insert into TBLSYSTEMSETTINGS (SETTING_NAME, SETTING_VALUE) values('Velrorex.SystemSettings.NewSpaceCopyGizmos', '2')", TLServerType.All)
        tbl.AddScript("insert into TBLSYSTEMSETTINGS (SETTING_NAME, SETTING_VALUE) values('Velrorex.SystemSettings.NewSpaceCopyUsers', '2')", TLServerType.All)
        tbl.AddScript("insert into TBLSYSTEMSETTINGS (SETTING_NAME, SETTING_VALUE) values('Velrorex.SystemSettings.NewSpaceCopySecurity', '2')", TLServerType.All)

        _tables.Add(tbl)

    End Sub

    ''' <summary>Initilaizes Object Option related function</summary>
    Private Sub InitObjectOptions()
        'new table 
        'colums
        Dim tbl As New TLTableDef("tblObjectOptions")

        ' Options attach a named value to an object through Option_Object_ID, which has a foreign
        ' key to tblObjects. Option_Page_Name and the EntireData Option_BinValue are added after
        ' the key, so an option can carry a page name and a binary value alongside its text value.
        tbl.AddColumn("Option_ID", New TLColumnDataType(TLDataType.Long, -1, -1, False))
        tbl.AddColumn("Option_Object_ID", New TLColumnDataType(TLDataType.Int, -1, -1, False))
        tbl.AddColumn("Option_Name", New TLColumnDataType(TLDataType.VarChar, 100, -1, False))
        tbl.AddColumn("Option_Value", New TLColumnDataType(TLDataType.VarChar, Integer.MaxValue, -1, False))
        tbl.AddPrimaryKey("PK_tbltblObjectOptions", "Option_ID")
        tbl.AddForeignKey("FK_tblOO_tblO", "Option_Object_ID", "tblObjects", "Object_ID")
        tbl.AddColumn("Option_Page_Name", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
        tbl.AddColumn("Option_BinValue", New TLColumnDataType(TLDataType.EntireData, Integer.MaxValue, -1, True))

        _tables.Add(tbl)
    End Sub

End Class
