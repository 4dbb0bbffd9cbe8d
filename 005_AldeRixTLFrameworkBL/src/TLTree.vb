' Builds an in-memory grouping tree from rows read through the plugin manager and flattens it into
' an indented DataTable. BuildTree extends each table definition with missing primary-key and some
' foreign-key columns, reads the data, then places rows pass by pass: each displayed column
' becomes a grouping node found or created by InsertTree, and the whole row becomes a data leaf
' through InsertDataRow. For recursive columns RecurseAddSubDB loads ancestor rows one by one with
' GetSubDBRow so a node hangs under its parent chain. getDataTable runs BuildTree and then
' SubFill, which uses m_nodescount as the offset of the item columns.
Imports System.Data.OleDb
Imports Defines
Imports AldeRix.TLFrameworkBL.IO
Imports AldeRix.TLFrameworkBL.Enumerations
Imports AldeRix.TLFrameworkBL.PluginKit
Public Class TLTree
    Public RecordIDField As String   'the field name of the record ID
    Public RootNodes As TLNodesList 'List of RootNode
    ''' <summary>
    ''' Rows returned by the last BuildTree read; data leaves get detached rows with this schema.
    ''' </summary>
    Private m_DT As DataTable = Nothing
    Private _pluginmanager As PluginKit.TLPluginManager
    ''' <summary>
    ''' Number of node definitions of the last BuildTree, counting added key and foreign-key
    ''' columns; SubFill uses it as the index of the first item column.
    ''' </summary>
    Private m_nodescount As Integer 'count of nodes

    Public ReadOnly Property NodesCount() As Integer
        Get
            Return m_nodescount
        End Get
    End Property


    Public ReadOnly Property DT() As DataTable
        Get
            Return Me.m_DT
        End Get
    End Property

    Public Sub New(ByVal PluginManager As PluginKit.TLPluginManager)
        RootNodes = New TLNodesList
        Me._pluginmanager = PluginManager
    End Sub

    ''' <summary>
    ''' Returns the first row of tableName whose idfield equals idvalue, or Nothing when none
    ''' matches. Only idvalue goes in as a positional parameter for the ? placeholder; table and
    ''' field names are put into the SQL text.
    ''' </summary>
    Private Function GetSubDBRow(ByVal tableName As String, ByVal idfield As String, ByVal idvalue As String) As DataRow
        'SELECT record from subtable
        Dim sSQL As String
        Dim pDataAdapter As OleDbDataAdapter = Nothing
        Dim pCommandBuilder As OleDbCommandBuilder = Nothing
        Dim tlfw As TLFrameWorkBL
        'build sql string with needed parameters
        sSQL = "SELECT * from " & tableName & " WHERE " & idfield & "=?"

        'create temporary table
        Dim dtTemp As New DataTable

        'create parameter for database connection
        tlfw = _pluginmanager.tlFrameWork

        ' Connect runs before Try, so Disconnect in Finally only covers failures after the
        ' connection is opened.
        tlfw.tlconn.Connect()
        Try
            'create dataadapter 
            pDataAdapter = New OleDbDataAdapter(sSQL, tlfw.tlconn.Connection)

            'create a commandbuilder for deletion
            pCommandBuilder = New OleDbCommandBuilder(pDataAdapter)

            'add the needed parameter
            pDataAdapter.SelectCommand.Parameters.Add(New OleDbParameter("", idvalue))

            'add datas to the temporary table
            pDataAdapter.Fill(dtTemp)
        Finally
            'disconnect from database
            tlfw.tlconn.Disconnect()
            If pCommandBuilder IsNot Nothing Then pCommandBuilder.Dispose()
            If pDataAdapter IsNot Nothing Then pDataAdapter.Dispose()
        End Try

        If dtTemp.Rows.Count > 0 Then
            Return dtTemp.Rows(0)
        Else
            Return Nothing

        End If
    End Function
    ''' <summary>
    ''' Loads the row of tableName whose comparefield equals compareval and returns the child list
    ''' of its node, creating that node and, through parentfield, every missing ancestor above it.
    ''' All nodes of the chain get the same NodeNum and NodeName, and the outputfield value as
    ''' NodeValue. Expects a row to exist for each value and the parent chain to end at a row whose
    ''' parentfield is empty.
    ''' </summary>
    Private Function RecurseAddSubDB(ByRef _nodelist As TLNodesList, ByVal tfd As TLTreeFieldsDef, ByVal tableName As String, ByVal parentfield As String, ByVal comparefield As String, ByVal compareval As String, ByVal outputfield As String, ByVal _num As Integer, ByVal _data As TLTreeParameters) As TLNodesList
        'recursively adds SubTable nodes
        Dim NewNode As TLNode
        Dim SubNodes As TLNodesList
        Dim drRow As DataRow
        Dim keys As New ArrayList
        Dim strKeyValue As String
        Dim strValue As String

        drRow = GetSubDBRow(tableName, comparefield, compareval)
        If IsDBNull(drRow(comparefield)) OrElse IsNothing(drRow(comparefield)) Then
            strKeyValue = ""
        Else
            strKeyValue = drRow(comparefield)
        End If

        ' The key list holds only the row's own key, so two rows with the same output text stay
        ' separate nodes.
        keys.Add(strKeyValue)
        'SELECT output
        If IsDBNull(drRow(outputfield)) OrElse IsNothing(drRow(outputfield)) Then
            strValue = ""
        Else
            strValue = drRow(outputfield)
        End If

        'SELECT proper SubNode
        SubNodes = _nodelist.FindByValue(strValue, _num, keys)
        'if not exists create the Node and get SubNodes
        If SubNodes Is Nothing Then
            NewNode = New TLNode
            NewNode.NodeKey = keys
            NewNode.NodeName = _data.NodeName
            NewNode.NodeNum = _num
            NewNode.NodeType = TLTreeNodeType.tntNode
            NewNode.NodeValue = strValue
            NewNode.SubNodes = New TLNodesList

            If IsNothing(drRow(parentfield)) OrElse IsDBNull(drRow(parentfield)) Then
                compareval = ""
            Else
                compareval = drRow(parentfield)
            End If

            ' Example: row 7 with parent 3, and row 3 with no parent: the call for 7 recurses for
            ' 3, which is added to _nodelist as a root and returns its child list, and node 7 is
            ' added into that list.
            If compareval.Length > 0 Then
                SubNodes = RecurseAddSubDB(_nodelist, tfd, tableName, parentfield, comparefield, compareval, outputfield, _num, _data)
            Else
                'it's a root node!
                SubNodes = _nodelist
            End If
            SubNodes.Add(NewNode)

            'I've added last child to the returning NodeList here
            Return NewNode.SubNodes
        Else

            ' Already placed: its child list is where the descendant goes, and no parent rows are
            ' queried.
            Return SubNodes
        End If

    End Function

    ''' <summary>
    ''' Places the node for one displayed column of row rowindex at level _num. It walks _params
    ''' from RootNodes with one FindByValue per non-empty earlier level and returns False when a
    ''' step finds nothing, leaving the row for a later pass. An empty _data.Value adds nothing and
    ''' still returns True.
    ''' </summary>
    Private Function InsertTree(ByRef nDT As DataTable, ByVal _data As TLTreeParameters, ByVal _params As ArrayList, ByVal _num As Integer, ByVal nc As Integer, ByVal tfd As TLTreeFieldsDef, ByVal rowindex As Integer, ByVal colindex As Integer) As Boolean
        Dim NewNode As TLNode
        Dim CurNodes As TLNodesList
        Dim SubNodes As TLNodesList
        Dim i As Integer

        Dim value As String
        Dim tmpParams As TLTreeParameters
        Dim j As Integer

        CurNodes = RootNodes

        If _data.Value.Length > 0 Then
            For i = 0 To _params.Count - 1
                tmpParams = _params.Item(i)
                If tmpParams.Value.Length > 0 Then
                    SubNodes = CurNodes.FindByValue(tmpParams.Value, i, tmpParams.PKeys)
                    If SubNodes Is Nothing Then
                        Return False
                    Else
                        CurNodes = SubNodes
                    End If
                End If
            Next

            ' An existing node with the same value, level and keys is reused, so rows sharing
            ' leading values share grouping nodes.
            SubNodes = CurNodes.FindByValue(_data.Value, _num, _data.PKeys)
            If SubNodes Is Nothing Then
                For i = 0 To nc - 1
                    ' Column i of nDT is read with the index of treeNodesDef, so the row's columns
                    ' must follow the definition order.
                    If tfd.treeNodesDef(i).recurse And tfd.treeNodesDef(i).table = _data.Table Then

                        If IsNothing(nDT.Rows(rowindex).Item(i)) OrElse IsDBNull(nDT.Rows(rowindex).Item(i)) Then
                            value = ""
                        Else
                            value = nDT.Rows(rowindex).Item(i)
                        End If
                        If value.Length > 0 Then
                            'select parent primary key
                            j = 0
                            ' Finds the first primary-key definition of the same table; its field
                            ' is compared with the parent value read from column i.
                            While j < nc AndAlso (Not tfd.treeNodesDef(j).primarykey OrElse Not (tfd.treeNodesDef(j).table = _data.Table))
                                j += 1
                            End While
                            If j < nc AndAlso tfd.treeNodesDef(j).primarykey AndAlso tfd.treeNodesDef(j).table = _data.Table Then
                                ' CurNodes becomes the child list of the parent's node, so the new
                                ' node goes below its parent chain rather than at the current
                                ' level.
                                CurNodes = RecurseAddSubDB(CurNodes, tfd, tfd.treeNodesDef(i).table, tfd.treeNodesDef(i).field, tfd.treeNodesDef(j).field, value, tfd.treeNodesDef(colindex).field, _num, _data)
                            End If
                        End If
                    End If
                Next

                NewNode = New TLNode
                NewNode.SubNodes = New TLNodesList
                NewNode.NodeValue = _data.Value
                NewNode.NodeType = TLTreeNodeType.tntNode
                NewNode.NodeName = _data.NodeName
                NewNode.NodeNum = _num
                NewNode.NodeKey = _data.PKeys
                CurNodes.Add(NewNode)
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Adds one row as a tntData leaf at the end of its path. Unlike InsertTree it creates any
    ''' missing grouping node on the way, with NodeNum equal to the level index, and skips levels
    ''' with an empty value, so such a leaf hangs one level higher.
    ''' </summary>
    Private Sub InsertDataRow(ByVal _data As DataRow, ByVal _params As ArrayList)
        Dim NewNode As TLNode
        Dim CurNodes As TLNodesList
        Dim SubNodes As TLNodesList
        Dim i As Integer

        Dim tmpParams As TLTreeParameters

        CurNodes = RootNodes

        For i = 0 To _params.Count - 1

            tmpParams = _params.Item(i)
            If tmpParams.Value.Length > 0 Then

                SubNodes = CurNodes.FindByValue(tmpParams.Value, i, tmpParams.PKeys)
                If SubNodes Is Nothing Then

                    NewNode = New TLNode
                    NewNode.SubNodes = New TLNodesList
                    NewNode.NodeValue = tmpParams.Value
                    NewNode.NodeType = TLTreeNodeType.tntNode
                    NewNode.NodeName = tmpParams.NodeName
                    NewNode.NodeNum = i
                    NewNode.NodeKey = tmpParams.PKeys
                    CurNodes.Add(NewNode)
                    CurNodes = NewNode.SubNodes
                Else
                    CurNodes = SubNodes
                End If
            End If
        Next
        NewNode = New TLNode
        NewNode.SubNodes = New TLNodesList
        NewNode.NodeValue = ""
        NewNode.NodeType = TLTreeNodeType.tntData
        NewNode.NodeName = ""
        NewNode.NodeNum = -1    'we use this for a magic Number, to decide in the TLSelectList/DataGrid DataSource Binding, that we have an Data node here
        NewNode.NodeKey = Nothing
        ' NewRow gives a row with m_DT's schema that is not added to m_DT.Rows; copying by index
        ' expects _data to have at least m_DT's columns.
        NewNode.Data = m_DT.NewRow
        For i = 0 To m_DT.Columns.Count - 1
            NewNode.Data.Item(i) = _data.Item(i)
        Next
        CurNodes.Add(NewNode)
    End Sub

    Public Sub GetSingleTree(ByVal _treedef As TLTreeViewNode, ByRef tlfw As TLFrameWorkBL)
        Dim _tabledef As New TLTableJoinerList
    End Sub

    ''' <summary>
    ''' Fills RootNodes from the rows read for _tabledef and returns the number of node definitions.
    ''' It changes _tabledef: primary-key columns absent from a NodeList are inserted, and with
    ''' recurse_build set, foreign-key columns are appended again on each call.
    ''' </summary>
    Public Function BuildTree(ByVal _tabledef As TLTableJoinerList, ByRef tlfw As TLFrameWorkBL) As Integer

        Dim _tab As TLTableJoiner
        Dim _retval As Boolean
        Dim dr As DataRow
        Dim dt As DataTable

        Dim i As Integer
        Dim ntdef As TLTreeNodeDef
        Dim nDT As New DataTable
        Dim colindex As Integer
        Dim rowindex As Integer

        For Each _tab In _tabledef.Items
            Dim addnodes As ArrayList = New ArrayList

            'find the primary keys
            For Each pk As AldeRix.TLUpgradeManager.TLPrimaryKeyCommand In _tab.tabledef.GetPrimaryKeys
                ' Collects the primary-key columns that the NodeList does not already contain.
                For i = 0 To pk.ColumnNames.Length - 1
                    _retval = False

                    For Each ntdef In _tab.NodeList

                        If ntdef.field = pk.ColumnNames(i) Then
                            _retval = True
                            Exit For
                        End If
                    Next
                    If Not _retval Then
                        addnodes.Add(pk.ColumnNames(i))
                    End If
                Next
            Next


            'ADD Primary Keys as SubNodes
            Dim colcount = _tab.NodeList.Count
            ' Puts the missing key columns before each original definition. Example: NodeList [A,
            ' B] and addnodes [P] give inserts at 0 and 2, so [P, A, P, B]; each key group becomes
            ' the PKeys of the column after it.
            For i = 0 To colcount - 1
                For k As Integer = 0 To addnodes.Count - 1
                    Dim tanode = New TLTreeNodeDef(_tab.tabledef.Name, addnodes(k).ToString, False, True, False)
                    _tab.NodeList.Insert(k + (i * (addnodes.Count + 1)), tanode) '+1 miatt, mert a foreign key-es rekordok is benne vannak!!!
                Next
            Next

            'add foreignkeys
            If _tab.recurse_build Then
                For Each fk As AldeRix.TLUpgradeManager.TLForeignKeyCommand In _tab.tabledef.GetForeignKeys
                    If fk.DepTableName = _tab.tabledef.Name Then
                        ntdef = New TLTreeNodeDef(_tab.tabledef.Name, fk.ColumnName, False, False, True)
                        _tab.NodeList.Add(ntdef)
                    End If
                Next
            End If

        Next


        dt = _pluginmanager.ReadSQL(_tabledef, CntVisibilityType.cvtPrivate, Nothing, False)
        m_DT = dt
        ' nDT is a working copy: placed rows are removed from it while m_DT keeps every row.
        nDT = m_DT.Clone

        For Each dr In m_DT.Rows
            Dim OtherRow As DataRow = nDT.NewRow()
            'foreach item of this row
            OtherRow.ItemArray = dr.ItemArray
            nDT.Rows.Add(OtherRow)
        Next

        Dim rcount As Integer
        Dim colcount_new As Integer
        RootNodes = New TLNodesList

        colcount_new = 0
        Dim tfd As New TLTreeFieldsDef


        ' tfd lists the definitions of all tables in order; a row's column index is used directly
        ' as the index into this list.
        For Each _tab In _tabledef.Items
            For Each ntdef In _tab.NodeList
                colcount_new += 1
                tfd.treeNodesDef.Add(ntdef)

            Next
        Next


        ' Each pass tries every remaining row and passes repeat until one places none. rcount
        ' starts at 0, so an empty result skips the loop; rows never placed stay in nDT and get no
        ' leaf.
        While rcount <> nDT.Rows.Count
            rcount = nDT.Rows.Count
            rowindex = 0
            While rowindex < nDT.Rows.Count
                dr = nDT.Rows(rowindex)


                Dim tpm As New TLTreeParameters
                Dim params As New ArrayList

                Dim num As Integer = 0
                Dim rowPlaced As Boolean = True
                Dim value As String
                Dim sItems As New ArrayList()

                For colindex = 0 To colcount_new - 1

                    If IsDBNull(dr.Item(colindex)) OrElse dr.Item(colindex) Is Nothing Then
                        value = ""
                    Else
                        value = dr.Item(colindex)
                    End If
                    ' Key columns gather in sItems and become the PKeys of the next displayed
                    ' column; recursive columns are read only inside InsertTree.
                    If tfd.treeNodesDef(colindex).primarykey Then
                        sItems.Add(value)
                        Continue For
                    End If
                    If tfd.treeNodesDef(colindex).recurse Then Continue For

                    tpm.PKeys = sItems
                    tpm.Value = value
                    tpm.NodeName = nDT.Columns(colindex).ColumnName
                    tpm.Table = tfd.treeNodesDef(colindex).table

                    '' Ha lett insert, akkor ez a row torolheto !!!!!
                    If Not Me.InsertTree(nDT, tpm, params, num, colcount_new, tfd, rowindex, colindex) Then
                        rowPlaced = False
                        Exit For
                    Else
                        params.Add(tpm)
                        sItems = New ArrayList
                        tpm = New TLTreeParameters
                        num += 1
                    End If


                Next

                ' After Remove the next row moves into rowindex, so the index only advances when
                ' the row stays.
                If rowPlaced Then
                    Me.InsertDataRow(dr, params)
                    '' Torol. !! 
                    nDT.Rows.Remove(dr)
                Else
                    rowindex += 1
                End If


            End While

        End While

        m_nodescount = colcount_new
        Return colcount_new
    End Function

    ''' <summary>
    ''' Appends one row per node in depth-first order, each grouping node before its children.
    ''' Grouping rows hold the value in column 0 behind one space per level, so level 2 gives two
    ''' spaces; data rows leave column 0 empty and take column i from Data column m_nodescount + i -
    ''' 1, so with 5 definitions output column 1 reads column 5, DBNull as empty.
    ''' </summary>
    Private Sub SubFill(ByRef _dt As DataTable, ByRef _nlist As TLNodesList, ByVal level As Integer)
        '! RECURSIVE FUNCTION -- USE WITH CARE!!!
        Dim curNode As TLNode

        Dim _newrow As DataRow
        Dim i As Integer


        For Each curNode In _nlist
            If curNode.NodeType = TLTreeNodeType.tntNode Then

                _newrow = _dt.NewRow
                _newrow.Item(0) = ""
                For i = 1 To level
                    _newrow.Item(0) = _newrow.Item(0).ToString & " "
                Next
                _newrow.Item(0) = _newrow.Item(0).ToString & curNode.NodeValue

                For i = 1 To _dt.Columns.Count - 1
                    _newrow.Item(i) = ""
                Next
                _dt.Rows.Add(_newrow)

                'here we add another nlist...
                SubFill(_dt, curNode.SubNodes, level + 1)
            Else
                _newrow = _dt.NewRow
                _newrow.Item(0) = ""
                For i = 1 To _dt.Columns.Count - 1
                    _newrow.Item(i) = If(IsDBNull(curNode.Data.Item(m_nodescount + i - 1)), "", CStr(curNode.Data.Item(m_nodescount + i - 1)))
                Next
                _dt.Rows.Add(_newrow)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Builds the tree, then returns a TreeNode column followed by one string column per ItemList
    ''' alias; these must line up with m_DT's item columns after the definitions for SubFill's
    ''' offset. DataColumnCollection.Add throws on a repeated alias.
    ''' </summary>
    Public Function getDataTable(ByVal _tabledef As TLTableJoinerList, ByRef tlfw As TLFrameWorkBL) As DataTable
        'returns for example subgroups...
        Dim _tab As TLTableJoiner
        Dim dt As New DataTable
        Dim k As DataColumn

        BuildTree(_tabledef, tlfw)

        k = New DataColumn()
        k.Caption = ""
        k.ColumnName = "TreeNode"
        k.DataType = GetType(String)
        k.Unique = False
        dt.Columns.Add(k)


        For Each _tab In _tabledef.Items
            For Each fldef As TLListItemDef In _tab.ItemList
                k = New DataColumn()
                k.Caption = fldef.ItemAlias
                k.ColumnName = fldef.ItemAlias
                k.DataType = GetType(String)
                k.Unique = False
                dt.Columns.Add(k)

            Next

        Next

        'call filling the datatable recursively
        SubFill(dt, RootNodes, 0)

        Return dt
    End Function


End Class
