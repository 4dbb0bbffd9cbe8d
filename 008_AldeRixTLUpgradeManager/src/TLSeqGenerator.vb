''' <summary>
''' Builds the list of commands an upgrade runs: for each table, its commands above the version
''' stored on the server, in version order. Tables are taken in turn, and a table waits at a
''' foreign key add until the table it references has run the command that makes the referenced
''' column a primary key or unique, so tables may be defined in any order.
''' </summary>
Public Class TLSeqGenerator

    Public Function GetSequence(ByVal actual As TLTableDefInfoArray, ByVal desired As TLTableDefArray) As List(Of TLCommand)
        Dim seq As New List(Of TLCommand)
        ' Per table (upper-cased full name): the highest version run so far and what is left.
        Dim reached As New Dictionary(Of String, Integer)
        Dim pending As New Dictionary(Of String, Queue(Of TLCommand))

        For Each td As TLTableDef In desired.Values
            Dim key As String = td.FullName.ToUpper
            reached(key) = 0
            If actual.ContainsKey(key) Then reached(key) = actual(key).Version
            pending(key) = New Queue(Of TLCommand)
            For Each cmd As TLCommand In td.GetCommands()
                If cmd.Version > reached(key) Then pending(key).Enqueue(cmd)
            Next
        Next

        Dim progress As Boolean = True
        While progress
            progress = False
            For Each key As String In pending.Keys
                Dim q As Queue(Of TLCommand) = pending(key)
                While q.Count > 0 AndAlso IsReady(q.Peek(), desired, reached)
                    Dim cmd As TLCommand = q.Dequeue()
                    seq.Add(cmd)
                    reached(key) = cmd.Version
                    progress = True
                End While
            Next
        End While

        For Each key As String In pending.Keys
            If pending(key).Count > 0 Then Throw New TLUpgradeManagerException(String.Format("Sequence generation failed: foreign keys of table {0} wait on each other", key))
        Next
        Return seq
    End Function

    ''' <summary>
    ''' Only a foreign key add can wait, and only on a table of the same array; a referenced table
    ''' outside it is taken as already there.
    ''' </summary>
    Private Function IsReady(ByVal cmd As TLCommand, ByVal desired As TLTableDefArray, ByVal reached As Dictionary(Of String, Integer)) As Boolean
        If cmd.CommandType <> TLCommandType.ForeignKey OrElse cmd.CommandAction <> TLCommandAction.Add Then Return True
        Dim fkc As TLForeignKeyCommand = DirectCast(cmd, TLForeignKeyCommand)
        If Not desired.ContainsKey(fkc.FullDepTableName) Then Return True
        Dim depTable As TLTableDef = desired(fkc.FullDepTableName)
        Return reached(depTable.FullName.ToUpper) >= depTable.FindPKCommandNo(fkc.DepColumnName)
    End Function

End Class
