' Exception type that carries only a caller-supplied message.
Namespace Exceptions
Public Class ECanNotFindVirtualPlugin
    Inherits Exception
    Public Sub New(ByVal Message As String)
        MyBase.New(Message)

    End Sub

End Class
End Namespace
