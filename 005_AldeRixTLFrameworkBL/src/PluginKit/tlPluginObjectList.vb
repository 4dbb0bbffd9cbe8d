' Loads plugin definitions for one database and brings its schema, permissions and seed rows in
' line with them. Init runs in a fixed order. First the core table definitions are processed.
' LoadPlugins then reads tblObjects, builds a TLPluginDef per usable row through LoadPluginDef and
' DoAddPlugin, and syncs each plugin's permissions and options. RegisterPluginTableDefs prefixes
' every plugin's tables, processes them together and adds the Calendar and Mail object rows.
' DBInit seeds predefined groups, global permissions and an SQL script. m_PluginDefList is the
' shared state that loading fills and that GetPluginDef and the factory read. Each step opens and
' closes the shared tlconn connection itself.
Imports AldeRix.TLDBUtils
Imports AldeRix.TLDBUtils.Enumerations
Imports AldeRix.TLUpgradeManager
Imports System.IO
Imports System.Web
Imports System.Xml.Serialization
Imports System.Data.OleDb
Imports System.Xml
Imports System.Web.Hosting
Imports AldeRix.TLFrameworkBL.BLL
Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLSignupFrameworkBL
Imports TLPluginUtils.PluginKit
Imports System.Text

Namespace PluginKit
''' <summary>
''' Raised by RegisterPluginTableDefs when processing the combined plugin schema fails. It carries
''' only the original message.
''' </summary>
Public Class EPluginDBXLException
    Inherits Exception
    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class
Public Class TLPluginObjectList
    ''' <summary>
    ''' Connection to the main database. Each step connects it before its work and disconnects it in
    ''' a Finally block.
    ''' </summary>
    Private tlconn As TLDbConnection
    Private m_connstr As String
    Private m_dbtype As TLDBTYPE
    Private m_SignupConnectString As String
    Private m_signupdbtype As TLDBTYPE
    ''' <summary>
    ''' Used to query the signup database for plugin registration, owning company and domain, and
    ''' stored plugin and DB XML.
    ''' </summary>
    Private _signupframework As SignupFramework = Nothing
    Friend ReadOnly Property PluginVirtualPathProvider() As VirtualPathProvider
        Get
            Return _virtualPathProvider
        End Get
    End Property
    Private m_PluginDefList As List(Of TLPluginDef)
    Friend ReadOnly Property PluginDefList() As List(Of TLPluginDef)
        Get
            Return m_PluginDefList
        End Get
    End Property
    ''' <summary>
    ''' Holds the prefixed plugin table definitions. RegisterPluginTableDefs clears and refills it
    ''' on every Init.
    ''' </summary>
    Private m_dbTable As TLTableDefArray = Nothing
    Private _virtualPathProvider As VirtualPathProvider
    Private m_Company_Name As String = Nothing

    Public Sub New(ByVal _connstr As String, ByVal _dbtype As TLDBTYPE, ByVal SignupConnectString As String, ByVal signupdbtype As TLDBTYPE, ByVal Company_Name As String)
        m_connstr = _connstr
        m_dbtype = _dbtype
        m_PluginDefList = New List(Of TLPluginDef)
        m_dbTable = New TLTableDefArray
        m_Company_Name = Company_Name
        m_SignupConnectString = SignupConnectString
        m_signupdbtype = signupdbtype
        tlconn = New TLDbConnection(_connstr, _dbtype)
        _signupframework = New SignupFramework(m_SignupConnectString, m_signupdbtype)
    End Sub

    ''' <summary>
    ''' Order matters here. LoadPlugins fills m_PluginDefList, which RegisterPluginTableDefs then
    ''' reads. DBInit writes group and permission rows only after both schema passes have run.
    ''' </summary>
    Public Sub Init(ByVal serverPath As String)
        Dim dbv As New TLDatabaseVersions

        ' Clearing first makes a repeated Init reload the definitions instead of adding
        ' duplicates.
        m_PluginDefList.Clear()
        dbv.TableDefs.Process(m_connstr, TLDbConnection.ConvertDatabaseType(m_dbtype))
        LoadPlugins(serverPath)
        RegisterPluginTableDefs(dbv)
        DBInit()
    End Sub

    ''' <summary>
    ''' Seeds the predefined groups and global permissions. Each name is looked up and inserted only
    ''' when absent, so later runs add nothing. actions and descr are parallel arrays, as are grps
    ''' and desrp: index i of one pairs with index i of the other.
    ''' </summary>
    Private Sub DBInit()
        '1. setup permissions
        Dim actions(6), descr(6) As String
        actions(0) = "CanAssignContainer"
        actions(1) = "CanAssignPrevilegesContainer"
        actions(2) = "CanEditContainer"
        actions(3) = "CanSignContainer"
        actions(4) = "CanStatusContainer"
        actions(5) = "CanViewContainer"
        actions(6) = "CanLookupContainer"
        descr(0) = "Can Assign Item"
        descr(1) = "Can Assign Item Privileges"
        descr(2) = "Can Edit Item"
        descr(3) = "Can Sign Item"
        descr(4) = "Can Change Item Status"
        descr(5) = "Can View Item"
        descr(6) = "Lookup"


        Dim grps(1), desrp(1) As String
        grps(0) = "Container_Owner"
        grps(1) = "Container_Requester"
        desrp(0) = "Record Owner"
        desrp(1) = "Record Requester"

        tlconn.Connect()
        Try
            'add a predefined group
            Dim grp As New TBLGroupsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            Dim r As DAL.TLGroups.tblGroupsRow
            Dim dt As DAL.TLGroups.tblGroupsDataTable = Nothing
            r = Nothing
            Dim groupID As Long = 0
            'groups
            For i As Integer = 0 To grps.Length - 1
                dt = grp.GetPredefinedByName(grps(i))
                If dt.Count = 0 Then
                    r = dt.NewtblGroupsRow
                    r.Group_Description = desrp(i)
                    r.Group_Disabled = False
                    r.Group_Menu_Visibility = ""
                    r.Group_Name = grps(i)
                    r.Group_Predefined = True
                    r.SetGroup_Workshop_IDNull()
                    dt.AddtblGroupsRow(r)
                    grp.Update(dt)
                    ' groupID comes only from the first group, and only when that group was
                    ' inserted in this run. The permission links below are created only while it
                    ' is nonzero.
                    If i = 0 Then
                        groupID = r.Group_ID
                    End If
                End If
            Next
            Dim perm As New TBLPermissionsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            Dim dtp As DAL.TLPermissions.tblPermissionsDataTable = Nothing
            Dim pr As DAL.TLPermissions.tblPermissionsRow = Nothing

            'features
            dtp = Nothing
            For j As Integer = 0 To actions.Length - 1
                dtp = perm.GetGlobalPermissionByActionName(actions(j))
                ' Only global permissions inserted in this run are linked to the group. Existing
                ' ones stay as they are.
                If dtp.Count = 0 Then
                    pr = dtp.NewtblPermissionsRow
                    pr.SetPermission_Object_IDNull()
                    pr.SetPermission_Object_TypeNameNull()
                    pr.Permission_ActionName = actions(j)
                    pr.Permission_Description = descr(j)
                    pr.SetPermission_Workshop_IDNull()
                    dtp.AddtblPermissionsRow(pr)
                    perm.Update(dtp)

                    'add permission to the defaul group
                    If groupID > 0 Then
                        Dim tbl As New TBLGroupPermissionBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
                        Dim gpdt As New DAL.TLGroupPermission.tblGroupPermissionDataTable
                        Dim gprow As DAL.TLGroupPermission.tblGroupPermissionRow = gpdt.NewtblGroupPermissionRow
                        gprow.Group_ID = groupID
                        ' Reads pr.Permission_ID after perm.Update, relying on the update to fill
                        ' in the new row's key.
                        gprow.Permission_ID = pr.Permission_ID
                        gpdt.AddtblGroupPermissionRow(gprow)
                        tbl.Update(gpdt)
                    End If
                End If
            Next
        Finally
            tlconn.Disconnect()
        End Try
        ' Called after the Finally block has disconnected, because AddViewprocedure opens the
        ' connection itself.
        AddViewprocedure()
    End Sub

    ''' <summary>
    ''' Runs the whole text of ~/SQL/CanViewContainer.sql as one command inside the connection's
    ''' transaction. If the file does not exist, it disconnects and returns without running
    ''' anything. Server.MapPath is reached through HttpContext.Current, so this needs an active web
    ''' request.
    ''' </summary>
    Private Sub AddViewprocedure()
        Dim nfile As FileInfo
        Dim nconn As OleDbConnection
        Dim nFilePath As String

        tlconn.Connect()

        Dim ntransaction As OleDbTransaction = tlconn.GetTransaction.Transaction

        nFilePath = HttpContext.Current.Server.MapPath("~/SQL/CanViewContainer.sql")
        Dim verboseFilePath As String
        verboseFilePath = HttpContext.Current.Server.MapPath("~/SQL/verbose.txt")

        nfile = New FileInfo(nFilePath)
        If Not nfile.Exists() Then
            tlconn.Disconnect()
            Return
        End If


        Try
            Dim tr As TextReader = New StreamReader(nFilePath)
            Dim s As String
            Dim sb As New StringBuilder
            s = Nothing

            ' Reads until ReadLine returns Nothing. CRLF is appended even to that final Nothing,
            ' so the text ends with one extra line break.
            Do
                s = tr.ReadLine()
                sb.Append(s & vbCrLf)
            Loop Until s Is Nothing

            tr.Close()

            nconn = tlconn.Connection

            Dim nc As New OleDbCommand
            nc.CommandType = CommandType.Text
            nc.Connection = nconn
            nc.Transaction = ntransaction
            nc.CommandText = sb.ToString
            nc.Prepare()
            nc.ExecuteNonQuery()

        Catch ex As Exception
            ntransaction.Rollback()
        Finally
            tlconn.Disconnect()
        End Try

    End Sub

    ''' <summary>
    ''' Linear search in load order. The name is compared case-sensitively and the version must
    ''' match exactly. The first match wins, and Nothing is returned when there is none.
    ''' </summary>
    Friend Function GetPluginDef(ByVal PluginName As String, ByVal PluginVersion As Integer) As TLPluginDef
        Dim d As TLPluginDef
        For Each d In m_PluginDefList
            If String.Equals(PluginName, d.PluginName) AndAlso PluginVersion = d.PluginVersion Then
                Return d
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Serializes a TLPluginXmlDef through an XmlTextWriter into a MemoryStream and returns the
    ''' stream's bytes as UTF-8 XML. toXML below does the same for a TLTableDefArray.
    ''' </summary>
    Private Function toXMLInfo(ByVal tda As TLPluginXmlDef) As Byte()
        Dim writer As XmlTextWriter
        Dim box As MemoryStream = New MemoryStream()

        writer = New XmlTextWriter(box, System.Text.Encoding.UTF8)

        Dim Ser As XmlSerializer
        Ser = New XmlSerializer(GetType(TLPluginXmlDef))
        Ser.Serialize(writer, tda)
        toXMLInfo = box.ToArray()
        box.Close()
    End Function
    Private Function toXML(ByVal tda As TLTableDefArray) As Byte()
        Dim writer As XmlTextWriter
        Dim box As MemoryStream = New MemoryStream()

        writer = New XmlTextWriter(box, System.Text.Encoding.UTF8)

        Dim Ser As XmlSerializer
        Ser = New XmlSerializer(GetType(TLTableDefArray))
        Ser.Serialize(writer, tda)
        toXML = box.ToArray()
        box.Close()
    End Function
    ''' <summary>
    ''' Returns an empty TLTableDefArray rather than Nothing for null or zero-length input. A plugin
    ''' with no stored DB XML therefore gets no tables, and later code can still use the result.
    ''' </summary>
    Public Function FromXML(ByVal b As Byte()) As TLTableDefArray
        If b Is Nothing OrElse b.Length < 1 Then
            Return New TLTableDefArray
        End If


        Dim box As MemoryStream = New MemoryStream()
        box.Write(b, 0, b.Length)
        ' Rewinds after the write so deserialization starts at the first byte.
        box.Position = 0
        Dim reader As XmlTextReader
        reader = New XmlTextReader(box)


        If reader Is Nothing Then
            Return Nothing
        End If

        Dim p As TLTableDefArray
        Dim Ser As XmlSerializer
        Ser = New XmlSerializer(GetType(TLTableDefArray))
        p = CType(Ser.Deserialize(reader), TLTableDefArray)

        reader.Close()
        box.Close()
        reader = Nothing
        Return p
    End Function

    ''' <summary>
    ''' Walks every tblObjects row. Rows whose store value is not 2 always load. Rows with store 2
    ''' load only while the signup framework reports the plugin as registered; otherwise they are
    ''' queued for disabling. For each loaded plugin it deletes stored permissions that the plugin
    ''' XML no longer lists, inserts or refreshes the ones it does list, and writes its options.
    ''' Queued enable and disable changes are applied on a fresh connection after the loop.
    ''' </summary>
    Public Sub LoadPlugins(ByVal serverPath As String)
        Dim Deactivatedplugins As New List(Of Long)
        Dim Activatedplugins As New List(Of Long)

        If _signupframework Is Nothing Then
            Exit Sub
        End If

        ' The signup connection stays open for the whole loop, because IsPluginRegistered and
        ' LoadPluginDef query it for every row. It is closed in the Finally block.
        _signupframework.tlconn.Connect()
        'sync the plugins with the ones in tblSignupPlugins
        'If it's not already installed we should not install it
        'but if it's already installed with an older version, we should load it silently


        tlconn.Disconnect()
        ' Disconnecting and then connecting gives a fresh connection. Every BL object below shares
        ' its transaction.
        tlconn.Connect()
        Dim ntl As New TBLObjectsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
        Try
            Dim pl As TLPluginDef
            Dim dt As DAL.TLObjects.tblObjectsDataTable = ntl.GetAll()
            Dim itrans As TLDBUtils.ITLDbTransaction = tlconn.GetTransaction
            Dim ap As New TBLPermissionsBL(itrans.Transaction, tlconn.DatabaseServerType)
            Dim po As New TBLObjectOptionsBL(itrans.Transaction, tlconn.DatabaseServerType)

            For Each r As DAL.TLObjects.tblObjectsRow In dt.Rows
                ' Each row has its own Try with an empty Catch. A failure on one plugin drops the
                ' rest of that row's work and moves on to the next row.
                Try
                    Dim store As Integer = 0
                    If Not r.IsObject_storeNull Then
                        store = CType(r.Object_store, Integer)
                    End If
                    ' A null store counts as 0 and loads whether or not the plugin is registered.
                    ' Store 2 and registered loads. Store 2 and not registered falls to the ElseIf
                    ' branch.
                    If store <> 2 OrElse _signupframework.IsPluginRegistered(r.Object_Name) Then
                        If store = 2 Then
                            ' A registered store-2 plugin that is currently disabled is queued to
                            ' be enabled again.
                            If Not r.IsDisabledNull AndAlso r.Disabled Then
                                Activatedplugins.Add(r.Object_ID)
                            End If
                        End If
                        pl = LoadPluginDef(r.Object_Name, r.Object_Version, store)
                        If Not pl Is Nothing Then
                            Dim TPerm As TLPluginUtils.PluginKit.PluginPermissionDef() = pl.PluginXmlDef.Permissions

                            'remove permisions that are no longer present
                            Dim l As New List(Of String)
                            ' Collects every action name stored for this object that the plugin's
                            ' permission list does not contain. When TPerm is Nothing, every
                            ' stored name is collected.
                            Dim rdr As OleDbDataReader = tlconn.GetReader(itrans, "select PERMISSION_ACTIONNAME from tblPermissions where permission_object_id=" & CStr(r.Object_ID))
                            Do While rdr.Read()
                                Dim actionName As String = rdr.GetString(0)
                                Dim f As Boolean = False
                                If Not TPerm Is Nothing Then
                                    For Each nm As TLPluginUtils.PluginKit.PluginPermissionDef In TPerm
                                        If String.Equals(actionName, nm.PermissionName) Then
                                            f = True
                                            Exit For
                                        End If
                                    Next
                                End If
                                If Not f Then
                                    l.Add(actionName)
                                End If

                            Loop
                            rdr.Close()

                            'remove permafter that check
                            If Not r.IsObject_storeNull AndAlso r.Object_store > 0 Then
                                For Each s11 As String In l
                                    ap.DeletePermission(r.Object_ID, s11)
                                Next
                            End If

                            If Not TPerm Is Nothing Then
                                For Each np As TLPluginUtils.PluginKit.PluginPermissionDef In TPerm
                                    Dim neww As Boolean = False
                                    ' Works as an insert-or-update keyed by object ID and action
                                    ' name. New rows take the object's description as their type
                                    ' name. Existing rows only get their description refreshed.
                                    Dim perm As DAL.TLPermissions.tblPermissionsDataTable = ap.GetByObjectIDAndActionName(CType(r.Object_ID, System.Nullable(Of Long)), np.PermissionName)
                                    Dim permId As Long = 0
                                    If perm.Count = 0 Then
                                        neww = True
                                        Dim pr As DAL.TLPermissions.tblPermissionsRow = perm.NewtblPermissionsRow
                                        pr.Permission_Object_ID = r.Object_ID
                                        pr.Permission_Object_TypeName = r.Object_Description
                                        pr.Permission_ActionName = np.PermissionName
                                        pr.Permission_Description = np.PermissionDescription
                                        perm.AddtblPermissionsRow(pr)
                                        ap.Update(perm)
                                        permId = pr.Permission_ID
                                    Else
                                        permId = perm(0).Permission_ID
                                        perm(0).Permission_Description = np.PermissionDescription
                                        ap.Update(perm.Rows(0))
                                    End If
                                Next
                            End If

                            'add plugin options
                            If Not pl.PluginXmlDef Is Nothing Then
                                If Not pl.PluginXmlDef.PluginOptions Is Nothing Then
                                    If pl.PluginXmlDef.PluginOptions.Length > 0 Then
                                        ' Writes every option listed in the plugin XML for this
                                        ' object, on each load.
                                        For Each opt As TLPluginUtils.PluginKit.PluginOptionDef In pl.PluginXmlDef.PluginOptions
                                            po.AddStringObjectOption(r.Object_ID, opt.OptionName, opt.OptionValue)
                                        Next
                                    End If
                                End If
                            End If

                        End If
                    ElseIf store = 2 Then
                        'then we have a plugin in tblObjects that was installed but we no longer
                        'have it in the store
                        If r.IsDisabledNull OrElse Not r.Disabled Then
                            Deactivatedplugins.Add(r.Object_ID)
                        End If
                    End If
                Catch
                End Try
            Next
        Finally
            ' Both connections are closed even if reading tblObjects fails.
            tlconn.Disconnect()
            _signupframework.tlconn.Disconnect()
        End Try


        'disable plugins that are not active in the store anymor
        tlconn.Connect()
        ' A new BL bound to the new connection's transaction, because the earlier one belonged to
        ' the connection that was closed.
        ntl = New TBLObjectsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
        Try
            If Deactivatedplugins.Count > 0 Then
                For i As Integer = 0 To Deactivatedplugins.Count - 1
                    ' Plugins dropped from the store are both disabled and deactivated, while
                    ' re-registered ones are only enabled.
                    ntl.DisablePlugin(Deactivatedplugins(i))
                    ntl.ActivateObject(Deactivatedplugins(i), False)
                Next
            End If

            If Activatedplugins.Count > 0 Then
                For i As Integer = 0 To Activatedplugins.Count - 1
                    ntl.EnablePlugin(Activatedplugins(i))
                Next
            End If

        Finally
            tlconn.Disconnect()
        End Try
    End Sub

    ''' <summary>
    ''' Builds a definition from the plugin XML the signup database stores for company cn, records
    ''' cn and dn on it, and appends it to m_PluginDefList. TLTasks and TLDiscussion take their
    ''' tables from built-in definition classes instead of stored DB XML.
    ''' </summary>
    Private Function DoAddPlugin(ByVal PluginName As String, ByVal PluginVersion As Integer, ByVal cn As String, ByVal dn As String) As TLPluginDef
        Dim plg As New TLPluginDef
        plg.PluginName = PluginName
        plg.PluginVersion = PluginVersion
        plg.PluginXmlDef = TLPluginUtils.PluginKit.TLPluginXmlDef.ExtractPluginDef(_signupframework.GetPluginXML(PluginName, PluginVersion, cn))

        If String.Equals("TLTasks", PluginName) Then
            Dim tbls As New TLTaskTableDefs
            plg.PluginTableDef = tbls.TableDefs
        ElseIf String.Equals("TLDiscussion", PluginName) Then
            Dim discussionTables As New TLDiscussionTableDefs
            plg.PluginTableDef = discussionTables.TableDefs
        Else
            plg.PluginTableDef = FromXML(_signupframework.GetPluginDBXML(PluginName, PluginVersion, cn))
        End If
        plg.CompanyName = cn
        plg.DomainName = dn

        m_PluginDefList.Add(plg)
        Return plg
    End Function

    ''' <summary>
    ''' Works out which owner holds the plugin. For store type 2, the company and domain come from
    ''' the signup store, and a blank company yields Nothing. Otherwise the existence checks are
    ''' tried in turn: the fixed company string first, then m_Company_Name, then the request
    ''' subdomain. Nothing is returned when none match.
    ''' </summary>
    Public Function LoadPluginDef(ByVal PluginName As String, ByVal PluginVersion As Integer, ByVal PluginStoreType As Integer) As TLPluginDef
        Dim finfo As FileInfo = Nothing
        Dim dinfo As DirectoryInfo = Nothing
        Dim companyname As String = m_Company_Name
        Dim domainname As String = ""

        'first if it's regisred plugin searc it in the DB for current company
        If PluginStoreType = 2 Then
            companyname = _signupframework.GetStorePluginCompany(PluginName, PluginVersion)
            domainname = _signupframework.GetStorePluginDomain(PluginName, PluginVersion)
            If Not String.IsNullOrWhiteSpace(companyname) Then
                Return DoAddPlugin(PluginName, PluginVersion, companyname, domainname)
            End If
        Else

            'if it's prebuilt then we search for base, custom and standard plugin directories
            If _signupframework.PluginInnerExists(PluginName, PluginVersion, "B65DA984-FA40-4321-9901-030FE104752E") Then
                companyname = "B65DA984-FA40-4321-9901-030FE104752E"
            End If
            Dim subdomain As String = Defines.Common.GetSubdomainName()
            If _signupframework.PluginInnerExists(PluginName, PluginVersion, companyname) Then
                Return DoAddPlugin(PluginName, PluginVersion, companyname, "")

            ElseIf _signupframework.PluginInnerExists(PluginName, PluginVersion, subdomain) Then
                Return DoAddPlugin(PluginName, PluginVersion, subdomain, "")
            End If

        End If

        Return Nothing

    End Function
    ''' <summary>
    ''' Each plugin's tables get the prefix from GetPrefix, and the core table names are passed to
    ''' AddNamePrefix with it. A plugin whose prefix is already taken (compared with
    ''' Common.SameText) adds no tables, so a second version of the same name is skipped. All plugin
    ''' tables are joined into one set and processed in a single pass, and any failure is rethrown
    ''' as EPluginDBXLException. Calendar and Mail rows are then added to tblObjects when missing.
    ''' </summary>
    Private Sub RegisterPluginTableDefs(ByVal DesiredVersion As TLDatabaseVersions)
        Dim pp As String
        Dim lst As New ArrayList
        Dim slist As New ArrayList
        Dim los As TLDatabaseVersions = New TLDatabaseVersions
        Dim k As String

        For Each k In los.TableDefs.Keys
            slist.Add(los.TableDefs(k).Name)
        Next

        Dim tlist As String() = New String(slist.Count) {}

        m_dbTable.Clear()

        Dim pl As TLPluginDef
        Dim schemaOK As Boolean

        For Each pl In m_PluginDefList

            schemaOK = True
            Dim plTable As TLTableDefArray = pl.PluginTableDef
            If Not plTable Is Nothing Then

                pp = GetPrefix(pl.PluginName)

                If schemaOK Then
                    'check to see if there was already rgistered a plugin with this serverkey/schema 
                    'combination
                    Dim pn As String
                    For Each pn In lst
                        If Common.SameText(pn, pp) Then
                            schemaOK = False
                            Exit For
                        End If
                    Next
                    If schemaOK Then
                        lst.Add(pp)
                        ' Copies the core table names into tlist again for each plugin before they
                        ' are passed to AddNamePrefix.
                        slist.CopyTo(tlist)
                        plTable.AddNamePrefix(pp, tlist)
                        Dim td As String
                        For Each td In plTable.Keys
                            m_dbTable.Add(plTable(td))
                        Next
                    End If
                End If
            End If
        Next
        Try
            Dim otpl As New TLDatabaseVersions
            ' A new TLDatabaseVersions is used, so only plugin tables, not the core set, are
            ' joined and processed here.
            otpl.TableDefs.Join(m_dbTable)
            otpl.TableDefs.Process(m_connstr, TLDbConnection.ConvertDatabaseType(m_dbtype))
        Catch ex As Exception

            Throw New EPluginDBXLException(ex.Message)
        End Try

        'let's provison the calendar object
        tlconn.Connect()
        Try
            Dim itl As New TBLObjectsBL(tlconn.GetTransaction.Transaction, tlconn.DatabaseServerType)
            ' Calendar and Mail rows are created only when no row with that name exists, so
            ' repeated Init calls don't duplicate them.
            Dim dt As DAL.TLObjects.tblObjectsDataTable = itl.GetByObjectName("Calendar")
            If dt.Rows.Count = 0 Then
                Dim dr As DAL.TLObjects.tblObjectsRow = dt.NewtblObjectsRow()
                dr.Object_DefaultFilePath = Defines.CalendarObjectData.DefaultFilePath
                dr.Object_Description = Defines.CalendarObjectData.Description
                dr.Object_HasItems = False
                dr.Object_Icon = Defines.CalendarObjectData.Icon
                dr.Object_Icon_Path = Defines.CalendarObjectData.Icon_Path
                dr.Object_Name = Defines.CalendarObjectData.Name
                dr.Object_Version = Defines.CalendarObjectData.Version
                dt.Rows.Add(dr)
                itl.Update(dt)
            End If
            dt = itl.GetByObjectName("Mail")
            If dt.Rows.Count = 0 Then
                Dim dr As DAL.TLObjects.tblObjectsRow = dt.NewtblObjectsRow()
                dr.Object_DefaultFilePath = Defines.MailObjectData.DefaultFilePath
                dr.Object_Description = Defines.MailObjectData.Description
                dr.Object_HasItems = False
                dr.Object_Icon = Defines.MailObjectData.Icon
                dr.Object_Icon_Path = Defines.MailObjectData.Icon_Path
                dr.Object_Name = Defines.MailObjectData.Name
                dr.Object_Version = Defines.MailObjectData.Version
                dt.Rows.Add(dr)
                itl.Update(dt)
            End If
        Finally
            tlconn.Disconnect()
        End Try

    End Sub

    ''' <summary>
    ''' For example, "TLTasks" becomes "X_TLTasks_", and an empty name gives "" so no prefix is
    ''' added.
    ''' </summary>
    Public Shared Function GetPrefix(ByVal PluginName As String) As String
        If PluginName = "" Then Return ""
        Return String.Format("X_{0}_", PluginName)
    End Function

    ''' <summary>
    ''' Adds the definition when IndexOf does not find it. It then processes the core tables joined
    ''' with this plugin's prefixed tables in one pass. RegisterPluginTableDefs is not rerun here,
    ''' and m_dbTable is not changed.
    ''' </summary>
    Friend Sub addObjectDef(ByVal obj As TLPluginDef)

        Dim corec As New TLDatabaseVersions
        Dim k As String
        Dim tlist As String()
        Dim slist As New ArrayList
        If m_PluginDefList.IndexOf(obj) < 0 Then
            m_PluginDefList.Add(obj)
        End If
        For Each k In corec.TableDefs.Keys
            slist.Add(corec.TableDefs(k).Name)
        Next
        tlist = New String(slist.Count) {}
        slist.CopyTo(tlist)
        Dim plTable As TLTableDefArray

        plTable = obj.PluginTableDef
        If Not plTable Is Nothing Then
            plTable.AddNamePrefix(GetPrefix(obj.PluginName), tlist)
            corec.TableDefs.Join(plTable)
            corec.TableDefs.Process(m_connstr, TLDbConnection.ConvertDatabaseType(m_dbtype))
        End If
    End Sub

End Class
End Namespace
