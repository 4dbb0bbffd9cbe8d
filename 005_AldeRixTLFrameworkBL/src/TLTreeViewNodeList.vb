Imports System
Imports System.Collections.Generic
Imports AldeRix.TLFrameworkBL.Enumerations
Imports AldeRix.TLFrameworkBL.IO

''' <summary>
''' Holds the root tree entries. Each Add method keeps at most one entry per type, so a list
''' filled through them has at most one user, one folder and one category entry.
''' </summary>
<Serializable()> _
Public Class TLTreeViewNodeList
    Private nlList As New List(Of TLTreeViewNode)
    Public ReadOnly Property NodeList() As List(Of TLTreeViewNode)
        Get
            'return the inner List
            Return nlList
        End Get
    End Property


    Public ReadOnly Property IsFolderExists() As Boolean
        Get
            'determine if there is a folder treenodes
            Dim tmpNode As TLTreeViewNode
            For Each tmpNode In nlList
                If tmpNode.NodeType = TLTreeViewType.tvtFolder Then
                    Return True
                End If
            Next
            Return False
        End Get
    End Property
    Public ReadOnly Property IsCategoryExists() As Boolean
        Get
            'determines if there is a category treenodes
            Dim tmpNode As TLTreeViewNode
            For Each tmpNode In nlList
                If tmpNode.NodeType = TLTreeViewType.tvtCategory Then
                    Return True
                End If
            Next
            Return False
        End Get
    End Property
    Public ReadOnly Property IsUserExists() As Boolean
        Get
            'determines if there is an user treenodes
            Dim tmpNode As TLTreeViewNode
            For Each tmpNode In nlList
                If tmpNode.NodeType = TLTreeViewType.tvtUser Then
                    Return True
                End If
            Next
            Return False
        End Get
    End Property

    ''' <summary>
    ''' The root entry uses 0 for both ids.
    ''' </summary>
    Public Sub AddUser(Optional ByVal bShowAll As Boolean = False)
        'adds root user treenodes if not exists

        If Me.IsUserExists Then Exit Sub
        Dim tnUsr As New TLTreeViewNode(TLTreeViewType.tvtUser, 0, 0, bShowAll)
        nlList.Add(tnUsr)
    End Sub
    ''' <summary>
    ''' The guard checks only the type. An existing user entry, whatever its ids, makes this
    ''' call do nothing and keeps the old ids.
    ''' </summary>
    Public Sub AddUser(ByVal root_id As Integer, Optional ByVal user_id As Integer = 0)
        'adds prespecified user treenodes if not yet exists
        If Me.IsUserExists Then Exit Sub
        Dim tnUsr As New TLTreeViewNode(TLTreeViewType.tvtUser, root_id, user_id, False)
        nlList.Add(tnUsr)
    End Sub
    Public Sub AddFolder(Optional ByVal bShowAll As Boolean = False)
        'adds root Folder treenodes if not exists
        If Me.IsFolderExists Then Exit Sub
        Dim tnFolder As New TLTreeViewNode(TLTreeViewType.tvtFolder, 0, 0, bShowAll)
        nlList.Add(tnFolder)
    End Sub
    ''' <summary>
    ''' As with users, an existing folder entry blocks this call regardless of its ids.
    ''' </summary>
    Public Sub AddFolder(ByVal root_folder_id As Integer, Optional ByVal folder_id As Integer = 0)
        'adds prespecified Folder treenodes if not yet exists
        If Me.IsFolderExists Then Exit Sub
        Dim tnFolder As New TLTreeViewNode(TLTreeViewType.tvtFolder, root_folder_id, folder_id, False)
        nlList.Add(tnFolder)
    End Sub
    Public Sub AddCategory(Optional ByVal bShowAll As Boolean = False)
        'adds root category treenodes if not exists
        If Me.IsCategoryExists Then Exit Sub
        Dim tnCategory As New TLTreeViewNode(TLTreeViewType.tvtCategory, 0, 0, bShowAll)
        nlList.Add(tnCategory)
    End Sub
    Public Sub AddCategory(ByVal root_category_id As Integer, Optional ByVal category_id As Integer = 0)
        'adds prespecified category treenodes if not exists
        If Me.IsCategoryExists Then Exit Sub
        Dim tnCategory As New TLTreeViewNode(TLTreeViewType.tvtCategory, root_category_id, category_id, False)
        nlList.Add(tnCategory)
    End Sub

    Public Sub RemoveFolders()
        'removes the folder treenode from the List
        Dim tnFolder As TLTreeViewNode
        ' Only the first folder entry is removed. Leaving the loop right after Remove is
        ' required, since changing a List during For Each makes the next iteration throw.
        For Each tnFolder In NodeList
            If tnFolder.NodeType = TLTreeViewType.tvtFolder Then
                NodeList.Remove(tnFolder)
                Exit Sub
            End If
        Next
    End Sub

End Class
