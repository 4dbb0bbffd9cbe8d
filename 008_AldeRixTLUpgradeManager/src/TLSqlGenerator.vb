' Keeps a database schema in step with table definitions and records each table's version in a
' dedicated version table. Construction makes sure that version table exists, creating it or
' upgrading it to the definition built here before anything else runs. ExecuteSequence gets a
' translator for the configured server, runs every translated command inside one transaction and
' then stores the desired table versions, so schema changes and version records commit or roll
' back together. GetActualState reads the recorded versions back so they can be compared with the
' desired ones.
Imports System.Data
Imports System.Data.OleDb

Public Class TLSqlGenerator
    Private _connectionString As String
    Private _serverType As TLServerType

    Public Sub New(connectionString As String, serverType As TLServerType)
        Me._connectionString = connectionString
        Me._serverType = serverType

        ' Touches the database at construction time, so a connection failure or a stored
        ' version-table version above this definition surfaces from New.
        InitializeTableVerTable()
    End Sub

    Public Sub ExecuteSequence(seq As List(Of TLCommand), desiredState As TLTableDefArray)
        Dim translator As ITLTranslatorBase = TLTranslatorFactory.GetTranslator(Me._serverType)
        translator.ConnectionString = Me._connectionString

        Dim opened As Boolean = False
        Try
            translator.PreExecuteEvent()
            translator.OpenConnection()
            opened = True
            translator.BeginTransaction()
        Catch ex As Exception
            ' Only an opened connection is closed here. If PreExecuteEvent or OpenConnection
            ' failed, PostExecuteEvent is not called either.
            If opened Then
                translator.CloseConnection()
                translator.PostExecuteEvent()
            End If
            Throw New TLUpgradeManagerException("Exception while opening database server connection.", ex)
        End Try

        Dim sql As String = ""
        Dim commandNumber As Integer = 0
        Try
            For Each command As TLCommand In seq
                sql = translator.TranslateCommand(command)
                ' Blank results, such as scripts meant for another server, are skipped rather than
                ' sent.
                If Not String.IsNullOrWhiteSpace(sql) Then
                    Console.WriteLine("Processing command: " & sql)
                    translator.ExecuteCommand(sql)
                    commandNumber += 1
                End If
            Next

            ' Firebird needs a separate transaction for storing the table versions.
            If _serverType = TLServerType.Firebird Then
                translator.CommitTransaction()
                translator.CloseConnection()
                translator.OpenConnection()
                translator.BeginTransaction()
            End If

            ' Versions are written in the same transaction as the commands, so a failure in either
            ' rolls back both. On Firebird, the commands were already committed above.
            If desiredState IsNot Nothing Then
                TLTableVer.StoreTableVersions(translator.Connection, translator.Transaction, desiredState.GetVersions())
            End If

            translator.CommitTransaction()
        Catch ex As Exception
            ' Rolls back and rethrows the original exception unchanged; Finally still closes the
            ' connection and calls PostExecuteEvent.
            translator.RollbackTransaction()
            Throw
        Finally
            translator.CloseConnection()
            translator.PostExecuteEvent()
        End Try
    End Sub

    Friend Function GetActualState() As TLTableDefInfoArray
        Return TLTableVer.GetTableVersions(Me._connectionString)
    End Function

    Private Function GetTablesList(includeTableVerTable As Boolean) As TLTableDefInfoArray
        Dim tdList As New TLTableDefInfoArray()

        Dim th As DataTable
        Using connection As New OleDbConnection(Me._connectionString)
            connection.Open()
            ' The four restrictions are catalog, schema, table name and table type, so only
            ' objects of type TABLE are listed; column 2 of each row holds the table name.
            th = connection.GetSchema("Tables", New String() {Nothing, Nothing, Nothing, "TABLE"})
        End Using

        For Each row As DataRow In th.Rows
            Dim tdinfo As New TLTableDefInfo()
            tdinfo.Name = row.ItemArray(2).ToString()
            ' Stored versions are not read here, so every table is listed at version 0.
            tdinfo.Version = 0
            ' Keys are upper-cased, so two tables whose names differ only in case, or that share a
            ' name across schemas, make Add throw.
            tdList.Add(tdinfo)
        Next

        If Not includeTableVerTable Then
            tdList.Remove(TLTableVerName)
        End If
        Return tdList
    End Function

    Private Sub InitializeTableVerTable()
        If IsTableVerTableExist() Then
            UpgradeTableVerTable()
        Else
            CreateTableVerTable()
        End If
    End Sub

    Private Function IsTableVerTableExist() As Boolean
        Dim tvArr As TLTableDefInfoArray = GetTablesList(True)
        If tvArr.ContainsKey(TLTableVerName) Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Function GetTableVerTableDef() As TLTableDef
        Dim tv As New TLTableDef(TLTableVerName)
        ' Name is VarChar(200) not null, Version is Integer not null, and OwnerID is a nullable
        ' BigInt.
        tv.AddColumn("Name", New TLColumnDataType(TLDataType.VarChar, 200, -1, False))
        tv.AddColumn("Version", New TLColumnDataType(TLDataType.Integer, -1, -1, False))
        tv.AddColumn("OwnerID", New TLColumnDataType(TLDataType.BigInt, -1, -1, True))
        Return tv
    End Function

    Private Sub CreateTableVerTable()
        Dim tv As TLTableDef = Me.GetTableVerTableDef()

        Dim commands As New List(Of TLCommand)()
        ' Replays every step of the version-table definition from 1, and ExecuteSequence then
        ' records the version table's own version.
        For c As Integer = 1 To tv.Version
            commands.Add(tv.GetCommand(c))
        Next

        Dim td As New TLTableDefArray()
        td.Add(tv)
        Me.ExecuteSequence(commands, td)

        ' Every other existing table is then registered at version 0.
        TLTableVer.StoreTableVersions(Me._connectionString, GetTablesList(False))
    End Sub

    Private Sub UpgradeTableVerTable()
        Dim actual As TLTableDefInfoArray = GetActualState()
        If Not actual.ContainsKey(TLTableVerName) Then
            Throw New TLUpgradeManagerException(String.Format("Cannot find {0} version information", TLTableVerName))
        End If
        ' For example, a stored version of 1 with a definition at 3 runs steps 2 and 3. Equal
        ' versions do nothing, and a stored version above the definition throws.
        Dim dbVer As Integer = actual(TLTableVerName).Version

        Dim tv As TLTableDef = GetTableVerTableDef()
        Dim desiredVer As Integer = tv.Version
        If desiredVer = dbVer Then
            Exit Sub
        End If

        If desiredVer < dbVer Then
            Throw New TLUpgradeManagerException(String.Format("Actual version of table {0} is higher than desired version.", TLTableVerName))
        End If

        If desiredVer > dbVer Then
            Dim commands As New List(Of TLCommand)()
            For c As Integer = dbVer + 1 To desiredVer
                commands.Add(tv.GetCommand(c))
            Next

            Dim td As New TLTableDefArray()
            td.Add(tv)
            Me.ExecuteSequence(commands, td)
        End If
    End Sub

End Class
