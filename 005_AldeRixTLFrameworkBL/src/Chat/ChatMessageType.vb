' Numbers byte-backed chat message kinds: Text 0, JoinChat 1, LeaveChat 2.
Namespace Chat
    Public Enum ChatMessageType As Byte
        Text = 0
        JoinChat
        LeaveChat
    End Enum
End Namespace
