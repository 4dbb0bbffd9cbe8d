' Collects TLTableJoiner entries that describe the tables, aliases, join keys, columns and
' conditions of one SQL query, plus the single plugin whose tables the query targets.
' AddContainerJoiner and AddContainerDBJoiner build a fixed chain of kernel tables under "_Kernel"
' aliases (objects, then attachments, then containers and the tables hanging off containers). Each
' table in that chain is linked to an earlier alias through a named foreign key, and the builders
' record the main plugin, table and field. Every table goes through AddTableDef into
' AddTableDefByList, which rejects a repeated non-blank alias. ApplyCoreFilter then adds status,
' user and date conditions to joiners with no plugin name whose table is tblContainers or
' tblContainerDates, such as the ones the builders add.
Imports AldeRix.TLFrameworkBL.Exceptions
Imports AldeRix.TLDBUtils
Imports AldeRix.TLPluginUtils
Imports AldeRix.TLPluginUtils.Enumerations
Imports AldeRix.TLPluginUtils.Enumerations.Defines
Imports AldeRix.TLUpgradeManager

Public Class TLTableJoinerList
    Private m_FirstCount As Integer
    ''' <summary>
    ''' Stays empty until a container builder or the MainPlugin setter fills it; once set, a builder
    ''' called for a different plugin throws EMoreOnePluginsInSQL.
    ''' </summary>
    Private m_MainPlugin As String = ""
    Private m_MainPluginTable As String = ""
    Private m_MainPluginField As String = ""
    Private m_Distinct As Boolean = False
    ''' <summary>
    ''' Joiners in the order they were added; Item and DeleteTableDef index into this order.
    ''' </summary>
    Private m_joiners As New List(Of TLTableJoiner)
    ''' <summary>
    ''' Set to True by both container builders; only the property setter clears it.
    ''' </summary>
    Private m_ContainerAdded As Boolean

    ''' <summary>
    ''' Returns every joiner whose table name matches under SameText, in list order, or an empty
    ''' list when none does; one table can appear several times under different aliases.
    ''' </summary>
    Public Function FindTableDefByName(tableName As String) As List(Of TLTableJoiner)
        Dim res As New List(Of TLTableJoiner)()
        For Each _tableDef In m_joiners
            If SameText(_tableDef.TableDef.Name, tableName) Then
                res.Add(_tableDef)
            End If
        Next

        Return res
    End Function

    ''' <summary>
    ''' Returns the first joiner matching both table name and alias, or Nothing when none matches.
    ''' </summary>
    Public Function FindTableDefByAlias(tableName As String, table_alias As String) As TLTableJoiner
        Dim res As TLTableJoiner = Nothing
        For Each _tableDef In m_joiners
            If SameText(_tableDef.TableDef.Name, tableName) And SameText(_tableDef.TableAlias, table_alias) Then
                res = _tableDef
                Exit For
            End If
        Next

        Return res
    End Function

    Public Property FirstCount() As Integer
        Get
            Return m_FirstCount
        End Get
        Set(Value As Integer)
            m_FirstCount = Value
        End Set
    End Property

    Public Property ContainerAdded() As Boolean
        Get
            Return m_ContainerAdded
        End Get
        Set(Value As Boolean)
            m_ContainerAdded = Value
        End Set
    End Property

    Public Property Distinct() As Boolean
        Get
            Return m_Distinct
        End Get
        Set(Value As Boolean)
            m_Distinct = Value
        End Set
    End Property

    ''' <summary>
    ''' Scans the table's foreign keys and returns the first whose KeyName matches, or Nothing; the
    ''' builders pass the result straight into TLTableDefJoinerFK without checking it.
    ''' </summary>
    Public Function FindFKByName(table As TLTableDef, fk_Name As String) As TLForeignKeyCommand
        Dim tfk As TLForeignKeyCommand = Nothing
        For Each fk In table.GetForeignKeys
            If SameText(fk.KeyName, fk_Name) Then
                tfk = fk
                Exit For
            End If
        Next

        Return tfk
    End Function

    ''' <summary>
    ''' Builds the kernel join chain for one plugin's container rows and returns the attachments
    ''' joiner. Calling it twice on the same list fails even for the same plugin, because the second
    ''' AddTableDef for "tblObjects_Kernel" hits the duplicate-alias check.
    ''' </summary>
    Public Function AddContainerJoiner(plugin_Name As String, _
                                       main_PluginTable As String, _
                                       main_PluginField As String) As TLTableJoiner
        ' A new TLDatabaseVersions supplies the table definitions that are looked up by full name
        ' below.
        Dim TLDBVer As New TLDatabaseVersions()

        ' An empty m_MainPlugin means no plugin has been registered yet. For example, after a call
        ' for plugin "A", a call for "B" throws with a message naming "A".
        If Not m_MainPlugin = "" And Not SameText(m_MainPlugin, plugin_Name) Then
            Throw New EMoreOnePluginsInSQL(String.Format("SQL query already contains plugin tables for plugin {0}", m_MainPlugin))
        End If

        m_MainPlugin = plugin_Name
        m_MainPluginTable = main_PluginTable
        m_MainPluginField = main_PluginField

        ' tblObjects is the root of the chain, so it gets no foreign key; its rows are limited to
        ' those whose Object_Name equals the plugin name.
        Dim obj_Table As TLTableDef = TLDBVer.TableDefs.FindByFullName("tblObjects")
        Dim table_Joiner As TLTableJoiner = AddTableDef(obj_Table, Nothing, , "tblObjects_Kernel")
        table_joiner.AddCoreCondition("Object_Name", TLCondition.__EQUALS, plugin_Name, TLCondType.__AND)

        Dim attachment_table As TLTableDef = TLDBVer.TableDefs.FindByFullName("tblAttachments")

        Dim cc_tabledef As TLTableDef = TLDBVer.TableDefs.FindByFullName("tblContainers")

        Dim usr_tabledef As TLTableDef = TLDBVer.TableDefs.FindByFullName("tblUsers")

        Dim cd_tabledef As TLTableDef = TLDBVer.TableDefs.FindByFullName("tblContainerDates")

        Dim p_tabledef As TLTableDef = TLDBVer.TableDefs.FindByFullName("tblPriority")

        ' The two aliases given to TLTableDefJoinerFK must be the same strings passed to
        ' AddTableDef for the child and the parent tables, or the join refers to an alias that
        ' does not exist.
        Dim fc As TLForeignKeyCommand = FindFKByName(attachment_table, "FK_tblAttachments_tblObjects")

        Dim tfk As New TLTableDefJoinerFK(fc, "tblAttachments_Kernel", "tblObjects_Kernel")

        Dim attach_tabledef As TLTableJoiner = AddTableDef(attachment_table, tfk, , "tblAttachments_Kernel")

        attach_tabledef.AddCoreCondition("Attachment_Object_ID", TLCondition.__EQUALS, Nothing, TLCondType.__AND)

        If String.IsNullOrWhiteSpace(m_MainPlugin) Then
            m_MainPlugin = plugin_Name
        End If

        If String.IsNullOrWhiteSpace(m_MainPluginTable) Then
            m_MainPluginTable = main_PluginTable
        End If

        If String.IsNullOrWhiteSpace(m_MainPluginField) Then
            m_MainPluginField = main_PluginField
        End If


        ' Leaves out attachments whose type flag is 0.
        attach_tabledef.AddCoreCondition("Attachment_Type_Flag", TLCondition.__NOT_EQUALS, "0", TLCondType.__AND)
        Dim object_table As String = main_PluginTable

        ' For any plugin except TLDatabasePlugin (compared after ToUpper), the attachment must
        ' point at X_{plugin}_{table} in upper case. For example, plugin "Tasks" with table
        ' "Items" gives "X_TASKS_ITEMS".
        If Not plugin_Name.ToUpper().Equals("TLDatabasePlugin".ToUpper()) Then
            object_table = $"X_{plugin_Name}_{main_PluginTable}"
            attach_tabledef.AddCoreCondition("Attachment_Object_Table", TLCondition.__EQUALS, object_table.ToUpper(), TLCondType.__AND, , , object_table.ToUpper())
        Else
            ' For the database plugin, table "DBS" matches an empty Attachment_Object_Table, and
            ' any other table matches its own name in upper case.
            If main_PluginTable.ToUpper().Equals("DBS") Then
                attach_tabledef.AddCoreCondition("Attachment_Object_Table", TLCondition.__EQUALS_EMPTY_FIELD, Nothing, TLCondType.__AND)
            Else
                attach_tabledef.AddCoreCondition("Attachment_Object_Table", TLCondition.__EQUALS, object_table.ToUpper(), TLCondType.__AND)
            End If

        End If

        ' Exposes Attachment_ID under the name TLTreeDefs.TLMainAttachmentID.
        attach_tabledef.AddColumn("Attachment_ID", TLTreeDefs.TLMainAttachmentID, False)

        ' Containers are joined from attachments and are the parent alias for the users, dates and
        ' priority joins below.
        fc = FindFKByName(attachment_table, "FK_tblAttachments_tblContainers")
        tfk = New TLTableDefJoinerFK(fc, "tblAttachments_Kernel", "tblContainers_Kernel")

        Dim c_table_joiner As TLTableJoiner = AddTableDef(cc_tabledef, tfk, , "tblContainers_Kernel")
        c_table_joiner.AddColumn("owner_user_id", "", True)

        ' The owner's user row supplies user_fullname, aliased owner_name, and user_email.
        fc = FindFKByName(cc_tabledef, "FK_TBLCONTAINERS_TBLUSERS1")
        tfk = New TLTableDefJoinerFK(fc, "tblContainers_Kernel", "tblUsers_Kernel")
        Dim u_table_joiner As TLTableJoiner = AddTableDef(usr_tabledef, tfk, , "tblUsers_Kernel")
        u_table_joiner.AddColumn("user_fullname", "owner_name", False)
        u_table_joiner.AddColumn("user_email", "", False)

        ' No columns are added here, but this joiner is the tblContainerDates entry that
        ' ApplyCoreFilter attaches date conditions to.
        fc = FindFKByName(cc_tabledef, "FK_tblC_tblCD")
        tfk = New TLTableDefJoinerFK(fc, "tblContainers_Kernel", "tblContainerDates_Kernel")
        Dim cd_table_joiner As TLTableJoiner = AddTableDef(cd_tabledef, tfk, , "tblContainerDates_Kernel")

        fc = FindFKByName(cc_tabledef, "FK_tblContainers_Priority")
        tfk = New TLTableDefJoinerFK(fc, "tblContainers_Kernel", "tblPriority_Kernel")
        ' Priority is the only join in the chain given TLRelations.__LEFT; the other joins leave
        ' relation as Nothing.
        Dim p_table_joiner As TLTableJoiner = AddTableDef(p_tabledef, tfk, TLRelations.__LEFT, "tblPriority_Kernel")
        m_ContainerAdded = True
        Return attach_tabledef
    End Function

    ''' <summary>
    ''' Builds the same objects, attachments, containers, dates and priority chain for the fixed
    ''' plugin TLDatabasePlugin, using Row_ID as the main field. Unlike AddContainerJoiner, it joins
    ''' no users table and adds no columns. Its Attachment_Object_Table condition uses tableName as
    ''' given, through AddCondition and without ToUpper.
    ''' </summary>
    Public Function AddContainerDBJoiner(tableName As String) As TLTableJoiner
        Dim TLDBVer As New TLDatabaseVersions()

        Dim pluginName As String = "TLDatabasePlugin"

        ' This is the same single-plugin guard as in AddContainerJoiner, here checked against the
        ' fixed database plugin name.
        If Not m_MainPlugin = "" And Not SameText(m_MainPlugin, pluginName) Then
            Throw New EMoreOnePluginsInSQL(String.Format("SQL query already contains plugin tables for plugin {0}", m_MainPlugin))
        End If

        m_MainPlugin = pluginName
        m_MainPluginTable = tableName
        m_MainPluginField = "Row_ID"

        Dim obj_Table As TLTableDef = TLDBVer.TableDefs.FindByFullName("tblObjects")
        Dim table_Joiner As TLTableJoiner = AddTableDef(obj_Table, Nothing, , "tblObjects_Kernel")
        table_joiner.AddCoreCondition("Object_Name", TLCondition.__EQUALS, pluginName, TLCondType.__AND)

        Dim attachment_table As TLTableDef = TLDBVer.TableDefs.FindByFullName("tblAttachments")
        Dim cc_tabledef As TLTableDef = TLDBVer.TableDefs.FindByFullName("tblContainers")

        Dim fc As TLForeignKeyCommand = FindFKByName(attachment_table, "FK_tblAttachments_tblObjects")
        Dim tfk As New TLTableDefJoinerFK(fc, "tblAttachments_Kernel", "tblObjects_Kernel")
        Dim attach_tabledef As TLTableJoiner = AddTableDef(attachment_table, tfk, , "tblAttachments_Kernel")
        attach_tabledef.AddCoreCondition("Attachment_Object_ID", TLCondition.__EQUALS, Nothing, TLCondType.__AND)
        attach_tabledef.AddCoreCondition("Attachment_Type_Flag", TLCondition.__NOT_EQUALS, "0", TLCondType.__AND)
        attach_tabledef.AddCondition("Attachment_Object_Table", TLCondition.__EQUALS, tableName, TLCondType.__AND)

        fc = FindFKByName(attachment_table, "FK_tblAttachments_tblContainers")
        tfk = New TLTableDefJoinerFK(fc, "tblAttachments_Kernel", "tblContainers_Kernel")
        ' table_Joiner is reused for each later join; only the attachments joiner is returned.
        table_Joiner = AddTableDef(cc_tabledef, tfk, , "tblContainers_Kernel")


        Dim cd_tabledef As TLTableDef = TLDBVer.TableDefs.FindByFullName("tblContainerDates")

        Dim p_tabledef As TLTableDef = TLDBVer.TableDefs.FindByFullName("tblPriority")

        fc = FindFKByName(cc_tabledef, "FK_tblC_tblCD")
        tfk = New TLTableDefJoinerFK(fc, "tblContainers_Kernel", "tblContainerDates_Kernel")
        table_Joiner = AddTableDef(cd_tabledef, tfk, , "tblContainerDates_Kernel")


        fc = FindFKByName(cc_tabledef, "FK_tblContainers_Priority")
        tfk = New TLTableDefJoinerFK(fc, "tblContainers_Kernel", "tblPriority_Kernel")
        table_Joiner = AddTableDef(p_tabledef, tfk, TLRelations.__LEFT, "tblPriority_Kernel")

        m_ContainerAdded = True
        Return attach_tabledef
    End Function


    ''' <summary>
    ''' Maps a user filter type to a tblContainers column name; any other value yields "", which
    ''' ApplyCoreFilter would pass on as the column.
    ''' </summary>
    Private Function GetRealUserField(ut As TLContainerUserType) As String


        Select Case ut
            Case TLContainerUserType.__LAST_OWNER
                Return "Last_Owner_User_ID"
            Case TLContainerUserType.__STAGE_OWNER
                Return "Stage_Owner_User_ID"
            Case TLContainerUserType.__REQUESTOR
                Return "User_ID"
            Case TLContainerUserType.__USER
                Return "Owner_User_ID"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' Maps a date filter type to a tblContainerDates column; __COMPLETE_DATE maps to EndDate. Any
    ''' other value yields "".
    ''' </summary>
    Private Function GetRealDateField(dt As TLContainerDateType) As String
        Select Case dt
            Case TLContainerDateType.__DUE_DATE
                Return "DueDate"
            Case TLContainerDateType.__START_DATE
                Return "StartDate"
            Case TLContainerDateType.__COMPLETE_DATE
                Return "EndDate"
            Case TLContainerDateType.__VIEWED_DATE
                Return "ViewedDate"
            Case TLContainerDateType.__ASSIGNED_DATE
                Return "AssignedDate"
            Case Else
                Return ""
        End Select
    End Function


    ''' <summary>
    ''' Does nothing for a Nothing filter. Otherwise it adds conditions to every matching joiner, so
    ''' if two such joiners exist, both receive the same conditions.
    ''' </summary>
    Friend Sub ApplyCoreFilter(datafilter As TLPluginUtils.TLKernelDataFilter)
        If datafilter Is Nothing Then
            Return
        End If

        For Each joiner As TLTableJoiner In m_joiners
            If joiner.PluginName = "" And SameText( joiner.TableDef.Name, "tblContainers")
                ' __UNDEFINED adds no status condition. __ALL_CONTAINERS_EXCLUDE_UNSHARED becomes
                ' NOT IN (unshared, new), and any other status becomes an equality on its numeric
                ' value as text. CByte raises OverflowException for a value outside 0 to 255.
                If datafilter.Status <> TLContainerStatus.__UNDEFINED Then
                    If datafilter.Status <> TLContainerStatus.__ALL_CONTAINERS_EXCLUDE_UNSHARED Then
                        joiner.AddCondition("Status", TLCondition.__EQUALS, CStr(CByte(datafilter.Status)))
                    Else
                        Dim st_vals As New List(Of String)
                        st_vals.Add(CStr(CByte(TLContainerStatus.__UNSHARED)))
                        st_vals.Add(CStr(CByte(TLContainerStatus.__NEW)))
                        joiner.AddCondition("Status", TLCondition.__NOT_IN, st_vals)
                    End If
                End If
            End If

            If joiner.PluginName = "" And SameText( joiner.TableDef.Name, "tblContainers")
                ' Each user filter adds one equality between its mapped column and UserID as text,
                ' so several filters add several conditions.
                If datafilter.UserFilters.Count > 0 Then
                    For Each uf As TLPluginUtils.TLKernelUserFilter In datafilter.UserFilters
                        joiner.AddCondition(GetRealUserField(uf.UserType), TLCondition.__EQUALS, uf.UserID.ToString)
                    Next
                End If
            End If

            If joiner.PluginName = "" And SameText( joiner.TableDef.Name, "tblContainerDates")
                If datafilter.DateFilters.Count > 0 Then
                    For Each df As TLPluginUtils.TLKernelDateFilter In datafilter.DateFilters
                        ' A start or end year of 1 or less (the year of a default DateTime) is
                        ' treated as unset, and the field gets a __NULL_DATE condition with no
                        ' values instead of a range.
                        If df.DateStart.Year <= 1 Or df.DateEnd.Year <= 1 Then
                            joiner.AddCondition(GetRealDateField(df.DateField), TLCondition.__NULL_DATE, New List(Of String))
                        Else

                            ' Month, day, hour and minute are not zero-padded and seconds are
                            ' dropped; for example, hour 9 and minute 5 are written as 9:5.
                            Dim vals As New List(Of String)
                            vals.Add(String.Format("{0}-{1}-{2} {3}:{4}", df.DateStart.Year, df.DateStart.Month,                                                                               df.DateStart.Day, df.DateStart.Hour, df.DateStart.Minute))
                            vals.Add(String.Format("{0}-{1}-{2}  {3}:{4}", df.DateEnd.Year, df.DateEnd.Month,                                                                          df.DateEnd.Day, df.DateEnd.Hour, df.DateEnd.Minute))
                            joiner.AddCondition(GetRealDateField(df.DateField), TLCondition.__BETWEEN, vals)
                        End If
                    Next
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Appends one joiner for tableDef with the given join keys and returns it. A blank alias skips
    ''' the uniqueness check, so several unaliased joiners can coexist. A non-blank alias that is
    ''' already used (compared with SameText) throws ETableDefJoinerAlreadyExists before anything is
    ''' added.
    ''' </summary>
    Public Function AddTableDefByList(tableDef As TLTableDef, fkeyList As List(Of TLTableDefJoinerFK), Optional relation As TLRelations = Nothing, Optional table_alias As String = "", _
                                      Optional plugin_Name As String = "") As TLTableJoiner
        ' plugin_Name is trimmed before it is stored on the joiner, so a name of spaces is stored
        ' as "" and is then among the plugin-less joiners ApplyCoreFilter filters.
        plugin_Name = Trim(plugin_Name)
        For Each tablejoiner In m_joiners
            If SameText(tablejoiner.TableAlias, table_alias) And Not Trim(table_alias) = "" Then
                Throw New ETableDefJoinerAlreadyExists(String.Format("Table with alias {0} already exists", table_alias))
            End If
        Next

        ' TLTableJoiner takes an array of definitions, so the single table is wrapped in a
        ' one-item TLTableDefArray.
        Dim _tbDefaList As New TLTableDefArray
        _tbDefaList.Add(tableDef)
        Dim _tbj As New TLTableJoiner(_tbDefaList, fkeyList, table_alias, relation, plugin_Name, True)
        m_joiners.Add(_tbj)

        Return _tbj
    End Function

    ''' <summary>
    ''' Wraps a single join key in a list, or passes Nothing when fkey is Nothing, as for the
    ''' tblObjects root joiner, and then delegates to AddTableDefByList.
    ''' </summary>
    Public Function AddTableDef(tableDef As TLTableDef, fkey As TLTableDefJoinerFK, Optional relation As TLRelations = Nothing, Optional table_alias As String = "", _
                                      Optional plugin_Name As String = "") As TLTableJoiner

        Dim fkeyList As List(Of TLTableDefJoinerFK) = Nothing
        If fkey IsNot Nothing Then
            fkeyList = New List(Of TLTableDefJoinerFK)
            fkeyList.Add(fkey)
        End If

        Return AddTableDefByList(tableDef, fkeyList, relation, table_alias, plugin_Name)

    End Function

    ''' <summary>
    ''' Removes the joiner by reference; if it is absent, List.Remove just returns False. MainPlugin
    ''' and ContainerAdded are left as they are.
    ''' </summary>
    Public Sub RemoveTableDef(tableDefJoiner As TLTableJoiner)
        m_joiners.Remove(tableDefJoiner)
    End Sub

    ''' <summary>
    ''' Throws ArgumentOutOfRangeException when index is outside the list.
    ''' </summary>
    Public Sub DeleteTableDef(index As Int32)
        m_joiners.RemoveAt(index)
    End Sub

    Public Property MainPlugin() As String
        Get
            Return m_MainPlugin
        End Get
        Set(Value As String)
            m_MainPlugin = Value
        End Set
    End Property

    Public Property MainPluginTable() As String
        Get
            Return m_MainPluginTable
        End Get
        Set(Value As String)
            m_MainPluginTable = Value
        End Set
    End Property

    Public Property MainPluginField() As String
        Get
            Return m_MainPluginField
        End Get
        Set(Value As String)
            m_MainPluginField = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter hands out the live list, so changes made by callers affect this object. The
    ''' setter replaces the list without running the alias check.
    ''' </summary>
    Public Property Items As List(Of TLTableJoiner)
        Get
            Return m_joiners
        End Get

        Set(value As List(Of TLTableJoiner))

            m_joiners = value
        End Set
    End Property

    Public Default ReadOnly Property Item(index As Int32) As TLTableJoiner
        Get
            Return m_joiners(index)
        End Get
    End Property

End Class
