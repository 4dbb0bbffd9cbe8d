Imports Defines
Public Class TLNode
    'one node in the runtime-built TLTree
    Public SubNodes As TLNodesList 'SubNodes of this node
    Public NodeName As String   'name of the node: most often the tablename
    Public NodeValue As String    'one output field of the record can be displayed here
    ''' <summary>
    ''' Set to the grouping level (0 for the first grouping column) on group nodes and -1 on
    ''' data leaves; FindByValue matches on it.
    ''' </summary>
    Public NodeNum As Integer   'posititon o this node in the whole tree
    Public NodeType As Enumerations.TLTreeNodeType     'node or data type
    Public Data As DataRow      'all data of the current record is here
    Public NodeKey As ArrayList     'primary keys of this node
    Public ContainerID As Long = -1   'will be filled later
End Class
