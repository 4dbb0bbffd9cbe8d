' Holds the desired schema as a dictionary of table definitions keyed by upper-cased full name, so
' every lookup ignores case. After XML loading, ReadXml replays each table's commands to rebuild
' its sets of column, key, index and constraint names and to set its version. Process checks
' foreign key column types, reads the database's current table versions through TLSqlGenerator,
' and only when some table is missing or behind builds a command sequence with TLSeqGenerator and
' executes it. Adding a table whose name already exists merges its commands into the stored table
' instead of replacing it.
Imports System.Xml

<Serializable()>
<Xml.Serialization.XmlRoot("TLTableDefArray")>
Public Class TLTableDefArray
    Inherits SerializableDictionary(Of String, TLTableDef)

    ''' <summary>
    ''' On a name clash every incoming command gets the same version, etd.Version + 1, because
    ''' etd.Version is not changed inside the loop; an existing table at version 3 receives all
    ''' merged commands as version 4.
    ''' </summary>
    Public Shadows Sub Add(ByVal td As TLTableDef)
        If Me.ContainsKey(td.FullName.ToUpper) Then
            Dim etd As TLTableDef = Me(td.FullName.ToUpper)
            If Not etd Is Nothing Then
                For Each newcmd As TLCommand In td.GetCommands
                    newcmd.Version = etd.Version + 1
                    etd.Commands.Add(newcmd)
                Next
            End If
        Else
            MyBase.Add(td.FullName.ToUpper, td)
        End If
    End Sub

    ''' <summary>
    ''' Any exception from ValidateCommand ends the walk at the first invalid command, so commands
    ''' after it are not checked.
    ''' </summary>
    Public Sub Validate(ByVal serverType As TLServerType)
        Dim t As ITLTranslatorBase = TLTranslatorFactory.GetTranslator(serverType)
        Dim td As TLTableDef
        For Each key As String In Me.Keys
            td = Me(key)

            For Each cmd As TLCommand In td.GetCommands()
                t.ValidateCommand(cmd)
            Next
        Next
    End Sub

    ''' <summary>
    ''' Runs after base deserialization because the name sets and version are derived from the
    ''' loaded command lists.
    ''' </summary>
    Public Overrides Sub ReadXml(ByVal reader As XmlReader)
        MyBase.ReadXml(reader)

        Dim td As TLTableDef
        Dim i As Integer

        For Each key As String In Me.Keys
            td = Me(key)
            i = 0
            For Each cmd As TLCommand In td.GetCommands()
                ' Gives each command a link to its owning table, which later steps read, for
                ' example fkc.Table in CheckForeignKey.
                cmd.Table = td
                If cmd.CommandType = TLCommandType.Column Then
                    If cmd.CommandAction = TLCommandAction.Drop Then
                        td.RemoveDroppedColumn(DirectCast(cmd, TLColumnCommand).ColumnName)
                    ElseIf cmd.CommandAction = TLCommandAction.Alter Then
                        ' An altered column is registered under its new name, AltColumnName,
                        ' mapped to the altering command's version.
                        td._columns.Add(DirectCast(cmd, TLColumnCommand).AltColumnName, cmd.Version)
                    ElseIf cmd.CommandAction = TLCommandAction.Add Then
                        td._columns.Add(DirectCast(cmd, TLColumnCommand).ColumnName, cmd.Version)
                    End If
                ElseIf cmd.CommandType = TLCommandType.PrimaryKey Then
                    If cmd.CommandAction = TLCommandAction.Drop Then
                        td._primaryKeys.Remove(DirectCast(cmd, TLPrimaryKeyCommand).KeyName)
                    Else
                        td._primaryKeys.Add(DirectCast(cmd, TLPrimaryKeyCommand).KeyName, cmd.Version)
                    End If
                ElseIf cmd.CommandType = TLCommandType.ForeignKey Then
                    If cmd.CommandAction = TLCommandAction.Drop Then
                        td._foreignKeys.Remove(DirectCast(cmd, TLForeignKeyCommand).KeyName)
                    Else
                        ' The foreign key takes the short name of the table it is loaded under,
                        ' whatever the serialized value was.
                        DirectCast(cmd, TLForeignKeyCommand).TableName = td.Name
                        td._foreignKeys.Add(DirectCast(cmd, TLForeignKeyCommand).KeyName, cmd.Version)
                    End If
                ElseIf cmd.CommandType = TLCommandType.Index Then
                    If cmd.CommandAction = TLCommandAction.Drop Then
                        td._indexes.Remove(DirectCast(cmd, TLIndexCommand).IndexName)
                    Else
                        td._indexes.Add(DirectCast(cmd, TLIndexCommand).IndexName, cmd.Version)
                    End If
                ElseIf cmd.CommandType = TLCommandType.Constraint Then
                    If cmd.CommandAction = TLCommandAction.Drop Then
                        td._constraints.Remove(DirectCast(cmd, TLConstraintCommand).ConstraintName)
                    Else
                        td._constraints.Add(DirectCast(cmd, TLConstraintCommand).ConstraintName, cmd.Version)
                    End If
                ElseIf cmd.CommandType = TLCommandType.Table AndAlso cmd.CommandAction = TLCommandAction.Drop Then
                    For Each _cmd As TLCommand In td.GetCommands
                        If _cmd.Version >= cmd.Version Then
                            Exit For
                        Else
                            _cmd.Deleted = True
                        End If

                        Select Case _cmd.CommandType
                            Case TLCommandType.Column
                                td._columns.Remove(DirectCast(_cmd, TLColumnCommand).ColumnName)
                            Case TLCommandType.PrimaryKey
                                td._primaryKeys.Remove(DirectCast(_cmd, TLPrimaryKeyCommand).KeyName)
                            Case TLCommandType.ForeignKey
                                td._foreignKeys.Remove(DirectCast(_cmd, TLForeignKeyCommand).KeyName)
                            Case TLCommandType.Index
                                td._indexes.Remove(DirectCast(_cmd, TLIndexCommand).IndexName)
                            Case TLCommandType.Constraint
                                td._constraints.Remove(DirectCast(_cmd, TLConstraintCommand).ConstraintName)
                        End Select
                    Next
                End If
                i = i + 1
            Next
            ' The version is the number of commands, not their highest Version value: a table
            ' loaded with 7 commands gets version 7.
            td.Version = i
        Next
    End Sub

#Region "TableDefArray"
    ''' <summary>
    ''' Upper-casing the key makes "dbo.Users" and "DBO.USERS" reach the same entry.
    ''' </summary>
    Default Public Overloads ReadOnly Property Item(ByVal fullname As String) As TLTableDef
        Get
            Return MyBase.Item(fullname.ToUpper)
        End Get
    End Property

    Public Overloads Function ContainsKey(ByVal fullname As String) As Boolean
        Return MyBase.ContainsKey(fullname.ToUpper)
    End Function

    Public Overloads Sub Remove(ByVal fullname As String)
        MyBase.Remove(fullname.ToUpper)
    End Sub

    ''' <summary>
    ''' Tables added before a duplicate is found stay in this array when the exception is thrown.
    ''' </summary>
    Public Sub Join(ByVal tda As TLTableDefArray)
        For Each td As TLTableDef In tda.Values
            If Me.ContainsKey(td.FullName.ToUpper) Then Throw New TLUpgradeManagerException(String.Format("Join aborted - duplicate name found ({0})", td.Name))
            Me.Add(td)
        Next
    End Sub

    ''' <summary>
    ''' Throws if the table is missing or marked deleted; callers use it where a reference must
    ''' resolve to a live table.
    ''' </summary>
    Public Function FindByFullName(ByVal fullname As String) As TLTableDef
        If Not Me.ContainsKey(fullname.ToUpper) Then Throw New TLUpgradeManagerException(String.Format("Referenced table {0} not found", fullname))

        Dim td As TLTableDef = Me(fullname)
        If td.Deleted Then Throw New TLUpgradeManagerException(String.Format("Referenced table {0} already deleted", fullname))

        Return td
    End Function

    ''' <summary>
    ''' Linear scan on the short name, ignoring case; returns the first match or Nothing.
    ''' </summary>
    Public Function FindByName(ByVal Name As String) As TLTableDef
        Dim tName As String = Name
        For Each td As TLTableDef In Me.Values
            If td.Name.ToUpper = tName.ToUpper Then Return td
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Prefixing changes each table's full name, so the old keys go stale; the tables are gathered,
    ''' the dictionary is cleared and all are re-added under their new keys, and two tables that end
    ''' up with the same name are merged by Add.
    ''' </summary>
    Public Sub AddNamePrefix(ByVal prefix As String, ByVal skipPrefixDepTables() As String)
        Dim newTables As New List(Of TLTableDef)
        For Each td As TLTableDef In Me.Values
            td.AddNamePrefix(prefix, skipPrefixDepTables)
            newTables.Add(td)
        Next
        Me.Clear()
        For Each td As TLTableDef In newTables
            Me.Add(td)
        Next
    End Sub

    Public Sub AddNamePrefix(ByVal prefix As String)
        AddNamePrefix(prefix, Nothing)
    End Sub

    Public Sub SetOwnerID(ByVal ownerID As Long)
        For Each td As TLTableDef In Me.Values
            td.OwnerID = ownerID
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Snapshot of the desired version and owner per table, compared in Process against the
    ''' versions read from the database.
    ''' </summary>
    Public Function GetVersions() As TLTableDefInfoArray
        Dim list As New TLTableDefInfoArray
        Dim item As TLTableDefInfo

        For Each td As TLTableDef In Me.Values
            item = New TLTableDefInfo
            item.Name = td.FullName
            item.Version = td.Version
            item.OwnerID = td.OwnerID
            list.Add(item)
        Next

        Return list
    End Function

    Public Sub Process(ByVal connectionString As String, ByVal serverType As TLServerType)
        ' Foreign keys are checked before any database access, so a mismatch aborts without
        ' touching the database.
        Me.CheckForeignKeys()

        Dim g As New TLSqlGenerator(connectionString, serverType)
        Dim tableVersions As TLTableDefInfoArray = g.GetActualState

        Dim desiredTableVersions As TLTableDefInfoArray = Me.GetVersions

        ' Nothing is generated or executed when every table already matches its desired version.
        If CheckVersions(tableVersions, desiredTableVersions) Then

            Dim seqGen As New TLSeqGenerator
            Dim seq As List(Of TLCommand) = seqGen.GetSequence(tableVersions, Me)

            g.ExecuteSequence(seq, Me)
        End If
    End Sub

    Private Sub CheckForeignKeys()
        For Each td As TLTableDef In Me.Values
            For Each fkc As TLForeignKeyCommand In td.GetForeignKeys
                Me.CheckForeignKey(fkc)
            Next
        Next
    End Sub

    ''' <summary>
    ''' The referenced table must exist and not be deleted; both columns' Add commands are found and
    ''' their data types compared with Equals.
    ''' </summary>
    Private Sub CheckForeignKey(ByVal fkc As TLForeignKeyCommand)
        Dim depTable As TLTableDef = Me.FindByFullName(fkc.FullDepTableName)

        Dim depCommandNo As Integer = depTable.FindPKCommandNo(fkc.DepColumnName)

        Dim cc As TLColumnCommand = fkc.Table.FindAddColumnCommand(fkc.ColumnName)
        Dim depCC As TLColumnCommand = depTable.FindAddColumnCommand(fkc.DepColumnName)

        If Not cc.ColumnDataType.Equals(depCC.ColumnDataType) Then
            Throw New TLUpgradeManagerException(String.Format("Foreign Key validation failed: Column '{0}' in table '{1}' data type does not match referenced column '{2}' in table '{3}' data type", cc.ColumnName, cc.Table.Name, depCC.ColumnName, depCC.Table.Name))
        End If
    End Sub

    ''' <summary>
    ''' Returns True as soon as one desired table is absent from the database or behind it (desired
    ''' 3, actual 2), throws if the database is ahead, and returns False when every version matches.
    ''' Tables after the first one needing an upgrade are not checked for being ahead, and tables
    ''' found only in the database are ignored.
    ''' </summary>
    Private Function CheckVersions(ByVal actual As TLTableDefInfoArray, ByVal desired As TLTableDefInfoArray) As Boolean
        Dim actualVersion As Integer
        Dim desiredVersion As Integer

        For Each tableFullname As String In desired.Keys
            If actual.ContainsKey(tableFullname) Then
                actualVersion = actual(tableFullname).Version
                desiredVersion = desired(tableFullname).Version
                If desiredVersion < actualVersion Then Throw New TLUpgradeManagerException(String.Format("Versions validation failed: Actual version of table {0} is higher than desired version.", tableFullname))
                If desiredVersion > actualVersion Then Return True
            Else
                Return True
            End If
        Next

        Return False
    End Function

    Public Sub New()
        ' Starts the instance with an empty dictionary.
        MyBase.Clear()
    End Sub
End Class
