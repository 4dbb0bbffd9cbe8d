Imports AldeRix.TLDBUtils.Enumerations
Imports AldeRix.TLUpgradeManager

''' <summary>
''' One OleDb connection with at most one open transaction. Connect and Disconnect nest: an outer
''' method holds the connection open while the methods it calls connect and disconnect, and only
''' the outermost Disconnect commits what is still pending and closes the connection.
''' </summary>
Public Class TLDbConnection
    Private ReadOnly m_connStr As String
    Private ReadOnly m_dbType As TLDBTYPE
    Private ReadOnly m_conn As OleDbConnection
    Private m_tran As TLDbTransaction
    Private m_level As Integer

    Public Sub New(ByVal connStr As String, ByVal dbType As TLDBTYPE)
        m_connStr = connStr
        m_dbType = dbType
        m_conn = New OleDbConnection(connStr)
    End Sub

    Public ReadOnly Property Connection As OleDbConnection
        Get
            Return m_conn
        End Get
    End Property

    Public ReadOnly Property ConnectionString As String
        Get
            Return m_connStr
        End Get
    End Property

    Public ReadOnly Property DatabaseServerType As TLDBTYPE
        Get
            Return m_dbType
        End Get
    End Property

    Public Sub Connect()
        If m_level = 0 AndAlso m_conn.State <> ConnectionState.Open Then m_conn.Open()
        m_level += 1
    End Sub

    Public Sub Disconnect()
        If m_level = 0 Then Return
        m_level -= 1
        If m_level > 0 Then Return
        Try
            CommitTransaction()
        Finally
            m_conn.Close()
        End Try
    End Sub

    ''' <summary>The open transaction of this connection; one is begun when none is pending.</summary>
    Public Function GetTransaction() As ITLDbTransaction
        If m_tran Is Nothing OrElse Not m_tran.IsPending Then m_tran = New TLDbTransaction(m_conn.BeginTransaction())
        Return m_tran
    End Function

    ''' <summary>Commits what is pending and begins a fresh transaction.</summary>
    Public Function GetNewTransaction() As ITLDbTransaction
        CommitTransaction()
        Return GetTransaction()
    End Function

    Public Sub CommitTransaction()
        If m_tran IsNot Nothing AndAlso m_tran.IsPending Then m_tran.Commit()
        m_tran = Nothing
    End Sub

    Public Function ExecCommand(ByVal tran As ITLDbTransaction, ByVal sql As String) As Integer
        Using cmd As New OleDbCommand(sql, m_conn, tran.Transaction)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Public Function GetReader(ByVal tran As ITLDbTransaction, ByVal sql As String) As OleDbDataReader
        Return New OleDbCommand(sql, m_conn, tran.Transaction).ExecuteReader()
    End Function

    Public Shared Function ConvertDatabaseType(ByVal dbType As TLDBTYPE) As TLServerType
        Select Case dbType
            Case TLDBTYPE.SQLSERVER
                Return TLServerType.MsSql
            Case TLDBTYPE.ACCESS
                Return TLServerType.Access
            Case TLDBTYPE.FIREBIRD
                Return TLServerType.Firebird
            Case Else
                Throw New NotSupportedException(String.Format("The upgrade manager has no translator for database type {0}", dbType))
        End Select
    End Function

    Private Class TLDbTransaction
        Implements ITLDbTransaction
        Private ReadOnly m_tran As OleDbTransaction

        Public Sub New(ByVal tran As OleDbTransaction)
            m_tran = tran
        End Sub

        Public ReadOnly Property Transaction As OleDbTransaction Implements ITLDbTransaction.Transaction
            Get
                Return m_tran
            End Get
        End Property

        ''' <summary>False once the transaction was committed or rolled back, here or by a caller.</summary>
        Public ReadOnly Property IsPending As Boolean
            Get
                Return m_tran.Connection IsNot Nothing
            End Get
        End Property

        Public Sub Commit() Implements ITLDbTransaction.Commit
            m_tran.Commit()
        End Sub
    End Class
End Class
