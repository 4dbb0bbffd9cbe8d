Imports System.Runtime.CompilerServices

''' <summary>Helpers for OleDb commands whose parameters are reused from call to call.</summary>
Public Module Functions
    ''' <summary>Removes the parameters of a reused command after it has run, so its next text starts with none.</summary>
    <Extension()>
    Public Sub Override_And_Clear_Parameters(ByVal cmd As OleDbCommand)
        cmd.Parameters.Clear()
    End Sub
End Module
