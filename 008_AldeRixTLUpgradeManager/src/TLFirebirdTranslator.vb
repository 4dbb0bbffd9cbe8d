' Turns the upgrade manager's database-neutral TLCommand objects into Firebird SQL and runs that
' SQL over an OLE DB connection inside a read-committed transaction. A caller checks a command
' with ValidateCommand, turns it into text with TranslateCommand, and passes the text to
' ExecuteCommand. TranslateCommand hands each command type and action to its own private helper,
' and ExecuteCommand splits the result at '$' into separate statements. The connection and
' transaction live in fields shared by these methods, so OpenConnection has to run before
' BeginTransaction, and BeginTransaction before CommitTransaction or RollbackTransaction. Identity
' columns become BIGINT backed by a generator and a before-insert trigger, and the drop paths
' remove that generator again. PreExecuteEvent and PostExecuteEvent run the server's gfix tool,
' located through the registry, to force the database offline and then bring it back online.
Imports System.Data.OleDb
Imports System.IO
Imports System.Text
Imports System.Collections.Generic
Imports AldeRix.TLUpgradeManager.TLCommand
Imports Microsoft.Win32
Imports System.Collections.Specialized

Public Class TLFirebirdTranslator
    Implements ITLTranslatorBase
#Region " Declarations "
    ''' <summary>
    ''' Holds the connection string for the database connection.
    ''' </summary>
    ''' <remarks></remarks>
    Private _connString As String

    ''' <summary>
    ''' Holds the database connection.
    ''' </summary>
    ''' <remarks></remarks>
    Private _conn As OleDbConnection

    ''' <summary>
    ''' Holds the database transaction.
    ''' </summary>
    ''' <remarks></remarks>
    Private _tran As OleDbTransaction

    ''' <summary>
    ''' Alternative commands in Firebird
    ''' </summary>
    ''' <remarks></remarks>
    Private _commands As List(Of TLCommand)
#End Region 'Declarations

#Region " Initialization "
    ''' <summary>
    ''' Does no setup. ConnectionString has to be assigned before OpenConnection, PreExecuteEvent or
    ''' PostExecuteEvent, since each of them reads the stored string.
    ''' </summary>
    Sub New()

    End Sub
#End Region 'Initialization

#Region " Properties "
    Public Property ConnectionString() As String Implements ITLTranslatorBase.ConnectionString
        Get
            Return Me._connString
        End Get
        Set(value As String)
            Me._connString = value
        End Set
    End Property

    Public ReadOnly Property Connection() As System.Data.OleDb.OleDbConnection Implements ITLTranslatorBase.Connection
        Get
            Return Me._conn
        End Get
    End Property

    Public ReadOnly Property Transaction() As System.Data.OleDb.OleDbTransaction Implements ITLTranslatorBase.Transaction
        Get
            Return Me._tran
        End Get
    End Property

#End Region 'Properties

#Region " Methods "

    ''' <summary>
    ''' Opens a connection to the database.
    ''' </summary>
    Public Sub OpenConnection() Implements ITLTranslatorBase.OpenConnection
        ' Each call builds a fresh connection from the current ConnectionString, so a change to
        ' that string takes effect only at the next open.
        Me._conn = New OleDbConnection(Me._connString)

        Me._conn.Open()
    End Sub

    ''' <summary>
    ''' Closes the connection to the database.
    ''' </summary>
    Public Sub CloseConnection() Implements ITLTranslatorBase.CloseConnection
        ' Relies on OpenConnection having run; until then the field is Nothing and this call
        ' throws NullReferenceException.
        Me._conn.Close()
    End Sub

    ''' <summary>
    ''' Starts a new transaction.
    ''' </summary>
    Public Sub BeginTransaction() Implements ITLTranslatorBase.BeginTransaction
        ' The transaction is kept in a field so that ExecuteCommand can attach every command to it
        ' and CommitTransaction or RollbackTransaction can end it. Needs the connection opened by
        ' OpenConnection.
        Me._tran = Me._conn.BeginTransaction(IsolationLevel.ReadCommitted)
    End Sub

    ''' <summary>
    ''' Commits an open transaction to the database.
    ''' </summary>
    Public Sub CommitTransaction() Implements ITLTranslatorBase.CommitTransaction
        ' Ends the transaction begun by BeginTransaction. The field still refers to the finished
        ' transaction afterwards, so another BeginTransaction is needed before further
        ' transactional work.
        Me._tran.Commit()
    End Sub

    ''' <summary>
    ''' Rolls back a transaction from a pending state.
    ''' </summary>
    Public Sub RollbackTransaction() Implements ITLTranslatorBase.RollbackTransaction
        ' Undoes the statements that ExecuteCommand ran under the stored transaction since
        ' BeginTransaction.
        Me._tran.Rollback()
    End Sub

    ''' <summary>
    ''' The translate helpers use '$' as the statement boundary, and each piece runs as its own
    ''' non-query, in order, on the shared connection and transaction. For example, 'DROP TABLE
    ''' T;$DROP GENERATOR T_GEN;' runs as two statements, with DROP TABLE first. A trailing '$'
    ''' leaves an empty last piece, which the blank check skips. The empty text returned for another
    ''' server's script runs nothing at all.
    ''' </summary>
    Public Sub ExecuteCommand(commandText As String) Implements ITLTranslatorBase.ExecuteCommand
        For Each cmdText As String In commandText.Split("$"c)
            ' empty or white command text is usually sign for an error
            If (cmdText.Trim <> String.Empty) Then

                ' A new command is made for each piece and disposed after it runs. An exception
                ' from ExecuteNonQuery leaves the loop, so the pieces after the failing one do not
                ' run.
                Using cmd As OleDbCommand = Me._conn.CreateCommand()
                    cmd.Transaction = Me._tran
                    cmd.CommandText = cmdText
                    cmd.ExecuteNonQuery()
                End Using

            End If
        Next
    End Sub

    ''' <summary>
    ''' Enforces a 32-character limit on names and checks that columns named by indexes, keys and
    ''' constraints exist among the table's Column commands. It throws TLValidateCommandException at
    ''' the first failure. Column names are matched without regard to case by upper-casing both
    ''' sides.
    ''' </summary>
    Public Sub ValidateCommand(command As TLCommand) Implements ITLTranslatorBase.ValidateCommand
        ' Drops skip every check below. For any other action only Column, Index, PrimaryKey,
        ' ForeignKey, Constraint and Script commands pass; Table commands reach Case Else and
        ' throw.
        If (command.CommandAction = TLCommandAction.Drop) Then
            Return
        End If

        ' Passed only to the data type's own Validate call below; every other check here uses
        ' FullName.
        Dim tableName As String = command.Table.Name

        If String.IsNullOrWhiteSpace(command.Table.FullName) Then
            Throw New TLValidateCommandException("Table name can not be empty")
        End If

        ' FullName is the length measured because FullName is the name that the translated
        ' statements put into the SQL.
        If (command.Table.FullName.Length > 32) Then
            Throw New TLValidateCommandException("Table name  '" & command.Table.FullName & "'  exceeds max length")
        End If

        If (command.Table.GetCommands().Count = 0) Then
            Throw New TLValidateCommandException("Table '" & command.Table.FullName & "' does not have any commands")
        End If

        Select Case command.CommandType
            Case TLCommandType.Column

                Dim comm As TLColumnCommand = DirectCast(command, TLColumnCommand)

                If (comm.ColumnName.Length > 32) Then
                    Throw New TLValidateCommandException("Column name '" & comm.ColumnName & "' exceeds max length")
                End If

                ' The type checks are left to the data type object, which gets the table and
                ' column names as context; nothing is checked here when ColumnDataType is Nothing.
                If (comm.ColumnDataType IsNot Nothing) Then
                    comm.ColumnDataType.Validate(tableName, comm.ColumnName)
                End If
            Case TLCommandType.Index
                Dim comm As TLIndexCommand = DirectCast(command, TLIndexCommand)

                If (comm.FullIndexName.Length > 32) Then
                    Throw New TLValidateCommandException("Index name '" & comm.FullIndexName & "' exceeds max length")
                End If

                If (String.IsNullOrWhiteSpace(comm.ColumnName)) Then
                    Throw New TLValidateCommandException("Index '" & comm.FullIndexName & "' has empty column name")
                End If

                Dim columnExists As Boolean = False

                ' Scans every command of the table for a Column command with the same upper-cased
                ' name, so index column 'name' matches a column declared as 'NAME'. The loop keeps
                ' going after a match.
                For Each col As TLCommand In command.Table.Commands
                    If col.CommandType = TLCommandType.Column AndAlso String.Equals(DirectCast(col, TLColumnCommand).ColumnName.ToUpper(), comm.ColumnName.ToUpper()) Then
                        columnExists = True
                    End If
                Next

                If (columnExists = False) Then
                    Throw New TLValidateCommandException("Index '" & comm.FullIndexName & "' is related to not existing column")
                End If
            Case TLCommandType.PrimaryKey
                Dim comm As TLPrimaryKeyCommand = DirectCast(command, TLPrimaryKeyCommand)

                If (comm.FullKeyName.Length > 32) Then
                    Throw New TLValidateCommandException("Primary key name '" & comm.FullKeyName & "' exceeds max length")
                End If

                ' Rejecting an empty array here keeps a zero-column key away from
                ' TranslatePrimaryKeyColumnArray, which reads element 0 with no guard.
                If (comm.ColumnNames.Length = 0) Then
                    Throw New TLValidateCommandException("Primary Key '" & comm.FullKeyName & "' has empty column list")
                End If

                Dim columnExists As Boolean = False

                ' columnExists becomes true as soon as any one listed name matches a table column.
                ' For example, key columns {ID, X} with only ID declared pass this check.
                For Each col As TLCommand In command.Table.Commands
                    If col.CommandType = TLCommandType.Column Then
                        For Each column As String In comm.ColumnNames
                            If (String.Equals(DirectCast(col, TLColumnCommand).ColumnName.ToUpper(), column.ToUpper())) Then
                                columnExists = True
                            End If
                        Next
                    End If
                Next

                If (columnExists = False) Then
                    Throw New TLValidateCommandException("Primary Key '" & comm.FullKeyName & "' contains not not existing column")
                End If
            Case TLCommandType.ForeignKey
                Dim comm As TLForeignKeyCommand = DirectCast(command, TLForeignKeyCommand)

                If (comm.FullKeyName.Length > 32) Then
                    Throw New TLValidateCommandException("Foreign key name '" & comm.FullKeyName & "' exceeds max length")
                End If

                Dim columnExists As Boolean = False

                ' Only the local ColumnName is looked up; the referenced table and DepColumnName
                ' are not checked here.
                For Each col As TLCommand In command.Table.Commands
                    If col.CommandType = TLCommandType.Column AndAlso String.Equals(DirectCast(col, TLColumnCommand).ColumnName.ToUpper(), comm.ColumnName.ToUpper()) Then
                        columnExists = True
                    End If
                Next

                If (columnExists = False) Then
                    Throw New TLValidateCommandException("Foreign key '" & comm.FullKeyName & "' is related to not existing column")
                End If

            Case TLCommandType.Constraint
                Dim comm As TLConstraintCommand = DirectCast(command, TLConstraintCommand)

                If (comm.ConstraintName.Length > 32) Then
                    Throw New TLValidateCommandException("Constraint name '" & comm.ConstraintName & "' exceeds max length")
                End If

                Dim columnExists As Boolean = False

                ' Uses the same case-insensitive lookup as indexes, applied to the single column
                ' the constraint names.
                For Each col As TLCommand In command.Table.Commands
                    If col.CommandType = TLCommandType.Column AndAlso String.Equals(DirectCast(col, TLColumnCommand).ColumnName.ToUpper(), comm.ColumnName.ToUpper()) Then
                        columnExists = True
                    End If
                Next

                If (columnExists = False) Then
                    Throw New TLValidateCommandException("Constraint '" & comm.ConstraintName & "' is related to not existing column")
                End If

            ' Script commands carry raw SQL and pass with no checks.
            Case TLCommandType.Script

            Case Else

                Throw New TLValidateCommandException("Unknown command type")


        End Select
    End Sub

    ''' <summary>
    ''' Translates a virtual upgrade command into database specific query.
    ''' </summary>
    ''' <param name="command">Command to be translated.</param>
    ''' <returns>String containing database specific SQL statement(s).</returns>
    Public Function TranslateCommand(command As TLCommand) As String Implements ITLTranslatorBase.TranslateCommand
        ' Each type goes to its helper through DirectCast, so the object's runtime class has to
        ' match its CommandType or the cast throws InvalidCastException. The returned text may
        ' hold several statements joined by '$', ready for ExecuteCommand.
        Select Case command.CommandType
            Case TLCommandType.Column
                Return Me.TranslateColumnCommand(DirectCast(command, TLColumnCommand))

            Case TLCommandType.Index
                Return Me.TranslateIndexCommand(DirectCast(command, TLIndexCommand))

            Case TLCommandType.PrimaryKey
                Return Me.TranslatePrimaryKeyCommand(DirectCast(command, TLPrimaryKeyCommand))

            Case TLCommandType.ForeignKey
                Return Me.TranslateForeignKeyCommand(DirectCast(command, TLForeignKeyCommand))

            Case TLCommandType.Table
                Return Me.TranslateTableCommand(DirectCast(command, TLTableCommand))

            Case TLCommandType.Constraint
                Return Me.TranslateConstraintCommand(DirectCast(command, TLConstraintCommand))

            Case TLCommandType.Script
                Return Me.TranslateScriptCommand(DirectCast(command, TLScriptCommand))

            Case Else
                Throw New TLUpgradeManagerException("Unknown command type")
        End Select
    End Function

    ''' <summary>
    ''' Translate table column command.
    ''' </summary>
    Private Function TranslateColumnCommand(ByVal command As TLColumnCommand) As String
        Select Case command.CommandAction
            Case TLCommandAction.Add
                ' The parts are joined with single spaces: name, Firebird type, 'NOT NULL' or
                ' nothing, and the default. TranslateDefault gets Nothing here and so adds
                ' nothing. The empty parts leave trailing spaces that Trim removes, so a nullable
                ' NAME of VarChar length 50 becomes 'NAME VARCHAR(50)'.
                Dim colSpec As String = String.Format("{0} {1} {2} {3}", command.ColumnName, _
                                                      Me.TranslateColumnDataType(command.ColumnDataType), _
                                                      Me.TranslateNull(command.ColumnDataType.Nullable), _
                                                      Me.TranslateDefault(command.ColumnDataType.Type, Nothing))
                colSpec = colSpec.Trim

                Dim statement As String
                ' The table's first command creates the table with this one column, and later
                ' commands add columns to it. CREATE TABLE carries no ';' while ALTER does;
                ' AppendTableIdentityGeneratorScript evens this out for identity columns.
                If (command.IsFirstTableCommand) Then
                    statement = String.Format("CREATE TABLE {0} ( {1} )", command.Table.FullName, colSpec)
                Else
                    statement = String.Format("ALTER TABLE {0} ADD {1};", command.Table.FullName, colSpec)
                End If

                ' For example, a non-nullable identity ID as the first command of table T gives
                ' 'CREATE TABLE T ( ID BIGINT NOT NULL );$CREATE GENERATOR T_GEN;$' followed by
                ' the trigger text.
                If command.ColumnDataType.Type = TLDataType.Identity Then
                    statement = Me.AppendTableIdentityGeneratorScript(statement, command.Table.FullName, command.ColumnName)
                End If

                Return statement

            Case TLCommandAction.Drop
                Dim colDrop As String = ""
                ' colDrop ends in '$' and comes first, so ExecuteCommand drops generator T_GEN
                ' before running 'ALTER TABLE T DROP ID;'. With no data type or a non-identity
                ' type, colDrop stays empty and only the ALTER statement remains.
                If command.ColumnDataType IsNot Nothing AndAlso command.ColumnDataType.Type = TLDataType.Identity Then
                    colDrop = DropTableIdentityGeneratorScript(command.Table.FullName)
                End If
                Return String.Format("{0} ALTER TABLE {1} DROP {2};", colDrop, command.Table.FullName, command.ColumnName)

            Case TLCommandAction.Alter

                ' Renames ColumnName to AltColumnName; the column's type is not part of this
                ' statement.
                Return String.Format("ALTER TABLE {0} ALTER {1} TO {2};", command.Table.FullName, command.ColumnName, command.AltColumnName)

            Case Else
                Throw New TLUpgradeManagerException("Unknown command action")
        End Select
    End Function

    ''' <summary>
    ''' Translate index command.
    ''' </summary>
    Private Function TranslateIndexCommand(ByVal command As TLIndexCommand) As String
        Select Case command.CommandAction
            Case TLCommandAction.Add

                ' Always builds a single-column index, named FullIndexName, on the one column the
                ' command carries.
                Return String.Format("CREATE INDEX {0} ON {1} ( {2} );", _
                                    command.FullIndexName, _
                                    command.Table.FullName, _
                                    command.ColumnName)
            Case TLCommandAction.Drop

                ' The statement names only the index and not its table, so FullIndexName alone
                ' identifies what is dropped.
                Return String.Format("DROP INDEX {0};", _
                                     command.FullIndexName)

            Case Else
                Throw New TLUpgradeManagerException("Unknown command action")
        End Select
    End Function

    ''' <summary>
    ''' Joins the names with ', ', so {ID, CODE} gives 'ID, CODE' and {ID} gives 'ID'. Needs at
    ''' least one element: an empty array throws IndexOutOfRangeException at names(0), and
    ''' ValidateCommand rejects empty lists for commands other than Drop.
    ''' </summary>
    Private Function TranslatePrimaryKeyColumnArray(names As String()) As String
        Dim nameStr As String = String.Format("{0}", names(0))
        For i As Integer = 1 To names.Length - 1
            nameStr = String.Format("{0}, {1}", nameStr, names(i))
        Next
        Return nameStr
    End Function

    Private Function TranslatePrimaryKeyCommand(command As TLPrimaryKeyCommand) As String
        Select Case command.CommandAction
            Case TLCommandAction.Add
                Return String.Format("ALTER TABLE {0} ADD CONSTRAINT {1} PRIMARY KEY ({2});", command.Table.FullName, _
                                     command.FullKeyName, _
                                     TranslatePrimaryKeyColumnArray(command.ColumnNames))

            Case TLCommandAction.Drop
                ' Primary key and foreign key drops share this form and remove the constraint by
                ' FullKeyName.
                Return String.Format("ALTER TABLE {0} DROP CONSTRAINT {1};", command.Table.FullName, command.FullKeyName)

            Case Else
                Throw New TLUpgradeManagerException("Unknown command action")
        End Select
    End Function

    Private Function TranslateForeignKeyCommand(command As TLForeignKeyCommand) As String
        Select Case command.CommandAction
            Case TLCommandAction.Add
                ' A single-column foreign key: this table's ColumnName references DepColumnName in
                ' FullDepTableName.
                Return String.Format("ALTER TABLE {0} ADD CONSTRAINT {1} FOREIGN KEY ({2}) REFERENCES {3} ({4});", _
                                     command.Table.FullName, command.FullKeyName, _
                                     command.ColumnName, _
                                     command.FullDepTableName, _
                                     command.DepColumnName)
            Case TLCommandAction.Drop
                Return String.Format("ALTER TABLE {0} DROP CONSTRAINT {1};", command.Table.FullName, command.FullKeyName)

            Case Else
                Throw New TLUpgradeManagerException("Unknown command action")
        End Select
    End Function

    Private Function TranslateTableCommand(command As TLTableCommand) As String
        Select Case command.CommandAction
            Case TLCommandAction.Add
                ' This casuses a table to be created with name specified in the Create command
                ' that does not have any columns or any other supplemental objects.
                ' That is OK because every table in the upgrade has to have at least one Create Column command.
                ' So we skip this virtual command.
                Throw New TLUpgradeManagerException("TLCommandAction.Add is not supported on TLTableCommand")

            Case TLCommandAction.Drop
                Dim sb As New StringBuilder
                ' Upper-casing matches how Firebird stores unquoted names. The generator
                ' "<table>_GEN" exists only where AppendTableIdentityGeneratorScript made it for an
                ' identity column, so only such a table drops it.
                sb.AppendFormat("DROP TABLE {0};$", command.Table.FullName.ToUpper())
                ' Looks for an Add Column command of Identity type among the table's commands. For
                ' table T with such a column, the result is 'DROP TABLE T;$DROP GENERATOR T_GEN;',
                ' so the table is dropped before its generator.
                If command.Table.Commands.Exists(Function(c) c.CommandType = TLCommandType.Column AndAlso c.CommandAction = TLCommandAction.Add AndAlso DirectCast(c, TLColumnCommand).ColumnDataType.Type = TLDataType.Identity) Then
                    sb.AppendFormat("DROP GENERATOR {0}_GEN;", command.Table.FullName.ToUpper())
                End If
                Return sb.ToString()

            Case Else
                Throw New TLUpgradeManagerException("Unknown command action")
        End Select
    End Function

    Private Function TranslateConstraintCommand(command As TLConstraintCommand) As String
        Select Case command.CommandAction
            Case TLCommandAction.Add
                ' Only UNIQUE constraints translate; an Add that is not unique throws instead of
                ' producing SQL.
                If command.Unique Then
                    Return String.Format("ALTER TABLE {0} ADD CONSTRAINT {1} UNIQUE ({2});", command.Table.FullName, command.FullConstraintName, command.ColumnName)
                Else
                    Throw New TLUpgradeManagerException("Non-unique constraints are not supported")
                End If
            Case TLCommandAction.Drop
                Return String.Format("ALTER TABLE {0} DROP CONSTRAINT {1};", command.Table.FullName, command.FullConstraintName)

            Case Else
                Throw New TLUpgradeManagerException("Unknown command action")
        End Select
    End Function

    Private Function TranslateScriptCommand(command As TLScriptCommand) As String
        ' if server of the script command differs from current server type (and is not All), simply ignore it

        If (command.DatabaseServerType = TLServerType.Firebird OrElse command.DatabaseServerType = TLServerType.All) Then
            ' The script text passes through unchanged, so any '$' inside it also splits it into
            ' separate statements in ExecuteCommand.
            Return command.ScriptText
        Else
            ' Empty text makes ExecuteCommand run nothing for this command.
            Return String.Empty
        End If

    End Function

    ''' <summary>
    ''' TinyInt, SmallInt and Bit all map to SMALLINT. On character types, a Length of
    ''' Integer.MaxValue maps to a fixed 4096, and the N-prefixed types add CHARACTER SET
    ''' UNICODE_FSS. Any type not listed throws.
    ''' </summary>
    Private Function TranslateColumnDataType(ByVal type As TLColumnDataType) As String
        Select Case type.Type
            Case TLDataType.Integer
                Return "INTEGER"
            Case TLDataType.BigInt
                Return "BIGINT"
            Case TLDataType.TinyInt
                Return "SMALLINT"
            Case TLDataType.SmallInt
                Return "SMALLINT"
            Case TLDataType.Bit
                Return "SMALLINT"
            Case TLDataType.Decimal
                ' Length becomes the first DECIMAL argument and Precision the second. Length 18
                ' with Precision 2 gives DECIMAL(18,2), Length 10 alone gives DECIMAL(10), and
                ' with neither the result is bare DECIMAL.
                If (type.IsLengthSpecified()) Then
                    If (type.IsPrecisionSpecified()) Then
                        Return String.Format("DECIMAL({0},{1})", type.Length, type.Precision)
                    Else
                        Return String.Format("DECIMAL({0})", type.Length)
                    End If
                End If

                Return "DECIMAL"

            Case TLDataType.DateTime
                Return "TIMESTAMP"

            Case TLDataType.Char
                ' Integer.MaxValue is replaced by 4096, while any other specified length passes
                ' through, so Length 10 gives CHAR(10).
                If (type.Length = Integer.MaxValue) Then
                    Return "CHAR(4096)"
                Else

                    If (type.IsLengthSpecified()) Then
                        Return String.Format("CHAR({0})", type.Length)
                    End If

                    Return "CHAR"
                End If
            Case TLDataType.NChar
                If (type.Length = Integer.MaxValue) Then
                    Return "CHAR(4096) CHARACTER SET UNICODE_FSS"
                Else

                    If (type.IsLengthSpecified()) Then
                        Return String.Format("CHAR({0}) CHARACTER SET UNICODE_FSS", type.Length)
                    End If

                    Return "CHAR CHARACTER SET UNICODE_FSS"
                End If

            Case TLDataType.VarChar

                If (type.Length = Integer.MaxValue) Then
                    Return String.Format("VARCHAR(4096)", type.Length)
                Else
                    If (type.IsLengthSpecified()) Then
                        Return String.Format("VARCHAR({0})", type.Length)
                    Else
                        Return "VARCHAR"
                    End If
                End If

            Case TLDataType.NVarChar

                If (type.Length = Integer.MaxValue) Then
                    Return String.Format("VARCHAR(4096) CHARACTER SET UNICODE_FSS", type.Length)
                Else
                    If (type.IsLengthSpecified()) Then
                        Return String.Format("VARCHAR({0}) CHARACTER SET UNICODE_FSS", type.Length)
                    Else
                        Return "VARCHAR CHARACTER SET UNICODE_FSS"
                    End If
                End If

            Case TLDataType.Binary, TLDataType.VarBinary
                ' A Length of exactly 1 picks SUB_TYPE 1, and every other length picks SUB_TYPE 0,
                ' for Binary and VarBinary alike.
                If (type.Length = 1) Then
                    Return "BLOB SUB_TYPE 1"
                Else
                    Return "BLOB SUB_TYPE 0"
                End If

            Case TLDataType.GUID
                Return "CHAR(38)"
            Case TLDataType.Identity
                ' Any specified length or precision is rejected. The column's values come from the
                ' generator and trigger added by AppendTableIdentityGeneratorScript, which step by
                ' 1.
                If (type.IsLengthSpecified() OrElse type.IsPrecisionSpecified()) Then
                    Throw New NotSupportedException("identity initial seed and increment step is unsupported for Firebird")
                End If

                Return "BIGINT"

            Case Else
                Throw New TLUpgradeManagerException("Unknown TLColumnDataType " & type.Type.ToString())

        End Select
    End Function

    ''' <summary>
    ''' Returns nothing for nullable columns, so no nullability clause is written;
    ''' TranslateColumnCommand trims the gap this leaves.
    ''' </summary>
    Private Function TranslateNull(ByVal nullable As Boolean) As String
        If nullable Then
            Return ""
        End If
        Return "NOT NULL"
    End Function

    ''' <summary>
    ''' Nothing gives no clause and DBNull gives DEFAULT NULL. Otherwise the value's ToString is
    ''' quoted for date, character, binary and GUID types and left bare for numeric and Bit types.
    ''' For example, 5 on Integer gives 'DEFAULT 5' and abc on VarChar gives DEFAULT 'abc'. Identity
    ''' throws, since its values come from the generator trigger.
    ''' </summary>
    Private Function TranslateDefault(ByVal dataType As TLDataType, ByVal defaultValue As Object) As String
        If defaultValue Is Nothing Then
            Return String.Empty
        End If

        If defaultValue Is DBNull.Value Then
            Return "DEFAULT NULL"
        End If

        Dim result As String
        result = "DEFAULT"

        Select Case dataType
            Case TLDataType.Identity
                Throw New TLUpgradeManagerException("You cannot specify default value for Identity column")

            Case TLDataType.DateTime
                result = String.Format("{0} '{1}'", result, defaultValue.ToString())

            Case TLDataType.VarChar, TLDataType.NVarChar, TLDataType.Char, TLDataType.NChar
                result = String.Format("{0} '{1}'", result, defaultValue.ToString())

            Case TLDataType.Integer, TLDataType.BigInt, TLDataType.TinyInt, TLDataType.Decimal
                result = String.Format("{0} {1}", result, defaultValue.ToString())

            Case TLDataType.Bit
                result = String.Format("{0} {1}", result, defaultValue.ToString())

            Case TLDataType.Binary, TLDataType.VarBinary
                result = String.Format("{0} '{1}'", result, defaultValue.ToString())

            Case TLDataType.GUID
                result = String.Format("{0} '{1}'", result, defaultValue.ToString())

        End Select

        Return result
    End Function

    Private Function DropTableIdentityGeneratorScript(tableName As String) As String
        Dim sb As New StringBuilder
        ' Ends in '$' so that whatever follows in ExecuteCommand's input starts a new statement.
        ' The table name is used exactly as given here, unlike the upper-cased name in the table
        ' drop.
        sb.AppendFormat("DROP GENERATOR {0}_GEN;$", tableName)

        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Emits the original statement, the generator and a trigger, separated by '$'. A ';' boundary
    ''' could not do this job, because the trigger body holds its own semicolons that must reach the
    ''' server inside one statement. The trigger fires before each insert and fills the column from
    ''' GEN_ID(&lt;table&gt;_GEN, 1) only when the insert left it NULL, so values given explicitly
    ''' are kept.
    ''' </summary>
    Private Function AppendTableIdentityGeneratorScript(originalCommandText As String, tableName As String, columnName As String) As String
        Dim sb As New StringBuilder
        ' Trimming and then re-adding ';' leaves exactly one terminator, whether the input came
        ' from CREATE TABLE (none) or ALTER TABLE (one).
        sb.Append(originalCommandText.TrimEnd(";"c))
        sb.Append(";$")

        ' The generator is named after the table plus '_GEN', and the drop paths rebuild the same
        ' name from the table name. The trigger is named after the table plus '_AI'.
        sb.AppendFormat("CREATE GENERATOR {0}_GEN;$", tableName)
        sb.AppendFormat("CREATE OR ALTER TRIGGER {0}_AI FOR {0}", tableName)
        sb.AppendLine()
        sb.Append("ACTIVE BEFORE INSERT POSITION 0")
        sb.AppendLine()
        sb.Append("AS")
        sb.AppendLine()
        sb.Append("BEGIN")
        sb.AppendLine()
        sb.AppendFormat("IF (NEW.{0} IS NULL) THEN", columnName)
        sb.AppendLine()
        sb.AppendFormat("NEW.{0} = GEN_ID({1}_GEN,1);", columnName, tableName)
        sb.AppendLine()
        sb.Append("END;")
        sb.AppendLine()
        sb.AppendLine()

        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Procedure for sending shutdown command to the database server before executing the commands.
    ''' </summary>
    Public Sub PreExecuteEvent() Implements ITLTranslatorBase.PreExecuteEvent
        ' Each call builds a new FirebirdTools, which re-reads the registry and re-parses
        ' ConnectionString. gfix then runs with -shut -force 0, and the call returns only after
        ' the tool exits.
        Dim firebirdTools As New FirebirdTools(Me._connString)
        firebirdTools.ShutdownDatabase()
    End Sub

    ''' <summary>
    ''' Procedure for sending online brining command to the database server after successfully executing the commands.
    ''' </summary>
    Public Sub PostExecuteEvent() Implements ITLTranslatorBase.PostExecuteEvent
        ' The -online switch reverses the shutdown done in PreExecuteEvent; this call also blocks
        ' until gfix exits.
        Dim firebirdTools As New FirebirdTools(Me._connString)
        firebirdTools.BringDatabaseOnline()
    End Sub
    
#End Region 'Methods

#Region " Inner classes "

    ''' <summary>
    ''' Class encapsulating Firebird server services.
    ''' </summary>
    Private Class FirebirdTools
        ''' <summary>
        ''' Read under HKEY_LOCAL_MACHINE. The DefaultInstance value is taken as the server's
        ''' install folder, and bin\gfix.exe is appended to it.
        ''' </summary>
        Private Const FirebirdRegistryKey As String = "Software\Firebird Project\Firebird Server\Instances"
        Private Const FirebirdRegistryValueName As String = "DefaultInstance"
        Private Const FirebirdToolFileName As String = "bin\gfix.exe"

        ''' <summary>
        ''' The placeholders are {0} user, {1} password and {2} database path, which ExecuteTool
        ''' fills from the parsed connection string. Each one sits in double quotes, so a path
        ''' containing spaces stays a single argument.
        ''' </summary>
        Private Const ShutdownDatabaseTaskArguments As String = "-user ""{0}"" -password ""{1}"" -shut -force 0 ""{2}"""
        Private Const BringOnlineDatabaseTaskArguments As String = "-user ""{0}"" -password ""{1}"" -online ""{2}"""

        Private firebirdInstanceRootPath As String
        Private dbPath As String
        Private dbUser As String
        Private dbPassword As String

        ''' <summary>
        ''' The registry lookup and the parse both run here, so a missing install or an unreadable
        ''' connection string fails before any tool starts. A key missing from the string leaves the
        ''' matching field Nothing.
        ''' </summary>
        Public Sub New(connectionString As String)
            firebirdInstanceRootPath = GetFirebirdRootPath()
            Dim connProperties As NameValueCollection = (ParseConnnectionString(connectionString))

            dbPath = connProperties.Get("Data Source")
            dbUser = connProperties.Get("User ID")
            dbPassword = connProperties.Get("Password")
        End Sub

        Private Function GetFirebirdRootPath() As String
            Dim firebirdInstancePath As String

            Dim regViewType As RegistryView
            ' On a 64-bit system the 64-bit view is opened explicitly, so a 32-bit process still
            ' reads the native hive rather than the redirected one.
            If (Environment.Is64BitOperatingSystem) Then
                regViewType = RegistryView.Registry64
            Else
                regViewType = RegistryView.Registry32
            End If

            Dim regKey As RegistryKey = RegistryKey.OpenBaseKey(RegistryHive.LocalMachine, regViewType).OpenSubKey(FirebirdRegistryKey)

            If (regKey Is Nothing) Then
                Throw New Exception(String.Format("Cannot find Firebird server registry key ({0})", FirebirdRegistryKey))
            End If

            ' CStr of a missing value gives Nothing, which the check below catches.
            firebirdInstancePath = CStr(regKey.GetValue(FirebirdRegistryValueName))

            If (String.IsNullOrEmpty(firebirdInstancePath)) Then
                Throw New Exception(String.Format("Cannot find Firebird server default instance path in registry ({0}\{1})", FirebirdRegistryKey, FirebirdRegistryValueName))
            End If

            ' Returned as stored. ExecuteTool joins it to bin\gfix.exe by plain concatenation, so
            ' the value has to end in a path separator.
            Return firebirdInstancePath
        End Function

        ''' <summary>
        ''' Puts connectionString content into the name value collection given the proper Firebird connection string name value formatting.
        ''' </summary>
        Private Function ParseConnnectionString(conn As String) As NameValueCollection
            ' Splits on both ';' and '=' into one flat array read as alternating keys and values.
            ' For example, 'Data Source=d;User ID=u;Password=p;' becomes six entries forming three
            ' pairs. The trailing ';' is trimmed first so that no empty entry upsets the pairing.
            conn = conn.TrimEnd(";"c)
            Dim valuesArray As String() = conn.Split(New Char() {";"c, "="c})

            Dim connNameValues As New NameValueCollection()

            For i As Integer = 0 To valuesArray.Length - 1 Step 2
                connNameValues.Add(valuesArray(i), valuesArray(i + 1))
            Next

            Return connNameValues
        End Function

        Private Sub ExecuteTool(arguments As String)
            Dim psi As New ProcessStartInfo
            psi.WindowStyle = ProcessWindowStyle.Hidden
            psi.FileName = firebirdInstanceRootPath & FirebirdToolFileName
            ' The chosen template gets user, password and database path, in that order, matching
            ' its {0}, {1} and {2}.
            psi.Arguments = String.Format(arguments, dbUser, dbPassword, dbPath)

            Dim p As Process = Nothing

            p = Process.Start(psi)
            ' Waiting here makes ShutdownDatabase and BringDatabaseOnline return only after gfix
            ' has finished.
            p.WaitForExit()
            p.Close()
        End Sub

        Public Sub ShutdownDatabase()
            ExecuteTool(ShutdownDatabaseTaskArguments)
        End Sub

        Public Sub BringDatabaseOnline()
            ExecuteTool(BringOnlineDatabaseTaskArguments)
        End Sub
    End Class

#End Region 'Inner classes

End Class
