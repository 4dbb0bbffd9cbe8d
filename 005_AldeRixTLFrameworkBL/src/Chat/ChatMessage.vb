' Holds one chat message: its timestamp, sender, text, type, and source and target language. Ids
' come from a shared counter that the constructor increases, so they count up from 1 in creation
' order across every room in the process.
Namespace Chat

Public Class ChatMessage

#Region "Properties"

    Private _id As Int64
    Private _timestamp As DateTime
    Private _sender As Chatter
    Private _content As String
    Private _type As ChatMessageType
    Private _language As String
    Private _languageTo As String

    ''' <summary>
    ''' Shared by all instances and never reset, so clearing a room does not restart message Ids.
    ''' </summary>
    Private Shared _counter As Int64 = 0

#Region "Public Properties"

    Public ReadOnly Property Id() As Int64
        Get
            Return _id
        End Get
    End Property

    Public ReadOnly Property TimeStamp() As DateTime
        Get
            Return _timestamp
        End Get
    End Property

    Public ReadOnly Property SenderName() As String
        Get
            ' Reads the sender's name each time it is called rather than storing a copy.
            Return _sender.Name
        End Get
    End Property

    Public ReadOnly Property Content() As String
        Get
            Return _content
        End Get
    End Property

    Public ReadOnly Property Type() As ChatMessageType
        Get
            Return _type
        End Get
    End Property

    Public ReadOnly Property Language() As String
        Get
            Return _language
        End Get
    End Property

    Public ReadOnly Property LanguageTo() As String
        Get
            Return _languageTo
        End Get
    End Property

#End Region

#End Region


    ''' <summary>
    ''' The parameters have the same names as the fields, so the Me. prefix is needed; without it
    ''' each assignment would only change the parameter.
    ''' </summary>
    Public Sub New(ByVal _timestamp As DateTime, ByVal _sender As Chatter, ByVal _content As String, ByVal _type As ChatMessageType, Optional ByVal _language As String = ChatConst.DEFAULT_LANGUAGE, Optional ByVal _languageTo As String = ChatConst.DEFAULT_LANGUAGE)
        Me._timestamp = _timestamp
        Me._sender = _sender
        Me._content = _content
        Me._type = _type
        _counter += 1
        _id = _counter
        Me._language = _language
        Me._languageTo = _languageTo
    End Sub

End Class
End Namespace
