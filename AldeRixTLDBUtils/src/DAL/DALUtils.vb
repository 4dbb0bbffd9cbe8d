Imports System.Text.RegularExpressions

Namespace DAL

    ''' <summary>
    ''' The TableAdapters' SQL is written for MS SQL and Access: [bracketed] names and TOP n.
    ''' Firebird stores the schema under plain upper-case names and limits rows with FIRST n (or FIRST (n)).
    ''' </summary>
    Public Class DALUtils
        Private Shared ReadOnly Brackets As New Regex("\[([^\]]+)\]")
        Private Shared ReadOnly Top As New Regex("\bSELECT(\s+DISTINCT)?\s+TOP\s*(\d+|\?|\(\s*(?:\d+|\?)\s*\))", RegexOptions.IgnoreCase)

        Private Shared Function ToFirebirdSQL(ByVal sql As String) As String
            Return Top.Replace(Brackets.Replace(sql, "$1"), "SELECT FIRST $2$1")
        End Function

        Public Shared Sub PrepareSQLForFirebird(ByVal adapter As OleDbDataAdapter, ByVal commands As OleDbCommand())
            Dim all As New List(Of OleDbCommand)(commands)
            all.AddRange({adapter.SelectCommand, adapter.InsertCommand, adapter.UpdateCommand, adapter.DeleteCommand})
            For Each cmd As OleDbCommand In all
                If cmd IsNot Nothing Then cmd.CommandText = ToFirebirdSQL(cmd.CommandText)
            Next
        End Sub
    End Class

End Namespace
