' Carries the message thrown when a joiner list already holds another plugin's tables.
Namespace Exceptions
Public Class EMoreOnePluginsInSQL
    Inherits Exception

    Public Sub New(message As String)
        MyBase.New(message)
    End Sub
End Class
End Namespace
