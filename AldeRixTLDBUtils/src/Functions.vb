Imports System.Runtime.CompilerServices

''' <summary>Helpers for OleDb commands whose parameters are reused from call to call.</summary>
Public Module Functions
    ''' <summary>Sets every parameter of a reused command back to DBNull after it has run.</summary>
    <Extension()>
    Public Sub Override_And_Clear_Parameters(ByVal cmd As OleDbCommand)
        For Each p As OleDbParameter In cmd.Parameters
            p.Value = DBNull.Value
        Next
    End Sub
End Module
