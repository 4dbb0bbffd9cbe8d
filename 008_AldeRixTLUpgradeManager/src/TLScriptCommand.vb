''' <summary>
''' SQL run as written, only on the server it names (or on every server for TLServerType.All).
''' </summary>
<Serializable()>
Public Class TLScriptCommand
    Inherits TLCommand

    Private _scriptText As String
    Private _databaseServerType As TLServerType

    Public Property ScriptText() As String
        Get
            Return Me._scriptText
        End Get
        Set(ByVal value As String)
            Me._scriptText = value
        End Set
    End Property

    Public Property DatabaseServerType() As TLServerType
        Get
            Return Me._databaseServerType
        End Get
        Set(ByVal value As TLServerType)
            Me._databaseServerType = value
        End Set
    End Property

End Class
