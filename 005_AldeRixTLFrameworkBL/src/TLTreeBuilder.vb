' Builds a server-side TreeView from an ordered list of level definitions. Each level is made of
' categories, plugin folders or workshop users loaded from the database, and is attached below the
' nodes of the level before it. Every node created is also recorded in m_TreeList with its level,
' a slash-joined ID key and a mandatory flag. After the database work, FillFullTree uses these
' records to prune nodes whose keys were not requested. FillRadTree then copies the finished tree
' into Telerik RadTree nodes, adding context menus and folder permissions.
Imports Telerik.WebControls
Imports System.Web.UI.WebControls
Imports AldeRix.TLFrameworkBL.BLL
Imports AldeRix.TLFrameworkBL.Enumerations
Imports AldeRix.TLFrameworkBL.TLTreeDefs

Friend Class TLTreeBuilder
    ''' <summary>
    ''' Bookkeeping for one created node. Level is the index of the level definition that made it,
    ''' and key is the ID path compared against keyList.
    ''' </summary>
    Private Class TLTreeNodeData
        Public Sub New(ByVal _node As TreeNode, _Level As Integer, _key As String, _mandatory As Boolean)
            node = _node
            Level = _Level
            key = _key
            manadatory = _mandatory
            NeedRemove = 0
        End Sub

        Public node As TreeNode
        Public Level As Integer
        Public key As String
        Public NeedRemove As Integer '0-not defined, 1-not removed, 2-need remove
        Public manadatory As Boolean
    End Class

    Private m_frw As TLFrameWorkBL
    Private m_TreeList As List(Of TLTreeNodeData)

    Public Sub New(ByVal _tlFramework As TLFrameWorkBL)
        m_frw = _tlFramework
        m_TreeList = New List(Of TLTreeNodeData)
    End Sub

    ''' <summary>
    ''' RootCategory picks the first items: above zero, only the item with that ID; zero, only items
    ''' with ParentID 0; below zero, all items. Unless bFirtEntry is set, an item must also have a
    ''' ParentID equal to the ID after ';' in ParentNode.Value. The recursive call passes -1 and
    ''' False, so it adds the whole subtree. It reuses ParentKey, level and the mandatory flag, so
    ''' with ParentKey "5" an item 9 and its child 11 get keys "5/9" and "5/11".
    ''' </summary>
    Private Sub MakeTreeFromDictionary(ByVal treeViewCtrl As TreeView, ByVal dic As List(Of TLFolderTree), ByVal ParentNode As TreeNode, ByVal RootCategory As Long, ByVal ParentKey As String, level As Integer, ismandatory As Boolean, Optional ByVal bFirtEntry As Boolean = False)
        For Each fld As TLFolderTree In dic
            Dim bFirstNodeCriteria As Boolean = True
            If RootCategory > 0 Then
                bFirstNodeCriteria = fld.ID = RootCategory
            ElseIf RootCategory = 0 Then
                bFirstNodeCriteria = fld.ParentID = 0
            ElseIf RootCategory < 0 Then
                bFirstNodeCriteria = True 'everything
            End If


            If bFirstNodeCriteria Then
                If Not bFirtEntry Then
                    If Not ParentNode Is Nothing Then
                        If CLng(Split(ParentNode.Value, ";")(1)) = fld.ParentID Then
                            bFirstNodeCriteria = True
                        Else
                            bFirstNodeCriteria = False
                        End If
                    End If
                End If
            End If

            If bFirstNodeCriteria Then
                Dim nodeTypeName As String = ""
                If fld.NodeType = TLTreeViewType.tvtCategory Then
                    nodeTypeName = CategoryTreeNodeName
                ElseIf fld.NodeType = TLTreeViewType.tvtFolder Then
                    nodeTypeName = FolderTreeNodeName
                ElseIf fld.NodeType = TLTreeViewType.tvtUser Then
                    nodeTypeName = UserTreeNodeName
                End If
                ' The value is the node type name and the ID joined by ';'. The ParentID check
                ' above and FillRadTree both split it back apart.
                Dim nFld As TreeNode = New TreeNode(fld.Text, nodeTypeName & ";" & fld.ID)
                If ParentKey = "" Then
                    m_TreeList.Add(New TLTreeNodeData(nFld, level, fld.ID.ToString(), ismandatory))
                Else
                    m_TreeList.Add(New TLTreeNodeData(nFld, level, ParentKey & "/" & fld.ID, ismandatory))
                End If
                If ParentNode Is Nothing Then
                    treeViewCtrl.Nodes.Add(nFld)
                Else
                    ParentNode.ChildNodes.Add(nFld)
                End If
                MakeTreeFromDictionary(treeViewCtrl, dic, nFld, -1, ParentKey, level, ismandatory)
            End If
        Next
    End Sub

    ''' <summary>
    ''' When a level finds the tree empty, it creates root nodes. Otherwise it walks m_TreeList from
    ''' the end, so records appended during the walk are not visited, and attaches the matching
    ''' items below each node of the previous level. At index 1, the items go below every recorded
    ''' node.
    ''' </summary>
    Private Sub FillFullTree(ByVal treeViewCtrl As TreeView, ByVal ParentNode As TreeNode, ByVal treeNodes As TLTreeViewNodeList, ByVal keyList As List(Of String), PluginName As String)
        treeViewCtrl.Nodes.Clear()
        m_TreeList.Clear()

        Dim FolderParentKey As String = ""

        Dim WorkshopRoot As Long = m_frw.GetRootWorkshopFolder(m_frw.WorkshopID)
        m_frw.tlconn.Connect()
        ' All four data objects share the connection's transaction; the Finally block disconnects
        ' even if loading throws.
        Dim tblObjects As TBLObjectsBL = New TBLObjectsBL(m_frw.tlconn.GetTransaction.Transaction, m_frw.tlconn.DatabaseServerType)
        Dim tblCategory As TBLCategoryBL = New TBLCategoryBL(m_frw.tlconn.GetTransaction.Transaction, m_frw.tlconn.DatabaseServerType)
        Dim tblFolders As TBLFoldersBL = New TBLFoldersBL(m_frw.tlconn.GetTransaction.Transaction, m_frw.tlconn.DatabaseServerType)
        Dim tblWorkshopUsers As TBLWorkshopUsersBL = New TBLWorkshopUsersBL(m_frw.tlconn.GetTransaction.Transaction, m_frw.tlconn.DatabaseServerType)
        Dim WSRoot As Long
        Try
            For index As Integer = 0 To treeNodes.NodeList.Count - 1

                Dim levelDef As TLTreeViewNode = treeNodes.NodeList(index)
                If levelDef.NodeType = TLTreeViewType.tvtCategory Then

                    Dim dicCategory As List(Of TLFolderTree) = tblCategory.LoadCategoryAsList(m_frw.WorkshopID, False)
                    If treeViewCtrl.Nodes.Count = 0 Then
                        MakeTreeFromDictionary(treeViewCtrl, dicCategory, Nothing, WorkshopRoot, FolderParentKey, index, levelDef.IsMandatory, True)
                    Else
                        For PanelIndex As Integer = m_TreeList.Count - 1 To 0 Step -1
                            If index = 1 Or m_TreeList(PanelIndex).Level = index - 1 Then
                                FolderParentKey = m_TreeList(PanelIndex).key
                                ' The parent key is converted to a number to look up the user's
                                ' root category; a positive result overrides the workshop root.
                                Dim categoryRoot As Long = tblWorkshopUsers.GetRootCategory(m_frw.WorkshopID, CLng(FolderParentKey))
                                WSRoot = WorkshopRoot
                                If categoryRoot > 0 Then WSRoot = categoryRoot
                                MakeTreeFromDictionary(treeViewCtrl, dicCategory, m_TreeList(PanelIndex).node, WSRoot, FolderParentKey, index, levelDef.IsMandatory, True)
                            End If
                        Next

                    End If

                ElseIf levelDef.NodeType = TLTreeViewType.tvtFolder Then
                    ' Folder levels are skipped without a plugin name, because folders are loaded
                    ' by the plugin's object ID.
                    If Not Trim(PluginName) = "" Then
                        Dim FoldersList As List(Of TLFolderTree)

                        Dim objPluginID As Long = tblObjects.GetObjectID(PluginName, False)
                        FoldersList = tblFolders.LoadFoldersAsList(m_frw.WorkshopID, objPluginID)
                        If treeViewCtrl.Nodes.Count = 0 Then
                            MakeTreeFromDictionary(treeViewCtrl, FoldersList, Nothing, WorkshopRoot, FolderParentKey, index, levelDef.IsMandatory, True)
                        Else
                            For PanelIndex As Integer = m_TreeList.Count - 1 To 0 Step -1
                                If index = 1 Or m_TreeList(PanelIndex).Level = index - 1 Then
                                    FolderParentKey = m_TreeList(PanelIndex).key
                                    ' RootCategory 0 with bFirtEntry True skips the ParentID
                                    ' check, so every top-level folder is added under each parent
                                    ' node.
                                    MakeTreeFromDictionary(treeViewCtrl, FoldersList, m_TreeList(PanelIndex).node, 0, FolderParentKey, index, levelDef.IsMandatory, True)
                                End If
                            Next
                        End If
                    End If
                ElseIf levelDef.NodeType = TLTreeViewType.tvtUser Then
                    Dim FoldersList As List(Of TLFolderTree)
                    FoldersList = tblWorkshopUsers.LoadUsersAsList(m_frw.WorkshopID)
                    If treeViewCtrl.Nodes.Count = 0 Then
                        MakeTreeFromDictionary(treeViewCtrl, FoldersList, Nothing, 0, FolderParentKey, index, levelDef.IsMandatory, True)
                    Else
                        For PanelIndex As Integer = m_TreeList.Count - 1 To 0 Step -1
                            If index = 1 Or m_TreeList(PanelIndex).Level = index - 1 Then
                                FolderParentKey = m_TreeList(PanelIndex).key
                                MakeTreeFromDictionary(treeViewCtrl, FoldersList, m_TreeList(PanelIndex).node, 0, FolderParentKey, index, levelDef.IsMandatory, True)
                            End If
                        Next
                    End If
                End If
            Next
        Finally
            m_frw.tlconn.Disconnect()
        End Try
        ' Drops one trailing '/' from each key, inside the caller's list, so "5/9/" matches the
        ' recorded key "5/9".
        If Not keyList Is Nothing Then
            For index As Integer = 0 To keyList.Count - 1
                Dim sKey As String = keyList(index)
                If Microsoft.VisualBasic.Right(sKey, 1) = "/" Then
                    sKey = sKey.Remove(sKey.Length - 1)
                    keyList(index) = sKey
                End If
            Next
        End If
        If Not keyList Is Nothing Then
            ' Marks each requested node and all its ancestors as kept (1), finding the ancestors
            ' through their ValuePath. Other non-mandatory nodes that are still undecided become
            ' removable (2). A later descendant match overrides an earlier 2 on an ancestor, and a
            ' kept node is never set to 2. With no keyList, nothing is marked or removed.
            For Each Nd As TLTreeNodeData In m_TreeList
                If keyList.IndexOf(Nd.key) >= 0 Then
                    Dim cNode As TreeNode = Nd.node

                    Dim tnd As TLTreeNodeData = Nd
                    Do While Not tnd Is Nothing
                        tnd.NeedRemove = 1
                        cNode = cNode.Parent
                        If Not cNode Is Nothing Then
                            tnd = FindTnByNode(cNode.ValuePath)
                        Else
                            tnd = Nothing
                        End If
                    Loop

                Else
                    If Not Nd.manadatory Then
                        If Nd.NeedRemove = 0 Then
                            Nd.NeedRemove = 2
                        End If
                    End If
                End If
            Next
        End If
        ' Removes the newest nodes first. A node already detached along with its ancestor is not
        ' found and is skipped. Depth-0 nodes belong to the control's collection; all others
        ' belong to their parent's collection.
        For index As Integer = m_TreeList.Count - 1 To 0 Step -1
            If m_TreeList(index).NeedRemove = 2 Then
                Dim nd As TreeNode = treeViewCtrl.FindNode(m_TreeList(index).node.ValuePath)
                If Not nd Is Nothing Then
                    If nd.Depth = 0 Then
                        treeViewCtrl.Nodes.Remove(nd)
                    Else
                        nd.Parent.ChildNodes.Remove(nd)
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the most recently recorded entry with this ValuePath, or Nothing.
    ''' </summary>
    Private Function FindTnByNode(ByVal _valuePath As String) As TLTreeNodeData
        For index As Integer = m_TreeList.Count - 1 To 0 Step -1
            If m_TreeList(index).node.ValuePath = _valuePath Then
                Return m_TreeList(index)
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Searches below ParentNode depth-first and detaches the node with this ValuePath; an empty
    ''' path does nothing.
    ''' </summary>
    Private Sub RemoveTreeNode(ByVal ParentNode As TreeNode, ByVal _valuePath As String)
        If _valuePath = "" Then Exit Sub
        For Each nd As TreeNode In ParentNode.ChildNodes
            If nd.ValuePath = _valuePath Then
                ParentNode.ChildNodes.Remove(nd)
            Else
                RemoveTreeNode(nd, _valuePath)
            End If
        Next
    End Sub


    Public Sub BuildFullTree(ByVal treeNodes As TLTreeViewNodeList, ByVal treeViewCtrl As TreeView, Optional ByVal keyList As List(Of String) = Nothing, Optional ByVal PluginName As String = "")
        FillFullTree(treeViewCtrl, Nothing, treeNodes, keyList, PluginName)
    End Sub

    ''' <summary>
    ''' Recreates treeNodes recursively as RadTreeNodes. Category and folder nodes get the folder
    ''' menu and a permission of Write, else Read, else an empty string; user nodes get the user
    ''' menu. The value is ValuePath, ';' and the permission, so a writable folder with ValuePath P
    ''' gets "P;Write".
    ''' </summary>
    Friend Sub FillRadTree(ByVal radTreeNodes As RadTreeNodeCollection, ByVal treeNodes As TreeNodeCollection, ByVal PluginName As String)
        ' Permissions are passed to CheckFolderPermission as FolderPermissions member names.
        Dim PermRead As String = System.Enum.GetName(GetType(AldeRix.TLFrameworkBL.Enumerations.FolderPermissions), AldeRix.TLFrameworkBL.Enumerations.FolderPermissions.Read)
        Dim PermWrite As String = System.Enum.GetName(GetType(AldeRix.TLFrameworkBL.Enumerations.FolderPermissions), AldeRix.TLFrameworkBL.Enumerations.FolderPermissions.Write)
        Dim PermNo As String = System.Enum.GetName(GetType(AldeRix.TLFrameworkBL.Enumerations.FolderPermissions), AldeRix.TLFrameworkBL.Enumerations.FolderPermissions.No)

        For Each fldTreeNode As TreeNode In treeNodes
            Dim FldNode As RadTreeNode = New RadTreeNode
            Dim strPerm As String = ""
            FldNode.Text = fldTreeNode.Text
            Dim strValues() As String = fldTreeNode.Value.Split(";"c)
            If strValues(0) = CategoryTreeNodeName Or strValues(0) = FolderTreeNodeName Then
                FldNode.ContextMenuName = "ContextMenuFolder"

                If strValues(0) = CategoryTreeNodeName Then
                    ' Write is checked first, so Read is recorded only when the write check fails.
                    ' Categories are checked without a plugin name.
                    If Me.m_frw.CheckFolderPermission(CLng(strValues(1)), System.Enum.GetName(GetType(AldeRix.TLFrameworkBL.Enumerations.FolderPermissions), AldeRix.TLFrameworkBL.Enumerations.FolderPermissions.Write), "") Then
                        strPerm = PermWrite
                    ElseIf Me.m_frw.CheckFolderPermission(CLng(strValues(1)), PermRead, "") Then
                        strPerm = PermRead
                    End If
                ElseIf strValues(0) = FolderTreeNodeName Then
                    ' Folder permissions are checked in the context of the plugin name.
                    If Me.m_frw.CheckFolderPermission(CLng(strValues(1)), PermWrite, PluginName) Then
                        strPerm = PermWrite
                    ElseIf Me.m_frw.CheckFolderPermission(CLng(strValues(1)), PermRead, PluginName) Then
                        strPerm = PermRead
                    End If
                End If
            ElseIf strValues(0) = UserTreeNodeName Then
                FldNode.ContextMenuName = "ContextMenuUser"
            End If
            FldNode.Value = fldTreeNode.ValuePath & ";" & strPerm
            radTreeNodes.Add(FldNode)

            If fldTreeNode.ChildNodes.Count > 0 Then FillRadTree(FldNode.Nodes, fldTreeNode.ChildNodes, PluginName)
        Next
    End Sub

End Class
