' Raised by RemoveUserFromGroup when the System Admin group has one member or fewer.
Namespace Exceptions
    Public Class ECanNotDeleteLastSystemAdmin
        Inherits Exception

        Public Sub New(ByVal [Message] As String)
            MyBase.New([Message])
        End Sub

    End Class
End Namespace
