Namespace PluginKit
Public Class TLPluginTransaction
    Private m_id As Integer
    Public ReadOnly Property ID() As Integer
        Get
            Return m_id
        End Get
    End Property

    Public Sub New(ByVal aId As Integer)
        m_id = aId
    End Sub
End Class
End Namespace
