' Lets the Members adapter run inside a caller's OLE DB transaction and write database-generated
' keys back into inserted rows. Setting SQLTransaction prepares the adapter if needed, hooks
' OnRowUpdated and gives the transaction to every command. After that, each insert during an
' update runs an identity query on the same connection and transaction and stores the result in
' Member_ID.
Option Strict Off
Option Explicit On

Imports AldeRix.TLDBUtils

Namespace DAL.TLSUMembersTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    Partial Public Class MembersTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        ''' <summary>
        ''' Picks the identity query in OnRowUpdated; any other database type leaves Member_ID
        ''' unset.
        ''' </summary>
        Protected m_dbtype As AldeRix.TLDBUtils.Enumerations.TLDBTYPE
        
        Private Sub OnRowUpdated(ByVal sender As Object, ByVal args As Global.System.Data.OleDb.OleDbRowUpdatedEventArgs)

            Dim lngID As Long = 0
            Dim cmd As OleDb.OleDbCommand = Nothing

            If m_dbtype = Enumerations.TLDBTYPE.MSACCESS Then
                cmd = New OleDb.OleDbCommand("SELECT @@IDENTITY", Connection)
            ElseIf m_dbtype = Enumerations.TLDBTYPE.FIREBIRD Then
                ' gen_id with an increment of 0 reads the generator's current value without
                ' advancing it.
                cmd = New OleDb.OleDbCommand("select gen_id(Members_GEN,0) from rdb$database", Connection)
            End If

            If Not IsNothing(cmd) Then

                ' The query must share the transaction, since OLE DB refuses commands on a
                ' connection with a pending transaction unless they carry it.
                cmd.Transaction = MyClass.SQLTransaction

                If args.StatementType = Global.System.Data.StatementType.Insert Then
                    lngID = CLng(cmd.ExecuteScalar)
                    args.Row("Member_ID") = lngID
                End If
            End If


        End Sub

        '''<summary>
        '''Set or Get the transaction for the current connection - then all commands will use this transaction until changed
        '''</summary>
        Public Property SQLTransaction As OleDb.OleDbTransaction
            Get
                ' Before the adapter exists, no transaction is reported.
                If _adapter Is Nothing Then
                    Return Nothing
                End If
                Return _adapter.InsertCommand.Transaction
            End Get
            Set(ByVal transaction As OleDb.OleDbTransaction)

                ' Passing Nothing is ignored, so the current transaction cannot be cleared this
                ' way.
                If transaction Is Nothing Then
                    Exit Property
                End If

                If _adapter Is Nothing Or _commandCollection Is Nothing Then
                    Me.InitAdapter()
                    If m_dbtype = Enumerations.TLDBTYPE.FIREBIRD Then
                        DALUtils.PrepareSQLForFirebird(_adapter, CommandCollection)
                    End If

                End If
                ' Removing first keeps exactly one handler attached when the property is set
                ' repeatedly.
                RemoveHandler Adapter.RowUpdated, AddressOf Me.OnRowUpdated
                AddHandler Adapter.RowUpdated, AddressOf Me.OnRowUpdated

                Connection = transaction.Connection
                ' Rows keep their Added or Modified state after Update instead of being accepted.
                _adapter.AcceptChangesDuringUpdate = False

                Dim command As OleDb.OleDbCommand
                For Each command In Me._commandCollection
                    command.Transaction = transaction
                Next
                _adapter.InsertCommand.Transaction = transaction
                _adapter.UpdateCommand.Transaction = transaction
                _adapter.DeleteCommand.Transaction = transaction

            End Set
        End Property

    End Class

End Namespace
