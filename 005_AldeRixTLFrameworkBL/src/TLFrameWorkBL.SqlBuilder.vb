' Turns in-memory structures into text for display and querying: ConstructXML writes a grid
' definition from a TLTree, and MakeSQL assembles a complete SELECT statement (select list, joins,
' WHERE, ORDER BY) from a TLTableJoinerList. The public permission lookups open the shared tlconn
' connection, build a TBLPermissionsBL over its current transaction and server type, and
' disconnect in Finally, so exceptions reach the caller. The private lookups GetViewPermissionID
' and GetPermissionID open nothing and use the transaction of a connection their caller has
' already opened. MakeSQL calls those private lookups while building permission subqueries, and
' writes the instance's UserID and WorkshopID into the SQL as literals.
Imports AldeRix.TLDBUtils
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.XML
Imports AldeRix.TLPluginUtils.Utils
Imports AldeRix.TLPluginUtils
Imports System.IO.Path
Imports System.Security.Cryptography
Imports AldeRix.TLPluginUtils.Enumerations
Imports AldeRix.TLFrameWorkBL.BLL
Imports AldeRix.TLFrameWorkBL.DAL
Imports AldeRix.TLFrameworkBL.TLSolteDor
Imports AldeRix.TLFrameworkBL.Exceptions

Partial Public Class TLFrameWorkBL

    ''' <summary>
    ''' Builds the grid XML in three parts: a Cols header, an optional Cfg element, and a Body whose
    ''' rows come from RecurseConstructXML. The 'Select' column and the Cfg MainCol='Select' setting
    ''' appear together, and only when at least one root node is of type tntNode.
    ''' </summary>
    Public Function ConstructXML(ByVal tree As TLTree) As String
        Dim sbRecord As New System.Text.StringBuilder
        Dim bCheckBox As Boolean
        bCheckBox = False
        sbRecord.Append("<Grid><Cols>")
        ' Only the root nodes are scanned, and the scan stops at the first tntNode; child nodes
        ' are not examined for this decision.
        For Each Node As TLNode In tree.RootNodes
            If Node.NodeType = Enumerations.TLTreeNodeType.tntNode Then
                bCheckBox = True
                Exit For
            End If
        Next
        If bCheckBox Then sbRecord.Append("<C CanEdit='0' Name='Select'/>")
        ' The first NodesCount columns of tree.DT are skipped, so only the remaining ones become
        ' grid columns; e.g. with NodesCount 2 and five columns, columns 2, 3 and 4 are written.
        ' If NodesCount is at least the column count, no data columns are written.
        For c As Integer = tree.NodesCount To tree.DT.Columns.Count - 1
            Dim col As DataColumn = tree.DT.Columns(c)
            sbRecord.AppendFormat("<C CanEdit='0' Name='{0}'/>", col.ColumnName)
        Next
        sbRecord.Append("</Cols>")
        ' Written after Cols and before Body, and only together with the Select column, because it
        ' names that column as MainCol.
        If bCheckBox Then sbRecord.Append("<Cfg id='MyGrid' MainCol='Select'/>")
        sbRecord.Append("<Body><B>")
        If tree.RootNodes IsNot Nothing Then
            sbRecord.Append(RecurseConstructXML(tree, tree.RootNodes))
        End If
        sbRecord.Append("</B></Body></Grid>")

        Return sbRecord.ToString
    End Function

    ''' <summary>
    ''' This function is used to return permission id by name for permissions tha belongs to global object
    ''' </summary>
    ''' <param name="PermissionName">recieves the name of the permission</param>
    ''' <returns>long permission id</returns>
    ''' <remarks>
    ''' in case of exceptions with connection and transactions propagate exception to the plugin
    ''' </remarks>
    Public Function GetGlobalPermissionID(ByVal PermissionName As String) As Long
        ' Connect is called before the Try, so a failed connect never reaches the Disconnect in
        ' Finally; once connected, Disconnect runs whether the lookup returns or throws.
        Me.tlconn.Connect()
        Try
            ' Created after Connect because it takes the connection's current transaction and
            ' server type.
            Dim objPermissionsBL As New BLL.TBLPermissionsBL(Me.tlconn.GetTransaction.Transaction, Me.tlconn.DatabaseServerType)
            Return objPermissionsBL.GetGlobalPermissionID(PermissionName)
        Finally
            Me.tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' This function is used to return permission id by name for permissions tha belongs to space object
    ''' </summary>
    ''' <param name="PermissionName">recieves the name of the permission</param>
    ''' <returns>long permission id</returns>
    ''' <remarks>
    ''' in case of exceptions with connection and transactions propagate exception to the plugin
    ''' </remarks>
    Public Function GetSpacePermissionID(ByVal PermissionName As String) As Long
        Me.tlconn.Connect()
        Try
            Dim objPermissionsBL As New BLL.TBLPermissionsBL(Me.tlconn.GetTransaction.Transaction, Me.tlconn.DatabaseServerType)
            ' Unlike GetGlobalPermissionID, the name is looked up for the instance's current
            ' WorkshopID rather than among global permissions.
            Return objPermissionsBL.GetWorkshopPermissionID(WorkshopID, PermissionName)
        Finally
            Me.tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' This function is used to return permission id by name
    ''' </summary>
    ''' <param name="PermissionName">recieves the name of the permission</param>
    ''' <returns>long permission id</returns>
    ''' <remarks>
    ''' in case of exceptions with connection and transactions propagate exception to the plugin
    ''' </remarks>
    Public Function GetPluginPermissionID(ByVal PermissionName As String, ByVal PluginName As String) As Long
        Me.tlconn.Connect()
        Try
            Dim objPermissionsBL As New BLL.TBLPermissionsBL(Me.tlconn.GetTransaction.Transaction, Me.tlconn.DatabaseServerType)
            ' A plugin name that resolves to ID 0 is treated as unknown and yields 0 without
            ' querying permissions; Disconnect still runs through Finally.
            Dim PluginID As Int64 = GetObjectIDByName(PluginName)
            If PluginID = 0 Then Return 0
            Return objPermissionsBL.GetPermissionID(PluginID, PermissionName)
        Finally
            Me.tlconn.Disconnect()
        End Try
    End Function

    ''' <summary>
    ''' This function is used to return selected container read permission id
    ''' </summary>
    ''' <returns>long permission id</returns>
    ''' <remarks>
    ''' in case of exceptions with connection and transactions propagate exception to the plugin
    ''' </remarks>
    Private Function GetViewPermissionID() As Long
        ' No Connect or Disconnect here: the business object takes the transaction of the
        ' connection its caller, MakeSQL, already has open.
        Dim objPermissionsBL As New BLL.TBLPermissionsBL(Me.tlconn.GetTransaction.Transaction, Me.tlconn.DatabaseServerType)
        ' The action name is fixed, so this always looks up the global CanViewContainer
        ' permission; with several rows only the first row's ID is used, and with none the result
        ' is 0.
        Dim dt As TLPermissions.tblPermissionsDataTable = objPermissionsBL.GetGlobalPermissionByActionName("CanViewContainer")
        If dt.Count = 0 Then Return 0
        Return dt.Item(0).Permission_ID
    End Function

    ''' <summary>
    '''  This function is used to return permission id by name
    '''</summary>
    ''' <param name="PluginName">recieves the current plugin name</param>
    ''' <param name="PermissionName">recieves the name of the permission</param>
    '''  <returns>long permission id</returns>
    ''' <remarks>
    ''' in case of exceptions with connection and transactions propagate exception to the plugin
    ''' </remarks>
    Private Function GetPermissionID(ByVal PluginName As String, ByVal PermissionName As String) As Long
        ' Same resolution as GetPluginPermissionID but without opening or closing the connection,
        ' so it can run in the middle of MakeSQL; note the parameter order PluginName,
        ' PermissionName is the reverse of that public method. An unknown plugin gives 0.
        Dim PluginID As Int64 = GetObjectIDByName(PluginName)
        If PluginID = 0 Then Return 0
        Dim objPermissionsBL As New BLL.TBLPermissionsBL(Me.tlconn.GetTransaction.Transaction, Me.tlconn.DatabaseServerType)
        Return objPermissionsBL.GetPermissionID(PluginID, PermissionName)
    End Function


    ''' <summary>
    ''' This function is used to create sql query from structure TLTableJoinerList
    ''' </summary>
    ''' <param name="sqlTableDefJoinerArray">Recieves the structure with information about tables, join conditions, pages, and etc.</param>
    ''' <returns>string created sql query.</returns>
    ''' <remarks>
    ''' in case of exceptions with connection and transactions propagate exception to the plugin
    ''' </remarks>
    Private Function MakeSQL(ByVal sqlTableDefJoinerArray As TLTableJoinerList, ByVal ParentCntID As Long, Optional ByVal bCheckLookup As Boolean = False, Optional AddParamValues As Boolean = False) As String
        ' The statement is written in a fixed order of passes over Items: alias assignment,
        ' foreign-key alias resolution, select list (tree node fields, then list item fields),
        ' FROM and joins, WHERE, ORDER BY. Every pass walks Items in list order, so the first
        ' joiner is always the FROM table and the list order decides the order of columns and
        ' conditions.
        Dim tlJ As TLTableJoiner
        Dim tableName As String
        Dim Alias_Renamed As String
        Dim ObjectID As Int64
        Dim Prefix As String
        Dim FirstTable As Boolean
        Dim Result As System.Text.StringBuilder
        Dim TableDefList As List(Of TLTableJoiner)
        Dim CondTableName As String
        Dim DepCondTableName As String
        Dim MainTable As TLTableJoiner
        Dim Cntr As Integer
        ' The same ParameterID variable is handed to every GetConditionString call in both the ON
        ' and the WHERE clauses.
        Dim ParameterID As Int64 = 0
        Dim FirstCondition As Boolean
        Dim FirstNodeList As Boolean
        Dim td As TLTableDefJoinerFK
        ' s records whether an ON has already been written for the current join, so later join
        ' conditions are chained with AND instead of starting a second ON.
        Dim s As Boolean
        Dim permID As Int64
        Dim permissionColumnSql As String
        Dim ColParts() As String
        Dim expr As String
        Dim i As Integer

        Result = New System.Text.StringBuilder
        ParameterID = 0
        MainTable = Nothing
        Cntr = 0
        ' FirstNodeList stays True unless some joiner's table is TBLWORKSHOPUSERS (compared
        ' upper-cased); it later decides whether the CanViewContainer restriction is added to the
        ' attachments join when bCheckLookup is False.
        FirstNodeList = True
        For Each tlJoiner1 As TLTableJoiner In sqlTableDefJoinerArray.Items
            If String.Equals(UCase(tlJoiner1.tabledef.Name), "TBLWORKSHOPUSERS") Then FirstNodeList = False

            ' Joiners without an alias get the table name plus their position in Items, counting
            ' every joiner, not only unaliased ones; e.g. an unaliased tblA at index 2 becomes
            ' tblA2. The alias is written back into the joiner, so the caller's list is changed.
            If tlJoiner1.tablealias = "" Then
                tlJoiner1.tablealias = tlJoiner1.tabledef.Name & Cntr
                If tlJoiner1.foreignKeyList IsNot Nothing Then
                    If tlJoiner1.foreignKeyList.Count > 0 Then
                        For Each tdr As TLTableDefJoinerFK In tlJoiner1.foreignKeyList
                            ' A foreign key that names this table and has no alias on that side
                            ' receives the new alias; because of the ElseIf, at most one side is
                            ' filled per key in this pass, so a key naming this table on both
                            ' sides only gets TableAlias.
                            If (SameText(tdr.FKey.TableName, tlJoiner1.tabledef.Name)) And (tdr.TableAlias = "") Then
                                tdr.TableAlias = tlJoiner1.tablealias

                            ElseIf (SameText(tdr.FKey.DepTableName, tlJoiner1.tabledef.Name)) And (tdr.DepTableAlias = "") Then
                                tdr.DepTableAlias = tlJoiner1.tablealias
                            End If
                        Next
                    End If
                End If
            End If
            ' Cntr advances for every joiner, aliased or not, so generated suffixes match
            ' positions in Items.
            Cntr = Cntr + 1
        Next

        ' Foreign-key sides still without an alias, such as those pointing at joiners that came
        ' with their own alias and were skipped above, take the alias of the first joiner whose
        ' table name matches. Sides with no matching joiner stay empty, and the ON clause then
        ' uses the key's bare table name.
        For Each tlJoiner1 As TLTableJoiner In sqlTableDefJoinerArray.Items
            If tlJoiner1.foreignKeyList IsNot Nothing Then
                If tlJoiner1.foreignKeyList.Count > 0 Then
                    For Each tdr As TLTableDefJoinerFK In tlJoiner1.foreignKeyList
                        If tdr.TableAlias = "" Then
                            TableDefList = sqlTableDefJoinerArray.FindTableDefByName(tdr.FKey.TableName)
                            If TableDefList.Count > 0 Then
                                tdr.TableAlias = TableDefList.Item(0).tablealias
                            End If
                        End If

                        If tdr.DepTableAlias = "" Then
                            TableDefList = sqlTableDefJoinerArray.FindTableDefByName(tdr.FKey.DepTableName)
                            If TableDefList.Count > 0 Then
                                tdr.DepTableAlias = TableDefList.Item(0).tablealias
                            End If
                        End If
                    Next
                End If
            End If
        Next

        Result.Append("SELECT ")
        ' A FirstCount above 0 limits the rows: FIRST (n) is written for the Access server type
        ' and TOP (n) for any other type. DISTINCT, when requested, is appended after this limit.
        If sqlTableDefJoinerArray.FirstCount > 0 Then
            If Me.tlconn.DatabaseServerType = TLDBUtils.Enumerations.TLDBTYPE.tldbAccess Then
                Result.Append(" FIRST (" & sqlTableDefJoinerArray.FirstCount & ") ")
            Else 'MSSQL
                Result.Append(" top (" & sqlTableDefJoinerArray.FirstCount & ") ")
            End If
        End If


        If sqlTableDefJoinerArray.Distinct Then
            Result.Append(" DISTINCT ")
        End If

        FirstTable = False
        For i = 0 To sqlTableDefJoinerArray.Items.Count - 1
            If i = 0 Then
                ' Only before the first joiner's columns: when a joiner aliased
                ' tblAttachments_Kernel exists and AddParamValues is False, a computed column is
                ' put first. It yields the kernel row's attachment_type_flag when no other type-0
                ' attachment in the same container has a type-1 parent in a container whose Status
                ' is not 5, and 2 otherwise. It ends in a comma, so at least one more column must
                ' follow.
                If sqlTableDefJoinerArray.FindTableDefByAlias("tblAttachments", "tblAttachments_Kernel") IsNot Nothing AndAlso Not AddParamValues Then
                    Result.Append("case when ")
                    Result.Append(" (select count(x.attachment_ID) ")
                    Result.Append(" from tblattachments x")
                    Result.Append(" join tblattachments y on x.parent_attachment_id=y.attachment_id and y.attachment_type_flag=1")
                    Result.Append(" join tblcontainers c on c.container_id=y.attachment_container_id and c.Status<>5")
                    Result.Append(" where(tblAttachments_Kernel.attachment_container_ID = x.attachment_container_ID)")
                    Result.Append(" and x.attachment_Type_Flag = 0 ")
                    Result.Append(" and tblAttachments_Kernel.attachment_ID<>x.attachment_ID)=0  ")
                    Result.Append(" then tblAttachments_Kernel.attachment_type_flag  ")
                    Result.Append(" else 2  ")
                    Result.AppendFormat(" end {0},", TLTreeDefs.AttachmentTypeTreeNodeName)
                End If
            End If
            tlJ = sqlTableDefJoinerArray.Item(i)
            Alias_Renamed = tlJ.tablealias
            ' The prefix comes from the plugin name, or is empty when pluginName is numeric;
            ' prefix plus table name is used only when the alias is blank after trimming, which
            ' the first pass leaves only for aliases made of whitespace.
            Prefix = GetPrefix(tlJ.pluginName)
            If IsNumeric(tlJ.pluginName) Then Prefix = ""
            tableName = tlJ.tabledef.Name
            If Alias_Renamed.Trim = "" Then Alias_Renamed = Prefix & tableName

            ' Tree node fields lead the select list. FirstTable here means a column has already
            ' been written, so a comma goes before every later column across all joiners; both
            ' server branches write the same text.
            For Each tld As TLTreeNodeDef In tlJ.NodeList
                If FirstTable Then
                    Result.Append(",")
                End If
                If Me.tlconn.DatabaseServerType = TLDBUtils.Enumerations.TLDBTYPE.tldbAccess Then
                    Result.AppendFormat("{0}.{1} ", Alias_Renamed, tld.field)
                ElseIf Me.tlconn.DatabaseServerType = TLDBUtils.Enumerations.TLDBTYPE.tldbSQLServer Then
                    Result.AppendFormat("{0}.{1} ", Alias_Renamed, tld.field)
                End If
                FirstTable = True
            Next
        Next

        For z = 0 To sqlTableDefJoinerArray.Items.Count - 1
            tlJ = sqlTableDefJoinerArray.Item(z)

            Alias_Renamed = tlJ.tablealias
            Prefix = GetPrefix(tlJ.pluginName)
            If IsNumeric(tlJ.pluginName) Then Prefix = ""

            tableName = tlJ.tabledef.Name
            If Alias_Renamed.Trim = "" Then Alias_Renamed = Prefix & tableName
            '------------------------------  Grid Columns -----------------------------------------------
            For Each tld As TLListItemDef In tlJ.ItemList

                '-------------------------------- Code for sm$GetPermission function implementarion ---------
                If tld.field.Contains("SM$GetPermissionType") Then


                    ' A permission column is given as SM$GetPermissionType:name; split on ':' it
                    ' must give exactly two parts, and the second is looked up as a permission of
                    ' this joiner's plugin. Any other shape, or a name resolving to 0, leaves the
                    ' column out, with no comma written.
                    expr = tld.field

                    ColParts = expr.Split(":")
                    permID = 0
                    If ColParts.Length = 2 Then
                        permID = GetPermissionID(tlJ.pluginName, ColParts(1))
                    End If
                    If permID > 0 Then
                        ' The column is a subquery on CanUserViewContainer taking the current
                        ' UserID and WorkshopID and the permission ID as literals, the unqualified
                        ' Attachment_Container_ID, and 0 and an empty string as its last two
                        ' arguments; its c_id is returned under ItemAlias.
                        permissionColumnSql = "(select c_id from CanUserViewContainer(" & Me.UserID & "," & Me.WorkshopID & ", Attachment_Container_ID," & permID & ",0,''))"

                        If FirstTable Then
                            Result.Append(",")
                        End If
                        Result.AppendFormat("{0} {1}", permissionColumnSql, tld.ItemAlias)
                        FirstTable = True

                    End If


                    '----------------------------------   Old Version -------------------------
                Else
                    If FirstTable Then
                        Result.Append(",")
                    End If
                    If Me.tlconn.DatabaseServerType = TLDBUtils.Enumerations.TLDBTYPE.tldbAccess Then
                        Result.AppendFormat("{0}.", Alias_Renamed)
                    ElseIf Me.tlconn.DatabaseServerType = TLDBUtils.Enumerations.TLDBTYPE.tldbSQLServer Then
                        Result.AppendFormat("{0}.", Alias_Renamed)
                    End If
                    ' A field of * selects every column under the joiner's alias.
                    If SameText(tld.field.Trim, "*") Then
                        Result.Append(tld.field.Trim)
                    Else
                        If Me.tlconn.DatabaseServerType = TLDBUtils.Enumerations.TLDBTYPE.tldbAccess Then
                            Result.AppendFormat("{0}", tld.field.Trim)
                        ElseIf Me.tlconn.DatabaseServerType = TLDBUtils.Enumerations.TLDBTYPE.tldbSQLServer Then
                            Result.AppendFormat("{0}", tld.field.Trim)
                        End If
                    End If
                    ' An alias is written only when ItemAlias differs from the untrimmed field,
                    ' ignoring case; Access gets it double-quoted and SQL Server gets it bare.
                    If Not SameText(tld.ItemAlias, tld.field) Then
                        If Me.tlconn.DatabaseServerType = TLDBUtils.Enumerations.TLDBTYPE.tldbAccess Then
                            Result.AppendFormat(" ""{0}""", tld.ItemAlias)
                        ElseIf Me.tlconn.DatabaseServerType = TLDBUtils.Enumerations.TLDBTYPE.tldbSQLServer Then
                            Result.AppendFormat(" {0}", tld.ItemAlias)
                        End If
                    End If
                    FirstTable = True
                End If
            Next
        Next

        CondTableName = Nothing
        FirstCondition = True
        ' The first joiner becomes the FROM table; each later one is joined with the keyword
        ' chosen by its relation, and a relation other than inner, left outer or right outer
        ' writes no keyword.
        For Each tlJ In sqlTableDefJoinerArray.Items
            Prefix = GetPrefix(tlJ.pluginName)
            If IsNumeric(tlJ.pluginName) Then Prefix = ""
            tableName = Prefix & tlJ.tabledef.Name
            Alias_Renamed = tlJ.tablealias
            If Alias_Renamed.Trim = "" Then Alias_Renamed = tableName
            '----------------------------------------------   From clause ---------------------------------------------------------
            If FirstCondition Then
                FirstCondition = False
                Result.AppendFormat(" from {0} {1}", tableName, Alias_Renamed)
                CondTableName = tableName
            Else
                Select Case tlJ.relation
                    Case TLPluginUtils.Enumerations.TLRelations.trInner
                        Result.Append(" inner join ")
                    Case TLPluginUtils.Enumerations.TLRelations.trLeftOuter
                        Result.Append(" left outer join ")
                    Case TLPluginUtils.Enumerations.TLRelations.trRIghtOuter
                        Result.Append(" right outer join ")
                End Select
                If Me.tlconn.DatabaseServerType = TLDBUtils.Enumerations.TLDBTYPE.tldbAccess Then
                    Result.AppendFormat("{0} {1}", tableName, Alias_Renamed)
                ElseIf Me.tlconn.DatabaseServerType = TLDBUtils.Enumerations.TLDBTYPE.tldbSQLServer Then
                    Result.AppendFormat("{0} {1}", tableName, Alias_Renamed)
                End If
                s = False
                ' A joiner without foreign keys must carry at least one join-type condition;
                ' otherwise EForeignKeyNotAssigned is thrown and no SQL is returned.
                If tlJ.foreignKeyList Is Nothing OrElse tlJ.foreignKeyList.Count = 0 Then
                    Dim bHasJoinCondition As Boolean = False
                    For Each cond As TLJoinerCondition In tlJ.tableConditionList
                        If cond.condType = TLPluginUtils.Enumerations.TLCondType.tlcJoin Then
                            bHasJoinCondition = True
                        End If
                    Next

                    If Not bHasJoinCondition Then
                        Throw New EForeignKeyNotAssigned(String.Format("Foreign key for table '{0}' not assigned", tlJ.tabledef.Name))
                    End If
                Else
                    ' Each foreign key adds an equality of the two upper-cased, double-quoted
                    ' columns, the first opening with ON and the rest with AND; e.g. two keys give
                    ' ' on ( a."X"=b."Y" ) and ( a."Z"=b."W" )'. Each side uses its alias when
                    ' known, otherwise the key's table name.
                    s = True
                    i = 0
                    For Each tdr As TLTableDefJoinerFK In tlJ.foreignKeyList
                        CondTableName = tdr.FKey.TableName
                        If tdr.TableAlias <> "" Then CondTableName = tdr.TableAlias
                        DepCondTableName = tdr.FKey.DepTableName
                        If tdr.DepTableAlias <> "" Then DepCondTableName = tdr.DepTableAlias
                        If i = 0 Then
                            Result.AppendFormat(" on (")
                        Else
                            Result.AppendFormat(" and (")
                        End If

                        Result.AppendFormat(" {0}.""{1}""={2}.""{3}""", CondTableName, tdr.FKey.ColumnName.ToUpper, DepCondTableName, tdr.FKey.DepColumnName.ToUpper)
                        Result.AppendFormat(" )")
                        i = i + 1
                    Next
                End If
                ' FirstTable is reused from here to mean a join condition has been written for
                ' this joiner.
                FirstTable = False

                For Each cond As TLJoinerCondition In tlJ.tableConditionList
                    If cond.condType = TLPluginUtils.Enumerations.TLCondType.tlcJoin Then
                        ' SM$SEARCH join conditions write nothing. A condition opens with ON only
                        ' when no foreign-key ON exists yet; after that each one is chained with
                        ' AND.
                        If cond.column <> "SM$SEARCH" Then
                            If s Or FirstTable Then
                                Result.Append(" and ")
                            Else
                                Result.Append(" on ")
                                s = True
                            End If
                            FirstTable = True
                            ' Without a CoalesceValue the column is written unquoted as given,
                            ' with upper() around it only for an exact-case
                            ' Attachment_Object_Table; with one, the column is upper-cased,
                            ' double-quoted and wrapped in coalesce with the value in single
                            ' quotes.
                            If String.IsNullOrWhiteSpace(cond.CoalesceValue) Then
                                If String.Equals(cond.column, "Attachment_Object_Table") Then
                                    Result.AppendFormat(" upper({0}.{1}) ", Alias_Renamed, cond.column)
                                Else
                                    Result.AppendFormat(" {0}.{1} ", Alias_Renamed, cond.column)
                                End If
                            Else
                                Result.AppendFormat(" coalesce({0}.""{1}"",'{2}') ", Alias_Renamed, UCase(cond.column), cond.CoalesceValue)
                            End If

                            ' An Attachment_Object_ID condition without parameters is not compared
                            ' with a value but tied to the main plugin's table: the joiner
                            ' matching both MainPlugin and MainPluginTable (ignoring case, last
                            ' match wins) supplies the alias for MainPluginField. Without such a
                            ' joiner EMainPluginTableNotFound is thrown.
                            If SameText(cond.column, "Attachment_Object_ID") And (cond.SQLParameters Is Nothing OrElse cond.SQLParameters.Count = 0) Then
                                Dim MainPluginTableAlias As String = ""
                                For Each tlFlj As TLTableJoiner In sqlTableDefJoinerArray.Items
                                    If SameText(sqlTableDefJoinerArray.MainPlugin,
                                            tlFlj.pluginName) And SameText(sqlTableDefJoinerArray.MainPluginTable, tlFlj.tabledef.Name) Then
                                        MainPluginTableAlias = tlFlj.tablealias
                                    End If
                                Next
                                If MainPluginTableAlias = "" Then
                                    Throw New EMainPluginTableNotFound(String.Format("Main plugin table not found. Check query expression."))
                                End If

                                Result.AppendFormat("={0}.{1}", MainPluginTableAlias, sqlTableDefJoinerArray.MainPluginField)

                            Else
                                ' The fourth argument to GetConditionString is True only for
                                ' Attachment_Object_Table, the column written through upper()
                                ' above.
                                If String.Equals(cond.column, "Attachment_Object_Table") Then
                                    Result.Append(GetConditionString(cond.SQLCondition, cond.SQLParameters, ParameterID, True, AddParamValues))
                                Else
                                    Result.Append(GetConditionString(cond.SQLCondition, cond.SQLParameters, ParameterID, False, AddParamValues))
                                End If
                            End If
                        End If
                    End If
                Next

                'CanViewContainer permission is implemented here.
                If SameText(tlJ.tablealias, "tblAttachments_Kernel") Then
                    ' Reached only for a joiner aliased tblAttachments_Kernel (ignoring case) that
                    ' is not the first joiner, since this sits in the join branch. The restriction
                    ' is appended after the ON conditions, so that joiner needs to have produced
                    ' an ON.
                    Dim gpermID As Int64 = GetViewPermissionID()
                    ' With bCheckLookup the container must pass CanUserViewContainer or
                    ' ContainerLookup; without it only CanUserViewContainer is applied, and only
                    ' when a TBLWORKSHOPUSERS joiner is present. ParentCntID and the kernel's
                    ' Attachment_Object_Table go to CanUserViewContainer in both forms;
                    ' ContainerLookup takes WorkshopID before UserID.
                    If bCheckLookup Then
                        Result.Append(" and (tblAttachments_Kernel.Attachment_Container_ID=(select c_id from CanUserViewContainer(" & Me.UserID & "," & Me.WorkshopID & "," & tlJ.tablealias & ".Attachment_Container_ID," & gpermID & "," & ParentCntID & "," & tlJ.tablealias & ".Attachment_Object_Table))  OR tblAttachments_Kernel.Attachment_Container_ID=(select c_id from ContainerLookup(" & Me.WorkshopID & "," & Me.UserID & "," & tlJ.tablealias & ".Attachment_Container_ID," & tlJ.tablealias & ".Attachment_Object_Table)))")
                    Else
                        If Not FirstNodeList Then
                            Result.Append(" and (tblAttachments_Kernel.Attachment_Container_ID=(select c_id from CanUserViewContainer(" & Me.UserID & "," & Me.WorkshopID & "," & tlJ.tablealias & ".Attachment_Container_ID," & gpermID & "," & ParentCntID & "," & tlJ.tablealias & ".Attachment_Object_Table))) ")
                        End If
                    End If
                End If
            End If
        Next

        '-------------------------------------------------------- where clause -------------------------------------------------
        FirstCondition = True
        ' In the WHERE pass FirstCondition means no WHERE written yet, and FirstTable is reset per
        ' joiner to mean no condition written for that joiner yet. Each joiner's conditions form
        ' one parenthesised group, and groups are joined with AND.
        FirstTable = False
        For Each tlJoiner1 As TLTableJoiner In sqlTableDefJoinerArray.Items
            ObjectID = 0
            Prefix = GetPrefix(tlJoiner1.pluginName)
            If IsNumeric(tlJoiner1.pluginName) Then Prefix = ""
            tableName = Prefix & tlJoiner1.tabledef.Name
            Alias_Renamed = tlJoiner1.tablealias
            If Alias_Renamed.Trim = "" Then Alias_Renamed = Prefix & tableName
            FirstTable = True
            For Each tlCondItem1 As TLJoinerCondition In tlJoiner1.tableConditionList
                If tlCondItem1.condType = TLPluginUtils.Enumerations.TLCondType.tlcQuery Then
                    Dim AddCondition As Boolean = False
                    ' A query condition is written only when it has at least one parameter or is
                    ' an IsNull test; skipped conditions leave the AND/OR chain untouched.
                    AddCondition = tlCondItem1.SQLParameters IsNot Nothing AndAlso tlCondItem1.SQLParameters.Count > 0
                    If AddCondition Then AddCondition = tlCondItem1.SQLParameters.Count > 0
                    If Not AddCondition Then AddCondition = tlCondItem1.SQLCondition = TLPluginUtils.Enumerations.TLCondition.IsNull
                    If AddCondition Then
                        ' The first written condition opens ' WHERE ('; the first of each later
                        ' joiner opens ' and ('; a bracket type adds one or two more opening
                        ' parentheses. Later conditions inside a joiner use their LinkType, AND or
                        ' OR, with the same extra parentheses.
                        If FirstCondition Then
                            FirstCondition = False
                            Result.Append(" WHERE (")
                            If tlCondItem1.Braket = TLPluginUtils.Enumerations.TLBraketType.tlbBraket Then Result.Append(" (")
                            If tlCondItem1.Braket = TLPluginUtils.Enumerations.TLBraketType.tlbDoubleBraket Then Result.Append(" ((")
                        Else
                            If FirstTable Then
                                Result.Append(" and (")
                                If tlCondItem1.Braket = TLPluginUtils.Enumerations.TLBraketType.tlbBraket Then Result.Append(" (")
                                If tlCondItem1.Braket = TLPluginUtils.Enumerations.TLBraketType.tlbDoubleBraket Then Result.Append(" ((")
                            Else
                                ' E.g. joiner A with a condition on X and then an OR condition on
                                ' Y, followed by joiner B with one condition on Z, gives ' WHERE (
                                ' A."X" … or  A."Y" … ) and ( B."Z" … )'; the LinkType of a
                                ' group's first condition is not used.
                                If tlCondItem1.LinkType = TLPluginUtils.Enumerations.TLLinkType.andLink Then
                                    If tlCondItem1.Braket = TLPluginUtils.Enumerations.TLBraketType.tlbBraket Then
                                        Result.Append(" and (")
                                    ElseIf tlCondItem1.Braket = TLPluginUtils.Enumerations.TLBraketType.tlbDoubleBraket Then
                                        Result.Append(" and ((")
                                    Else
                                        Result.Append(" and ")
                                    End If
                                Else
                                    If tlCondItem1.Braket = TLPluginUtils.Enumerations.TLBraketType.tlbBraket Then
                                        Result.Append(" or (")
                                    ElseIf tlCondItem1.Braket = TLPluginUtils.Enumerations.TLBraketType.tlbDoubleBraket Then
                                        Result.Append(" or ((")
                                    Else
                                        Result.Append(" or ")
                                    End If
                                End If
                            End If
                        End If
                        '------------------ generate query string condition ----------------------
                        If String.Equals(Alias_Renamed, "tblAttachments_Kernel") AndAlso String.Equals(tlCondItem1.column.ToUpper, "ATTACHMENT_OBJECT_TABLE") Then
                            Result.AppendFormat(" upper({0}.""{1}"") ", Alias_Renamed, tlCondItem1.column.ToUpper)
                            Result.Append(GetConditionString(tlCondItem1.SQLCondition, tlCondItem1.SQLParameters, ParameterID, True, AddParamValues))
                        Else
                            If String.IsNullOrWhiteSpace(tlCondItem1.CoalesceValue) Then
                                Result.AppendFormat(" {0}.""{1}"" ", Alias_Renamed, tlCondItem1.column.ToUpper)
                            Else
                                Result.AppendFormat(" coalesce({0}.""{1}"",'{2}') ", Alias_Renamed, UCase(tlCondItem1.column), tlCondItem1.CoalesceValue)
                            End If

                            Result.Append(GetConditionString(tlCondItem1.SQLCondition, tlCondItem1.SQLParameters, ParameterID, False, AddParamValues))
                        End If
                        '------------------------- braket -----------------------
                        If tlCondItem1.Braket = TLPluginUtils.Enumerations.TLBraketType.tlbAfterBraket Then Result.Append(")")
                        ' The closing types close parentheses opened by earlier bracket types;
                        ' their balance depends on how the caller sets Braket across the
                        ' conditions.
                        If tlCondItem1.Braket = TLPluginUtils.Enumerations.TLBraketType.tlbAfterDoubleBraket Then Result.Append("))")
                        FirstTable = False
                    End If
                End If
            Next
            ' Closes the joiner's group; a joiner with no written conditions adds nothing.
            If Not FirstTable Then Result.Append(")")
        Next
        ' FirstCondition is reused as no sort column written yet, so a single Order by covers all
        ' joiners.
        FirstCondition = True
        For Each tlJ In sqlTableDefJoinerArray.Items

            'Add OrderBy statement
            If tlJ.ConditionSort.Count > 0 Then
                ' The alias fallback here is the prefixed table name, as in the FROM pass.
                Prefix = GetPrefix(tlJ.pluginName)
                If IsNumeric(tlJ.pluginName) Then Prefix = ""
                tableName = Prefix & tlJ.tabledef.Name
                Alias_Renamed = tlJ.tablealias
                If Alias_Renamed.Trim = "" Then Alias_Renamed = tableName

                ' One Order by holds the sort columns of every joiner, in joiner order, separated
                ' by commas. They are upper-cased and double-quoted under the joiner's alias, and
                ' are ascending unless Descent is set.
                For Each tlconditem6 As TLConditionSort In tlJ.ConditionSort
                    Result.Append(If(FirstCondition, " Order by ", ", "))
                    FirstCondition = False
                    Result.AppendFormat("{0}.""{1}"" ", Alias_Renamed, tlconditem6.Column.ToUpper)
                    If tlconditem6.Descent Then Result.AppendFormat(" desc ")
                Next
            End If

        Next

        ' Only text is returned; the aliases assigned in the first two passes remain on the
        ' joiners and foreign keys passed in.
        Return Result.ToString
    End Function
End Class
