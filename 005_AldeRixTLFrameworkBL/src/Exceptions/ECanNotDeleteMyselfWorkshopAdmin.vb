' Exception that carries only a caller-supplied message and adds nothing to Exception.
Namespace Exceptions
Public Class ECanNotDeleteMyselfWorkshopAdmin
    Inherits Exception

    Public Sub New(ByVal [Message] As String)
        MyBase.New([Message])
    End Sub

End Class
End Namespace
