' Carries the message thrown when a table alias is already used in a joiner list.
Namespace Exceptions
Public Class ETableDefJoinerAlreadyExists
    Inherits Exception

    Public Sub New(message As String)
        MyBase.New(message)
    End Sub
End Class
End Namespace
