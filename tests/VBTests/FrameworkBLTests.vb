Imports System.IO
Imports System.Reflection
Imports System.Web.UI
Imports AldeRix.TLFrameworkBL
Imports AldeRix.TLFrameworkBL.Enumerations
Imports AldeRix.TLFrameworkBL.Exceptions
Imports AldeRix.TLUpgradeManager
Imports TLPluginUtils
Imports TLPluginUtils.Enumerations
Imports TLPluginUtils.Enumerations.Defines
Imports Xunit

Public Class FrameworkBLTests
    <Fact>
    Public Sub ConfigurationSavesAndLoadsSortedKeys()
        Dim file As String = Path.GetTempFileName()
        Try
            Dim c As New Configuration()
            c.Add("zeta", "1")
            c.Add("alpha", "a=b")
            c.SaveToFile(file)
            Assert.Equal("alpha = a=b" & vbCrLf & "zeta = 1", IO.File.ReadAllText(file))

            Dim back As New Configuration()
            back.Add("old", "x")
            back.LoadFromFile(file)
            Assert.Equal({"alpha", "zeta"}, back.Keys)
            Assert.Equal("a=b", back("alpha"))
        Finally
            IO.File.Delete(file)
        End Try
        Assert.Throws(Of Exception)(Sub() Call New Configuration().LoadFromFile(file))
    End Sub

    <Fact>
    Public Sub CompressionRoundTrips()
        Dim data As Byte() = Text.Encoding.UTF8.GetBytes(New String("x"c, 1000) & "end")
        Dim packed As Byte() = Compression.Compress(data)
        Assert.True(packed.Length < data.Length)
        Assert.Equal(data, Compression.Decompress(packed))
    End Sub

    <Fact>
    Public Sub EncryptionHashesInputWithSalt()
        Dim enc As New TLEncryption()
        ' SHA1 of "abc", upper-case hex.
        Assert.Equal("A9993E364706816ABA3E25717850C26C9CD0D89D", enc.ComputeHash("ab", "c"))
        Dim salt As String = enc.GenerateSalt()
        Assert.NotEqual(salt, enc.GenerateSalt())
        Assert.NotEqual(enc.ComputeHash("pw", salt), enc.ComputeHash("pw", enc.GenerateSalt()))
    End Sub

    Private Shared Function PluginTables(defs As TLTableDefArray, pluginName As String, core As TLTableDefArray) As TLTableDefArray
        defs.AddNamePrefix(PluginKit.TLPluginObjectList.GetPrefix(pluginName), core.Values.Select(Function(t) t.Name).ToArray())
        Return defs
    End Function

    <Fact>
    Public Sub PlatformSchemaValidatesAndTranslatesForEveryServer()
        Dim schema As TLTableDefArray = New TLDatabaseVersions().TableDefs
        Assert.Equal(51, schema.Count)
        schema.Join(PluginTables(New TLTaskTableDefs().TableDefs, "TLTasks", New TLDatabaseVersions().TableDefs))
        schema.Join(PluginTables(New TLDiscussionTableDefs().TableDefs, "TLDiscussion", New TLDatabaseVersions().TableDefs))
        Assert.NotNull(schema.FindByFullName("X_TLTasks_TBLTLTASKS"))
        Assert.Equal("tblFolders", schema.FindByFullName("X_TLTasks_TBLTLTASKS").GetForeignKeys().Single(Function(k) k.KeyName = "FK_Task_Folder").DepTableName)

        GetType(TLTableDefArray).GetMethod("CheckForeignKeys", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(schema, Nothing)
        Dim seq As List(Of TLCommand) = New TLSeqGenerator().GetSequence(New TLTableDefInfoArray(), schema)
        For Each server As TLServerType In {TLServerType.MsSql, TLServerType.Access, TLServerType.Firebird}
            schema.Validate(server)
            Dim tr As ITLTranslatorBase = TLTranslatorFactory.GetTranslator(server)
            Dim sql As String() = seq.Select(Function(c) tr.TranslateCommand(c)).ToArray()
            Assert.Contains(sql, Function(s) s.ToUpper().Contains("CREATE TABLE") AndAlso s.ToUpper().Contains("TBLCONTAINERS"))
            Assert.Contains(sql, Function(s) s.ToUpper().Contains("X_TLTASKS_TBLTLTASKS"))
        Next
        Dim mssql As String() = seq.Select(Function(c) TLTranslatorFactory.GetTranslator(TLServerType.MsSql).TranslateCommand(c)).ToArray()
        Assert.Contains("ALTER TABLE [tblContainers] ADD CONSTRAINT [FK_tblC_tblCD] FOREIGN KEY ([ContainerDate_ID]) REFERENCES [tblContainerDates] ([ContainerDate_ID])", mssql)
    End Sub

    Private Shared Sub ApplyCoreFilter(list As TLTableJoinerList, filter As TLKernelDataFilter)
        GetType(TLTableJoinerList).GetMethod("ApplyCoreFilter", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list, {filter})
    End Sub

    Private Shared Function KernelJoin() As TLTableJoinerList
        Dim list As New TLTableJoinerList()
        Dim tasks As TLTableDef = New TLTaskTableDefs().TableDefs.FindByFullName("TBLTLTASKS")
        list.AddTableDef(tasks, Nothing, , "", "TLTasks")
        list.AddContainerJoiner("TLTasks", "tblTLTasks", "Task_ID")
        Return list
    End Function

    <Fact>
    Public Sub ContainerJoinerChainsTheKernelTables()
        Dim list As TLTableJoinerList = KernelJoin()
        Assert.Equal({"", "tblObjects_Kernel", "tblAttachments_Kernel", "tblContainers_Kernel", "tblUsers_Kernel", "tblContainerDates_Kernel", "tblPriority_Kernel"},
                     list.Items.Select(Function(j) j.tablealias))
        Dim attach As TLTableJoiner = list.FindTableDefByAlias("tblAttachments", "tblAttachments_Kernel")
        Dim fk As TLTableDefJoinerFK = attach.foreignKeyList.Single()
        Assert.Equal("Attachment_Object_Type_ID", fk.FKey.ColumnName)
        Assert.Equal("tblObjects_Kernel", fk.DepTableAlias)
        Assert.Equal("Owner_User_ID", list.FindTableDefByAlias("tblUsers", "tblUsers_Kernel").foreignKeyList.Single().FKey.ColumnName)
        Assert.Equal(TLRelations.LeftOuterJoin, list.Item(6).relation)
        Assert.All(list.Item(1).tableConditionList.Concat(attach.tableConditionList), Sub(c) Assert.Equal(TLCondType.ctJoin, c.condType))
        Dim objectTable As TLJoinerCondition = attach.FindConditionByColumn("Attachment_Object_Table").Single()
        Assert.Equal({"X_TLTASKS_TBLTLTASKS"}, objectTable.SQLParameters)
        Assert.Equal(TLCondition.CondEQ, objectTable.SQLCondition)

        Assert.Throws(Of EMoreOnePluginsInSQL)(Sub() list.AddContainerJoiner("TLOther", "t", "id"))
        Assert.Throws(Of ETableDefJoinerAlreadyExists)(Sub() list.AddContainerJoiner("TLTasks", "tblTLTasks", "Task_ID"))
    End Sub

    <Fact>
    Public Sub CoreFilterPutsStatusUserAndDateConditionsOnTheKernelTables()
        Dim list As TLTableJoinerList = KernelJoin()
        Dim filter As New TLKernelDataFilter()
        filter.Status = TLContainerStatus.Complete
        filter.AddUserFilter(7, TLContainerUserType.Owner)
        filter.AddUserFilter(9, TLContainerUserType.Requester)
        filter.AddDateFilter(#1/2/2020 9:07:00 AM#, #1/5/2020#, TLContainerDateType.Due)
        filter.AddDateFilter(Nothing, Nothing, TLContainerDateType.Complete)
        ApplyCoreFilter(list, filter)

        Dim cnt As TLTableJoiner = list.FindTableDefByAlias("tblContainers", "tblContainers_Kernel")
        Assert.Equal({"2"}, cnt.FindConditionByColumn("Status").Single().SQLParameters)
        Assert.Equal({"7"}, cnt.FindConditionByColumn("Owner_User_ID").Single().SQLParameters)
        Assert.Equal({"9"}, cnt.FindConditionByColumn("User_ID").Single().SQLParameters)
        Dim dates As TLTableJoiner = list.FindTableDefByAlias("tblContainerDates", "tblContainerDates_Kernel")
        Dim due As TLJoinerCondition = dates.FindConditionByColumn("DueDate").Single()
        Assert.Equal(TLCondition.CondBetween, due.SQLCondition)
        Assert.Equal({"2020-1-2 9:7", "2020-1-5  0:0"}, due.SQLParameters)
        Assert.Equal(TLCondition.CondISNULL, dates.FindConditionByColumn("EndDate").Single().SQLCondition)
        Assert.All(cnt.tableConditionList.Where(Function(c) Not c.Core), Sub(c) Assert.Equal(TLCondType.ctWhere, c.condType))

        Dim all As TLTableJoinerList = KernelJoin()
        Dim notShared As New TLKernelDataFilter()
        notShared.Status = TLContainerStatus.__ALL_CONTAINERS_EXCLUDE_UNSHARED
        ApplyCoreFilter(all, notShared)
        Dim st As TLJoinerCondition = all.FindTableDefByAlias("tblContainers", "tblContainers_Kernel").FindConditionByColumn("Status").Single()
        Assert.Equal(TLCondition.CondOut, st.SQLCondition)
        Assert.Equal({"8", "7"}, st.SQLParameters)
    End Sub

    <Fact>
    Public Sub NodeListFindsTheSubNodesOfAKeyedValue()
        Dim root As New TLNodesList()
        Dim a As TLNode = root.AddItem("tblFolders", Nothing, TLTreeNodeType.tntNode, New ArrayList({1}))
        a.NodeValue = "Docs"
        a.SubNodes = New TLNodesList()
        Dim b As TLNode = a.SubNodes.AddItem("tblFolders", Nothing, TLTreeNodeType.tntNode, New ArrayList({2}))
        b.NodeValue = "Specs"
        b.NodeNum = 1
        b.SubNodes = New TLNodesList()

        Assert.Same(a.SubNodes, root.FindByValue("Docs", 0, New ArrayList({1})))
        Assert.Same(b.SubNodes, root.FindByValue("Specs", 1, New ArrayList({"2"})))
        Assert.Null(root.FindByValue("Specs", 1, New ArrayList({3})))
        Assert.Same(b, root(0).SubNodes(0))
        root.AddItem("tblFolders", Nothing, TLTreeNodeType.tntNode, New ArrayList({3}))
        Assert.Null(root.FindByValue("Plans", 0, Nothing))
    End Sub

    <Fact>
    Public Sub TreeViewNodeListKeepsOneRootPerType()
        Dim l As New TLTreeViewNodeList()
        l.AddFolder(5, 6)
        l.AddFolder(True)
        l.AddUser()
        Assert.Equal(2, l.NodeList.Count)
        Assert.Equal(5L, l.NodeList(0).Root)
        Assert.Equal(6L, l.NodeList(0).Condition)
        Assert.True(l.IsUserExists)
        Assert.False(l.IsCategoryExists)
        l.RemoveFolders()
        Assert.False(l.IsFolderExists)
        Assert.Equal(TLTreeViewType.tvtUser, l.NodeList.Single().NodeType)
    End Sub

    <Fact>
    Public Sub DashboardItemRendersItsFrame()
        Dim item As New DashboardItem()
        Assert.Equal("", item.URL)
        item.URL = "Gadgets/Calendar.aspx"
        Dim sw As New StringWriter()
        item.RenderControl(New HtmlTextWriter(sw))
        Assert.Contains("<iframe id='ContentWindow' width='100%' height='100%' src='Gadgets/Calendar.aspx' runat='server'></iframe>", sw.ToString())
        item.URL = "Gadgets/Notes.aspx?owner=O'Brien"
        sw = New StringWriter()
        item.RenderControl(New HtmlTextWriter(sw))
        Assert.Contains("src='Gadgets/Notes.aspx?owner=O&#39;Brien'", sw.ToString())
    End Sub
End Class
