''' <summary>
''' Application exception for upgrade-manager failures, with an optional inner exception.
''' </summary>
Public Class TLUpgradeManagerException
    Inherits System.ApplicationException

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub

    Public Sub New(ByVal message As String, ByVal inner As Exception)
        MyBase.New(message, inner)
    End Sub
End Class
