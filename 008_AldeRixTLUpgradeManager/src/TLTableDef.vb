' Models one table as an append-only history of schema commands and rebuilds the table's current
' shape from that history. Each Add, Drop and Alter method checks the name dictionaries, appends a
' typed command through AddCommand, which stamps it with the next 1-based version, and then
' updates the matching dictionary with that version. The Get functions and their XML-exposed
' properties replay the command list. They keep an add only if no later command drops it, or if
' the dictionary still points at its version. The first command must be an 'add column', and no
' command can be added once DropTable has run.
Imports System
Imports System.Collections.Generic
Imports System.Linq
Imports System.Xml
Imports System.Xml.Serialization
Imports AldeRix.TLUpgradeManager.TLUpgradeManagerConstants
''' <summary>
''' Serialized as a TLTableDef element; XmlSerializer creates instances through the parameterless
''' constructor.
''' </summary>
<Serializable()>
<XmlRoot("TLTableDef")>
Public Class TLTableDef

    ''' <summary>
    ''' Default name kept when the parameterless constructor is used, as during XML deserialization.
    ''' </summary>
    Private _name As String = "TableDef1"
    Private _namePrefix As String
    ''' <summary>
    ''' Holds the number of commands recorded so far, which is also the version of the newest one;
    ''' while it is 0, AddCommand accepts only an 'add column'.
    ''' </summary>
    Private _version As Integer = 0
    Private _ownerID As Long?
    ''' <summary>
    ''' Set only by DropTable; once true, AddCommand rejects every further change.
    ''' </summary>
    Private _deleted As Boolean = False
    Private _fullTextIndex As Boolean = False
    ''' <summary>
    ''' Maps each live column name to the version of the add or rename command that introduced that
    ''' name. After a rename, both the old and the new name stay here until the column is dropped.
    ''' </summary>
    Friend _columns As New SerializableDictionary(Of String, Integer)
    ''' <summary>
    ''' Index, primary key, foreign key and constraint names map to the version of their add
    ''' command. The Drop methods remove the entry, so containment means the object is currently
    ''' defined.
    ''' </summary>
    Friend _indexes As New SerializableDictionary(Of String, Integer)
    Friend _primaryKeys As New SerializableDictionary(Of String, Integer)
    Friend _foreignKeys As New SerializableDictionary(Of String, Integer)
    Friend _constraints As New SerializableDictionary(Of String, Integer)
    ''' <summary>
    ''' Append-only history; a command's list index plus one equals its Version, which GetCommand
    ''' relies on.
    ''' </summary>
    Private _commands As New List(Of TLCommand)
    Private _managed As Boolean = False

    Public Sub New()
    End Sub

    Public Sub New(name As String)
        MyClass.New()
        ' Nothing and the empty string are both rejected; the parameterless constructor skips this
        ' check and keeps the default name.
        If name Is Nothing OrElse name.Length <= 0 Then
            Throw New TLUpgradeManagerException("Table name cannot be empty")
        End If
        _name = name
    End Sub

#Region "Properties"
    <XmlAttribute("Name")>
    Public Property Name As String
        Set(value As String)
            _name = value
        End Set
        Get
            Return _name
        End Get
    End Property
    <XmlAttribute("NamePrefix")>
    Public Property NamePrefix As String
        Set(value As String)
            _namePrefix = value
        End Set
        Get
            Return _namePrefix
        End Get
    End Property
    <XmlAttribute("FullName")>
    Public ReadOnly Property FullName As String
        Get
            ' Combines prefix and name through the shared NamePrefixPattern format; when no prefix
            ' was set, _namePrefix is Nothing and String.Format inserts an empty string in its
            ' place.
            Return String.Format(NamePrefixPattern, _namePrefix, _name)
        End Get
    End Property
    ''' <summary>
    ''' AddCommand treats this value as the count of recorded commands, so writing it changes the
    ''' versions later commands receive and whether the first-command rule applies.
    ''' </summary>
    <XmlAttribute("Version")>
    Public Property Version As Integer
        Set(value As Integer)
            _version = value
        End Set
        Get
            Return _version
        End Get
    End Property
    <XmlAttribute("Deleted")>
    Public ReadOnly Property Deleted As Boolean
        Get
            Return _deleted
        End Get
    End Property

    Public Property OwnerID As Long?
        Set(value As Long?)
            _ownerID = value
        End Set
        Get
            Return _ownerID
        End Get
    End Property

    Public Property FullTextIndex As Boolean
        Set(value As Boolean)
            _fullTextIndex = value
        End Set
        Get
            Return _fullTextIndex
        End Get
    End Property

    Public ReadOnly Property HaveNamePrefix As Boolean
        Get
            ' VB compares a string with Nothing as if it were empty, so this is False both for a
            ' Nothing prefix and for an empty one.
            Return _namePrefix <> Nothing AndAlso _namePrefix <> String.Empty
        End Get
    End Property

    <XmlAttribute("Managed")>
    Public Property Managed As Boolean
        Set(value As Boolean)
            _managed = value
        End Set
        Get
            Return _managed
        End Get
    End Property

#End Region

#Region "Add Column, Drop Column, Alter Column"
    ''' <summary>
    ''' Rejects any name still in _columns, including an old name whose column was renamed but not
    ''' dropped. The dictionary is updated only after AddCommand succeeds, so a rejected command
    ''' leaves no trace.
    ''' </summary>
    Public Sub AddColumn(colName As String, colDataType As TLColumnDataType)
        If _columns.ContainsKey(colName) Then
            Throw New TLUpgradeManagerException(String.Format("Add column failed: Column '{0}' already exist in table '{1}'", colName, FullName))
        End If
        Dim colCmd As New TLColumnCommand
        colCmd.CommandType = TLCommandType.Column
        colCmd.CommandAction = TLCommandAction.Add
        colCmd.ColumnName = colName
        colCmd.ColumnDataType = colDataType
        Dim version As Integer = AddCommand(colCmd)
        _columns.Add(colName, version)
    End Sub

    ''' <summary>
    ''' The dictionary cleanup runs after AddCommand, so ColumnExist can see the new drop command
    ''' when deciding which renamed-from names to remove as well.
    ''' </summary>
    Public Sub DropColumn(colName As String)
        If Not _columns.ContainsKey(colName) Then
            Throw New TLUpgradeManagerException(String.Format("Drop column failed: Column '{0}' does not exist in table '{1}'", colName, FullName))
        End If
        Dim colCmd As New TLColumnCommand
        colCmd.CommandType = TLCommandType.Column
        colCmd.CommandAction = TLCommandAction.Drop
        colCmd.ColumnName = colName
        AddCommand(colCmd)
        RemoveDroppedColumn(colName)
    End Sub

    ''' <summary>
    ''' Takes a dropped column out of _columns, together with every earlier name that was renamed
    ''' into it.
    ''' </summary>
    Friend Sub RemoveDroppedColumn(colName As String)
        _columns.Remove(colName)
        ' Keys are copied with ToList because entries are removed inside the loop, and _columns(k)
        ' - 1 is the list index of the command that introduced k. Example: add A (v1), rename A to
        ' B (v2), drop B (v3). B is removed directly. Then ColumnExist(0, "A") follows the rename
        ' to B, finds the drop at index 2 and returns False, so A is removed too.
        For Each k As String In _columns.Keys.ToList()
            If Not ColumnExist(_columns(k) - 1, k) Then _columns.Remove(k)
        Next
    End Sub


    ''' <summary>
    ''' Only registered names can be renamed, and the target must be unused. The command keeps the
    ''' old name in ColumnName and the new one in AltColumnName, and it carries no data type.
    ''' </summary>
    Public Sub AlterColumn(colName As String, NewColName As String)
        If Not _columns.ContainsKey(colName) Then
            Throw New TLUpgradeManagerException(String.Format("Alter column failed: Column '{0}' does not exist in table '{1}'", colName, FullName))
        End If
        If _columns.ContainsKey(NewColName) Then
            Throw New TLUpgradeManagerException(String.Format("Alter column failed: Column '{0}' already exist in table '{1}'", NewColName, FullName))
        End If
        Dim colCmd As New TLColumnCommand
        colCmd.CommandType = TLCommandType.Column
        colCmd.CommandAction = TLCommandAction.Alter
        colCmd.ColumnName = colName
        colCmd.AltColumnName = NewColName
        Dim version As Integer = AddCommand(colCmd)
        ' The old name stays in _columns under its own version until the final name is dropped.
        ' ColumnExist and GetFinalColumnName resolve which name is current.
        _columns.Add(NewColName, version)
    End Sub

#End Region

    ''' <summary>
    ''' Returns the live list, not a copy, so items added through it skip AddCommand's checks and
    ''' version stamping; GetCommands returns a copy instead.
    ''' </summary>
    <XmlArray("Commands"), XmlArrayItem("TLCommand")>
    Public ReadOnly Property Commands As List(Of TLCommand)
        Get
            Return _commands
        End Get
    End Property

#Region "Index collection management"

    ''' <summary>
    ''' Computed on each read from the command history, not stored.
    ''' </summary>
    <XmlArrayItem("TLIndexCommand")>
    <XmlArray("Indexes")>
    Public ReadOnly Property Indexes() As List(Of TLIndexCommand)
        Get
            Return GetIndexes()
        End Get
    End Property

    ''' <summary>
    ''' An index add counts as live while its name is still registered and no drop of that name
    ''' follows it. Example: add IX (v1), drop IX (v2), add IX (v3). For the add at index 0, the
    ''' drop at index 1 returns False. For the add at index 2 nothing follows, so only that add is
    ''' live.
    ''' </summary>
    Private Function IndexExist(StartIndex As Integer, c As TLIndexCommand) As Boolean
        If Not _indexes.ContainsKey(c.IndexName) Then Return False
        For i As Integer = StartIndex + 1 To _commands.Count - 1
            If _commands(i).CommandType = TLCommandType.Index Then
                Dim c2 As TLIndexCommand = _commands(i)
                If String.Equals(c.IndexName, c2.IndexName) AndAlso c2.CommandAction = TLCommandAction.Drop Then Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Visits add commands in recorded order and passes each one's list index, so IndexExist scans
    ''' only the commands after it.
    ''' </summary>
    Public Function GetIndexes() As List(Of TLIndexCommand)
        Dim res As New List(Of TLIndexCommand)
        Dim idxCommand As TLIndexCommand
        Dim i As Integer = 0
        For i = 0 To _commands.Count - 1
            If _commands(i).CommandType = TLCommandType.Index AndAlso _commands(i).CommandAction = TLCommandAction.Add Then
                idxCommand = _commands(i)
                If Not idxCommand.Deleted AndAlso IndexExist(i, idxCommand) Then res.Add(idxCommand)
            End If
        Next
        Return res
    End Function

    ''' <summary>
    ''' The column must be registered and the index name unused; the version returned by AddCommand
    ''' becomes the index's dictionary value.
    ''' </summary>
    Public Sub AddIndex(idxName As String, colName As String)
        If Not _columns.ContainsKey(colName) Then
            Throw New TLUpgradeManagerException(String.Format("Add index failed: Column '{0}' does not exist in table '{1}'", colName, FullName))
        End If
        If _indexes.ContainsKey(idxName) Then
            Throw New TLUpgradeManagerException(String.Format("Add index failed: Index '{0}' already exist in table '{1}'", idxName, FullName))
        End If
        Dim idxCmd As New TLIndexCommand
        idxCmd.CommandType = TLCommandType.Index
        idxCmd.CommandAction = TLCommandAction.Add
        idxCmd.IndexName = idxName
        idxCmd.ColumnName = colName
        Dim version As Integer = AddCommand(idxCmd)
        _indexes.Add(idxName, version)
    End Sub

    ''' <summary>
    ''' Removing the name lets the same index name be added again later; GetIndexes then tells the
    ''' two adds apart by the drop that follows the first.
    ''' </summary>
    Public Sub DropIndex(idxName As String)
        If Not _indexes.ContainsKey(idxName) Then
            Throw New TLUpgradeManagerException(String.Format("Drop index failed: Index '{0}' does not exist in table '{1}'", idxName, FullName))
        End If
        Dim idxCmd As New TLIndexCommand
        idxCmd.CommandType = TLCommandType.Index
        idxCmd.CommandAction = TLCommandAction.Drop
        idxCmd.IndexName = idxName
        AddCommand(idxCmd)
        _indexes.Remove(idxName)
    End Sub

#End Region

#Region "Constraints collection management"

    <XmlArray("Constraints")>
    <XmlArrayItem("TLConstraintCommand")>
    Public ReadOnly Property Constraints() As List(Of TLConstraintCommand)
        Get
            Return GetConstraints()
        End Get
    End Property

    ''' <summary>
    ''' A constraint add is returned if it is not marked Deleted and its name is still in
    ''' _constraints under its own version. Later drop commands are not scanned here.
    ''' </summary>
    Public Function GetConstraints() As List(Of TLConstraintCommand)
        Dim res As New List(Of TLConstraintCommand)
        Dim constraintCommand As TLConstraintCommand
        For Each c As TLCommand In _commands
            If Not c.Deleted AndAlso c.CommandType = TLCommandType.Constraint AndAlso c.CommandAction = TLCommandAction.Add Then
                constraintCommand = c
                If Not constraintCommand.Deleted AndAlso _constraints.ContainsKey(constraintCommand.ConstraintName) AndAlso _constraints(constraintCommand.ConstraintName) = constraintCommand.Version Then
                    res.Add(c)
                End If
            End If
        Next
        Return res
    End Function

    Public Sub AddConstraint(constraintName As String, colName As String, unique As Boolean)
        If Not _columns.ContainsKey(colName) Then
            Throw New TLUpgradeManagerException(String.Format("Add constraint failed: Column '{0}' does not exist in table '{1}'", colName, FullName))
        End If
        If _constraints.ContainsKey(constraintName) Then
            Throw New TLUpgradeManagerException(String.Format("Add constraint failed: Constraint '{0}' already exist in table '{1}'", constraintName, FullName))
        End If
        ' Passing False always throws, so every recorded constraint has Unique set;
        ' FindPKCommandNo checks this flag when it accepts a constraint as a referenced key.
        If Not unique Then
            Throw New TLUpgradeManagerException("Non-unique constraints are not supported")
        End If
        Dim constraintCmd As New TLConstraintCommand
        constraintCmd.CommandType = TLCommandType.Constraint
        constraintCmd.CommandAction = TLCommandAction.Add
        constraintCmd.ConstraintName = constraintName
        constraintCmd.ColumnName = colName
        constraintCmd.Unique = unique
        Dim version As Integer = AddCommand(constraintCmd)
        _constraints.Add(constraintName, version)
    End Sub

    Public Sub DropConstraint(constraintName As String)
        If Not _constraints.ContainsKey(constraintName) Then
            Throw New TLUpgradeManagerException(String.Format("Drop constraint failed: Constraint '{0}' does not exist in table '{1}'", constraintName, FullName))
        End If
        Dim constraintCmd As New TLConstraintCommand
        constraintCmd.CommandType = TLCommandType.Constraint
        constraintCmd.CommandAction = TLCommandAction.Drop
        constraintCmd.ConstraintName = constraintName
        AddCommand(constraintCmd)
        _constraints.Remove(constraintName)
    End Sub

#End Region

#Region "Primary key manager"

    Public Sub AddPrimaryKey(pkKeyName As String, colName As String)
        ' Wraps the single column in an array and delegates to the ParamArray overload.
        MyClass.AddPrimaryKey(pkKeyName, New String() {colName})
    End Sub

    Public Sub AddPrimaryKey(pkKeyName As String, ParamArray colNames As String())
        ' All columns are checked for existence before any nullability lookup, so an unknown
        ' column is reported ahead of a nullable one.
        For Each col As String In colNames
            If Not _columns.ContainsKey(col) Then
                Throw New TLUpgradeManagerException(String.Format("Add primary key failed: Column '{0}' does not exist in table '{1}'", col, FullName))
            End If
        Next col

        For Each col As String In colNames
            ' FindAddColumnCommand follows renames back to the original add, whose data type holds
            ' the Nullable flag. A renamed column is therefore judged by the type it was added
            ' with.
            Dim acc As TLColumnCommand = FindAddColumnCommand(col)
            If acc.ColumnDataType.Nullable Then Throw New TLUpgradeManagerException(String.Format("Add primary key failed: Column '{0}' in table '{1}' should have 'NOT NULL' constraint to be PK column", col, FullName))
        Next col
        ' The key name is checked only after the column checks, so a duplicate name combined with
        ' a bad column reports the column error.
        If _primaryKeys.ContainsKey(pkKeyName) Then
            Throw New TLUpgradeManagerException(String.Format("Add primary key failed: PK '{0}' already exist in table '{1}'", pkKeyName, FullName))
        End If
        Dim pkCmd As New TLPrimaryKeyCommand
        pkCmd.KeyName = pkKeyName
        pkCmd.ColumnNames = colNames
        pkCmd.CommandType = TLCommandType.PrimaryKey
        pkCmd.CommandAction = TLCommandAction.Add
        Dim version As Integer = AddCommand(pkCmd)
        _primaryKeys.Add(pkKeyName, version)
    End Sub

    Public Sub DropPrimaryKey(pkKeyName As String)
        If Not _primaryKeys.ContainsKey(pkKeyName) Then
            Throw New TLUpgradeManagerException(String.Format("Drop primary key failed: PK '{0}' does not exist in table '{1}'", pkKeyName, FullName))
        End If
        Dim pkCmd As New TLPrimaryKeyCommand
        pkCmd.KeyName = pkKeyName
        pkCmd.CommandType = TLCommandType.PrimaryKey
        pkCmd.CommandAction = TLCommandAction.Drop
        AddCommand(pkCmd)
        _primaryKeys.Remove(pkKeyName)
    End Sub

#End Region

#Region "Foreign key manager"

    Public Sub AddForeignKey(fkKeyName As String, colName As String, fkTableName As String, fkColumnName As String)
        If Not _columns.ContainsKey(colName) Then
            Throw New TLUpgradeManagerException(String.Format("Add foreign key failed: Column '{0}' does not exist in table '{1}'", colName, FullName))
        End If
        If _foreignKeys.ContainsKey(fkKeyName) Then
            Throw New TLUpgradeManagerException(String.Format("Add foreign key failed: FK '{0}' already exist for column '{1}' in table '{2}'", fkKeyName, colName, FullName))
        End If
        Dim fkCmd As New TLForeignKeyCommand
        fkCmd.CommandType = TLCommandType.ForeignKey
        fkCmd.CommandAction = TLCommandAction.Add
        fkCmd.KeyName = fkKeyName
        fkCmd.ColumnName = colName
        ' TableName is the unprefixed Name, not FullName. Whether the referenced table is prefixed
        ' is decided later by AddNamePrefix through PrefixDepTableName. The referenced table and
        ' column are recorded here without any check.
        fkCmd.TableName = Name
        fkCmd.DepTableName = fkTableName
        fkCmd.DepColumnName = fkColumnName
        Dim version As Integer = AddCommand(fkCmd)
        _foreignKeys.Add(fkKeyName, version)
    End Sub

    Public Sub DropForeignKey(fkKeyName As String)
        If Not _foreignKeys.ContainsKey(fkKeyName) Then
            Throw New TLUpgradeManagerException(String.Format("Drop foreign key failed: FK '{0}' does not exist in table '{1}'", fkKeyName, FullName))
        End If
        Dim fkCmd As New TLForeignKeyCommand
        fkCmd.CommandType = TLCommandType.ForeignKey
        fkCmd.CommandAction = TLCommandAction.Drop
        fkCmd.KeyName = fkKeyName
        AddCommand(fkCmd)
        _foreignKeys.Remove(fkKeyName)
    End Sub

#End Region

#Region "Scripting"
    ''' <summary>
    ''' Script commands get no CommandAction and touch no dictionary, so no Get function returns
    ''' them and they appear only in Commands. On an empty table, AddCommand rejects them by the
    ''' first-command rule.
    ''' </summary>
    Public Sub AddScript(scriptText As String, serverType As TLServerType)
        Dim c As New TLScriptCommand()
        c.CommandType = TLCommandType.Script
        c.ScriptText = scriptText
        c.DatabaseServerType = serverType
        AddCommand(c)
    End Sub

    ''' <summary>
    ''' The drop command is appended before _deleted is set, because AddCommand refuses any command
    ''' once the flag is true. After this, every Add, Drop, Alter or script call on the table
    ''' throws.
    ''' </summary>
    Public Sub DropTable()
        Dim c As New TLTableCommand()
        c.CommandType = TLCommandType.Table
        c.CommandAction = TLCommandAction.Drop
        AddCommand(c)
        _deleted = True
    End Sub
#End Region

#Region "Access methods"
    Public Function GetCommand(version As Integer) As TLCommand
        ' Versions are 1-based, so version 1 is _commands(0); 0 or a value above the command count
        ' makes the list indexer throw.
        Return _commands(version - 1)
    End Function

    Friend Function GetCommands() As List(Of TLCommand)
        ' A shallow copy: the list is new, but the command objects are shared with the table.
        Dim commands As New List(Of TLCommand)
        For Each c As TLCommand In _commands
            commands.Add(c)
        Next
        Return commands
    End Function

    <XmlArrayItem("TLColumnCommand")>
    <XmlArray("Columns")>
    Public ReadOnly Property Columns() As List(Of TLColumnCommand)
        Get
            Return GetColumns()
        End Get
    End Property

    Private Function GetFinalColumnName(StartIndex As Integer, ColName As String) As String
        ' Follows a chain of renames from list index StartIndex. Each Alter whose ColumnName
        ' equals the current name restarts the search at that Alter with its AltColumnName.
        ' Because the start is inclusive, an Alter at StartIndex itself is followed. Example: A to
        ' B at index 1 and B to C at index 3 turn A into C when searched from index 0.
        For i As Integer = StartIndex To _commands.Count - 1
            If _commands(i).CommandType = TLCommandType.Column AndAlso Not CType(_commands(i), TLColumnCommand).Deleted AndAlso String.Equals(ColName, CType(_commands(i), TLColumnCommand).ColumnName) AndAlso CType(_commands(i), TLColumnCommand).CommandAction = TLCommandAction.Alter Then Return GetFinalColumnName(i, CType(_commands(i), TLColumnCommand).AltColumnName)
        Next
        Return ColName
    End Function

    ''' <summary>
    ''' A name is live if it is registered and no drop of its final name, after all renames, appears
    ''' after StartIndex. For rename commands the new name is what gets compared, but only a Drop
    ''' action ends the column.
    ''' </summary>
    Private Function ColumnExist(StartIndex As Integer, c As String) As Boolean
        If Not _columns.ContainsKey(c) Then Return False
        Dim cmn As String = GetFinalColumnName(StartIndex, c)
        For i As Integer = StartIndex + 1 To _commands.Count - 1
            If _commands(i).CommandType = TLCommandType.Column Then
                Dim c2 As TLColumnCommand = _commands(i)
                Dim cmn2 As String = c2.ColumnName
                If Not String.IsNullOrEmpty(c2.AltColumnName) Then cmn2 = c2.AltColumnName
                If String.Equals(cmn, cmn2) AndAlso c2.CommandAction = TLCommandAction.Drop Then Return False
            End If
        Next
        Return True
    End Function

    Public Function GetColumns() As List(Of TLColumnCommand)
        Dim res As New List(Of TLColumnCommand)
        Dim colCommand As TLColumnCommand
        Dim i As Integer = 0
        For i = 0 To _commands.Count - 1
            ' Both the add and any rename commands of a live column are returned, because a rename
            ' is checked through its old name, which stays registered. With add A (v1) and rename
            ' A to B (v2), both commands come back until B is dropped.
            If _commands(i).CommandType = TLCommandType.Column AndAlso _commands(i).CommandAction <> TLCommandAction.Drop Then
                colCommand = CType(_commands(i), TLColumnCommand)
                If Not colCommand.Deleted AndAlso ColumnExist(i, colCommand.ColumnName) And (colCommand.CommandAction = TLCommandAction.Add Or colCommand.CommandAction = TLCommandAction.Alter) Then res.Add(colCommand)
            End If
        Next
        Return res
    End Function

    <XmlArrayItem("TLPrimaryKeyCommand")>
    <XmlArray("PrimaryKeys")>
    Public ReadOnly Property PrimaryKeys() As List(Of TLPrimaryKeyCommand)
        Get
            Return GetPrimaryKeys()
        End Get
    End Property

    ''' <summary>
    ''' The dictionary holds only the newest version of a key name, so when a key was dropped and
    ''' re-added, the version comparison skips the earlier add.
    ''' </summary>
    Public Function GetPrimaryKeys() As List(Of TLPrimaryKeyCommand)
        Dim res As New List(Of TLPrimaryKeyCommand)
        Dim pkCommand As TLPrimaryKeyCommand
        For Each c As TLCommand In _commands
            If c.CommandType = TLCommandType.PrimaryKey AndAlso c.CommandAction = TLCommandAction.Add Then
                pkCommand = c
                If Not pkCommand.Deleted AndAlso _primaryKeys.ContainsKey(pkCommand.KeyName) AndAlso _primaryKeys(pkCommand.KeyName) = pkCommand.Version Then
                  res.Add(pkCommand)
                End If
            End If
        Next
        Return res
    End Function

    <XmlArrayItem("TLForeignKeyCommand")>
    <XmlArray("ForeignKeys")>
    Public ReadOnly Property ForeignKeys() As List(Of TLForeignKeyCommand)
        Get
            Return GetForeignKeys()
        End Get
    End Property

    ''' <summary>
    ''' Same rule as IndexExist: a foreign key is live while registered and while no later command
    ''' drops the same key name.
    ''' </summary>
    Private Function FKExist(StartIndex As Integer, c As TLForeignKeyCommand) As Boolean
        If Not _foreignKeys.ContainsKey(c.KeyName) Then Return False
        For i As Integer = StartIndex + 1 To _commands.Count - 1
            If _commands(i).CommandType = TLCommandType.ForeignKey Then
                Dim c2 As TLForeignKeyCommand = _commands(i)
                If String.Equals(c.KeyName, c2.KeyName) AndAlso c2.CommandAction = TLCommandAction.Drop Then Return False
            End If
        Next
        Return True
    End Function

    Public Function GetForeignKeys() As List(Of TLForeignKeyCommand)
        Dim res As New List(Of TLForeignKeyCommand)
        Dim fkCommand As TLForeignKeyCommand
        Dim i As Integer = 0
        For i = 0 To _commands.Count - 1
            If _commands(i).CommandType = TLCommandType.ForeignKey AndAlso _commands(i).CommandAction = TLCommandAction.Add Then
                fkCommand = CType(_commands(i), TLForeignKeyCommand)
                If Not fkCommand.Deleted AndAlso FKExist(i, fkCommand) Then res.Add(fkCommand)
            End If
        Next
        Return res
    End Function
#End Region

#Region "Internal"

    ''' <summary>
    ''' Returns the 1-based version of the first recorded add command that qualifies. That is either
    ''' a primary key add listing colName or a unique constraint add on colName, with constraint
    ''' column names compared in upper case. Only add commands are inspected, and whichever kind
    ''' matches first in the history wins. Throws when neither is found.
    ''' </summary>
    Public Function FindPKCommandNo(colName As String) As Integer
        Dim res As Integer = -1
        For i As Integer = 1 To _commands.Count
            Dim command As TLCommand = GetCommand(i)
            If command.CommandType = TLCommandType.PrimaryKey AndAlso command.CommandAction = TLCommandAction.Add Then
                Dim pkCommand As TLPrimaryKeyCommand = CType(command, TLPrimaryKeyCommand)
                If pkCommand.ContainsColumnName(colName) Then
                    res = i
                    Exit For
                End If
            End If
            If res = -1 AndAlso command.CommandType = TLCommandType.Constraint AndAlso command.CommandAction = TLCommandAction.Add Then
                Dim c As TLConstraintCommand = CType(command, TLConstraintCommand)
                If String.Equals(c.ColumnName.ToUpper, colName.ToUpper) AndAlso c.Unique Then
                    res = i
                    Exit For
                End If
            End If
        Next
        If res = -1 Then
            Throw New TLUpgradeManagerException(String.Format("Referenced PK or Unique Constraint on column '{0}' in table '{1}' not found", colName, Name))
        End If
        Return res
    End Function

    Friend Sub AddNamePrefix(prefix As String, skipPrefixDepTables As String())
        ' Stores the prefix for FullName and sets PrefixDepTableName on each foreign-key command.
        ' It becomes True unless the referenced table is in skipPrefixDepTables, compared
        ' case-insensitively. A Nothing or empty skip list marks them all True.
        _namePrefix = prefix

        For Each c As TLCommand In _commands
            If c.CommandType = TLCommandType.ForeignKey Then
                Dim fkc As TLForeignKeyCommand = CType(c, TLForeignKeyCommand)
                If Not IsArrayContainsValue(skipPrefixDepTables, fkc.DepTableName) Then
                    fkc.PrefixDepTableName = True
                Else
                    fkc.PrefixDepTableName = False
                End If
            End If
        Next
    End Sub

    Private Function IsArrayContainsValue(arr As String(), value As String) As Boolean
        If arr Is Nothing OrElse arr.Length = 0 Then Return False
        Dim res As Boolean = False
        For Each v As String In arr
            If String.Equals(v, value, StringComparison.InvariantCultureIgnoreCase) Then
                res = True
                Exit For
            End If
        Next
        Return res
    End Function

    ''' <summary>
    ''' The first pass matches the newest 'add column' command by name, ignoring case. If none
    ''' match, the newest rename whose new name equals colName (case-sensitive) is followed back
    ''' to its original name, recursively. Returns Nothing when no add is reached.
    ''' </summary>
    Friend Function FindAddColumnCommand(colName As String) As TLColumnCommand
        ' Scanning from the newest command means a column re-added under the same name resolves to
        ' its latest add.
        For j As Integer = _commands.Count - 1 To 0 Step -1
            Dim c As TLCommand = _commands(j)
            If c.CommandType = TLCommandType.Column AndAlso c.CommandAction = TLCommandAction.Add Then
                Dim colCmd As TLColumnCommand = CType(c, TLColumnCommand)
                If Not colCmd.Deleted AndAlso String.Equals(colCmd.ColumnName, colName, StringComparison.InvariantCultureIgnoreCase) Then Return colCmd
            End If
        Next

        For i As Integer = _commands.Count - 1 To 0 Step -1
            Dim c As TLCommand = _commands(i)
            If c.CommandType = TLCommandType.Column AndAlso Not c.Deleted AndAlso c.CommandAction = TLCommandAction.Alter AndAlso String.Equals(CType(c, TLColumnCommand).AltColumnName, colName) Then
                Return FindAddColumnCommand(CType(c, TLColumnCommand).ColumnName)
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Every mutation goes through here. Both checks run before anything is appended, so an
    ''' exception leaves the history and version unchanged. IsFirstTableCommand marks the command
    ''' that creates the table.
    ''' </summary>
    Private Function AddCommand(c As TLCommand) As Integer
        If _deleted Then Throw New TLUpgradeManagerException("Cannod modify deleted table")

        If _version = 0 Then
            If c.CommandType = TLCommandType.Column AndAlso c.CommandAction = TLCommandAction.Add Then
                Dim colCmd As TLColumnCommand = CType(c, TLColumnCommand)
                colCmd.IsFirstTableCommand = True
            Else
                Throw New TLUpgradeManagerException("First table command should be only 'add column' command")
            End If
        End If

        _commands.Add(c)
        ' The version is incremented before it is stamped, so the n-th command gets version n,
        ' which keeps GetCommand(version) equal to _commands(version - 1).
        _version += 1
        c.Version = _version
        ' Back-reference from the command to the table that owns it.
        c.Table = Me
        Return _version
    End Function

#End Region

End Class
