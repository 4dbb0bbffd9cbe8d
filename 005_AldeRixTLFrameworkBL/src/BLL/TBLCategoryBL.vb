' Builds and edits a hierarchy of categories (folders) stored as rows whose Parent_Category_ID
' points at another row, with null meaning top level. TBLCategoryBL extends the generated table
' adapter, so the row queries it calls come from that adapter. Each helper BL object it creates is
' handed the same SQLTransaction and m_dbtype. Read paths turn the rows into a web TreeView, an
' indented ID-to-name Dictionary for drop-downs, or a flat TLFolderTree list. Write paths add,
' rename, move and delete folders, and IsCategoryUnderParent walks parent links upward to test
' ancestry. Rows whose Disabled is set are hidden unless bShowDisabled is passed, and in the tree
' and dictionary views a hidden row also hides everything beneath it.
Imports AldeRix.TLFrameworkBL.DAL
Imports AldeRix.TLFrameworkBL.Exceptions
Imports AldeRix.TLFrameworkBL.Enumerations
Imports AldeRix.TLDBUtils.Enumerations
Imports AldeRix.TLDBUtils

Namespace BLL

    Public Class TBLCategoryBL
        Inherits DAL.TLCategoryTableAdapters.tblCategoryTableAdapter


        ''' <summary>
        ''' Stores the caller's transaction and database type on the inherited adapter members;
        ''' methods below pass both to every other BL object they create, so those objects are built
        ''' with the same transaction and database type.
        ''' </summary>
        Public Sub New(ByVal tran As OleDb.OleDbTransaction, ByVal dbtype As TLDBTYPE)
            MyBase.New()
            Me.m_dbtype = dbtype
            Me.SQLTransaction = tran
        End Sub
        ' Maybe called recursive.
        Private Sub MakeCategoryTree(ByVal treeCtrl As System.Web.UI.WebControls.TreeView, ByVal dt As TLCategory.tblCategoryDataTable, ByVal ParentNode As System.Web.UI.WebControls.TreeNode,
                                     Optional ByVal bShowDisabled As Boolean = False)
            ' Adds one node per visible row whose parent ID equals the parent node's Value, placed
            ' under ParentNode or at the top of treeCtrl when it is Nothing, then recurses into
            ' each new node. Every call scans all of dt, so the work grows with rows times nodes.
            ' Example: rows 1 (no parent), 2 (parent 1) and 3 (parent 2) give 1 at the top, 2
            ' under 1 and 3 under 2.
            Dim row As TLCategory.tblCategoryRow
            Dim node As System.Web.UI.WebControls.TreeNode

            Dim lParentFolder As Long
            Dim lTmpParentFolder As Long

            ' A Nothing parent means top level; rows with a null Parent_Category_ID count as
            ' parent 0 below, so they match here. Node values hold Category_ID as text, hence CLng
            ' on the way back.
            If ParentNode Is Nothing Then
                lParentFolder = 0
            Else
                lParentFolder = CLng(ParentNode.Value)
            End If
            Dim sFolderName As String


            For Each row In dt.Rows
                ' A row is kept when bShowDisabled is True or its Disabled is null or False; a
                ' hidden row never becomes a node, so its whole subtree is left out too.
                If bShowDisabled Or Not (Not row.IsDisabledNull AndAlso row.Disabled) Then
                    sFolderName = row.Category_Name
                    If String.IsNullOrEmpty(sFolderName) Then
                        sFolderName = "Unspecified folder" 'rad tree view complais about this name (Category name cannot be empty). i.e. no folders
                    End If

                    lTmpParentFolder = 0
                    If Not row.IsParent_Category_IDNull Then
                        lTmpParentFolder = row.Parent_Category_ID
                    End If

                    If lTmpParentFolder = lParentFolder Then
                        'create node
                        node = New System.Web.UI.WebControls.TreeNode(sFolderName, row.Category_ID.ToString)

                        'add node
                        If ParentNode Is Nothing Then
                            treeCtrl.Nodes.Add(node)
                        Else
                            ParentNode.ChildNodes.Add(node)
                        End If

                        'make child folders
                        MakeCategoryTree(treeCtrl, dt, node, bShowDisabled)
                    End If
                End If
            Next

        End Sub
        'Load category list as tree
        Public Sub LoadCategoryTree(ByVal treeCtrl As System.Web.UI.WebControls.TreeView, Optional ByVal RootCategory As Long = 0,
                                    Optional ByVal bShowDisabled As Boolean = False)

            ' load all TC Folders
            If treeCtrl Is Nothing Then
                Exit Sub
            End If
            Dim RootNode As System.Web.UI.WebControls.TreeNode = Nothing

            ' One table read feeds the whole build, and MakeCategoryTree only filters it in
            ' memory.
            Dim dt As TLCategory.tblCategoryDataTable = Me.GetAll()

            ' With RootCategory above 0, the matching visible row becomes the single top node and
            ' the tree is built below it. If no row matches, or that row is disabled, RootNode
            ' stays Nothing and the full tree from the top level is built instead.
            If RootCategory > 0 Then
                Dim row As TLCategory.tblCategoryRow
                For Each row In dt.Rows
                    If bShowDisabled Or Not (Not row.IsDisabledNull AndAlso row.Disabled) Then
                        If row.Category_ID = RootCategory Then
                            RootNode = New System.Web.UI.WebControls.TreeNode(row.Category_Name, row.Category_ID.ToString)
                            treeCtrl.Nodes.Add(RootNode)
                            Exit For
                        End If
                    End If
                Next
            End If
            MakeCategoryTree(treeCtrl, dt, RootNode, bShowDisabled)
        End Sub

        'Load category list to combo ctrl
        Public Sub LoadCategoryList(ByVal cmbCtrl As System.Web.UI.WebControls.DropDownList, Optional ByVal rootCategory As Long = 0, Optional ByVal bShowDisabled As Boolean = False)

            ' The dictionary overload returns Long IDs and names; a Dictionary enumerates
            ' KeyValuePair items, whose Key and Value properties become each option's value and
            ' text.
            cmbCtrl.DataSource = LoadCategoryList(rootCategory, bShowDisabled)
            cmbCtrl.DataValueField = "Key"
            cmbCtrl.DataTextField = "Value"
            cmbCtrl.DataBind()
        End Sub

        ''' <summary>
        ''' Lists the workshop's root category subtree with disabled folders hidden; a root ID of 0
        ''' falls through to the listing of all top-level trees.
        ''' </summary>
        Public Function LoadCategoryListByWorkshopID(ByVal WorkshopID As Long) As Dictionary(Of Long, String)
            Dim tblWorkshops As New TBLWorkshopsBL(Me.SQLTransaction, Me.m_dbtype)
            Dim rootCategory As Long = tblWorkshops.GetRootCategoryIDByWorkshopID(WorkshopID)

            Return LoadCategoryList(rootCategory)
        End Function


        ' this is recursive function!
        Public Function LoadCategoryList(Optional ByVal rootCategoryID As Long = 0, Optional ByVal bShowDisabled As Boolean = False) As Dictionary(Of Long, String)
            ' Maps Category_ID to an indented name; entries are added parent first, then each
            ' child's subtree in turn.
            Dim cmbData As New Dictionary(Of Long, String)


            ' ID 0 makes every visible folder from GetRootFolders a start point. A nonzero ID is
            ' started from directly, and its own Disabled flag is not checked, so a disabled root
            ' still appears.
            If rootCategoryID = 0 Then
                ' load all categories
                ' get root categories
                Dim dt As TLCategory.tblCategoryDataTable = Me.GetRootFolders
                Dim row As TLCategory.tblCategoryRow

                For Each row In dt.Rows
                    If bShowDisabled Or Not (Not row.IsDisabledNull AndAlso row.Disabled) Then
                        LoadCategoryListRecursive(row.Category_ID, cmbData, 0, bShowDisabled)
                    End If
                Next

            Else
                ' we use post-order traversing to JOIN in correct order i.e. folders after parent folder
                ' we don't want to check permissions (since if for example an author has read-only rights in a container, it won't be displayed in the
                ' listing of Current Org TCs whereas they should be able to see the links of containers)
                LoadCategoryListRecursive(rootCategoryID, cmbData, 0, bShowDisabled)

            End If

            Return cmbData
        End Function

        ''' <summary>
        ''' Adds categoryID at the given depth, then each visible child one level deeper, depth
        ''' first. Example: root 1 with children 2 and 4, and 3 under 2, adds 1 as "-- A", 2 as
        ''' "---- B", 3 as "------ C", then 4 as "---- D".
        ''' </summary>
        Private Sub LoadCategoryListRecursive(ByVal categoryID As Long, ByVal list As Dictionary(Of Long, String), Optional ByVal depth As Integer = 0, Optional ByVal bShowDisabled As Boolean = False)
            ' traverse rootCategoryID
            ' we use post-order traversing to JOIN in correct order i.e. folders after parent folder
            ' find root category
            Dim dt As TLCategory.tblCategoryDataTable = Me.GetByID(categoryID)

            ' An ID with no row adds nothing, which also ends this branch of the recursion.
            If dt Is Nothing OrElse dt.Rows.Count = 0 Then
                Exit Sub
            End If

            ' add parent folder first
            Dim row As TLCategory.tblCategoryRow = dt.Rows(0)
            Dim sFolderName As String = row.Category_Name
            If String.IsNullOrEmpty(sFolderName) Then
                sFolderName = "Unspecified folder" 'rad tree view complais about this name (Category name cannot be empty). i.e. no folders
            End If
            ' Depth 0 gives "-- Name" and depth 1 gives "---- Name".
            sFolderName = String.Format("{0} {1}", GetIndentString(depth), sFolderName)
            ' Dictionary.Add throws ArgumentException if this ID is already present, so a category
            ' reached twice stops the whole listing.
            list.Add(categoryID, sFolderName)

            ' add children folder
            Dim dtFolders As TLCategory.tblCategoryDataTable = Me.GetChildFolders(categoryID)
            For Each row In dtFolders.Rows
                If bShowDisabled Or Not (Not row.IsDisabledNull AndAlso row.Disabled) Then
                    LoadCategoryListRecursive(row.Category_ID, list, depth + 1, bShowDisabled)
                End If

            Next


        End Sub

        Private Function GetIndentString(ByVal depth As Integer) As String
            Dim i As Integer
            Dim sIndent As String = ""

            ' The loop runs depth + 1 times, so depth 0 yields "--" and depth 2 yields "------"; a
            ' negative depth yields an empty string.
            For i = 0 To depth
                sIndent &= "--"
            Next

            Return sIndent
        End Function


        ' This function will create or reuse an existing category by name
        Public Function CreateCategoryByName(ByVal Parent_Category_ID As Long, ByVal Category_Name As String) As Long
            ' Nothing or an empty name returns 0 without touching the database.
            If Category_Name Is Nothing OrElse Category_Name = "" Then
                Return 0
            End If
            ' check for existence 
            Dim cmd As New OleDb.OleDbCommand("select Category_ID from tblCategory where upper(Category_name)=?")
            cmd.Parameters.Add(New OleDb.OleDbParameter("Category_Name", Category_Name.ToUpper))
            cmd.Connection = Connection
            cmd.Transaction = SQLTransaction
            ' Load reads every match and closes the reader before the parent checks run their
            ' own commands.
            Dim found As New DataTable
            found.Load(cmd.ExecuteReader)
            Dim dt As TLCategory.tblCategoryDataTable
            For Each foundRow As DataRow In found.Rows
                ' An existing folder is reused only if it lies anywhere below Parent_Category_ID,
                ' not only as a direct child. With parent 0 every folder lies below it.
                If Parent_Category_ID = 0 OrElse Me.IsCategoryUnderParent(Parent_Category_ID, foundRow("Category_ID")) Then
                    Return foundRow("Category_ID")
                End If

            Next
            ' With no qualifying match, a new enabled row is inserted under the parent, or at top
            ' level for 0.
            dt = New TLCategory.tblCategoryDataTable
            Dim row As TLCategory.tblCategoryRow = dt.NewtblCategoryRow
            If Parent_Category_ID = 0 Then
                row.SetParent_Category_IDNull()
            Else
                row.Parent_Category_ID = Parent_Category_ID
            End If
            row.Category_Name = Category_Name
            row.Disabled = False
            dt.AddtblCategoryRow(row)
            Me.Update(dt)
            ' The returned ID is whatever the row holds after Update has written it.
            Return row.Category_ID
        End Function
        'Validate that given category is exists under given parent ID
        Public Function IsCategoryUnderParent(ByVal Parent_Category_ID As Long, ByVal Category_ID As Long) As Boolean
            ' Walks upward one parent per call, with two GetByID reads each time. Example with 5
            ' under 3 under 1: (1, 5) finds parent 3, which is not 1, so it recurses to (1, 3),
            ' finds parent 1 and returns True. A category is never reported as under itself, and a
            ' missing category returns False.
            Dim row As TLCategory.tblCategoryRow = Me.GetParentCategory(Category_ID)
            If row Is Nothing Then ' top level was reached without hitting the parent
                Return False
            ElseIf row.Category_ID = Parent_Category_ID Then
                Return True
            Else ' we search upwards recursively
                Return Me.IsCategoryUnderParent(Parent_Category_ID, row.Category_ID)
            End If
        End Function
        ' load Category as list (for tlfoldertree)
        Public Function LoadCategoryAsList(ByVal WorkshopID As Long, Optional ByVal bShowDisabled As Boolean = False) As List(Of TLFolderTree)
            ' Returns every visible row as a flat node carrying its parent ID, with null mapped to
            ' 0, and leaves nesting to the consumer. Unlike the tree and dictionary views,
            ' children of a disabled folder are still included.
            Dim lst As New List(Of TLFolderTree)

            Dim dt As TLCategory.tblCategoryDataTable = Me.GetAll

            Dim folderNode As TLFolderTree
            For Each row As TLCategory.tblCategoryRow In dt.Rows
                If bShowDisabled Or Not (Not row.IsDisabledNull AndAlso row.Disabled) Then
                    folderNode = New TLFolderTree()
                    folderNode.ID = row.Category_ID
                    folderNode.NodeType = TLTreeViewType.tvtCategory
                    If Not row.IsParent_Category_IDNull Then
                        folderNode.ParentID = row.Parent_Category_ID
                    Else
                        folderNode.ParentID = 0
                    End If
                    folderNode.Text = row.Category_Name

                    lst.Add(folderNode)
                End If
            Next

            Return lst
        End Function
        'Create New Folder, Returns the new folder ID
        Public Function AddCategory(ByVal categoryName As String, Optional ByVal parentCategoryID As Long = 0, _
                                     Optional ByVal inheritsPermission As Boolean = False) As Long
            Dim dt As New TLCategory.tblCategoryDataTable
            Dim row As TLCategory.tblCategoryRow = dt.NewtblCategoryRow

            row.Category_Name = categoryName
            row.Disabled = False

            ' Parent 0 stores a null parent, which makes a top-level folder.
            If parentCategoryID = 0 Then
                row.SetParent_Category_IDNull()
            Else
                row.Parent_Category_ID = parentCategoryID
            End If

            ' True stores 1. False leaves the column null, which IsCategoryInheritsPermissions
            ' also reads as inheriting.
            If inheritsPermission Then
                If inheritsPermission Then
                    row.Inherits_Permission = CType(1, Long)
                Else
                    row.Inherits_Permission = CType(0, Long)
                End If
            Else
                row.SetInherits_PermissionNull()
            End If

            dt.AddtblCategoryRow(row)
            Me.Update(dt)

            Return row.Category_ID
        End Function
        ' Edit existing Folder
        Public Sub EditCategory(ByVal CategoryID As Long, ByVal categoryName As String, Optional ByVal parentCategoryID As Long = 0, _
                                     Optional ByVal inheritsPermission As Boolean = False, Optional ByVal _disabled As Boolean = False)
            ' An unknown CategoryID changes nothing. Name and Disabled are always overwritten.
            Dim dt As TLCategory.tblCategoryDataTable = Me.GetByID(CategoryID)
            If dt.Rows.Count > 0 Then
                Dim row As TLCategory.tblCategoryRow = dt.Rows(0)

                row.Category_Name = categoryName
                row.Disabled = _disabled
                ' A nonzero parentCategoryID moves the folder. A value of 0 keeps the current
                ' parent, so this method cannot move a folder to top level.
                If parentCategoryID Then
                    ' Moving a folder under itself or a descendant would form a parent loop, which
                    ' the upward walk in IsCategoryUnderParent would follow without end. Example:
                    ' with 5 under 3, moving 3 under 5 finds 3 above 5 and throws.
                    If parentCategoryID = CategoryID OrElse IsCategoryUnderParent(CategoryID, parentCategoryID) Then
                        Throw New ArgumentException("A folder cannot be placed under itself or one of its subfolders.", "parentCategoryID")
                    End If
                    row.Parent_Category_ID = parentCategoryID
                End If
                ' False leaves the stored Inherits_Permission unchanged.
                If inheritsPermission Then
                    If inheritsPermission Then
                        row.Inherits_Permission = CType(1, Long)
                    Else
                        row.Inherits_Permission = CType(0, Long)
                    End If
                End If
                Me.Update(dt)

            End If
        End Sub

        ''' <summary>
        ''' Counts only containers linked directly to this category; subfolders are checked when the
        ''' recursive delete reaches them.
        ''' </summary>
        Private Function IsContainerInCategory(ByVal CategoryID As Long) As Boolean
            Dim tblContainers As New TBLContainersBL(Me.SQLTransaction, Me.m_dbtype)
            Dim dt As TLContainers.tblContainersDataTable = tblContainers.GetByCategoryID(CategoryID)
            Return dt.Rows.Count > 0
        End Function

        ''' <summary>
        ''' Deletes a folder and, depth first, all its subfolders, after repointing workshop-user
        ''' rows that reference it.
        ''' </summary>
        Public Sub DeleteCategory(ByVal CategoryID As Long)
            Dim dt As TLCategory.tblCategoryDataTable = Me.GetByID(CategoryID)
            If dt.Rows.Count > 0 Then
                Dim row As TLCategory.tblCategoryRow = CType(dt.Rows(0), TLCategory.tblCategoryRow)

                ' check for containers in this category
                If IsContainerInCategory(row.Category_ID) Then
                    Throw New EContainerInCategory(String.Format("Folder '{0}' contains one or more items", row.Category_Name))
                End If

                ' check for categories for items
                Dim tblWorkshopUsers As New TBLWorkshopUsersBL(Me.SQLTransaction, Me.m_dbtype)

                ' Each workshop-user row tied to this category is set back to its workshop's root
                ' category; rows whose workshop has no root above 0 are left as they are.
                Dim wsDT As TLWorkshopUsers.tblWorkshopUsersDataTable = tblWorkshopUsers.GetByCategoryID(CategoryID)
                Dim wsRow As TLWorkshopUsers.tblWorkshopUsersRow
                Dim RootCategoryID As Long
                Dim tblWorkshops As New TBLWorkshopsBL(Me.SQLTransaction, Me.m_dbtype)
                For Each wsRow In wsDT.Rows
                    If Not wsRow.IsCategory_IDNull Then
                        RootCategoryID = tblWorkshops.GetRootCategoryIDByWorkshopID(wsRow.Workshop_ID)
                        If RootCategoryID > 0 Then
                            tblWorkshopUsers.UpdateRootCategory(wsRow.Workshop_ID, wsRow.User_ID, RootCategoryID)
                        End If
                    End If
                Next

                ' now check for children categories
                Dim children As TLCategory.tblCategoryDataTable = Me.GetChildFolders(CategoryID)
                ' Children are deleted before this row, so no remaining row still names it as
                ' parent. Each call repeats the container check and user repointing for its own
                ' subtree.
                For Each childRow As TLCategory.tblCategoryRow In children
                    Me.DeleteCategory(childRow.Category_ID)
                Next

                row.Delete()
                Me.Update(dt)
            End If
        End Sub

        ''' <summary>
        ''' A missing category returns False. A null Inherits_Permission counts as inheriting;
        ''' otherwise any value above 0 does.
        ''' </summary>
        Public Function IsCategoryInheritsPermissions(ByVal CategoryID As Long) As Boolean
            Dim dt As TLCategory.tblCategoryDataTable = Me.GetByID(CategoryID)
            If dt.Rows.Count = 0 Then
                Return False
            Else
                Dim row As TLCategory.tblCategoryRow = dt.Rows(0)
                If row.IsInherits_PermissionNull Then
                    Return True
                Else
                    Return row.Inherits_Permission > 0
                End If
            End If
        End Function

        ''' <summary>
        ''' Returns the parent's row, or Nothing when the category is missing or top level. The
        ''' parent lookup takes row 0 directly, so a parent ID with no row raises an exception
        ''' instead of returning Nothing.
        ''' </summary>
        Public Function GetParentCategory(ByVal CategoryID As Long) As TLCategory.tblCategoryRow
            Dim dt As TLCategory.tblCategoryDataTable = Me.GetByID(CategoryID)
            If dt.Rows.Count > 0 Then
                Dim row As TLCategory.tblCategoryRow = CType(dt.Rows(0), TLCategory.tblCategoryRow)
                If Not row.IsParent_Category_IDNull Then
                    Return Me.GetByID(row.Parent_Category_ID)(0)
                Else
                    Return Nothing
                End If
            End If
            Return Nothing
        End Function

        ''' <summary>
        ''' Returns Nothing when the ID has no row.
        ''' </summary>
        Public Function GetCategoryNameByID(ByVal CategoryID As Long) As String
            Dim dt As TLCategory.tblCategoryDataTable = Me.GetByID(CategoryID)
            If dt.Rows.Count = 0 Then
                Return Nothing
            Else
                Dim row As TLCategory.tblCategoryRow = dt.Rows(0)
                Return row.Category_Name
            End If
        End Function

    End Class

End Namespace

Namespace Exceptions

    ''' <summary>
    ''' Thrown by DeleteCategory when a folder or one of its subfolders still has containers; the
    ''' message names that folder.
    ''' </summary>
    Public Class EContainerInCategory
        Inherits System.Exception

        Public Sub New(ByVal Message As String)
            MyBase.New(Message)
        End Sub
    End Class

End Namespace
