' Declares an exception for billing errors that carries only a message.
Namespace Billing
    Public Class BillingException
        Inherits Exception

        Public Sub New(ByVal errstr As String)
            MyBase.New(errstr)
        End Sub
    End Class
End Namespace
