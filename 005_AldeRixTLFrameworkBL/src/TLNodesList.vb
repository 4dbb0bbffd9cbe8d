' A typed ArrayList of TLNode that forms one level of the tree; each node's SubNodes list holds
' the next level. TLTree adds nodes to these lists and uses FindByValue to find, anywhere below a
' list, the child list of the node already standing for a given value, level number and key list,
' so equal groups are merged instead of duplicated.
Imports Defines
Public Class TLNodesList
    Inherits ArrayList

    Default Public Shadows ReadOnly Property Item(ByVal index As Integer) As TLNode
        Get
            ' The cast throws InvalidCastException if an object other than a TLNode was put in
            ' through the inherited Add.
            Return CType(MyBase.Item(index), AldeRix.TLFrameworkBL.TLNode)
        End Get
    End Property

    Public Function AddItem(ByVal _nodeName As String, ByVal _dataRow As DataRow, ByVal _nodeType As Enumerations.TLTreeNodeType, ByVal _nodekey As ArrayList) As TLNode
        Dim newItem As New TLNode
        newItem.NodeName = _nodeName
        newItem.NodeType = _nodeType
        newItem.Data = _dataRow
        ' SubNodes stays Nothing here, so a FindByValue match on such a node returns Nothing, the
        ' same result its callers get for no match.
        newItem.SubNodes = Nothing
        newItem.NodeKey = _nodekey
        Me.Add(newItem)
        Return newItem
    End Function

    'Find the TLNodesList of a node
    Public Function FindByValue(ByVal s As String, ByVal num As Integer, ByVal _nodekey As ArrayList) As TLNodesList
        Dim curNode As TLNode

        Dim curNodeList As TLNodesList

        ' A missing key list counts as empty, so it matches only nodes without keys; nodes with a
        ' Nothing key list get an empty one assigned below.
        If _nodekey Is Nothing Then
            _nodekey = New ArrayList()
        End If

        'First stat on current level
        For Each curNode In Me
            If curNode.NodeType = Enumerations.TLTreeNodeType.tntNode Then
                If curNode.NodeKey Is Nothing Then
                    curNode.NodeKey = New ArrayList
                End If
                ' Keys match when both lists have the same count and equal ToString text at each
                ' position, so a key stored as the number 5 matches the string "5".
                If curNode.NodeValue = s And curNode.NodeNum = num And _nodekey.Count = curNode.NodeKey.Count Then

                    Dim i As Integer = 0
                    Dim _retval As Boolean = True
                    For i = 0 To _nodekey.Count - 1
                        If _nodekey(i).ToString <> curNode.NodeKey(i).ToString Then
                            _retval = False
                            Exit For
                        End If

                    Next
                    If _retval Then

                        'ITT KULDUNK A SUBNODE-OT VISSZA
                        '------------------------------
                        Return curNode.SubNodes
                        '------------------------------
                    End If

                End If
            End If
        Next

        'If we have not found it, we will search through the subnodes

        For Each curNode In Me
            'recursive
            If Not curNode.SubNodes Is Nothing Then
                curNodeList = curNode.SubNodes.FindByValue(s, num, _nodekey)
                If Not curNodeList Is Nothing Then

                    Return curNodeList
                End If
            End If
        Next
        Return Nothing
    End Function

End Class
