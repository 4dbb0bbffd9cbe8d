' Turns schema-change command objects into Microsoft Access SQL text and runs that text over an
' OLE DB connection. A caller sets ConnectionString, then calls OpenConnection and
' BeginTransaction, passes each string from TranslateCommand to ExecuteCommand inside that one
' transaction, and ends with CommitTransaction or RollbackTransaction followed by CloseConnection.
' TranslateCommand dispatches on the command type to one private builder per kind of command. The
' column builder takes its type, nullability and default fragments from small helper functions.
' The connection and transaction live in fields shared by every execution method, so the order of
' calls matters.
Imports System
Imports System.Data
Imports System.Data.OleDb

Public Class TLMsAccessTranslator
    Implements ITLTranslatorBase

    Private _connString As String
    ''' <summary>
    ''' Created anew by each OpenConnection call and Nothing until then, so CloseConnection,
    ''' BeginTransaction and ExecuteCommand throw a NullReferenceException if they run first.
    ''' </summary>
    Private _conn As OleDbConnection
    ''' <summary>
    ''' Set by BeginTransaction and attached to every statement in ExecuteCommand; Commit and
    ''' Rollback act on whichever transaction was begun last.
    ''' </summary>
    Private _tran As OleDbTransaction
    Private _commands As List(Of TLCommand)

    Public Property ConnectionString() As String _
        Implements ITLTranslatorBase.ConnectionString
        Get
            Return Me._connString
        End Get
        Set(ByVal value As String)
            Me._connString = value
        End Set
    End Property

    Public Sub ValidateCommand(command As TLCommand) _
        Implements ITLTranslatorBase.ValidateCommand
    End Sub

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

    ''' <summary>
    ''' Each call builds a new connection object from the current ConnectionString, so a reopen
    ''' after CloseConnection gets a fresh connection instead of reusing the closed one.
    ''' </summary>
    Public Sub OpenConnection() Implements ITLTranslatorBase.OpenConnection
        Me._conn = New OleDbConnection(Me._connString)
        Me._conn.Open()
    End Sub

    Public Sub CloseConnection() Implements ITLTranslatorBase.CloseConnection
        Me._conn.Close()
    End Sub

    Public Sub BeginTransaction() Implements ITLTranslatorBase.BeginTransaction
        ' Must follow OpenConnection, because the transaction belongs to the connection that is
        ' current at this moment.
        Me._tran = Me._conn.BeginTransaction()
    End Sub

    Public Sub CommitTransaction() Implements ITLTranslatorBase.CommitTransaction
        Me._tran.Commit()
    End Sub

    Public Sub RollbackTransaction() Implements ITLTranslatorBase.RollbackTransaction
        Me._tran.Rollback()
    End Sub

    Public Sub ExecuteCommand(command As String) Implements ITLTranslatorBase.ExecuteCommand
        ' The Using block disposes the command after each statement, while the connection and
        ' transaction stay open for the next one.
        Using cmd As OleDbCommand = Me._conn.CreateCommand()
            ' OLE DB refuses to run a command on a connection with a pending local transaction
            ' unless the command names that transaction. This line keeps every statement inside
            ' the caller's unit of work.
            cmd.Transaction = Me._tran
            cmd.CommandText = command
            ' A database error surfaces here as an exception, and the caller decides whether to
            ' roll back.
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' The CommandType tag picks the builder, and the object is then cast to the matching class. If
    ''' the tag disagrees with the runtime class, DirectCast throws InvalidCastException, and an
    ''' unlisted tag raises TLUpgradeManagerException.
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
                ' TranslateDefault is passed Nothing here, so it returns an empty string, and Trim
                ' removes the trailing space the format leaves. Example: column Name, VarChar
                ' length 200, not nullable gives "[Name] TEXT(200) NOT NULL".
                Dim item As String = [String].Format("[{0}] {1} {2} {3}", command.ColumnName, _
                                                      TranslateColumnDataType(command.ColumnDataType), TranslateNull(command.ColumnDataType.Nullable), TranslateDefault(command.ColumnDataType.Type, Nothing))
                item = item.Trim()

                ' The first column of a new table creates the table holding only that column.
                ' Every later Add for the table becomes ALTER TABLE ADD, e.g. "ALTER TABLE [T] ADD
                ' [Age] INTEGER NULL".
                If command.IsFirstTableCommand Then
                    Return [String].Format("CREATE TABLE [{0}] ( {1} )", command.Table.FullName, item)
                Else
                    Return [String].Format("ALTER TABLE [{0}] ADD {1}", command.Table.FullName, item)
                End If
            Case TLCommandAction.Drop
                Return [String].Format("ALTER TABLE [{0}] DROP COLUMN [{1}]", command.Table.FullName, command.ColumnName)
            Case TLCommandAction.Alter
                ' Alter renames the column from ColumnName to AltColumnName; it does not change
                ' the column's type.
                Return [String].Format("ALTER TABLE [{0}] ALTER [{1}] TO [{2}]", command.Table.FullName, command.ColumnName, _
                                       command.AltColumnName)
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
                ' Access names the table after ON, e.g. "DROP INDEX [ixName] ON [tblX]".
                Return [String].Format("DROP INDEX [{0}] ON [{1}]", command.FullIndexName, command.Table.FullName)
            Case Else
                Throw New TLUpgradeManagerException("Unknown command action")
        End Select
    End Function

    ''' <summary>
    ''' Joins the key columns into a bracketed, comma-separated list, e.g. {"A","B","C"} gives "[A],
    ''' [B], [C]". At least one name is required, because an empty array makes names(0) throw
    ''' IndexOutOfRangeException.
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
                ' Only single-column foreign keys are built here: one local column references one
                ' column of FullDepTableName.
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
                ' Tables come into being through their first Add column command, so a table-level
                ' Add is rejected.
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
                ' Only unique constraints on a single column can be added; a non-unique Add
                ' throws.
                If command.Unique Then
                    Return [String].Format("ALTER TABLE [{0}] ADD CONSTRAINT [{1}] UNIQUE ([{2}])", command.Table.FullName, _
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
    ''' Scripts written for another server (neither Access nor All) become an empty string, which
    ''' ExecuteSequence skips instead of executing.
    ''' </summary>
    Private Function TranslateScriptCommand(command As TLScriptCommand) As String
        If command.DatabaseServerType = TLServerType.Access OrElse command.DatabaseServerType = TLServerType.All Then
            Return command.ScriptText
        Else
            Return [String].Empty
        End If
    End Function

    ''' <summary>
    ''' Maps the neutral column type to an Access type name. BigInt shares INTEGER with Integer, and
    ''' Binary, VarBinary and long strings all become MEMO.
    ''' </summary>
    Private Function TranslateColumnDataType([type] As TLColumnDataType) As String
        Select Case [type].Type
            Case TLDataType.Integer
                Return "INTEGER"
            Case TLDataType.BigInt
                Return "INTEGER"
            Case TLDataType.SmallInt
                Return "SMALLINT"
            Case TLDataType.TinyInt
                Return "TINYINT"
            Case TLDataType.Bit
                Return "BIT"
            Case TLDataType.Decimal
                ' Length fills the first DECIMAL argument and Precision the second. For example,
                ' Length 18 and Precision 4 give DECIMAL(18,4), Length alone gives DECIMAL(18),
                ' and neither gives plain DECIMAL.
                If [type].IsLengthSpecified() Then
                    If [type].IsPrecisionSpecified() Then
                        Return [String].Format("DECIMAL({0},{1})", [type].Length, [type].Precision)
                    Else
                        Return [String].Format("DECIMAL({0})", [type].Length)
                    End If
                Else
                    Return "DECIMAL"
                End If
            Case TLDataType.DateTime
                Return "DATETIME"
            Case TLDataType.VarChar, TLDataType.NVarChar, TLDataType.[Char], TLDataType.NChar
                ' Unbounded strings (Int32.MaxValue) and strings longer than 255 become MEMO.
                ' Lengths 1 to 255 become TEXT(n), e.g. 200 gives TEXT(200), and zero or a
                ' negative length such as -1 falls to TEXT(1).
                If [type].Length = Int32.MaxValue Then
                    Return "MEMO"
                Else
                    If [type].Length > 255 Then
                        Return "MEMO"
                    Else
                        If [type].Length > 0 Then
                            Return [String].Format("TEXT({0})", [type].Length)
                        Else
                            Return "TEXT(1)"
                        End If
                    End If
                End If
            Case TLDataType.Binary, TLDataType.VarBinary
                Return "MEMO"
            Case TLDataType.GUID
                Return "UNIQUEIDENTIFIER"
            Case TLDataType.Identity
                ' Length and Precision are used as seed and increment only when both are
                ' specified, e.g. 100 and 5 give "IDENTITY( 100, 5 )". If either is missing, the
                ' column starts at 1 and steps by 1.
                If [type].IsLengthSpecified() AndAlso [type].IsPrecisionSpecified() Then
                    Return [String].Format("IDENTITY( {0}, {1} )", [type].Length, [type].Precision)
                Else
                    Return "IDENTITY( 1, 1 )"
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
    ''' Nothing means no default clause at all, while DBNull.Value asks for an explicit DEFAULT
    ''' NULL. Any other value follows the keyword, quoted for date, character, binary and GUID types
    ''' and bare for numeric and bit types. For example, VarChar "abc" gives "DEFAULT 'abc'" and
    ''' Integer 5 gives "DEFAULT 5".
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
                ' Identity columns draw their values from the seed and increment, so a supplied
                ' default is refused.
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
