' Represents one chat participant with a fixed ID and name and a changeable activity time. Joining
' and leaving are passed to the room's AddChatter and RemoveChatter, which do the locking and post
' the messages.
Namespace Chat

Public Class Chatter

#Region "Properties"

    Private _id As Int64
    Private _name As String

    Private _lastActivityTime As DateTime

#Region "Public Properties"

    Public ReadOnly Property ID() As Int64
        Get
            Return _id
        End Get
    End Property

    Public ReadOnly Property Name() As String
        Get
            Return _name
        End Get
    End Property

    Public Property LastActivityTime() As DateTime
        Get
            Return _lastActivityTime
        End Get
        Set(ByVal value As DateTime)
            _lastActivityTime = value
        End Set
    End Property

#End Region

#End Region

    Public Sub New(ByVal id As Int64, ByVal name As String)
        _id = id
        _name = name
        ' Starts at creation time; the room later overwrites it when the chatter joins or sends a
        ' message.
        _lastActivityTime = DateTime.Now
    End Sub

    Public Sub JoinChat(ByVal ch As Chat)
        ch.AddChatter(Me)
    End Sub

    Public Sub LeaveChatTimeout(ByVal ch As Chat)
        ch.RemoveChatter(Me)
    End Sub


End Class
End Namespace
