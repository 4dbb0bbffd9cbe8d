' Chooses whose tasks a status email covers: own or team members'.
Namespace StatusEmails
    Public Enum StatusEmailObjectToSend
        MyTasks
        TeamMemberTasks
    End Enum
End Namespace
