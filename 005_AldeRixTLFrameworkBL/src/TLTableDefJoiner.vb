' Describes one table taking part in a join: its table definitions, a list of TLTableDefJoinerFK
' entries, an alias, a relation kind, and the tree nodes, list columns, filter conditions and sort
' entries collected for it. TLTableDefJoinerFK pairs a foreign-key command with two alias strings.
' AddNode and AddColumn stamp each entry with the name of the first table definition, so table
' must be assigned before either is called. Nodes and columns are kept inside a TLTreeFieldsDef.
' Conditions and sorts are kept in lists that both constructors create.
Imports AldeRix.TLPluginUtils
Imports AldeRix.TLPluginUtils.Enumerations
Imports AldeRix.TLUpgradeManager
Imports System.Web.UI.WebControls

''' <summary>
''' Both constructors leave the aliases as empty strings when none are given.
''' </summary>
Public Class TLTableDefJoinerFK

    Private m_TableAlias As String
    Private m_DepTableAlias As String

    Private m_FK As TLForeignKeyCommand

    Public Sub New()
        m_FK = Nothing
        m_TableAlias = ""
        m_DepTableAlias = ""
    End Sub

    Public Sub New(ByVal fk As TLForeignKeyCommand, Optional ByVal tableAlias As String = "", Optional ByVal depTableAlias As String = "")
        m_FK = fk
        m_TableAlias = tableAlias
        m_DepTableAlias = depTableAlias
    End Sub

    Public Property DepTableAlias() As String
        Get
            Return m_DepTableAlias
        End Get
        Set(ByVal Value As String)
            m_DepTableAlias = Value
        End Set
    End Property

    Public Property TableAlias() As String
        Get
            Return m_TableAlias
        End Get
        Set(ByVal Value As String)
            m_TableAlias = Value
        End Set
    End Property

    Public Property FKey() As TLForeignKeyCommand
        Get
            Return m_FK
        End Get
        Set(ByVal Value As TLForeignKeyCommand)
            m_FK = Value
        End Set
    End Property
End Class

Public Class TLTableJoiner
    ''' <summary>
    ''' Keyed collection of table definitions; tabledef reads and writes it as if it held a single
    ''' table.
    ''' </summary>
    Private m_table As TLTableDefArray
    Private m_foreignKeyList As List(Of TLTableDefJoinerFK)
    Private m_relation As TLRelations
    Private m_tableAlias As String
    Private m_pluginName As String
    Private m_recurse_build As Boolean

    Private m_treefieldsdef As TLTreeFieldsDef
    Private m_tableconditions As List(Of TLJoinerCondition)
    ''' <summary>
    ''' Ordered sort entries; the same column can appear twice only with opposite directions,
    ''' because AddSort first removes an entry with the same column and direction.
    ''' </summary>
    Private m_ConditionSort As List(Of TLConditionSort)


    Public ReadOnly Property ConditionSort() As List(Of TLConditionSort)
        Get
            Return m_ConditionSort
        End Get
    End Property

    ''' <summary>
    ''' Removes at most the first entry whose column equals ColName exactly (case-sensitive) and
    ''' whose direction matches. Leaving the loop right after Remove keeps the For Each from going
    ''' on over the changed list.
    ''' </summary>
    Public Sub RemoveSort(ByVal ColName As String, ByVal Desc As Boolean)
        For Each sc As TLConditionSort In m_ConditionSort
            If Equals(ColName, sc.Column) And (sc.Descent = Desc) Then
                m_ConditionSort.Remove(sc)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Moves an identical entry to the end instead of duplicating it, and returns the new entry's
    ''' index, which is always the last one. Example: with [A asc, B desc], AddSort("A", False)
    ''' gives [B desc, A asc] and returns 1, while AddSort("A", True) appends and returns 2.
    ''' </summary>
    Public Function AddSort(ByVal ColName As String, ByVal Desc As Boolean) As Integer
        RemoveSort(ColName, Desc)
        m_ConditionSort.Add(New TLConditionSort(ColName, Desc))
        Return m_ConditionSort.Count - 1
    End Function

    Public Sub ClearSort()
        If Not m_ConditionSort Is Nothing Then
            m_ConditionSort.Clear()
        End If
    End Sub

    Public Property recurse_build() As Boolean
        Get
            Return m_recurse_build
        End Get
        Set(ByVal Value As Boolean)
            m_recurse_build = Value
        End Set
    End Property

    Public Property relation() As TLRelations
        Get
            Return m_relation
        End Get
        Set(ByVal Value As TLRelations)
            m_relation = Value
        End Set
    End Property


    Public Property table() As TLTableDefArray
        Get
            Return m_table
        End Get
        Set(ByVal Value As TLTableDefArray)
            m_table = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns whichever definition the collection enumerates first, or Nothing when it
    ''' is empty. The setter replaces the whole collection with one holding only the given
    ''' definition, which drops any other joined tables.
    ''' </summary>
    Public Property tabledef() As TLTableDef
        Get
            For Each tblDef As TLTableDef In m_table.Values
                Return tblDef
            Next
            Return Nothing
        End Get
        Set(ByVal Value As TLTableDef)
            m_table = New TLTableDefArray()
            m_table.Add(Value)
        End Set
    End Property

    Public Property foreignKeyList() As List(Of TLTableDefJoinerFK)
        Get
            Return m_foreignKeyList
        End Get
        Set(ByVal Value As List(Of TLTableDefJoinerFK))
            m_foreignKeyList = Value
        End Set
    End Property

    Public Property tablealias() As String
        Get
            Return m_tableAlias
        End Get
        Set(ByVal Value As String)
            m_tableAlias = Value
        End Set
    End Property

    Public Property pluginName() As String
        Get
            Return m_pluginName
        End Get
        Set(ByVal Value As String)
            m_pluginName = Value
        End Set
    End Property

    ''' <summary>
    ''' Both lists are read from TreeFieldsDef on each call, so they follow it if it is replaced.
    ''' </summary>
    Public ReadOnly Property ItemList() As List(Of TLListItemDef)
        Get
            Return Me.m_treefieldsdef.treeListItemsDef
        End Get
    End Property

    Public ReadOnly Property NodeList() As List(Of TLTreeNodeDef)
        Get
            Return Me.m_treefieldsdef.treeNodesDef
        End Get
    End Property

    Public Property TreeFieldsDef() As TLTreeFieldsDef
        Get
            Return m_treefieldsdef
        End Get
        Set(ByVal Value As TLTreeFieldsDef)
            m_treefieldsdef = Value
        End Set
    End Property

    Public Property tableConditionList() As List(Of TLJoinerCondition)
        Get
            Return m_tableconditions
        End Get
        Set(ByVal Value As List(Of TLJoinerCondition))
            m_tableconditions = Value
        End Set
    End Property

    ''' <summary>
    ''' Default construction leaves table and foreignKeyList unset, uses an inner join and turns
    ''' recurse_build off; the parameterised constructor defaults recurse_build to True.
    ''' </summary>
    Public Sub New()
        m_table = Nothing
        m_relation = TLRelations.InnerJoin
        m_foreignKeyList = Nothing
        m_tableAlias = ""
        m_pluginName = ""
        m_treefieldsdef = New TLTreeFieldsDef
        m_tableconditions = New List(Of TLJoinerCondition)
        m_recurse_build = False
        m_ConditionSort = New List(Of TLConditionSort)
    End Sub

    Public Sub New(ByVal table As TLTableDefArray, ByVal foreignKeyList As List(Of TLTableDefJoinerFK), ByVal table_Alias As String, ByVal arelation As TLRelations, Optional ByVal plugin_Name As String = "", Optional ByVal recurse_build As Boolean = True)
        m_table = table
        m_relation = arelation
        m_foreignKeyList = foreignKeyList
        m_tableAlias = table_Alias
        m_pluginName = plugin_Name
        m_treefieldsdef = New TLTreeFieldsDef
        m_tableconditions = New List(Of TLJoinerCondition)
        m_recurse_build = recurse_build
        m_ConditionSort = New List(Of TLConditionSort)
    End Sub


    ''' <summary>
    ''' Tags the node with tabledef.Name, so table must already be set; duplicates are not checked.
    ''' </summary>
    Public Sub AddNode(ByVal node_name As String, Optional ByVal mandatory As Boolean = False)
        Dim node As TLTreeNodeDef = New TLTreeNodeDef(tabledef.Name, node_name, mandatory, False, False)
        m_treefieldsdef.treeNodesDef.Add(node)
    End Sub

    ''' <summary>
    ''' Rebuilds the sort list from cs, keeping only entries whose column exists in any joined
    ''' table, compared case-insensitively; the caller's spelling of the column is kept. A column
    ''' found in two tables is passed to AddSort twice, but the second call removes the first entry,
    ''' so only one remains.
    ''' </summary>
    Public Sub CopySort(ByVal cs As List(Of TLConditionSort))
        ClearSort()
        If Not cs Is Nothing Then
            For Each c As TLConditionSort In cs
                Dim b As Boolean = False

                'Chek if this coulmn presentate in this table, we check every table we have joined
                For Each tn As String In table.Keys
                    Dim td As TLTableDef = m_table(tn)
                    For j As Integer = 0 To td.Columns.Count - 1
                        If Equals(UCase(td.Columns(j).ColumnName), UCase(c.Column)) Then AddSort(c.Column, c.Descent)
                    Next
                Next


            Next
        End If
    End Sub

    ''' <summary>
    ''' An empty alias falls back to the field name, so AddColumn("Price") lists the column under
    ''' Price.
    ''' </summary>
    Public Sub AddColumn(ByVal field_name As String, Optional ByVal field_alias As String = "", Optional bVisible As Boolean = True)
        If field_alias = "" Then field_alias = field_name
        Dim item As TLListItemDef = New TLListItemDef(tabledef.Name, field_name, field_alias, bVisible)
        m_treefieldsdef.treeListItemsDef.Add(item)
    End Sub

    ''' <summary>
    ''' Removes only the first node matched by SameText; leaving right after Remove avoids
    ''' continuing the enumeration of the modified list.
    ''' </summary>
    Public Sub RemoveNode(ByVal node_name As String)
        For Each tnd As TLTreeNodeDef In m_treefieldsdef.treeNodesDef
            If SameText(tnd.field, node_name) Then
                m_treefieldsdef.treeNodesDef.Remove(tnd)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Same first-match removal as RemoveNode, applied to list columns.
    ''' </summary>
    Public Sub RemoveListItem(ByVal item_name As String)
        For Each lid As TLListItemDef In m_treefieldsdef.treeListItemsDef
            If SameText(lid.field, item_name) Then
                m_treefieldsdef.treeListItemsDef.Remove(lid)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Wraps sqlParam in a one-element list, passes Nothing when sqlParam is Nothing, and flags the
    ''' condition as Core.
    ''' </summary>
    Friend Sub AddCoreCondition(ByVal column_Name As String, ByVal tl_Condition As TLCondition, ByVal sqlParam As String, Optional ByVal condType As TLCondType = 0, Optional ByVal linkType As TLLinkType = 0, Optional ByVal bBraket As TLBraketType = 0, Optional ByVal CoalecseValue As String = Nothing, Optional ByVal AdditionalInfo As String = Nothing)
        Dim la As List(Of String) = Nothing
        If Not sqlParam Is Nothing Then
            la = New List(Of String)
            la.Add(sqlParam)
        End If
        Dim cnd As TLJoinerCondition = New TLJoinerCondition(column_Name, tl_Condition, la, condType, linkType, bBraket, CoalecseValue, AdditionalInfo)
        cnd.Core = True
        tableConditionList.Add(cnd)
    End Sub

    ''' <summary>
    ''' Uses the parameter list as given and also copies AdditionalInfo into the condition's
    ''' Comment.
    ''' </summary>
    Public Sub AddCondition(ByVal column_Name As String, ByVal tl_Condition As TLCondition, ByVal sqlParams As List(Of String), Optional ByVal condType As TLCondType = 0, Optional ByVal linkType As TLLinkType = 0, Optional ByVal bBraket As TLBraketType = 0, Optional ByVal CoalecseValue As String = Nothing, Optional ByVal AdditionalInfo As String = Nothing)
        Dim c As New TLJoinerCondition(column_Name, tl_Condition, sqlParams, condType, linkType, bBraket, CoalecseValue, AdditionalInfo)
        c.Comment = AdditionalInfo
        tableConditionList.Add(c)
    End Sub

    ''' <summary>
    ''' Builds the condition from one condition string; Core is not set here.
    ''' </summary>
    Friend Sub AddCoreCondition(ByVal column_Condition As String)
        Dim cnd As TLJoinerCondition = New TLJoinerCondition(column_Condition)
        tableConditionList.Add(cnd)
    End Sub

    ''' <summary>
    ''' Wraps sqlParam the same way as the single-parameter AddCoreCondition, but does not set Core.
    ''' </summary>
    Public Sub AddCondition(ByVal column_Name As String, ByVal tl_Condition As TLCondition, ByVal sqlParam As String, Optional ByVal condType As TLCondType = 0, Optional ByVal linkType As TLLinkType = 0, Optional ByVal bBraket As TLBraketType = 0, Optional ByVal CoalecseValue As String = Nothing, Optional ByVal AdditionalInfo As String = Nothing)
        Dim la As List(Of String) = Nothing
        If Not sqlParam Is Nothing Then
            la = New List(Of String)
            la.Add(sqlParam)
        End If
        Dim cnd As TLJoinerCondition = New TLJoinerCondition(column_Name, tl_Condition, la, condType, linkType, bBraket, CoalecseValue, AdditionalInfo)

        tableConditionList.Add(cnd)
    End Sub

    Public Sub RemoveCondition(ByVal condition As TLJoinerCondition)
        tableConditionList.Remove(condition)
    End Sub

    ''' <summary>
    ''' Collects every condition whose column matches by SameText into a new list, which is empty
    ''' when nothing matches; removing items from the result leaves tableConditionList unchanged.
    ''' </summary>
    Public Function FindConditionByColumn(ByVal column_name As String) As List(Of TLJoinerCondition)
        Dim res As List(Of TLJoinerCondition) = New List(Of TLJoinerCondition)
        For Each col As TLJoinerCondition In tableConditionList
            If SameText(col.column, column_name) Then
                res.Add(col)
            End If
        Next
        Return res
    End Function
End Class
