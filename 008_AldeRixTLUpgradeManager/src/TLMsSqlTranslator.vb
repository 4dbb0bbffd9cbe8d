' Turns schema-change command objects into SQL Server T-SQL text and runs it over an OLE DB
' connection inside a single transaction. Callers set ConnectionString, open the connection, begin
' a transaction, then feed each TranslateCommand result to ExecuteCommand before committing or
' rolling back and closing. TranslateCommand routes each command by its type to a builder for
' columns, indexes, keys, tables, constraints or scripts. The column builder combines type,
' nullability and default fragments from helper functions. The connection and transaction are held
' in fields that every execution method shares, so these calls only work in that order.
Imports System
Imports System.Data
Imports System.Data.OleDb

Public Class TLMsSqlTranslator
    Implements ITLTranslatorBase

    Private _connString As String
    ''' <summary>
    ''' Replaced on every OpenConnection and Nothing before the first call, so the other connection
    ''' and transaction members need OpenConnection to have run.
    ''' </summary>
    Private _conn As OleDbConnection
    ''' <summary>
    ''' Holds the transaction from the latest BeginTransaction. ExecuteCommand enlists each
    ''' statement in it, and CommitTransaction or RollbackTransaction finishes it.
    ''' </summary>
    Private _tran As OleDbTransaction
    Private _commands As List(Of TLCommand)

    Public Sub ValidateCommand(command As TLCommand) _
        Implements ITLTranslatorBase.ValidateCommand
    End Sub

    Public Property ConnectionString() As String _
        Implements ITLTranslatorBase.ConnectionString
        Get
            Return Me._connString
        End Get
        Set(ByVal value As String)
            Me._connString = value
        End Set
    End Property

    Public ReadOnly Property Connection() As OleDbConnection _
        Implements ITLTranslatorBase.Connection
        Get
            Return Me._conn
        End Get
    End Property

    Public ReadOnly Property Transaction() As OleDbTransaction _
        Implements ITLTranslatorBase.Transaction
        Get
            Return Me._tran
        End Get
    End Property

    Public Sub OpenConnection() Implements ITLTranslatorBase.OpenConnection
        ' Every call builds a new connection from the current ConnectionString, which lets a
        ' caller close and reopen to get a fresh connection.
        Me._conn = New OleDbConnection(Me._connString)
        Me._conn.Open()
    End Sub

    Public Sub CloseConnection() Implements ITLTranslatorBase.CloseConnection
        Me._conn.Close()
    End Sub

    Public Sub BeginTransaction() Implements ITLTranslatorBase.BeginTransaction
        ' Requires the open connection created by OpenConnection; before that, _conn is Nothing.
        Me._tran = Me._conn.BeginTransaction()
    End Sub

    Public Sub CommitTransaction() Implements ITLTranslatorBase.CommitTransaction
        Me._tran.Commit()
    End Sub

    Public Sub RollbackTransaction() Implements ITLTranslatorBase.RollbackTransaction
        Me._tran.Rollback()
    End Sub

    Public Sub ExecuteCommand(command As String) Implements ITLTranslatorBase.ExecuteCommand
        ' Each statement gets its own short-lived command object, disposed at End Using, while the
        ' connection and transaction outlive it.
        Using cmd As OleDbCommand = Me._conn.CreateCommand()
            ' OLE DB will not execute a command on a connection with a pending local transaction
            ' unless the command carries that transaction. Without this line, every statement
            ' would fail once BeginTransaction has run.
            cmd.Transaction = Me._tran
            cmd.CommandText = command
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' The tag in CommandType chooses the builder before the cast. If the tag and the object's
    ''' class disagree, DirectCast throws InvalidCastException, and a tag that is not listed raises
    ''' TLUpgradeManagerException.
    ''' </summary>
    Public Function TranslateCommand(command As TLCommand) As String Implements ITLTranslatorBase.TranslateCommand
        Select Case command.CommandType
            Case TLCommandType.Column
                Return TranslateColumnCommand(DirectCast(command, TLColumnCommand))
            Case TLCommandType.Index
                Return TranslateIndexCommand(DirectCast(command, TLIndexCommand))
            Case TLCommandType.PrimaryKey
                Return TranslatePrimaryKeyCommand(DirectCast(command, TLPrimaryKeyCommand))
            Case TLCommandType.ForeignKey
                Return TranslateForeignKeyCommand(DirectCast(command, TLForeignKeyCommand))
            Case TLCommandType.Table
                Return TranslateTableCommand(DirectCast(command, TLTableCommand))
            Case TLCommandType.Constraint
                Return TranslateConstraintCommand(DirectCast(command, TLConstraintCommand))
            Case TLCommandType.Script
                Return TranslateScriptCommand(DirectCast(command, TLScriptCommand))
            Case Else
                Throw New TLUpgradeManagerException("Unknown command type")
        End Select
    End Function

    Private Function TranslateColumnCommand(command As TLColumnCommand) As String
        Select Case command.CommandAction
            Case TLCommandAction.Add
                ' The default is Nothing here, so TranslateDefault gives an empty string, and Trim
                ' drops the trailing space it leaves. Example: column Qty, Integer, nullable
                ' yields "[Qty] int NULL".
                Dim item As String = [String].Format("[{0}] {1} {2} {3}", command.ColumnName, _
                                                      TranslateColumnDataType(command.ColumnDataType), TranslateNull(command.ColumnDataType.Nullable), TranslateDefault(command.ColumnDataType.Type, Nothing))
                item = item.Trim()

                ' The first column command of a table creates the table holding only that column;
                ' later columns are appended with ALTER TABLE ADD.
                If command.IsFirstTableCommand Then
                    Return [String].Format("CREATE TABLE [{0}] ( {1} )", command.Table.FullName, item)
                Else
                    Return [String].Format("ALTER TABLE [{0}] ADD {1}", command.Table.FullName, item)
                End If
            Case TLCommandAction.Drop
                Return [String].Format("ALTER TABLE [{0}] DROP COLUMN [{1}]", command.Table.FullName, command.ColumnName)
            Case TLCommandAction.Alter
                ' Alter renames the column through the sp_rename system procedure, and the
                ' bracketed first argument passes "table.column" as one name. Example: table T,
                ' column Old, new name New gives "EXEC sp_rename [T.Old], [New], 'COLUMN'".
                Return [String].Format("EXEC sp_rename [{0}.{1}], [{2}], 'COLUMN'", command.Table.FullName, command.ColumnName, command.AltColumnName)
            Case Else
                Throw New TLUpgradeManagerException("Unknown command action")
        End Select
    End Function

    Private Function TranslateIndexCommand(command As TLIndexCommand) As String
        Select Case command.CommandAction
            Case TLCommandAction.Add
                Return [String].Format("CREATE INDEX [{0}] ON [{1}] ( [{2}] )", command.FullIndexName, command.Table.FullName, _
                                       command.ColumnName)
            Case TLCommandAction.Drop
                ' The index is addressed as table.index, e.g. "DROP INDEX [T].[IX_T_Name]".
                Return [String].Format("DROP INDEX [{0}].[{1}]", command.Table.FullName, command.FullIndexName)
            Case Else
                Throw New TLUpgradeManagerException("Unknown command action")
        End Select
    End Function

    ''' <summary>
    ''' Builds "[A], [B]" from {"A","B"} by appending ", [name]" for each element after the first.
    ''' An empty array throws IndexOutOfRangeException at names(0).
    ''' </summary>
    Private Function TranslatePrimaryKeyColumnArray(names As String()) As String
        Dim items As String = [String].Format("[{0}]", names(0))

        For i As Integer = 1 To names.Length - 1
            items = [String].Format("{0}, [{1}]", items, names(i))
        Next

        Return items
    End Function

    Private Function TranslatePrimaryKeyCommand(command As TLPrimaryKeyCommand) As String
        Select Case command.CommandAction
            Case TLCommandAction.Add
                Return [String].Format("ALTER TABLE [{0}] ADD CONSTRAINT [{1}] PRIMARY KEY ({2})", command.Table.FullName, _
                                       command.FullKeyName, TranslatePrimaryKeyColumnArray(command.ColumnNames))
            Case TLCommandAction.Drop
                Return [String].Format("ALTER TABLE [{0}] DROP CONSTRAINT [{1}]", command.Table.FullName, command.FullKeyName)
            Case Else
                Throw New TLUpgradeManagerException("Unknown command action")
        End Select
    End Function

    Private Function TranslateForeignKeyCommand(command As TLForeignKeyCommand) As String
        Select Case command.CommandAction
            Case TLCommandAction.Add
                ' One local column references one column of the dependent table; multi-column
                ' foreign keys are not produced here.
                Return [String].Format("ALTER TABLE [{0}] ADD CONSTRAINT [{1}] FOREIGN KEY ([{2}]) REFERENCES [{3}] ([{4}])", command.Table.FullName, command.FullKeyName, command.ColumnName, _
                                       command.FullDepTableName, command.DepColumnName)
            Case TLCommandAction.Drop
                Return [String].Format("ALTER TABLE [{0}] DROP CONSTRAINT [{1}]", command.Table.FullName, command.FullKeyName)
            Case Else
                Throw New TLUpgradeManagerException("Unknown command action")
        End Select
    End Function

    Private Function TranslateTableCommand(command As TLTableCommand) As String
        Select Case command.CommandAction
            Case TLCommandAction.Add
                ' A table comes into being through the CREATE TABLE emitted for its first column,
                ' so Add on a table command throws.
                Throw New TLUpgradeManagerException("TLCommandAction.Add is not supported on TLTableCommand")
            Case TLCommandAction.Drop
                Return [String].Format("DROP TABLE [{0}]", command.Table.FullName)
            Case Else
                Throw New TLUpgradeManagerException("Unknown command action")
        End Select
    End Function

    Private Function TranslateConstraintCommand(command As TLConstraintCommand) As String
        Select Case command.CommandAction
            Case TLCommandAction.Add
                If command.Unique Then
                    ' The unique constraint is requested with a nonclustered index on the single
                    ' named column; a non-unique Add throws instead.
                    Return [String].Format("ALTER TABLE [{0}] ADD CONSTRAINT [{1}] UNIQUE NONCLUSTERED ([{2}])", command.Table.FullName, _
                                           command.FullConstraintName, command.ColumnName)
                Else
                    Throw New TLUpgradeManagerException("Non-unique constraints are not supported")
                End If
            Case TLCommandAction.Drop
                Return [String].Format("ALTER TABLE [{0}] DROP CONSTRAINT [{1}]", command.Table.FullName, command.FullConstraintName)
            Case Else
                Throw New TLUpgradeManagerException("Unknown command action")
        End Select
    End Function

    ''' <summary>
    ''' Scripts marked for another server (neither MsSql nor All) become an empty string.
    ''' ExecuteSequence skips empty statements, so one command list can carry scripts for several
    ''' servers.
    ''' </summary>
    Private Function TranslateScriptCommand(command As TLScriptCommand) As String
        If command.DatabaseServerType = TLServerType.MsSql OrElse command.DatabaseServerType = TLServerType.All Then
            Return command.ScriptText
        Else
            Return [String].Empty
        End If
    End Function

    ''' <summary>
    ''' Maps neutral types to T-SQL names. For the length-bearing types, a Length of Int32.MaxValue
    ''' means unbounded: varchar, nvarchar and varbinary become (max), while char, nchar and binary
    ''' take the fixed sizes 8000, 4000 and 8000.
    ''' </summary>
    Private Function TranslateColumnDataType([type] As TLColumnDataType) As String
        Select Case [type].Type
            Case TLDataType.Integer
                Return "int"
            Case TLDataType.BigInt
                Return "bigint"
            Case TLDataType.SmallInt
                Return "smallint"
            Case TLDataType.TinyInt
                Return "tinyint"
            Case TLDataType.Bit
                Return "bit"
            Case TLDataType.DateTime
                Return "datetime"
            Case TLDataType.Decimal
                ' Length and Precision fill the two decimal arguments in that order. For example,
                ' 10 and 2 give decimal(10,2), Length alone gives decimal(10), and neither gives
                ' decimal.
                If [type].IsLengthSpecified() Then
                    If [type].IsPrecisionSpecified() Then
                        Return [String].Format("decimal({0},{1})", [type].Length, [type].Precision)
                    Else
                        Return [String].Format("decimal({0})", [type].Length)
                    End If
                Else
                    Return "decimal"
                End If
            Case TLDataType.Binary
                If [type].Length = Int32.MaxValue Then
                    Return [String].Format("binary(8000)", [type].Length)
                Else
                    ' A specified length is written as given, e.g. 16 gives binary(16); otherwise
                    ' the bare type name is emitted.
                    If [type].IsLengthSpecified() Then
                        Return [String].Format("binary({0})", [type].Length)
                    Else
                        Return "binary"
                    End If
                End If
            Case TLDataType.VarBinary
                If [type].Length = Int32.MaxValue Then
                    Return "varbinary(max)"
                Else
                    If [type].IsLengthSpecified() Then
                        Return [String].Format("varbinary({0})", [type].Length)
                    Else
                        Return "varbinary"
                    End If
                End If
            Case TLDataType.[Char]
                If [type].Length = Int32.MaxValue Then
                    Return [String].Format("char(8000)")
                Else
                    If [type].IsLengthSpecified() Then
                        Return [String].Format("char({0})", [type].Length)
                    Else
                        Return "char"
                    End If
                End If
            Case TLDataType.NChar
                If [type].Length = Int32.MaxValue Then
                    Return [String].Format("nchar(4000)", [type].Length)
                Else
                    If [type].IsLengthSpecified() Then
                        Return [String].Format("nchar({0})", [type].Length)
                    Else
                        Return "nchar"
                    End If
                End If
            Case TLDataType.VarChar
                If [type].Length = Int32.MaxValue Then
                    Return [String].Format("varchar(max)", [type].Length)
                Else
                    ' For example, VarChar with Length 200 gives varchar(200), and an unspecified
                    ' length gives bare varchar.
                    If [type].IsLengthSpecified() Then
                        Return [String].Format("varchar({0})", [type].Length)
                    Else
                        Return "varchar"
                    End If
                End If
            Case TLDataType.NVarChar
                If [type].Length = Int32.MaxValue Then
                    Return [String].Format("nvarchar(max)", [type].Length)
                Else
                    If [type].IsLengthSpecified() Then
                        Return [String].Format("nvarchar({0})", [type].Length)
                    Else
                        Return "nvarchar"
                    End If
                End If
            Case TLDataType.GUID
                Return "uniqueidentifier"
            Case TLDataType.Identity
                ' Identity columns are bigint here. Length and Precision act as seed and increment
                ' only when both are specified, e.g. 1000 and 10 give "bigint IDENTITY ( 1000, 10
                ' )"; otherwise the seed is 1 and the increment is 1.
                If [type].IsLengthSpecified() AndAlso [type].IsPrecisionSpecified() Then
                    Return [String].Format("bigint IDENTITY ( {0}, {1} )", [type].Length, [type].Precision)
                Else
                    Return "bigint IDENTITY ( 1, 1 )"
                End If
            Case Else
                Throw New TLUpgradeManagerException("Unknown TLColumnDataType " + [type].Type.ToString())
        End Select
    End Function

    Private Function TranslateNull(nullable As Boolean) As String
        If nullable Then
            Return "NULL"
        End If

        Return "NOT NULL"
    End Function

    ''' <summary>
    ''' Nothing omits the clause, and DBNull.Value gives DEFAULT NULL. Other values are written
    ''' after DEFAULT, single-quoted for date, character, binary and GUID types and unquoted for
    ''' numeric and bit types. For example, Bit 1 gives "DEFAULT 1" and NVarChar "x" gives "DEFAULT
    ''' 'x'".
    ''' </summary>
    Private Function TranslateDefault(dataType As TLDataType, defaultValue As Object) As String
        If defaultValue Is Nothing Then
            Return String.Empty
        End If

        If defaultValue Is DBNull.Value Then
            Return "DEFAULT NULL"
        End If

        Dim sqlDefault As String = "DEFAULT"

        Select Case dataType
            Case TLDataType.Identity
                ' Identity values come from the seed and increment, so a default is rejected.
                Throw New TLUpgradeManagerException("You cannot specify default value for Identity column")
            Case TLDataType.DateTime
                sqlDefault = [String].Format("{0} '{1}'", sqlDefault, defaultValue.ToString())
                Exit Select
            Case TLDataType.VarChar, TLDataType.NVarChar, TLDataType.[Char], TLDataType.NChar
                sqlDefault = [String].Format("{0} '{1}'", sqlDefault, defaultValue.ToString())
                Exit Select
            Case TLDataType.Integer, TLDataType.BigInt, TLDataType.TinyInt, TLDataType.Decimal
                sqlDefault = [String].Format("{0} {1}", sqlDefault, defaultValue.ToString())
                Exit Select
            Case TLDataType.Bit
                sqlDefault = [String].Format("{0} {1}", sqlDefault, defaultValue.ToString())
                Exit Select
            Case TLDataType.Binary, TLDataType.VarBinary
                sqlDefault = [String].Format("{0} '{1}'", sqlDefault, defaultValue.ToString())
                Exit Select
            Case TLDataType.GUID
                sqlDefault = [String].Format("{0} '{1}'", sqlDefault, defaultValue.ToString())
                Exit Select
        End Select

        Return sqlDefault
    End Function

    Public Sub PreExecuteEvent() Implements ITLTranslatorBase.PreExecuteEvent
    End Sub

    Public Sub PostExecuteEvent() Implements ITLTranslatorBase.PostExecuteEvent
    End Sub
End Class
