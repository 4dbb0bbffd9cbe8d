' Carries primary keys, a value, a node name and a table name in public fields; the four-argument
' constructor keeps the given ArrayList itself, not a copy.
Imports System.Collections

Public Class TLTreeParameters
    Public PKeys As New ArrayList
    Public Value As String = ""
    Public NodeName As String = ""
    Public Table As String = ""
    Public Sub New()

    End Sub
    Public Sub New(ByVal _pkeys As ArrayList, ByVal _value As String, ByVal _nodename As String, ByVal _table As String)
        PKeys = _pkeys
        Value = _value
        NodeName = _nodename
        Table = _table
    End Sub
End Class
