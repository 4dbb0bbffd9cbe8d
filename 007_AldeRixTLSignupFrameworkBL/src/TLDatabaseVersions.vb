' Declares the database schema in code as a list of table definitions: each private Init method
' builds one TLTableDef with its columns, primary key and foreign keys, then adds it to a shared
' TLTableDefArray. The constructor is the only caller of these methods and runs them in a fixed
' order, so the array holds the tables in that order. Callers read the finished list through
' TableDefs. Relations between tables exist only as names: a foreign key names its target table
' and column as strings, so renaming a table or key column means editing every method that refers
' to it.
Imports AldeRix.TLUpgradeManager


Public Class TLDatabaseVersions


    ''' <summary>
    ''' Collects one definition per Init method. It is filled only during construction, and
    ''' TableDefs hands out this same instance, not a fresh list.
    ''' </summary>
    Private _tables As New TLTableDefArray
    Public ReadOnly Property TableDefs() As TLTableDefArray
        Get
            Return _tables
        End Get
    End Property


    ''' <summary>
    ''' Each Init call appends one table, so this sequence sets the order of TableDefs. Most tables
    ''' come after the tables their foreign keys name; Members is the exception, since it names
    ''' Licenses, which is added later.
    ''' </summary>
    Public Sub New()

        ' Members goes first because nearly every later table has a foreign key to Member_ID.
        Call InitMembers()

        ' Member_Info needs Members. InitDevelopers, at the end of the sequence, refers back to
        ' this table.
        Call InitMemberInfo()

        ' Plugins must come before PluginMembers and LicensePlugins, which both point at
        ' Plugin_ID.
        Call InitPlugins()
        Call InitPluginMembers()

        Call InitWITHDRAWLREQUESTS()

        ' Licenses is added here, after Members has already declared FK_M_Licenses against it, and
        ' just before LicensePlugins, which points at it too.
        Call InitLicenses()
        Call InitLicensePlugins()

        Call InitOrdersLog()

        ' SObjects comes before SObjectVersions and SObjectsAction, which both point at
        ' SObject_ID.
        Call InitSObjects()
        Call InitSObjectVersions()

        Call InitNotificationsQueue()
        Call InitSObjectsAction()
        Call InitSObjectCategory()
        Call InitPushQueue()
        ' Developers is last and points at both Member_Info and Members, which are already in the
        ' list.
        Call InitDevelopers()
    End Sub

    ''' <summary>
    ''' Defines a per-member earnings and withdrawal record. It is the only table here with two
    ''' foreign keys into two different member tables.
    ''' </summary>
    Private Sub InitDevelopers()
        Dim t As New TLTableDef("Developers")

        ' The two numbers in TLColumnDataType are -1 wherever the type takes no size, as with
        ' Identity, BigInt and DateTime here. The final Boolean is False on this key column and on
        ' the other required columns.
        t.AddColumn("Developer_ID", New TLColumnDataType(TLDataType.Identity, -1, -1, False))
        t.AddColumn("Member_Info_ID", New TLColumnDataType(TLDataType.BigInt, -1, -1, False))
        t.AddColumn("WithdrawMonth", New TLColumnDataType(TLDataType.DateTime, -1, -1, False))
        ' The three money columns use the 18, 2 pair that every Decimal in this file uses except
        ' CurrentPrice.
        t.AddColumn("EarnedAmount", New TLColumnDataType(TLDataType.Decimal, 18, 2, False))
        t.AddColumn("WithdrawAmount", New TLColumnDataType(TLDataType.Decimal, 18, 2, False))
        t.AddColumn("RequestedDate", New TLColumnDataType(TLDataType.DateTime, -1, -1, False))
        t.AddColumn("RequestedAmount", New TLColumnDataType(TLDataType.Decimal, 18, 2, False))
        ' Only the two free-text columns, this one and Remarks, are given True as the last
        ' argument; the other nine columns use False.
        t.AddColumn("Member_Info_Comments", New TLColumnDataType(TLDataType.VarChar, 150, -1, True))
        t.AddColumn("Approved_ID", New TLColumnDataType(TLDataType.BigInt, -1, -1, False))
        t.AddColumn("ApprovedDate", New TLColumnDataType(TLDataType.DateTime, -1, -1, False))
        t.AddColumn("Remarks", New TLColumnDataType(TLDataType.VarChar, 150, -1, True))

        ' This foreign key joins on Member_Info_ID, not Member_ID, so a developer row belongs to a
        ' Member_Info row, which in turn belongs to a member.
        t.AddForeignKey("FK_Dev_Members", "Member_Info_ID", "Member_Info", "Member_Info_ID")
        ' Approved_ID is a second link into Members, separate from the owner link above, and is
        ' passed False like the other required columns.
        t.AddForeignKey("FK_Approve_Members", "Approved_ID", "Members", "Member_ID")

        ' Here the primary key is declared after all the columns. Most other methods declare it
        ' right after the identity column; both placements occur in this file.
        t.AddPrimaryKey("PK_Developers", "Developer_ID")

        _tables.Add(t)
    End Sub

    Private Sub InitOrdersLog()
        ' Builds the TransactionHistory table, which holds one dated amount per row for a member.
        Dim t As New TLTableDef("TransactionHistory")

        t.AddColumn("Transaction_ID", New TLColumnDataType(TLDataType.Identity, -1, -1, False))
        t.AddColumn("Member_ID", New TLColumnDataType(TLDataType.BigInt, -1, -1, False))
        t.AddColumn("Transaction_DateTime", New TLColumnDataType(TLDataType.DateTime, -1, -1, False))
        t.AddColumn("Amount", New TLColumnDataType(TLDataType.Decimal, 18, 2, False))

        ' Member_ID is passed False, and every transaction row refers to an existing member
        ' through this key.
        t.AddForeignKey("FK_O_Members", "Member_ID", "Members", "Member_ID")

        t.AddPrimaryKey("PK_TranHistory", "Transaction_ID")

        _tables.Add(t)
    End Sub

    ''' <summary>
    ''' Licenses has no foreign keys of its own. Members and LicensePlugins both point at
    ''' License_ID.
    ''' </summary>
    Private Sub InitLicenses()
        Dim t As New TLTableDef("Licenses")

        t.AddColumn("License_ID", New TLColumnDataType(TLDataType.Identity, -1, -1, False))
        t.AddPrimaryKey("PK_Licenses", "License_ID")
        t.AddColumn("LicenseName", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        t.AddColumn("Enabled", New TLColumnDataType(TLDataType.Bit, -1, -1, True))
        ' SSL, DedicatedServer, Storage and UserNumber are also defined, with the same types, on
        ' Members.
        t.AddColumn("SSL", New TLColumnDataType(TLDataType.Bit, -1, -1, True))
        t.AddColumn("DedicatedServer", New TLColumnDataType(TLDataType.Bit, -1, -1, True))
        t.AddColumn("Storage", New TLColumnDataType(TLDataType.BigInt, -1, -1, True))
        t.AddColumn("UserNumber", New TLColumnDataType(TLDataType.Int, -1, -1, True))

        _tables.Add(t)
    End Sub


    ''' <summary>
    ''' Defines the main object table. Its text-heavy columns are large NText fields, and an
    ''' optional owner link points at Members.
    ''' </summary>
    Private Sub InitSObjects()
        Dim t As New TLTableDef("SObjects")

        t.AddColumn("SObject_ID", New TLColumnDataType(TLDataType.Identity, -1, -1, False))
        t.AddPrimaryKey("PK_SObjects", "SObject_ID")

        t.AddColumn("SObject_Version", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        t.AddColumn("SObject_Name", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        t.AddColumn("SObject_Description", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        ' Int32.MaxValue is passed as the size for the NText columns here and for the other
        ' unbounded text columns in this file.
        t.AddColumn("SObject_XML", New TLColumnDataType(TLDataType.NText, Int32.MaxValue, -1, True))
        t.AddColumn("SObject_DBXML", New TLColumnDataType(TLDataType.NText, Int32.MaxValue, -1, True))
        t.AddColumn("SObject_Content", New TLColumnDataType(TLDataType.NText, Int32.MaxValue, -1, True))
        t.AddColumn("SObject_Database", New TLColumnDataType(TLDataType.Char, 100, -1, True))
        t.AddColumn("SObject_GUID_CONTENT", New TLColumnDataType(TLDataType.Char, 50, -1, True))
        t.AddColumn("SObject_store_published", New TLColumnDataType(TLDataType.SmallInt, -1, -1, True))
        t.AddColumn("SObject_public_price", New TLColumnDataType(TLDataType.Decimal, 18, 2, True))
        t.AddColumn("SObject_trial_days", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        t.AddColumn("SObject_full_description", New TLColumnDataType(TLDataType.NText, Int32.MaxValue, -1, True))
        t.AddColumn("SObject_human_name", New TLColumnDataType(TLDataType.Char, 50, -1, True))
        t.AddColumn("SObject_activating_date", New TLColumnDataType(TLDataType.DateTime, -1, -1, True))
        t.AddColumn("SObject_plugin_owner", New TLColumnDataType(TLDataType.SmallInt, -1, -1, True))
        t.AddColumn("SObject_member_id", New TLColumnDataType(TLDataType.BigInt, -1, -1, True))
        ' SObject_member_id is passed True, so an object may have no owning member. This foreign
        ' key is declared after all the columns.
        t.AddForeignKey("FK_SO_M", "SObject_member_id", "Members", "Member_ID")
        _tables.Add(t)
    End Sub

    ''' <summary>
    ''' Holds many rows per SObjects row, one for each numbered version, with its own copies of the
    ''' XML, database XML and content fields.
    ''' </summary>
    Private Sub InitSObjectVersions()
        Dim t As New TLTableDef("SObjectVersions")

        t.AddColumn("SObjectVersions_ID", New TLColumnDataType(TLDataType.Identity, -1, -1, False))
        t.AddPrimaryKey("PK_SObjectVersions", "SObjectVersions_ID")

        ' The link is a BigInt pointing at the Identity key SObject_ID. The same
        ' BigInt-to-Identity pairing is used for every foreign key in this file.
        t.AddColumn("SObjectVersions_sobject_ID", New TLColumnDataType(TLDataType.BigInt, -1, -1, True))
        t.AddForeignKey("FK_OV_O", "SObjectVersions_sobject_ID", "SObjects", "SObject_ID")

        t.AddColumn("SObjectVersions_version", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        t.AddColumn("SObjectVersions_dbversion", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        t.AddColumn("SObjectVersions_xml", New TLColumnDataType(TLDataType.NText, Int32.MaxValue, -1, True))
        t.AddColumn("SObjectVersions_dbxml", New TLColumnDataType(TLDataType.NText, Int32.MaxValue, -1, True))
        t.AddColumn("SObjectVersions_content", New TLColumnDataType(TLDataType.NText, Int32.MaxValue, -1, True))
        t.AddColumn("SObjectVersions_screen_shorts", New TLColumnDataType(TLDataType.NText, Int32.MaxValue, -1, True))
        t.AddColumn("SObjectVersions_image_url", New TLColumnDataType(TLDataType.Char, 512, -1, True))
        t.AddColumn("SObjectVersions_GUID_content", New TLColumnDataType(TLDataType.Char, 50, -1, True))
        t.AddColumn("SObjectVersions_published", New TLColumnDataType(TLDataType.SmallInt, -1, -1, True))
        t.AddColumn("SObjectVersions_whatnew", New TLColumnDataType(TLDataType.NText, Int32.MaxValue, -1, True))
        _tables.Add(t)
    End Sub

    ''' <summary>
    ''' Builds a tree of categories. Each row may name a parent row in the same table.
    ''' </summary>
    Private Sub InitSObjectCategory()
        Dim t As New TLTableDef("SObjectCategory")

        t.AddColumn("SObjectCategory_ID", New TLColumnDataType(TLDataType.Identity, -1, -1, False))
        t.AddPrimaryKey("PK_SObjectCategory", "SObjectCategory_ID")

        t.AddColumn("SObjectCategory_Name", New TLColumnDataType(TLDataType.Char, 50, -1, True))
        ' The parent column is passed True, so top-level categories can leave it empty.
        t.AddColumn("SObjectCategory_Parent_ID", New TLColumnDataType(TLDataType.BigInt, -1, -1, True))
        ' This foreign key points back at SObjectCategory itself, so its target table is the
        ' definition being built here.
        t.AddForeignKey("FK_OC_P", "SObjectCategory_Parent_ID", "SObjectCategory", "SObjectCategory_ID")
        _tables.Add(t)
    End Sub

    ''' <summary>
    ''' Records actions against objects, each with a member, a user name, a time, an Int type code
    ''' and the object it concerns.
    ''' </summary>
    Private Sub InitSObjectsAction()
        Dim t As New TLTableDef("SObjectsAction")

        t.AddColumn("SObjectsAction_ID", New TLColumnDataType(TLDataType.Identity, -1, -1, False))
        t.AddPrimaryKey("PK_SObjectsAction", "SObjectsAction_ID")

        t.AddColumn("SObjectsAction_member_ID", New TLColumnDataType(TLDataType.BigInt, -1, -1, True))
        t.AddForeignKey("FK_OA_Mem", "SObjectsAction_member_ID", "members", "member_ID")
        t.AddColumn("SObjectsAction_user", New TLColumnDataType(TLDataType.Char, 50, -1, True))
        t.AddColumn("SObjectsAction_datetime", New TLColumnDataType(TLDataType.DateTime, -1, -1, True))

        t.AddColumn("SObjectsAction_type", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        ' This is the second foreign key of the table; the first, declared above, points at
        ' Members.
        t.AddColumn("SObjectsAction_Object_ID", New TLColumnDataType(TLDataType.BigInt, -1, -1, True))
        t.AddForeignKey("FK_OA_O", "SObjectsAction_Object_ID", "SObjects", "SObject_ID")

        _tables.Add(t)
    End Sub


    ''' <summary>
    ''' Defines a queue of messages to be pushed, with one row per message and target device.
    ''' </summary>
    Private Sub InitPushQueue()
        Dim t As New TLTableDef("Push_Queue")

        t.AddColumn("push_id", New TLColumnDataType(TLDataType.Identity, -1, -1, False))
        t.AddPrimaryKey("PK_PQ", "push_id")

        t.AddColumn("push_created", New TLColumnDataType(TLDataType.DateTime, -1, -1, True))

        t.AddColumn("push_member_id", New TLColumnDataType(TLDataType.BigInt, -1, -1, True))
        t.AddForeignKey("FK_PQ_M", "push_member_id", "Members", "Member_ID")

        ' push_msg is the only NVarChar column in the file, and it uses the same Int32.MaxValue
        ' size as the NText columns.
        t.AddColumn("push_msg", New TLColumnDataType(TLDataType.NVarChar, Int32.MaxValue, -1, True))
        t.AddColumn("push_device_id", New TLColumnDataType(TLDataType.Char, 250, -1, True))
        t.AddColumn("push_device_type", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        t.AddColumn("push_url", New TLColumnDataType(TLDataType.Char, 512, -1, True))
        t.AddColumn("push_extra", New TLColumnDataType(TLDataType.Char, 256, -1, True))


        _tables.Add(t)
    End Sub

    ''' <summary>
    ''' Defines a queue of outgoing notifications, with recipient, subject, body and the time of the
    ''' last attempt.
    ''' </summary>
    Private Sub InitNotificationsQueue()
        Dim t As New TLTableDef("Notifications_Queue")

        t.AddColumn("queue_id", New TLColumnDataType(TLDataType.Identity, -1, -1, False))
        t.AddPrimaryKey("PK_NQ", "queue_id")

        t.AddColumn("queue_created", New TLColumnDataType(TLDataType.DateTime, -1, -1, True))

        t.AddColumn("queue_member_id", New TLColumnDataType(TLDataType.BigInt, -1, -1, True))
        t.AddForeignKey("FK_NQ_M", "queue_member_id", "Members", "Member_ID")

        ' Unlike queue_member_id, queue_db_user_id has no foreign key declared here.
        t.AddColumn("queue_db_user_id", New TLColumnDataType(TLDataType.BigInt, -1, -1, True))
        t.AddColumn("queue_recipient", New TLColumnDataType(TLDataType.Char, 150, -1, True))
        t.AddColumn("queue_body", New TLColumnDataType(TLDataType.NText, Int32.MaxValue, -1, True))
        t.AddColumn("queue_subject", New TLColumnDataType(TLDataType.Char, 150, -1, True))
        t.AddColumn("queue_last_try", New TLColumnDataType(TLDataType.DateTime, -1, -1, True))
        _tables.Add(t)
    End Sub

    ''' <summary>
    ''' Junction table between Licenses and Plugins. Each row pairs one license with one plugin,
    ''' plus an Enabled flag.
    ''' </summary>
    Private Sub InitLicensePlugins()
        Dim t As New TLTableDef("LicensePlugins")

        t.AddColumn("License_ID", New TLColumnDataType(TLDataType.BigInt, -1, -1, False))
        t.AddColumn("Plugin_ID", New TLColumnDataType(TLDataType.BigInt, -1, -1, False))
        t.AddColumn("Enabled", New TLColumnDataType(TLDataType.Bit, -1, -1, True))
        ' The key spans both columns, so a given License_ID and Plugin_ID pair can appear only
        ' once. For example, (1, 5) and (1, 6) may both exist, but (1, 5) cannot appear twice.
        t.AddPrimaryKey("PK_LicensePlugins", "License_ID", "Plugin_ID")

        t.AddForeignKey("FK_LP_Licenses", "License_ID", "Licenses", "License_ID")
        t.AddForeignKey("FK_LP_Plugins", "Plugin_ID", "Plugins", "Plugin_ID")
        _tables.Add(t)
    End Sub

    ''' <summary>
    ''' Holds descriptive text for a member, such as titles, a description and keywords, in rows
    ''' keyed separately from Members.
    ''' </summary>
    Private Sub InitMemberInfo()
        Dim t As New TLTableDef("Member_Info")

        t.AddColumn("Member_Info_ID", New TLColumnDataType(TLDataType.Identity, -1, -1, False))
        t.AddPrimaryKey("PK_MemberInfo", "Member_Info_ID")
        t.AddColumn("Member_ID", New TLColumnDataType(TLDataType.BigInt, -1, -1, False))
        t.AddForeignKey("FK_MI_Members", "Member_ID", "Members", "Member_ID")

        t.AddColumn("app_title", New TLColumnDataType(TLDataType.Char, 80, -1, True))
        ' app_descr is a Char column given Int32.MaxValue as its size, unlike the fixed 80 and 250
        ' sizes of its neighbours.
        t.AddColumn("app_descr", New TLColumnDataType(TLDataType.Char, Int32.MaxValue, -1, True))
        t.AddColumn("keywords", New TLColumnDataType(TLDataType.Char, 250, -1, True))
        t.AddColumn("publisher_title", New TLColumnDataType(TLDataType.Char, 80, -1, True))
        _tables.Add(t)
    End Sub

    ''' <summary>
    ''' Builds the largest table. It mixes contact, account, trial and quota fields with a license
    ''' link and a self-reference to a creating member.
    ''' </summary>
    Private Sub InitMembers()
        Dim t As New TLTableDef("Members")

        t.AddColumn("Member_ID", New TLColumnDataType(TLDataType.Identity, -1, -1, False))
        t.AddPrimaryKey("PK_Members", "Member_ID")

        t.AddColumn("Name", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        t.AddColumn("Admin_Login", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        t.AddColumn("Admin_Password", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        t.AddColumn("Admin_Password_Salt", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        t.AddColumn("Company_Name", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
        t.AddColumn("IsActive", New TLColumnDataType(TLDataType.Bit, -1, -1, True))
        t.AddColumn("DB_Type", New TLColumnDataType(TLDataType.SmallInt, -1, -1, True))
        t.AddColumn("Connection_String", New TLColumnDataType(TLDataType.VarChar, 256, -1, True))

        t.AddColumn("SSL", New TLColumnDataType(TLDataType.Bit, -1, -1, True))
        t.AddColumn("DedicatedServer", New TLColumnDataType(TLDataType.Bit, -1, -1, True))
        t.AddColumn("Storage", New TLColumnDataType(TLDataType.BigInt, -1, -1, True))
        t.AddColumn("UserNumber", New TLColumnDataType(TLDataType.Int, -1, -1, True))

        t.AddColumn("Title", New TLColumnDataType(TLDataType.VarChar, 10, -1, True))
        t.AddColumn("FirstName", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        t.AddColumn("LastName", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        t.AddColumn("Email", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        t.AddColumn("Phone", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        t.AddColumn("Admin_FirstName", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        t.AddColumn("Admin_LastName", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        t.AddColumn("Admin_Email", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        t.AddColumn("CardType", New TLColumnDataType(TLDataType.VarChar, 30, -1, True))
        t.AddColumn("CardNumber", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        t.AddColumn("CardExpiryDate", New TLColumnDataType(TLDataType.VarChar, 5, -1, True))
        t.AddColumn("CardSecurityCode", New TLColumnDataType(TLDataType.VarChar, 4, -1, True))
        t.AddColumn("Subscription_ID", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
        t.AddColumn("CurrentPackageType", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        ' CurrentPrice is the only Decimal in the file given -1, -1 instead of 18, 2.
        t.AddColumn("CurrentPrice", New TLColumnDataType(TLDataType.Decimal, -1, -1, True))
        ' This drop names a column added two lines above, so it has to stay below that AddColumn;
        ' the same holds for the four card drops further down.
        t.DropColumn("CurrentPackageType")

        ' License_ID is passed False, and its foreign key names Licenses, which the constructor
        ' adds only after Members.
        t.AddColumn("License_ID", New TLColumnDataType(TLDataType.BigInt, -1, -1, False))
        t.AddForeignKey("FK_M_Licenses", "License_ID", "Licenses", "License_ID")

        ' The four card columns added above are dropped here, after the License_ID column and its
        ' key are added.
        t.DropColumn("CardType")
        t.DropColumn("CardNumber")
        t.DropColumn("CardExpiryDate")
        t.DropColumn("CardSecurityCode")


        t.AddColumn("Trial_StartDate", New TLColumnDataType(TLDataType.DateTime, -1, -1, True))
        ' Member_Guid is the only UniqueIdentifier column here and is given a size of 38.
        t.AddColumn("Member_Guid", New TLColumnDataType(TLDataType.UniqueIdentifier, 38, -1, True))
        t.AddColumn("Trial_Days", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        t.AddColumn("Address", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
        t.AddColumn("Account_Type", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        t.AddColumn("Origin", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))

        t.AddColumn("signle_user_signup", New TLColumnDataType(TLDataType.Bit, -1, -1, True))

        t.AddColumn("published", New TLColumnDataType(TLDataType.Bit, -1, -1, True))

        t.AddColumn("charge_amount", New TLColumnDataType(TLDataType.Decimal, 18, 2, True))

        t.AddColumn("City", New TLColumnDataType(TLDataType.VarChar, 40, -1, True))

        t.AddColumn("State", New TLColumnDataType(TLDataType.VarChar, 2, -1, True))

        t.AddColumn("Zip", New TLColumnDataType(TLDataType.VarChar, 20, -1, True))

        t.AddColumn("Country", New TLColumnDataType(TLDataType.VarChar, 2, -1, True))

        t.AddColumn("single_user_mode", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        t.AddColumn("appmarketed", New TLColumnDataType(TLDataType.SmallInt, -1, -1, True))

        t.AddColumn("bank_routing_no", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
        t.AddColumn("bank_account_no", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))

        t.AddColumn("last_status_email_check", New TLColumnDataType(TLDataType.DateTime, -1, -1, True))

        t.AddColumn("Creator_ID", New TLColumnDataType(TLDataType.BigInt, -1, -1, True))
        ' Creator_ID points back into Members itself and is passed True, so a member can exist
        ' with no creator.
        t.AddForeignKey("FK_CM_Members", "Creator_ID", "Members", "Member_ID")

        t.AddColumn("apps_per_day_quota", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        t.AddColumn("apps_total_quota", New TLColumnDataType(TLDataType.Int, -1, -1, True))

        _tables.Add(t)
    End Sub


    ''' <summary>
    ''' Defines the plugin catalogue that PluginMembers and LicensePlugins point at through
    ''' Plugin_ID.
    ''' </summary>
    Private Sub InitPlugins()
        Dim t As New TLTableDef("Plugins")

        t.AddColumn("Plugin_ID", New TLColumnDataType(TLDataType.Identity, -1, -1, False))
        t.AddPrimaryKey("PK_Plugins", "Plugin_ID")
        t.AddColumn("Name", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        t.AddColumn("Plugin_Version", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        t.AddColumn("PricePerUnit", New TLColumnDataType(TLDataType.Decimal, 18, 2, True))
        t.AddColumn("Description", New TLColumnDataType(TLDataType.VarChar, 50, -1, True))
        t.AddColumn("Enabled", New TLColumnDataType(TLDataType.Bit, -1, -1, True))
        _tables.Add(t)
        t.AddColumn("DefaultFilePath", New TLColumnDataType(TLDataType.VarChar, 150, -1, True))
        t.AddColumn("IconPath", New TLColumnDataType(TLDataType.VarChar, 150, -1, True))
        t.AddColumn("HasItems", New TLColumnDataType(TLDataType.SmallInt, -1, -1, True))
        t.AddColumn("Icon", New TLColumnDataType(TLDataType.VarChar, 150, -1, True))
        t.AddColumn("SystemControl", New TLColumnDataType(TLDataType.VarChar, 150, -1, True))
        t.AddColumn("UserControl", New TLColumnDataType(TLDataType.VarChar, 150, -1, True))
        t.AddColumn("ItemCaption", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
        t.AddColumn("ItemsName", New TLColumnDataType(TLDataType.VarChar, 100, -1, True))
    End Sub

    ''' <summary>
    ''' Junction table between Plugins and Members. It has a composite key and an Enabled flag,
    ''' built the same way as LicensePlugins.
    ''' </summary>
    Private Sub InitPluginMembers()
        Dim t As New TLTableDef("PluginMembers")

        t.AddColumn("Plugin_ID", New TLColumnDataType(TLDataType.BigInt, -1, -1, False))
        t.AddColumn("Member_ID", New TLColumnDataType(TLDataType.BigInt, -1, -1, False))
        t.AddColumn("Enabled", New TLColumnDataType(TLDataType.Bit, -1, -1, True))
        ' The key order is Plugin_ID then Member_ID, the reverse of the order in which the two
        ' foreign keys are declared below.
        t.AddPrimaryKey("PK_PluginMembers", "Plugin_ID", "Member_ID")

        t.AddForeignKey("FK_PL_Members", "Member_ID", "Members", "Member_ID")
        t.AddForeignKey("FK_PL_Plugins", "Plugin_ID", "Plugins", "Plugin_ID")
        _tables.Add(t)
    End Sub

    ''' <summary>
    ''' Stores withdrawal requests per member with an amount, dates, a status string and a
    ''' transaction reference.
    ''' </summary>
    Private Sub InitWITHDRAWLREQUESTS()
        Dim t As New TLTableDef("WITHDRAWLREQUESTS")

        t.AddColumn("MEMBER_ID", New TLColumnDataType(TLDataType.BigInt, -1, -1, False))
        ' DRAWNAMOUNT is an Int, while every other money amount in this file is a Decimal.
        t.AddColumn("DRAWNAMOUNT", New TLColumnDataType(TLDataType.Int, -1, -1, True))
        t.AddColumn("REQUESTDATE", New TLColumnDataType(TLDataType.DateTime, -1, -1, True))
        t.AddColumn("REQ_STATUS", New TLColumnDataType(TLDataType.VarChar, 50, -1, False))
        t.AddColumn("TRANSID", New TLColumnDataType(TLDataType.VarChar, 100, -1, False))
        t.AddColumn("ACTIONDATE", New TLColumnDataType(TLDataType.DateTime, -1, -1, True))
        ' WITHDRAWL_ID is a plain BigInt, while every other single-column primary key in this file
        ' uses the Identity type. It is also the last column added, not the first.
        t.AddColumn("WITHDRAWL_ID", New TLColumnDataType(TLDataType.BigInt, -1, -1, False))
        ' The key is declared after all seven columns, on the last one added.
        t.AddPrimaryKey("PK_WITHDRAWLREQUESTS", "WITHDRAWL_ID")
        t.AddForeignKey("FK_WTHDR_Members", "MEMBER_ID", "Members", "Member_ID")

        _tables.Add(t)
    End Sub

End Class
