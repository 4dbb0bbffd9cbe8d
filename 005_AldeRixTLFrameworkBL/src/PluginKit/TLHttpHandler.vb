' Hands out plugin managers to HTTP handlers and defines the types around them: plugin
' definitions, container content holders, kernel parameter names and a fixed list of allowed
' framework tables and fields. A handler derived from TLHttpHandler reads the default property
' with a plugin name and version. That goes through GetPluginManager, which first checks session
' state and signs the user out when no database server key is in session. It then finds a factory
' in application state and asks it for a manager bound to the session's workshop and user IDs.
' TLFrameworkTableArray builds, in its constructor, the table and field list that IsTableAllowed
' and IsFieldAllowed check against.
Imports System.Web
Imports System.Xml.Serialization
Imports AldeRix.TLPermissions

Imports AldeRix.TLFrameworkBL.PluginKit
Imports AldeRix.TLUpgradeManager
Imports AldeRix.TLUtils
Imports AldeRix.TLDefines
Imports AldeRix.TLFrameworkBL.Zip
Imports System.Web.Script.Serialization

Namespace PluginKit
    ''' <summary>
    ''' Base handler for plugin requests; derived handlers override ProcessRequest and reach plugin
    ''' managers through the default property, e.g. Me("SomePlugin", 1).
    ''' </summary>
    Public Class TLHttpHandler
        Implements IHttpHandler

        ''' <summary>
        ''' Returning False tells ASP.NET not to pool this instance, so each request gets its own
        ''' handler object.
        ''' </summary>
        Public ReadOnly Property IsReusable() As Boolean Implements System.Web.IHttpHandler.IsReusable
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Does nothing here; a derived handler must override it to produce a response.
        ''' </summary>
        Public Overridable Sub ProcessRequest(ByVal context As HttpContext) Implements IHttpHandler.ProcessRequest
        End Sub

        ''' <summary>
        ''' Returns 0 when there is no session value, since VB converts Nothing to 0 for Long. It
        ''' also returns 0 when anything in the lookup throws, e.g. there is no current context or
        ''' the value cannot be converted to Long.
        ''' </summary>
        Public Function GetCurrentWorkshopID() As Long
            Dim lngRet As Long = 0
            Try
                lngRet = HttpContext.Current.Session("Workshop_ID")
            Catch

            End Try
            Return lngRet
        End Function


        ''' <summary>
        ''' Same 0-on-missing-or-failure rule as GetCurrentWorkshopID, reading the "User_ID" session
        ''' value instead.
        ''' </summary>
        Public Function GetCurrentUserID() As Long
            Dim lngRet As Long = 0
            Try
                lngRet = HttpContext.Current.Session("User_ID")
            Catch

            End Try
            Return lngRet
        End Function

        ''' <summary>
        ''' Runs the session check before anything else, so a session without a database server key
        ''' is signed out before any factory lookup. The session and subdomain together pick the
        ''' factory, so two subdomains sharing one session key still get separate factories.
        ''' </summary>
        Private Function GetPluginManager(ByVal _pluginName As String, ByVal _PluginVersion As Integer) As TLPluginManager
            CheckSessionState()

            ' With a session factory key K and subdomain S, the application-state key is "K_S".
            Dim key As String = String.Format("{0}_{1}", TLPluginManagerFactory.Key(HttpContext.Current.Session), Defines.Common.GetSubdomainName())
            Dim factory As TLPluginManagerFactory = HttpContext.Current.Application.Get(key)
            If Not (factory Is Nothing) Then
                ' Workshop and user IDs come from session and fall back to 0 when absent, so the
                ' factory may receive 0 for either.
                Return factory.CreateInstance(_pluginName, _PluginVersion, GetCurrentWorkshopID(), GetCurrentUserID())
            Else
                ' Nothing means no factory was registered under this key; callers of the default
                ' property must handle a Nothing manager.
                Return Nothing
            End If

        End Function

        ''' <summary>
        ''' An empty or missing "DatabaseServerKey" in session is treated as logged out: the session
        ''' is abandoned, the forms-authentication ticket cleared and the response sent to the
        ''' configured login URL.
        ''' </summary>
        Private Sub CheckSessionState()
            Dim DatabaseServerKey As String = HttpContext.Current.Session("DatabaseServerKey")

            If String.IsNullOrEmpty(DatabaseServerKey) Then
                Web.HttpContext.Current.Session.Abandon()
                Web.Security.FormsAuthentication.SignOut()

                'logged out;  redirect to login screen
                Defines.Common.SubRedirect(HttpContext.Current.Response, Web.Security.FormsAuthentication.LoginUrl)

            End If
        End Sub

        'set reference for all plugins
        Default ReadOnly Property PluginManager(ByVal pluginName As String, ByVal pluginVersion As Integer) As TLPluginManager
            Get
                ' Each read builds a fresh manager through the factory; nothing is cached on the
                ' handler.
                Return GetPluginManager(pluginName, pluginVersion)
            End Get
        End Property

    End Class


    ''' <summary>
    ''' Carries a plugin operation error message; TLContainerContent keeps one in ErrorOp.
    ''' </summary>
    Public Class EOpPluginException
        Inherits Exception

        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    ''' <summary>
    ''' Describes one plugin: its name, version, parsed XML definition, table definitions and owner
    ''' company and domain.
    ''' </summary>
    Public Class TLPluginDef

        Public Property PluginName() As String
            Get
                Return _PluginName
            End Get
            Set(ByVal value As String)
                _PluginName = value
            End Set
        End Property

        Public Property PluginVersion() As Integer
            Get
                Return _PluginVersion
            End Get
            Set(ByVal value As Integer)
                _PluginVersion = value
            End Set
        End Property
  
        Public Property PluginXmlDef() As TLPluginUtils.PluginKit.TLPluginXmlDef
            Get
                Return _pluginXmlDef
            End Get
            Set(ByVal value As TLPluginUtils.PluginKit.TLPluginXmlDef)
                ' Assigning the XML definition fills in defaults, so set PluginName and
                ' PluginVersion before this property if explicit values must survive. Example: a
                ' new instance given a definition whose Name is "X" ends with PluginName "X" and
                ' PluginVersion 1.
                _pluginXmlDef = value
                ' The name is copied only while it is still blank, so an already set name is never
                ' overwritten by the definition's name.
                If String.IsNullOrWhiteSpace(_PluginName) AndAlso Not _pluginXmlDef Is Nothing Then
                    _PluginName = _pluginXmlDef.Name
                End If
                ' Version 1 is applied even when the assigned definition is Nothing, as long as no
                ' version was set before.
                If _PluginVersion = 0 Then
                    _PluginVersion = 1
                End If
            End Set
        End Property

        Public Property PluginTableDef() As TLTableDefArray
            Get
                Return _PluginTableDef
            End Get
            Set(ByVal value As TLTableDefArray)
                _PluginTableDef = value
            End Set
        End Property
  
        Public Property CompanyName() As String
            Get
                Return _CompanyName
            End Get
            Set(ByVal value As String)
                _CompanyName = value
            End Set
        End Property
        Public Property DomainName() As String
            Get
                Return _DomainName
            End Get
            Set(ByVal value As String)
                _DomainName = value
            End Set
        End Property

        ''' <summary>
        ''' Requires TableName, PluginXmlDef and PluginTableDef to be non-null, since each is
        ''' dereferenced. The workshop table is matched by comparing both names upper-cased; other
        ''' tables take the Managed flag of the entry FindByName returns.
        ''' </summary>
        Public Function IsTableManaged(ByVal TableName As String) As Boolean

            If String.Equals(TableName.ToUpper(), Me.PluginXmlDef.WorkshopTableName.ToUpper()) Then
                Return True  'we assume Workshop table always data-managed
            Else
                Dim Table As TLTableDef
                Table = Me.PluginTableDef.FindByName(TableName)

                ' A table name not found in the table definitions falls through to False.
                If Not Table Is Nothing Then Return Table.Managed

            End If

            Return False
        End Function

        Private _pluginXmlDef As TLPluginUtils.PluginKit.TLPluginXmlDef = Nothing
        Private _PluginTableDef As TLTableDefArray = Nothing
        Private _treeListItems As TLTableJoinerList = Nothing
        Private _CompanyName As String = ""
        Private _PluginName As String = ""
        Private _PluginVersion As Integer = 0
        Private _DomainName As String = ""

    End Class

    ''' <summary>
    ''' Holds one plugin's serialized data for a container row with a changed flag and any error
    ''' from saving it.
    ''' </summary>
    Public Class TLContainerContent
        ''' <summary>
        ''' Starts unchanged with row 0, no error and empty data and name strings rather than
        ''' Nothing.
        ''' </summary>
        Public Sub New()
            m_Changed = False
            m_RowID = 0
            m_errSave = Nothing
            m_PluginData = ""
            m_PluginName = ""
        End Sub
        ''' <summary>
        ''' Set by callers to mark that PluginData differs from what was loaded for RowID.
        ''' </summary>
        Property IsPluginChanged() As Boolean
            Get
                Return m_Changed
            End Get
            Set(ByVal Value As Boolean)
                m_Changed = Value
            End Set
        End Property
        Property PluginData() As String
            Get
                Return m_PluginData
            End Get
            Set(ByVal Value As String)
                m_PluginData = Value
            End Set
        End Property
        Property PluginName() As String
            Get
                Return m_PluginName
            End Get
            Set(ByVal Value As String)
                m_PluginName = Value
            End Set
        End Property
        ''' <summary>
        ''' Holds the last plugin operation error, or Nothing when there is none.
        ''' </summary>
        Property ErrorOp() As EOpPluginException
            Get
                Return m_errSave
            End Get
            Set(ByVal Value As EOpPluginException)
                m_errSave = Value
            End Set
        End Property
        Public Property RowID() As Long
            Get
                Return m_RowID
            End Get
            Set(ByVal value As Long)
                m_RowID = value
            End Set
        End Property

        Private m_PluginData As String
        Private m_errSave As EOpPluginException
        Private m_RowID As Long
        Private m_Changed As Boolean
        Private m_PluginName As String

    End Class

    ''' <summary>
    ''' String keys for plugin kernel parameters, kept as constants so writers and readers of a
    ''' parameter use the same text.
    ''' </summary>
    Public Class PluginKernelParams
        Public Const PKP_SAVE_BUTTON_CAPTION = "SaveButtonCaption"
        Public Const PKP_HIDE_CONATINER_TOOLBAR = "HideContainerToolbar"
        Public Const PKP_HIDE_SIGNATURE_TAB = "HideSignaturesTab"
        Public Const PKP_SHOW_ASSIGN_MENU = "ShowAssignMenu"
        Public Const PKP_SHOW_STATUS_MENU = "ShowStatusMenu"
    End Class

    ''' <summary>
    ''' Defines which framework tables and fields plugins may access; every name is stored trimmed
    ''' and lower-cased.
    ''' </summary>
    Module TLPluginAuthorization

        ''' <summary>
        ''' Builds a new array on every call, running the whole constructor each time; callers that
        ''' check often should keep the returned instance.
        ''' </summary>
        Function GetFrameworkTableArray() As TLFrameworkTableArray
            Return New TLFrameworkTableArray()
        End Function

        ''' <summary>
        ''' One allowed table: its normalized name and the normalized names of its allowed fields.
        ''' </summary>
        Public Class TLFrameworkTable
            Private _name As String
            Public ReadOnly Property Name() As String
                Get
                    Return _name
                End Get
            End Property


            Private _fields As ArrayList
            Public ReadOnly Property Fields() As ArrayList
                Get
                    Return _fields
                End Get
            End Property

            ''' <summary>
            ''' A Nothing name throws here, because Trim is called on it directly.
            ''' </summary>
            Public Sub New(ByVal aname As String)
                _name = aname.Trim().ToLower()
                _fields = New ArrayList()
            End Sub

            ''' <summary>
            ''' Normalizes the field name the same way AddField stores it, so IndexOf's exact
            ''' comparison ignores case and outer spaces. Example: after AddField(" User_ID "),
            ''' which stores "user_id", IsFieldAllowed("USER_ID") finds index 0 and returns True.
            ''' </summary>
            Public Function IsFieldAllowed(ByVal FieldName As String) As Boolean
                Dim bAllowed As Boolean
                Dim sField As String
                Dim index As Integer

                sField = Trim(LCase(FieldName))

                index = _fields.IndexOf(sField)

                If index >= 0 Then
                    bAllowed = True
                Else
                    bAllowed = False
                End If


                Return bAllowed
            End Function

            ''' <summary>
            ''' Ignores duplicates after normalization, so "User_Id" and "USER_ID" end up as one
            ''' entry.
            ''' </summary>
            Public Sub AddField(ByVal FieldName As String)
                Dim sField As String
                Dim index As Integer

                sField = Trim(LCase(FieldName))

                index = _fields.IndexOf(sField)

                If index < 0 Then
                    'add to list
                    _fields.Add(sField)
                End If


            End Sub

        End Class

        ''' <summary>
        ''' Ordered list of TLFrameworkTable entries; the constructor fills it with each allowed
        ''' table once.
        ''' </summary>
        Class TLFrameworkTableArray
            Inherits ArrayList

            ''' <summary>
            ''' Gives typed TLFrameworkTable access to elements inside this class; outside code sees
            ''' the ArrayList members only.
            ''' </summary>
            Private Shadows Property Item(ByVal index As Integer) As TLFrameworkTable
                Get
                    Return CType(MyBase.Item(index), TLFrameworkTable)
                End Get
                Set(ByVal Value As TLFrameworkTable)
                    MyBase.Item(index) = Value
                End Set
            End Property

            ''' <summary>
            ''' Trims and lower-cases the input, matching how TLFrameworkTable stores names, and
            ''' stops at the first name Common.SameText accepts. An empty list returns False.
            ''' </summary>
            Public Function IsTableAllowed(ByVal TableName As String) As Boolean
                Dim bAllowed As Boolean = False
                Dim i As Integer
                Dim sTable As String

                sTable = Trim(LCase(TableName))

                For i = 0 To Me.Count - 1
                    If Common.SameText(Me(i).Name, sTable) Then
                        bAllowed = True
                        Exit For
                    End If
                Next i

                Return bAllowed
            End Function

            ''' <summary>
            ''' A field is allowed only when its table is allowed and the field is listed under that
            ''' table.
            ''' </summary>
            Public Function IsFieldAllowed(ByVal TableName As String, ByVal FieldName As String) As Boolean
                Dim bAllowed As Boolean = False
                Dim i As Integer


                If Not Me.IsTableAllowed(TableName) Then
                    ' Exit Function returns the Boolean default, False.
                    Exit Function
                End If

                ' Scans again to find the matching table entry, then defers the field check to
                ' that entry.
                For i = 0 To Me.Count - 1
                    If Common.SameText(Me(i).Name, Trim(LCase(TableName))) Then
                        bAllowed = Me(i).IsFieldAllowed(FieldName)
                        Exit For
                    End If
                Next i

                Return bAllowed
            End Function


            ''' <summary>
            ''' Returns Nothing when the table is already present. Each Init method therefore calls
            ''' AddField on Nothing and throws if it runs twice on the same instance.
            ''' </summary>
            Private Function AddTable(ByVal TableName As String) As TLFrameworkTable
                Dim newTable As TLFrameworkTable = Nothing
                Dim sTable As String

                sTable = Trim(LCase(TableName))

                If Not Me.IsTableAllowed(sTable) Then  'not added yet

                    newTable = New TLFrameworkTable(sTable)
                    MyBase.Add(newTable)

                End If


                Return newTable
            End Function
            ''' <summary>
            ''' Adds the workshop table with only its ID and name fields allowed.
            ''' </summary>
            Friend Sub InitWorkshop()
                Dim table As TLFrameworkTable

                table = Me.AddTable("tblWorkshops")
          
                table.AddField("Workshop_ID")
          
                table.AddField("Workshop_Name")

                table = Nothing

            End Sub


            ''' <summary>
            ''' Registers the customizable-area table, which has its own workshop-link field in
            ''' addition to content, index, data and language.
            ''' </summary>
            Friend Sub InitCustomizableAreas()
                Dim table As TLFrameworkTable

                table = Me.AddTable("tblCustomizableAreas")
                table.AddField("CustomizableArea_ID")
                table.AddField("CustomizableArea_Content")
                table.AddField("CustomizableArea_ID_Workshop")
                table.AddField("CustomizableArea_Index")
                table.AddField("CustomizableArea_Data")
                table.AddField("CustomizableArea_Lang")

                table = Nothing

            End Sub


            Friend Sub InitCategory()
                Dim table As TLFrameworkTable

                table = Me.AddTable("tblCategory")
                table.AddField("Category_Id")
                table.AddField("Category_Name")
                table.AddField("Parent_Category_ID")
                table = Nothing

            End Sub

            Friend Sub InitPriority()
                Dim table As TLFrameworkTable

                table = Me.AddTable("tblPriority")
                table.AddField("Priority_Id")
                table.AddField("Priority_Name")
                table.AddField("Priority_Seq")

                table = Nothing

            End Sub

            Friend Sub InitSystemSettings()
                Dim table As TLFrameworkTable

                table = Me.AddTable("tblSystemSettings")
                table.AddField("Setting_Id")
                table.AddField("Setting_Name")
                table.AddField("Setting_Value")

                table = Nothing

            End Sub


            Friend Sub InitFolders()
                Dim table As TLFrameworkTable

                table = Me.AddTable("tblFolders")
                table.AddField("Folder_Id")
                table.AddField("Folder_Name")
                table.AddField("Folder_Parent_ID")
                table.AddField("Folder_Object_ID")
                table.AddField("Folder_Owner_User_ID")

                table = Nothing

            End Sub

            ''' <summary>
            ''' The upper-case name is lower-cased by AddTable, so this entry is stored as
            ''' "tblworkshopusers" like the others.
            ''' </summary>
            Private Sub InitWORKSHOPUSERS()
                Dim table As TLFrameworkTable

                table = Me.AddTable("TBLWORKSHOPUSERS")
                table.AddField("User_Id")
                table.AddField("Category_Id")


                table = Nothing

            End Sub

            ''' <summary>
            ''' Allows only user identity and contact fields from the users table.
            ''' </summary>
            Private Sub InitUsers()
                Dim table As TLFrameworkTable

                table = Me.AddTable("tblUsers")
                table.AddField("User_Id")
                table.AddField("UserName")
                table.AddField("User_FirstName")
                table.AddField("User_LastName")
                table.AddField("User_FullName")
                table.AddField("User_Title")
                table.AddField("User_CompanyName")
                table.AddField("User_Email")
                table.AddField("User_Address")
                table.AddField("User_City")
                table.AddField("User_State")
                table.AddField("User_Zip")
                table.AddField("User_Phone_Home")
                table.AddField("User_Phone_Work")
                table.AddField("User_Phone_Mobile")
                table.AddField("User_Fax")
                table.AddField("User_Pager")

                table = Nothing

            End Sub

            Private Sub InitAttachments()
                Dim table As TLFrameworkTable

                table = Me.AddTable("tblAttachments")
                table.AddField("Attachment_ID")
                table.AddField("Attachment_Object_Type_ID")
                table.AddField("Attachment_Object_ID")
                table.AddField("Attachment_Container_ID")
                table.AddField("Attachment_Type_Flag")
                table.AddField("Attachment_File_Name")
                table.AddField("Attachment_Data")
                table.AddField("Attachment_Object_Table")

                table = Nothing

            End Sub

            ''' <summary>
            ''' Adds the container table with its ID, name, description, status and owner fields,
            ''' plus "pelsalio_op_description" as written.
            ''' </summary>
            Private Sub InitContainers()
                Dim table As TLFrameworkTable

                table = Me.AddTable("tblContainers")
                table.AddField("Container_ID")
                table.AddField("Container_Name")
                table.AddField("Container_Description")
                table.AddField("Status")
                table.AddField("pelsalio_op_description")
                table.AddField("owner_user_id")

                table = Nothing

            End Sub


            ''' <summary>
            ''' Date fields here are listed without a table prefix, unlike most other tables, so a
            ''' lookup must use the names exactly as registered.
            ''' </summary>
            Private Sub InitContainerDates()
                Dim table As TLFrameworkTable

                table = Me.AddTable("tblContainerDates")
                table.AddField("ContainerDate_ID")
                table.AddField("StartDate")
                table.AddField("CreatedDate")
                table.AddField("DueDate")
                table.AddField("EndDate")
                table.AddField("Recurring")
                table.AddField("ViewedDate")
                table.AddField("AssignedDate")
                table.AddField("FirmTargetDate")

                table = Nothing

            End Sub

            Private Sub InitGroups()
                Dim table As TLFrameworkTable

                table = Me.AddTable("tblGroups")
                table.AddField("Group_ID")
                table.AddField("Group_Name")
                table.AddField("Group_Description")

                table = Nothing

            End Sub

            Private Sub InitLifecycles()
                Dim table As TLFrameworkTable

                table = Me.AddTable("tblLifecycles")
                table.AddField("Lifecycle_ID")
                table.AddField("Lifecycle_Name")
                table.AddField("Lifecycle_Description")
                table.AddField("Lifecycle_Workshop_ID")

                table = Nothing

            End Sub

            Private Sub InitObjects()
                Dim table As TLFrameworkTable

                table = Me.AddTable("tblObjects")
                table.AddField("Object_ID")
                table.AddField("Object_Name")
                table.AddField("Object_Description")
                table.AddField("Object_DefaultFilePath")
                table.AddField("Object_Icon_Path")
                table.AddField("Object_VirtualParams")
                table.AddField("Object_Items_Name")

                table = Nothing

            End Sub

            Private Sub InitStages()
                Dim table As TLFrameworkTable

                table = Me.AddTable("tblStages")
                table.AddField("Stage_ID")
                table.AddField("Stage_Name")
                table.AddField("Stage_Description")
                table.AddField("Stage_Sequence_Number")
                table.AddField("Stage_Proc_Received")
                table.AddField("Stage_Proc_Approved")
                table.AddField("Stage_Proc_Declined")
                table.AddField("Stage_Expected_Length")

                table = Nothing

            End Sub

            ''' <summary>
            ''' Allows checklist rows with their workshop and stage link fields.
            ''' </summary>
            Private Sub InitChecklist()
                Dim table As TLFrameworkTable

                table = Me.AddTable("tblChecklist")
                table.AddField("Checklist_ID")
                table.AddField("Checklist_Name")
                table.AddField("Workshop_ID")
                table.AddField("Stage_ID")

                table = Nothing

            End Sub

            Private Sub InitCheckItems()
                Dim table As TLFrameworkTable

                table = Me.AddTable("tblCheckItems")
                table.AddField("CheckItem_ID")
                table.AddField("CheckItem_Name")

                table = Nothing

            End Sub

            ''' <summary>
            ''' Each Init method runs exactly once, and all table names are distinct, so the call
            ''' order does not change the result: 17 tables, each with its listed fields.
            ''' </summary>
            Public Sub New()

                Me.InitUsers()

                Me.InitWORKSHOPUSERS()

                Me.InitAttachments()

                Me.InitContainers()

                Me.InitContainerDates()

                Me.InitGroups()

                Me.InitLifecycles()

                Me.InitObjects()

                Me.InitStages()

                Me.InitCategory()

                Me.InitFolders()

                Me.InitSystemSettings()

                Me.InitPriority()

                Me.InitCustomizableAreas()

                Me.InitChecklist()

                Me.InitCheckItems()

                Me.InitWorkshop()



            End Sub

        End Class


    End Module

End Namespace
