' Shared chat settings: join and leave message templates that take the chatter's name at {0}, an
' inactivity timeout, a sound path and the default language.
Namespace Chat

Public Class ChatConst
    Public Shared USER_JOINED_CHAT As String = "{0} joined chat"
    Public Shared USER_LEFT_CHAT As String = "{0} left chat due to inactivity"
    Public Shared USER_INACTIVE_TIMEOUT As Byte = 15
    Public Shared SOUND_NEW_MESSAGE As String = "Sounds\beep.wav"
    Public Const DEFAULT_LANGUAGE As String = "en"
End Class
End Namespace
