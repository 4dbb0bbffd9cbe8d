''' <summary>
''' TLUpgradeManagerException subtype that takes only a message, no inner exception.
''' </summary>
Public Class TLValidateCommandException
    Inherits TLUpgradeManagerException

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub
End Class
