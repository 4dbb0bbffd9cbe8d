' Stand-in for Telerik's RadTreeView web control (namespace Telerik.WebControls), which can't be
' had here. It holds only what 005 calls: a tree of nodes with text, value and context menu name,
' and the tree's list of context menus.

Public Class RadTreeView
    Public ReadOnly Property Nodes As New RadTreeNodeCollection
    Public ReadOnly Property ContextMenus As New List(Of Object)
End Class

Public Class RadTreeNode
    Public Property Text As String
    Public Property Value As String
    Public Property ContextMenuName As String
    Public ReadOnly Property Nodes As New RadTreeNodeCollection
End Class

Public Class RadTreeNodeCollection
    Inherits List(Of RadTreeNode)
End Class
